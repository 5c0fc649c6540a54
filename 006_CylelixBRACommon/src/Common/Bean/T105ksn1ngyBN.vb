' Five holders for T105_ksn1ngy data, named after insert, list select, single select and update.
' Insert and update each carry one T105_ksn1ngy, and the list select carries a List(Of
' T105_ksn1ngy). The single select splits into an In class with a Kssnsh_skbt_kbn string and an
' Out class with one T105_ksn1ngy. Every class is a plain read/write property with no checks.
Namespace Common.Bean
    '----------------------------------------------------------------------
    '---T105_ksn1ngy 用のBeanクラス
    '----------------------------------------------------------------------


    '----------------------------------------------------------------------
    '---T105_ksn1ngy Insert 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T105ksn1ngyDLayer_InsertT105ksn1ngyIn
        Private _T105_ksn1ngy As T105_ksn1ngy
        Public Property T105_ksn1ngy() As T105_ksn1ngy
            Get
                Return _T105_ksn1ngy
            End Get
            Set(value As T105_ksn1ngy)
                _T105_ksn1ngy = value
            End Set
        End Property
    End Class


    '----------------------------------------------------------------------
    '---T105_ksn1ngy SelectList 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T105ksn1ngyDLayer_SelectT105ksn1ngy01ListOut
        ''' <summary>
        ''' This is Nothing until a list is assigned, so readers must test it before looping.
        ''' </summary>
        Private _T105_ksn1ngylist As List(Of T105_ksn1ngy)
        Public Property T105_ksn1ngylist() As List(Of T105_ksn1ngy)
            Get
                ' Returns the same list instance that was stored, so edits through it are shared
                ' with every other holder of that list.
                Return _T105_ksn1ngylist
            End Get
            Set(value As List(Of T105_ksn1ngy))
                _T105_ksn1ngylist = value
            End Set
        End Property
    End Class


    '----------------------------------------------------------------------
    '---T105_ksn1ngy Select 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T105ksn1ngyDLayer_SelectT105ksn1ngyIn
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
    ''' Output of the single select. It holds one T105_ksn1ngy and stays at its type's default
    ''' unless something fills it.
    ''' </summary>
    Public Class T105ksn1ngyDLayer_SelectT105ksn1ngyOut
        Private _T105_ksn1ngy As T105_ksn1ngy
        Public Property T105_ksn1ngy() As T105_ksn1ngy
            Get
                Return _T105_ksn1ngy
            End Get
            Set(value As T105_ksn1ngy)
                _T105_ksn1ngy = value
            End Set
        End Property
    End Class


    '----------------------------------------------------------------------
    '---T105_ksn1ngy Update 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T105ksn1ngyDLayer_UpdateT105ksn1ngyIn
        Private _T105_ksn1ngy As T105_ksn1ngy
        ''' <summary>
        ''' Same shape as the insert holder but a separate type, so one cannot be passed where the
        ''' other is expected.
        ''' </summary>
        Public Property T105_ksn1ngy() As T105_ksn1ngy
            Get
                Return _T105_ksn1ngy
            End Get
            Set(value As T105_ksn1ngy)
                _T105_ksn1ngy = value
            End Set
        End Property
    End Class

End Namespace
