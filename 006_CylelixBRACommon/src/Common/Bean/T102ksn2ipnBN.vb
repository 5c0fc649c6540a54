' Three holders for T102_ksn2ipn data. Insert and update each wrap one T102_ksn2ipn, and the list
' select wraps a List(Of T102_ksn2ipn). Each class only stores and returns what a caller assigns,
' with no checks.
Namespace Common.Bean
    '----------------------------------------------------------------------
    '---T102_ksn2ipn 用のBeanクラス
    '----------------------------------------------------------------------


    '----------------------------------------------------------------------
    '---T102_ksn2ipn Insert 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T102ksn2ipnDLayer_InsertT102ksn2ipnIn
        Private _T102_ksn2ipn As T102_ksn2ipn
        ''' <summary>
        ''' Accepts Nothing, and the getter returns exactly the last value set.
        ''' </summary>
        Public Property T102_ksn2ipn() As T102_ksn2ipn
            Get
                Return _T102_ksn2ipn
            End Get
            Set(value As T102_ksn2ipn)
                _T102_ksn2ipn = value
            End Set
        End Property
    End Class


    '----------------------------------------------------------------------
    '---T102_ksn2ipn SelectList 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T102ksn2ipnDLayer_SelectT102ksn2ipn01ListOut
        ''' <summary>
        ''' This is Nothing until a list is assigned, so readers must test it before iterating.
        ''' </summary>
        Private _T102_ksn2ipnlist As List(Of T102_ksn2ipn)
        Public Property T102_ksn2ipnlist() As List(Of T102_ksn2ipn)
            Get
                ' Returns the stored list itself, so items added through this reference change the
                ' holder's contents.
                Return _T102_ksn2ipnlist
            End Get
            Set(value As List(Of T102_ksn2ipn))
                _T102_ksn2ipnlist = value
            End Set
        End Property
    End Class

    '----------------------------------------------------------------------
    '---T102_ksn2ipn Update 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T102ksn2ipnDLayer_UpdateT102ksn2ipnIn
        Private _T102_ksn2ipn As T102_ksn2ipn
        ''' <summary>
        ''' Same shape as the insert holder but a separate type, so one cannot be passed where the
        ''' other is expected.
        ''' </summary>
        Public Property T102_ksn2ipn() As T102_ksn2ipn
            Get
                Return _T102_ksn2ipn
            End Get
            Set(value As T102_ksn2ipn)
                _T102_ksn2ipn = value
            End Set
        End Property
    End Class

End Namespace
