' Three holders for T104_ksn4ipn data. Insert and update each wrap one T104_ksn4ipn, and the list
' select wraps a List(Of T104_ksn4ipn). Each class only stores and returns what a caller assigns,
' with no checks.
Namespace Common.Bean
    '----------------------------------------------------------------------
    '---T104_ksn4ipn 用のBeanクラス
    '----------------------------------------------------------------------


    '----------------------------------------------------------------------
    '---T104_ksn4ipn Insert 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T104ksn4ipnDLayer_InsertT104ksn4ipnIn
        Private _T104_ksn4ipn As T104_ksn4ipn
        ''' <summary>
        ''' Accepts Nothing, and the getter returns exactly the last value set.
        ''' </summary>
        Public Property T104_ksn4ipn() As T104_ksn4ipn
            Get
                Return _T104_ksn4ipn
            End Get
            Set(value As T104_ksn4ipn)
                _T104_ksn4ipn = value
            End Set
        End Property
    End Class


    '----------------------------------------------------------------------
    '---T104_ksn4ipn SelectList 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T104ksn4ipnDLayer_SelectT104ksn4ipn01ListOut
        ''' <summary>
        ''' This is Nothing until a list is assigned, so readers must test it before iterating.
        ''' </summary>
        Private _T104_ksn4ipnlist As List(Of T104_ksn4ipn)
        Public Property T104_ksn4ipnlist() As List(Of T104_ksn4ipn)
            Get
                ' Returns the stored list itself, so items added through this reference change the
                ' holder's contents.
                Return _T104_ksn4ipnlist
            End Get
            Set(value As List(Of T104_ksn4ipn))
                _T104_ksn4ipnlist = value
            End Set
        End Property
    End Class


    '----------------------------------------------------------------------
    '---T104_ksn4ipn Update 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T104ksn4ipnDLayer_UpdateT104ksn4ipnIn
        Private _T104_ksn4ipn As T104_ksn4ipn
        ''' <summary>
        ''' Same shape as the insert holder but a separate type, so one cannot be passed where the
        ''' other is expected.
        ''' </summary>
        Public Property T104_ksn4ipn() As T104_ksn4ipn
            Get
                Return _T104_ksn4ipn
            End Get
            Set(value As T104_ksn4ipn)
                _T104_ksn4ipn = value
            End Set
        End Property
    End Class

End Namespace
