''' <summary>
''' Helpers BRANumberFormat and BRANumberFormatNC call: a string tokenizer, decimal point shifts and
''' builder reversal.
''' </summary>
Friend NotInheritable Class SupportClass

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Splits a string into the runs between delimiter characters; any character of delim is a
    ''' delimiter and empty runs are skipped, so "12.5" with "." gives "12" then "5".
    ''' </summary>
    Friend Class Tokenizer
        Private ReadOnly tokens As String()
        Private position As Integer = 0

        Public Sub New(ByVal source As String, ByVal delim As String)
            tokens = source.Split(delim.ToCharArray(), StringSplitOptions.RemoveEmptyEntries)
        End Sub

        Public Function HasMoreTokens() As Boolean
            Return position < tokens.Length
        End Function

        Public Function NextToken() As String
            If Not HasMoreTokens() Then
                Throw New InvalidOperationException("No more tokens.")
            End If
            position += 1
            Return tokens(position - 1)
        End Function
    End Class

    ''' <summary>
    ''' Moves the decimal point places digits to the right (multiplies by 10^places).
    ''' </summary>
    Friend Shared Function MoveDecimalPointRight(ByVal value As Decimal, ByVal places As Integer) As Decimal
        For i As Integer = 1 To places
            value *= 10D
        Next
        Return value
    End Function

    ''' <summary>
    ''' Moves the decimal point places digits to the left; each step adds one decimal place, so
    ''' 1234567 moved 3 places gives 1234.567.
    ''' </summary>
    Friend Shared Function MoveDecimalPointLeft(ByVal value As Decimal, ByVal places As Integer) As Decimal
        For i As Integer = 1 To places
            value *= 0.1D
        Next
        Return value
    End Function

    ''' <summary>
    ''' Returns a new builder holding the characters of source in reverse order.
    ''' </summary>
    Friend Shared Function ReverseString(ByVal source As System.Text.StringBuilder) As System.Text.StringBuilder
        Dim chars As Char() = source.ToString().ToCharArray()
        Array.Reverse(chars)
        Return New System.Text.StringBuilder(New String(chars))
    End Function

End Class
