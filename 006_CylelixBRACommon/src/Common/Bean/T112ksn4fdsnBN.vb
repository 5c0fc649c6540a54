' Three holders for T112_ksn4fdsn data. Insert and update each wrap one T112_ksn4fdsn, and the
' list select wraps a List(Of T112_ksn4fdsn). Each class only stores and returns what a caller
' assigns, with no checks of any kind.
Namespace Common.Bean
    '----------------------------------------------------------------------
    '---T112_ksn4fdsn 用のBeanクラス
    '----------------------------------------------------------------------


    '----------------------------------------------------------------------
    '---T112_ksn4fdsn Insert 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T112ksn4fdsnDLayer_InsertT112ksn4fdsnIn
        Private _T112_ksn4fdsn As T112_ksn4fdsn
        ''' <summary>
        ''' Accepts Nothing, and the getter returns exactly the last value set.
        ''' </summary>
        Public Property T112_ksn4fdsn() As T112_ksn4fdsn
            Get
                Return _T112_ksn4fdsn
            End Get
            Set(value As T112_ksn4fdsn)
                _T112_ksn4fdsn = value
            End Set
        End Property
    End Class


    '----------------------------------------------------------------------
    '---T112_ksn4fdsn SelectList 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T112ksn4fdsnDLayer_SelectT112ksn4fdsn01ListOut
        ''' <summary>
        ''' This is Nothing until a list is assigned, so readers must test it before iterating.
        ''' </summary>
        Private _T112_ksn4fdsnlist As List(Of T112_ksn4fdsn)
        Public Property T112_ksn4fdsnlist() As List(Of T112_ksn4fdsn)
            Get
                ' Returns the stored list itself, so items added through this reference change the
                ' holder's contents.
                Return _T112_ksn4fdsnlist
            End Get
            Set(value As List(Of T112_ksn4fdsn))
                _T112_ksn4fdsnlist = value
            End Set
        End Property
    End Class


    '----------------------------------------------------------------------
    '---T112_ksn4fdsn Update 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T112ksn4fdsnDLayer_UpdateT112ksn4fdsnIn
        Private _T112_ksn4fdsn As T112_ksn4fdsn
        ''' <summary>
        ''' Same shape as the insert holder but a separate type, so one cannot be passed where the
        ''' other is expected.
        ''' </summary>
        Public Property T112_ksn4fdsn() As T112_ksn4fdsn
            Get
                Return _T112_ksn4fdsn
            End Get
            Set(value As T112_ksn4fdsn)
                _T112_ksn4fdsn = value
            End Set
        End Property
    End Class

End Namespace
