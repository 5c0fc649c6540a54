' Three holders for T106_ksn2ngy data. Insert and update each wrap one T106_ksn2ngy, and the list
' select wraps a List(Of T106_ksn2ngy). Each class only stores and returns what a caller assigns,
' with no checks.
Namespace Common.Bean
    '----------------------------------------------------------------------
    '---T106_ksn2ngy 用のBeanクラス
    '----------------------------------------------------------------------


    '----------------------------------------------------------------------
    '---T106_ksn2ngy Insert 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T106ksn2ngyDLayer_InsertT106ksn2ngyIn
        Private _T106_ksn2ngy As T106_ksn2ngy
        ''' <summary>
        ''' Accepts Nothing, and the getter returns exactly the last value set.
        ''' </summary>
        Public Property T106_ksn2ngy() As T106_ksn2ngy
            Get
                Return _T106_ksn2ngy
            End Get
            Set(value As T106_ksn2ngy)
                _T106_ksn2ngy = value
            End Set
        End Property
    End Class


    '----------------------------------------------------------------------
    '---T106_ksn2ngy SelectList 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T106ksn2ngyDLayer_SelectT106ksn2ngy01ListOut
        ''' <summary>
        ''' This is Nothing until a list is assigned, so readers must test it before iterating.
        ''' </summary>
        Private _T106_ksn2ngylist As List(Of T106_ksn2ngy)
        Public Property T106_ksn2ngylist() As List(Of T106_ksn2ngy)
            Get
                ' Returns the stored list itself, so items added through this reference change the
                ' holder's contents.
                Return _T106_ksn2ngylist
            End Get
            Set(value As List(Of T106_ksn2ngy))
                _T106_ksn2ngylist = value
            End Set
        End Property
    End Class


    '----------------------------------------------------------------------
    '---T106_ksn2ngy Update 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T106ksn2ngyDLayer_UpdateT106ksn2ngyIn
        Private _T106_ksn2ngy As T106_ksn2ngy
        ''' <summary>
        ''' Same shape as the insert holder but a separate type, so one cannot be passed where the
        ''' other is expected.
        ''' </summary>
        Public Property T106_ksn2ngy() As T106_ksn2ngy
            Get
                Return _T106_ksn2ngy
            End Get
            Set(value As T106_ksn2ngy)
                _T106_ksn2ngy = value
            End Set
        End Property
    End Class

End Namespace
