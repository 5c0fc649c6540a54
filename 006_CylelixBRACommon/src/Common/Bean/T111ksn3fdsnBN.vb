' Three holders for T111_ksn3fdsn data. Insert and update each wrap one T111_ksn3fdsn, and the
' list select wraps a List(Of T111_ksn3fdsn). Each class only stores and returns what a caller
' assigns, with no checks of any kind.
Namespace Common.Bean
    '----------------------------------------------------------------------
    '---T111_ksn3fdsn 用のBeanクラス
    '----------------------------------------------------------------------


    '----------------------------------------------------------------------
    '---T111_ksn3fdsn Insert 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T111ksn3fdsnDLayer_InsertT111ksn3fdsnIn
        Private _T111_ksn3fdsn As T111_ksn3fdsn
        ''' <summary>
        ''' Accepts Nothing, and the getter returns exactly the last value set.
        ''' </summary>
        Public Property T111_ksn3fdsn() As T111_ksn3fdsn
            Get
                Return _T111_ksn3fdsn
            End Get
            Set(value As T111_ksn3fdsn)
                _T111_ksn3fdsn = value
            End Set
        End Property
    End Class


    '----------------------------------------------------------------------
    '---T111_ksn3fdsn SelectList 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T111ksn3fdsnDLayer_SelectT111ksn3fdsn01ListOut
        ''' <summary>
        ''' This is Nothing until a list is assigned, so readers must test it before iterating.
        ''' </summary>
        Private _T111_ksn3fdsnlist As List(Of T111_ksn3fdsn)
        Public Property T111_ksn3fdsnlist() As List(Of T111_ksn3fdsn)
            Get
                ' Returns the stored list itself, so items added through this reference change the
                ' holder's contents.
                Return _T111_ksn3fdsnlist
            End Get
            Set(value As List(Of T111_ksn3fdsn))
                _T111_ksn3fdsnlist = value
            End Set
        End Property
    End Class


    '----------------------------------------------------------------------
    '---T111_ksn3fdsn Update 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T111ksn3fdsnDLayer_UpdateT111ksn3fdsnIn
        Private _T111_ksn3fdsn As T111_ksn3fdsn
        ''' <summary>
        ''' Same shape as the insert holder but a separate type, so one cannot be passed where the
        ''' other is expected.
        ''' </summary>
        Public Property T111_ksn3fdsn() As T111_ksn3fdsn
            Get
                Return _T111_ksn3fdsn
            End Get
            Set(value As T111_ksn3fdsn)
                _T111_ksn3fdsn = value
            End Set
        End Property
    End Class

End Namespace
