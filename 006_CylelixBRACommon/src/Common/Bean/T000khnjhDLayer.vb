' Two unrelated holders with no behavior: one wraps a single T000_khnjh and the other a List(Of
' T000_khnjh).
Namespace Common.Bean

Public Class T000khnjhDLayer_UpdateT000khnjhIn
    Private _T000_khnjh As T000_khnjh
    Public Property T000_khnjh As T000_khnjh
        Get
            Return _T000_khnjh
        End Get
        Set(value As T000_khnjh)
            _T000_khnjh = value
        End Set
    End Property
End Class

Public Class T000khnjhDLayer_SelectT000khnjh01ListOut
    Private _T000_khnjhlist As List(Of T000_khnjh)
    ''' <summary>
    ''' The list is never created here, so it is Nothing until a caller assigns one. The property
    ''' holds the caller's list object, not a copy.
    ''' </summary>
    Public Property T000_khnjhlist As List(Of T000_khnjh)
        Get
            Return _T000_khnjhlist
        End Get
        Set(value As List(Of T000_khnjh))
            _T000_khnjhlist = value
        End Set
    End Property
End Class
End Namespace
