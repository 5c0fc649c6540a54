' Three holders for T107_ksn3ngy data. Insert and update each wrap one T107_ksn3ngy, and the list
' select wraps a List(Of T107_ksn3ngy). Each class only stores and returns what a caller assigns,
' with no checks.
Namespace Common.Bean
    '----------------------------------------------------------------------
    '---T107_ksn3ngy 用のBeanクラス
    '----------------------------------------------------------------------


    '----------------------------------------------------------------------
    '---T107_ksn3ngy Insert 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T107ksn3ngyDLayer_InsertT107ksn3ngyIn
        Private _T107_ksn3ngy As T107_ksn3ngy
        ''' <summary>
        ''' Accepts Nothing, and the getter returns exactly the last value set.
        ''' </summary>
        Public Property T107_ksn3ngy() As T107_ksn3ngy
            Get
                Return _T107_ksn3ngy
            End Get
            Set(value As T107_ksn3ngy)
                _T107_ksn3ngy = value
            End Set
        End Property
    End Class


    '----------------------------------------------------------------------
    '---T107_ksn3ngy SelectList 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T107ksn3ngyDLayer_SelectT107ksn3ngy01ListOut
        ''' <summary>
        ''' This is Nothing until a list is assigned, so readers must test it before iterating.
        ''' </summary>
        Private _T107_ksn3ngylist As List(Of T107_ksn3ngy)
        Public Property T107_ksn3ngylist() As List(Of T107_ksn3ngy)
            Get
                ' Returns the stored list itself, so items added through this reference change the
                ' holder's contents.
                Return _T107_ksn3ngylist
            End Get
            Set(value As List(Of T107_ksn3ngy))
                _T107_ksn3ngylist = value
            End Set
        End Property
    End Class

    '----------------------------------------------------------------------
    '---T107_ksn3ngy Update 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T107ksn3ngyDLayer_UpdateT107ksn3ngyIn
        Private _T107_ksn3ngy As T107_ksn3ngy
        ''' <summary>
        ''' Same shape as the insert holder but a separate type, so one cannot be passed where the
        ''' other is expected.
        ''' </summary>
        Public Property T107_ksn3ngy() As T107_ksn3ngy
            Get
                Return _T107_ksn3ngy
            End Get
            Set(value As T107_ksn3ngy)
                _T107_ksn3ngy = value
            End Set
        End Property
    End Class

End Namespace
