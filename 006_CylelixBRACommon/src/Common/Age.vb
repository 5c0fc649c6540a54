Namespace Common
    ''' <summary>
    ''' A person's age as the tax rules count it: at December 31 of the fiscal year, a year being
    ''' added on the day before each birthday. So "under N" in year Y means born on or after
    ''' January 2 of year Y - N + 1 (under 16 in 2024: born 2009/1/2 or later).
    ''' </summary>
    Public Class Age
        Private ReadOnly _birthDate As Date

        Public Sub New(birthDate As Date)
            _birthDate = birthDate.Date
        End Sub

        ''' <summary>Under 16 at the end of fiscal year nendo (年少扶養親族).</summary>
        Public Function IsUnder16(nendo As Integer) As Boolean
            Return IsUnder(16, nendo)
        End Function

        ''' <summary>Under 23 at the end of fiscal year nendo.</summary>
        Public Function IsUnder23(nendo As Integer) As Boolean
            Return IsUnder(23, nendo)
        End Function

        Private Function IsUnder(years As Integer, nendo As Integer) As Boolean
            Return _birthDate >= New Date(nendo - years + 1, 1, 2)
        End Function
    End Class
End Namespace
