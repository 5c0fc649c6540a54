' Five holders for T100_asnkst data, one for each operation named in the class names. Insert and
' update each wrap one T100_asnkst, and the list select wraps a List(Of T100_asnkst). The single
' select is a pair: its In class carries a Kssnsh_skbt_kbn string and its Out class carries one
' T100_asnkst. None of the classes validates or computes anything.
Namespace Common.Bean
    '----------------------------------------------------------------------
    '---T100_asnkst 用のBeanクラス
    '----------------------------------------------------------------------


    '----------------------------------------------------------------------
    '---T100_asnkst Insert 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T100asnkstDLayer_InsertT100asnkstIn
        Private _T100_asnkst As T100_asnkst
        Public Property T100_asnkst() As T100_asnkst
            Get
                Return _T100_asnkst
            End Get
            Set(value As T100_asnkst)
                _T100_asnkst = value
            End Set
        End Property
    End Class


    '----------------------------------------------------------------------
    '---T100_asnkst SelectList 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T100asnkstDLayer_SelectT100asnkst01ListOut
        ''' <summary>
        ''' This is Nothing until a list is assigned, so readers must check it before iterating.
        ''' </summary>
        Private _T100_asnkstlist As List(Of T100_asnkst)
        Public Property T100_asnkstlist() As List(Of T100_asnkst)
            Get
                Return _T100_asnkstlist
            End Get
            Set(value As List(Of T100_asnkst))
                _T100_asnkstlist = value
            End Set
        End Property
    End Class


    '----------------------------------------------------------------------
    '---T100_asnkst Select 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T100asnkstDLayer_SelectT100asnkstIn
        ''' <summary>
        ''' A String field starts as Nothing, not as an empty string, so a caller that never sets it
        ''' passes Nothing along.
        ''' </summary>
        Private _Kssnsh_skbt_kbn As String
        Public Property Kssnsh_skbt_kbn() As String
            Get
                Return _Kssnsh_skbt_kbn
            End Get
            Set(value As String)
                _Kssnsh_skbt_kbn = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Output half of the single select. It holds one T100_asnkst, which stays at its type's
    ''' default if it is never filled.
    ''' </summary>
    Public Class T100asnkstDLayer_SelectT100asnkstOut
        Private _T100_asnkst As T100_asnkst
        Public Property T100_asnkst() As T100_asnkst
            Get
                Return _T100_asnkst
            End Get
            Set(value As T100_asnkst)
                _T100_asnkst = value
            End Set
        End Property
    End Class


    '----------------------------------------------------------------------
    '---T100_asnkst Update 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T100asnkstDLayer_UpdateT100asnkstIn
        Private _T100_asnkst As T100_asnkst
        ''' <summary>
        ''' Same shape as the insert holder but a distinct type, so the compiler keeps the
        ''' parameters of the two operations apart.
        ''' </summary>
        Public Property T100_asnkst() As T100_asnkst
            Get
                Return _T100_asnkst
            End Get
            Set(value As T100_asnkst)
                _T100_asnkst = value
            End Set
        End Property
    End Class

End Namespace
