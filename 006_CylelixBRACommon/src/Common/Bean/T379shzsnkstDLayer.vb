' Holds an Integer Info_no key and three wrappers that each carry one T379_shzsnkst. Properties
' only store and return their fields, with no checks.
Namespace Common.Bean
Public Class T379shzsnkstDLayer_InsertT379shzsnkstIn

    Private _T379_shzsnkst As T379_shzsnkst
    Public Property T379_shzsnkst() As T379_shzsnkst
        Get
            Return _T379_shzsnkst
        End Get
        Set(value As T379_shzsnkst)
            _T379_shzsnkst = value
        End Set
    End Property

End Class
''' <summary>
''' Info_no defaults to 0, so an unset key cannot be told apart from a key of 0.
''' </summary>
Public Class T379shzsnkstDLayer_SelectT379shzsnkstIn

    Private _Info_no As Integer
    Public Property Info_no() As Integer
        Get
            Return _Info_no
        End Get
        Set(value As Integer)
            _Info_no = value
        End Set
    End Property
End Class
''' <summary>
''' The select result, update input and insert input share one shape but are distinct types. An
''' object filled as a select result cannot be passed directly as an update input.
''' </summary>
Public Class T379shzsnkstDLayer_SelectT379shzsnkstOut

    Private _T379_shzsnkst As T379_shzsnkst

    Public Property T379_shzsnkst() As T379_shzsnkst
        Get
            Return _T379_shzsnkst
        End Get
        Set(value As T379_shzsnkst)
            _T379_shzsnkst = value
        End Set
    End Property

End Class
Public Class T379shzsnkstDLayer_UpdateT379shzsnkstIn

    Private _T379_shzsnkst As T379_shzsnkst

    Public Property T379_shzsnkst() As T379_shzsnkst
        Get
            Return _T379_shzsnkst
        End Get
        Set(value As T379_shzsnkst)
            _T379_shzsnkst = value
        End Set
    End Property

End Class
End Namespace
