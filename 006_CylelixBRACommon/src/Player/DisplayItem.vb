' Pairs a value with a function that supplies its ToString text. Equality and hashing are based on
' the value, not on the text.
Imports System.Runtime.CompilerServices

Namespace Player
Public Class DisplayItem(Of T)
    Public Shared ReadOnly Empty As New DisplayItem(Of T)(Nothing, Function(arg) String.Empty)

    Private _toString As Func(Of T, String)
    Private _hashCode As Integer
    Private ReadOnly _value As T

    Public Sub New(ByRef item As T, ByRef toString As Func(Of T, String))

        _toString = toString
        _value = item
        ' The hash is computed once from the runtime type and the item; Equals ignores both the
        ' type and the formatter.
        _hashCode = Tuple.Create(Me.GetType(), item).GetHashCode

    End Sub


    Public ReadOnly Property Value As T
        Get
            Return _value
        End Get
    End Property

    Public Overrides Function GetHashCode() As Integer
        Return _hashCode
    End Function

    Public Overrides Function Equals(obj As Object) As Boolean
        Dim cpdi = TryCast(obj, DisplayItem(Of T))

        If cpdi Is Nothing Then
            Return False
        ElseIf Me.Value Is Nothing AndAlso cpdi.Value Is Nothing Then
            Return True
        ElseIf Not Me.Value Is Nothing Then
            Return Me.Value.Equals(cpdi.Value)
        Else
            Return False
        End If
    End Function

    Public Overrides Function ToString() As String
        Return _toString(Me.Value)
    End Function


End Class

Public Module DisplayItemExtensions
    <Extension()>
    Public Function IsEmpty(Of T)(self As DisplayItem(Of T)) As Boolean
        If self Is Nothing Then
            Return True
        End If
        ' Empty holds Nothing, which for a value type is its default. For example, a
        ' DisplayItem(Of Integer) wrapping 0 also counts as empty, as does a Nothing reference.
        Return DisplayItem(Of T).Empty.Equals(self)
    End Function

End Module
End Namespace
