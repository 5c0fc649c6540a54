' Five holders for T109_ksn1fdsn data, named after insert, list select, single select and update.
' Insert and update each carry one T109_ksn1fdsn, and the list select carries a List(Of
' T109_ksn1fdsn). The single select splits into an In class with a Kssnsh_skbt_kbn string and an
' Out class with one T109_ksn1fdsn. Every class is a plain read/write property, and none of them
' checks its value.
Namespace Common.Bean
    '----------------------------------------------------------------------
    '---T109_ksn1fdsn 用のBeanクラス
    '----------------------------------------------------------------------


    '----------------------------------------------------------------------
    '---T109_ksn1fdsn Insert 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T109ksn1fdsnDLayer_InsertT109ksn1fdsnIn
        Private _T109_ksn1fdsn As T109_ksn1fdsn
        Public Property T109_ksn1fdsn() As T109_ksn1fdsn
            Get
                Return _T109_ksn1fdsn
            End Get
            Set(value As T109_ksn1fdsn)
                _T109_ksn1fdsn = value
            End Set
        End Property
    End Class


    '----------------------------------------------------------------------
    '---T109_ksn1fdsn SelectList 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T109ksn1fdsnDLayer_SelectT109ksn1fdsn01ListOut
        ''' <summary>
        ''' This is Nothing until a list is assigned, so readers must test it before looping.
        ''' </summary>
        Private _T109_ksn1fdsnlist As List(Of T109_ksn1fdsn)
        Public Property T109_ksn1fdsnlist() As List(Of T109_ksn1fdsn)
            Get
                ' Returns the same list instance that was stored, so edits through it are shared
                ' with every other holder of that list.
                Return _T109_ksn1fdsnlist
            End Get
            Set(value As List(Of T109_ksn1fdsn))
                _T109_ksn1fdsnlist = value
            End Set
        End Property
    End Class


    '----------------------------------------------------------------------
    '---T109_ksn1fdsn Select 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T109ksn1fdsnDLayer_SelectT109ksn1fdsnIn
        ''' <summary>
        ''' The String starts as Nothing rather than as an empty string. If a caller never sets it,
        ''' Nothing is what gets passed on.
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
    ''' Output of the single select. It holds one T109_ksn1fdsn and stays at its type's default
    ''' unless something fills it.
    ''' </summary>
    Public Class T109ksn1fdsnDLayer_SelectT109ksn1fdsnOut
        Private _T109_ksn1fdsn As T109_ksn1fdsn
        Public Property T109_ksn1fdsn() As T109_ksn1fdsn
            Get
                Return _T109_ksn1fdsn
            End Get
            Set(value As T109_ksn1fdsn)
                _T109_ksn1fdsn = value
            End Set
        End Property
    End Class


    '----------------------------------------------------------------------
    '---T109_ksn1fdsn Update 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T109ksn1fdsnDLayer_UpdateT109ksn1fdsnIn
        Private _T109_ksn1fdsn As T109_ksn1fdsn
        ''' <summary>
        ''' Same shape as the insert holder but a separate type, so one cannot be passed where the
        ''' other is expected.
        ''' </summary>
        Public Property T109_ksn1fdsn() As T109_ksn1fdsn
            Get
                Return _T109_ksn1fdsn
            End Get
            Set(value As T109_ksn1fdsn)
                _T109_ksn1fdsn = value
            End Set
        End Property
    End Class

End Namespace
