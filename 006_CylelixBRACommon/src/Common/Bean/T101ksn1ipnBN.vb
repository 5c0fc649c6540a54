' Five holders for T101_ksn1ipn data, named after insert, list select, single select and update.
' Insert and update each carry one T101_ksn1ipn, and the list select carries a List(Of
' T101_ksn1ipn). The single select splits into an In class with a Kssnsh_skbt_kbn string and an
' Out class with one T101_ksn1ipn. Every class is a plain read/write property with no checks.
Namespace Common.Bean
    '----------------------------------------------------------------------
    '---T101_ksn1ipn 用のBeanクラス
    '----------------------------------------------------------------------


    '----------------------------------------------------------------------
    '---T101_ksn1ipn Insert 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T101ksn1ipnDLayer_InsertT101ksn1ipnIn
        Private _T101_ksn1ipn As T101_ksn1ipn
        Public Property T101_ksn1ipn() As T101_ksn1ipn
            Get
                Return _T101_ksn1ipn
            End Get
            Set(value As T101_ksn1ipn)
                _T101_ksn1ipn = value
            End Set
        End Property
    End Class


    '----------------------------------------------------------------------
    '---T101_ksn1ipn SelectList 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T101ksn1ipnDLayer_SelectT101ksn1ipn01ListOut
        ''' <summary>
        ''' This is Nothing until a list is assigned, so readers must test it before looping.
        ''' </summary>
        Private _T101_ksn1ipnlist As List(Of T101_ksn1ipn)
        Public Property T101_ksn1ipnlist() As List(Of T101_ksn1ipn)
            Get
                Return _T101_ksn1ipnlist
            End Get
            Set(value As List(Of T101_ksn1ipn))
                _T101_ksn1ipnlist = value
            End Set
        End Property
    End Class


    '----------------------------------------------------------------------
    '---T101_ksn1ipn Select 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T101ksn1ipnDLayer_SelectT101ksn1ipnIn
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
    ''' Output of the single select. It holds one T101_ksn1ipn and stays at its type's default
    ''' unless something fills it.
    ''' </summary>
    Public Class T101ksn1ipnDLayer_SelectT101ksn1ipnOut
        Private _T101_ksn1ipn As T101_ksn1ipn
        Public Property T101_ksn1ipn() As T101_ksn1ipn
            Get
                Return _T101_ksn1ipn
            End Get
            Set(value As T101_ksn1ipn)
                _T101_ksn1ipn = value
            End Set
        End Property
    End Class


    '----------------------------------------------------------------------
    '---T101_ksn1ipn Update 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T101ksn1ipnDLayer_UpdateT101ksn1ipnIn
        Private _T101_ksn1ipn As T101_ksn1ipn
        ''' <summary>
        ''' Same shape as the insert holder but a separate type, so one cannot be passed where the
        ''' other is expected.
        ''' </summary>
        Public Property T101_ksn1ipn() As T101_ksn1ipn
            Get
                Return _T101_ksn1ipn
            End Get
            Set(value As T101_ksn1ipn)
                _T101_ksn1ipn = value
            End Set
        End Property
    End Class

End Namespace
