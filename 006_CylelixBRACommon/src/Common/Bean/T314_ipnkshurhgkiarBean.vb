' Bundles the values passed to and returned from the T314_ipnkshurhgkiar delete, insert and
' list-select operations. The delete and select inputs each pair a year with an owner-name string,
' the insert input wraps one T314_ipnkshurhgkiar record, and the output holds a List of those
' records. No property validates or converts, so null, zero or duplicate values pass through
' untouched.
Namespace Common.Bean

    ''' <summary>
    ''' T314i_pnkshurhgkiarテーブル DAO:DELETET314ipnkshurhgkiar01のIN/OUT
    ''' </summary>
    Public Class T314ipnkshurhgkiarDlayer_DeleteT314ipnkshurhgkiar01In

        Private _Kaik_nen_date As Int32  '開催年度
        Public Property Kaik_nen_date() As Int32
            Get
                Return _Kaik_nen_date
            End Get
            Set(ByVal value As Int32)
                _Kaik_nen_date = value
            End Set
        End Property

        ''' <summary>
        ''' A String key that starts as Nothing; case, spacing and full-width characters are kept
        ''' exactly as set, since the setter does no normalising.
        ''' </summary>
        Private _Jgynusi_mei As String  '事業主名
        Public Property Jgynusi_mei() As String
            Get
                Return _Jgynusi_mei
            End Get
            Set(ByVal value As String)
                _Jgynusi_mei = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' T314i_pnkshurhgkiarテーブル DAO:INSERTT314ipnkshurhgkiarのIN/OUT
    ''' </summary>
    Public Class T314ipnkshurhgkiarDlayer_InsertT314ipnkshurhgkiarIn

        Private _T314_ipnkshurhgkiar As T314_ipnkshurhgkiar  'T314_ipnkshurhgkiar
        Public Property T314_ipnkshurhgkiar() As T314_ipnkshurhgkiar
            Get
                Return _T314_ipnkshurhgkiar
            End Get
            Set(ByVal value As T314_ipnkshurhgkiar)
                _T314_ipnkshurhgkiar = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' T314i_pnkshurhgkiarテーブル DAO:SELECTT314ipnkshurhgkiar01ListのIN/OUT
    ''' </summary>
    Public Class T314ipnkshurhgkiarDlayer_SelectT314ipnkshurhgkiar01ListIn

        ''' <summary>
        ''' Defaults to 0 like every Int32 field, and the setter has no check, so an unset year and
        ''' year 0 are indistinguishable to whatever reads it.
        ''' </summary>
        Private _Kaik_nen_date As Int32  '開催年度
        Public Property Kaik_nen_date() As Int32
            Get
                Return _Kaik_nen_date
            End Get
            Set(ByVal value As Int32)
                _Kaik_nen_date = value
            End Set
        End Property

        Private _Jgynusi_mei As String  '事業主名
        Public Property Jgynusi_mei() As String
            Get
                Return _Jgynusi_mei
            End Get
            Set(ByVal value As String)
                _Jgynusi_mei = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' T314i_pnkshurhgkiarテーブル DAO:SELECTT314ipnkshurhgkiar01ListのIN/OUT
    ''' </summary>
    Public Class T314ipnkshurhgkiarDlayer_SelectT314ipnkshurhgkiar01ListOut

        ''' <summary>
        ''' Nothing until a list is assigned; a list of zero items and an unassigned property are
        ''' different states that a reader can tell apart.
        ''' </summary>
        Private _T314_ipnkshurhgkiarlist As List(Of T314_ipnkshurhgkiar)  '改革推進事業収入
        Public Property T314_ipnkshurhgkiarlist() As List(Of T314_ipnkshurhgkiar)
            Get
                Return _T314_ipnkshurhgkiarlist
            End Get
            Set(ByVal value As List(Of T314_ipnkshurhgkiar))
                _T314_ipnkshurhgkiarlist = value
            End Set
        End Property

    End Class


End Namespace
