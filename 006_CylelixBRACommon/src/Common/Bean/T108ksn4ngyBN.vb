' Three holders for T108_ksn4ngy data. Insert and update each wrap one T108_ksn4ngy, and the list
' select wraps a List(Of T108_ksn4ngy). Each class only stores and returns what a caller assigns,
' with no checks.
Namespace Common.Bean
    '----------------------------------------------------------------------
    '---T108_ksn4ngy 用のBeanクラス
    '----------------------------------------------------------------------


    '----------------------------------------------------------------------
    '---T108_ksn4ngy Insert 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T108ksn4ngyDLayer_InsertT108ksn4ngyIn
        Private _T108_ksn4ngy As T108_ksn4ngy
        ''' <summary>
        ''' Accepts Nothing, and the getter returns exactly the last value set.
        ''' </summary>
        Public Property T108_ksn4ngy() As T108_ksn4ngy
            Get
                Return _T108_ksn4ngy
            End Get
            Set(value As T108_ksn4ngy)
                _T108_ksn4ngy = value
            End Set
        End Property
    End Class


    '----------------------------------------------------------------------
    '---T108_ksn4ngy SelectList 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T108ksn4ngyDLayer_SelectT108ksn4ngy01ListOut
        ''' <summary>
        ''' This is Nothing until a list is assigned, so readers must test it before iterating.
        ''' </summary>
        Private _T108_ksn4ngylist As List(Of T108_ksn4ngy)
        Public Property T108_ksn4ngylist() As List(Of T108_ksn4ngy)
            Get
                ' Returns the stored list itself, so items added through this reference change the
                ' holder's contents.
                Return _T108_ksn4ngylist
            End Get
            Set(value As List(Of T108_ksn4ngy))
                _T108_ksn4ngylist = value
            End Set
        End Property
    End Class


    '----------------------------------------------------------------------
    '---T108_ksn4ngy Update 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T108ksn4ngyDLayer_UpadateT108ksn4ngyIn
        Private _T108_ksn4ngy As T108_ksn4ngy
        ''' <summary>
        ''' Same shape as the insert holder but a separate type, so one cannot be passed where the
        ''' other is expected.
        ''' </summary>
        Public Property T108_ksn4ngy() As T108_ksn4ngy
            Get
                Return _T108_ksn4ngy
            End Get
            Set(value As T108_ksn4ngy)
                _T108_ksn4ngy = value
            End Set
        End Property
    End Class

End Namespace
