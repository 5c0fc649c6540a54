' Three holders for T103_ksn3ipn data. Insert and update each wrap one T103_ksn3ipn, and the list
' select wraps a List(Of T103_ksn3ipn). Each class only stores and returns what a caller assigns,
' with no checks.
Namespace Common.Bean
    '----------------------------------------------------------------------
    '---T103_ksn3ipn 用のBeanクラス
    '----------------------------------------------------------------------


    '----------------------------------------------------------------------
    '---T103_ksn3ipn Insert 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T103ksn3ipnDLayer_InsertT103ksn3ipnIn
        Private _T103_ksn3ipn As T103_ksn3ipn
        ''' <summary>
        ''' Accepts Nothing, and the getter returns exactly the last value set.
        ''' </summary>
        Public Property T103_ksn3ipn() As T103_ksn3ipn
            Get
                Return _T103_ksn3ipn
            End Get
            Set(value As T103_ksn3ipn)
                _T103_ksn3ipn = value
            End Set
        End Property
    End Class


    '----------------------------------------------------------------------
    '---T103_ksn3ipn SelectList 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T103ksn3ipnDLayer_SelectT103ksn3ipn01ListOut
        ''' <summary>
        ''' This is Nothing until a list is assigned, so readers must test it before iterating.
        ''' </summary>
        Private _T103_ksn3ipnlist As List(Of T103_ksn3ipn)
        Public Property T103_ksn3ipnlist() As List(Of T103_ksn3ipn)
            Get
                ' Returns the stored list itself, so items added through this reference change the
                ' holder's contents.
                Return _T103_ksn3ipnlist
            End Get
            Set(value As List(Of T103_ksn3ipn))
                _T103_ksn3ipnlist = value
            End Set
        End Property
    End Class

    '----------------------------------------------------------------------
    '---T103_ksn3ipn Update 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T103ksn3ipnDLayer_UpdateT103ksn3ipnIn
        Private _T103_ksn3ipn As T103_ksn3ipn
        ''' <summary>
        ''' Same shape as the insert holder but a separate type, so one cannot be passed where the
        ''' other is expected.
        ''' </summary>
        Public Property T103_ksn3ipn() As T103_ksn3ipn
            Get
                Return _T103_ksn3ipn
            End Get
            Set(value As T103_ksn3ipn)
                _T103_ksn3ipn = value
            End Set
        End Property
    End Class

End Namespace
