' Three holders for T110_ksn2fdsn data. Insert and update each wrap one T110_ksn2fdsn, and the
' list select wraps a List(Of T110_ksn2fdsn). Each class only stores and returns what a caller
' assigns, with no checks of any kind.
Namespace Common.Bean
    '----------------------------------------------------------------------
    '---T110_ksn2fdsn 用のBeanクラス
    '----------------------------------------------------------------------


    '----------------------------------------------------------------------
    '---T110_ksn2fdsn Insert 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T110ksn2fdsnDLayer_InsertT110ksn2fdsnIn
        Private _T110_ksn2fdsn As T110_ksn2fdsn
        ''' <summary>
        ''' Accepts Nothing, and the getter returns exactly the last value set.
        ''' </summary>
        Public Property T110_ksn2fdsn() As T110_ksn2fdsn
            Get
                Return _T110_ksn2fdsn
            End Get
            Set(value As T110_ksn2fdsn)
                _T110_ksn2fdsn = value
            End Set
        End Property
    End Class


    '----------------------------------------------------------------------
    '---T110_ksn2fdsn SelectList 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T110ksn2fdsnDLayer_SelectT110ksn2fdsn01ListOut
        ''' <summary>
        ''' This is Nothing until a list is assigned, so readers must test it before iterating.
        ''' </summary>
        Private _T110_ksn2fdsnlist As List(Of T110_ksn2fdsn)
        Public Property T110_ksn2fdsnlist() As List(Of T110_ksn2fdsn)
            Get
                ' Returns the stored list itself, so items added through this reference change the
                ' holder's contents.
                Return _T110_ksn2fdsnlist
            End Get
            Set(value As List(Of T110_ksn2fdsn))
                _T110_ksn2fdsnlist = value
            End Set
        End Property
    End Class

    '----------------------------------------------------------------------
    '---T110_ksn2fdsn Update 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T110ksn2fdsnDLayer_UpdateT110ksn2fdsnIn
        Private _T110_ksn2fdsn As T110_ksn2fdsn
        ''' <summary>
        ''' Same shape as the insert holder but a separate type, so one cannot be passed where the
        ''' other is expected.
        ''' </summary>
        Public Property T110_ksn2fdsn() As T110_ksn2fdsn
            Get
                Return _T110_ksn2fdsn
            End Get
            Set(value As T110_ksn2fdsn)
                _T110_ksn2fdsn = value
            End Set
        End Property
    End Class

End Namespace
