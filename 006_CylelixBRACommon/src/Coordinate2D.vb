''' <summary>
''' Holds an immutable pair of X and Y values of any value type. The sealed class has a private
''' constructor, so it cannot be instantiated and only provides generic Create factories that infer
''' the type argument from their arguments. The structure stores the two read-only fields.
''' </summary>
Public NotInheritable Class Coordinate2D

    Private Sub New()
    End Sub

    Public Shared Function Create(Of T As Structure)(ByVal x As T, ByVal y As T) As Coordinate2D(Of T)
        Return New Coordinate2D(Of T)(x, y)
    End Function

    Public Shared Function Create(Of T As Structure)(ByVal value As T) As Coordinate2D(Of T)
        Return New Coordinate2D(Of T)(value)
    End Function

End Class

Public Structure Coordinate2D(Of T As Structure)

    Private Shared ReadOnly _default As New Lazy(Of Coordinate2D(Of T))(Function() New Coordinate2D(Of T))

    Public Shared ReadOnly Property [Default] As Coordinate2D(Of T)
        Get
            Return _default.Value
        End Get
    End Property

    Private ReadOnly _x As T
    Private ReadOnly _y As T

    ''' <summary>
    ''' Puts the single value into both coordinates, so Create(5) yields X = 5 and Y = 5.
    ''' </summary>
    Public Sub New(value As T)
        Me.New(value, value)
    End Sub

    Public Sub New(x As T, y As T)
        _x = x
        _y = y
    End Sub

    Public ReadOnly Property X As T
        Get
            Return _x
        End Get
    End Property

    Public ReadOnly Property Y As T
        Get
            Return _y
        End Get
    End Property

End Structure
