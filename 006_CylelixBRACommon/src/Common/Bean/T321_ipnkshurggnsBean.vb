' Carries parameters and results for the T321_ipnkshurggns operations. The delete input class,
' named T321ipnkshurggnsDlayer_DeletetT321ipnkshurggns01In, and the list-select input both hold a
' year and an owner name. The insert input holds one record, and the output holds the selected
' records as a List. All properties are simple field wrappers with no checks.
Namespace Common.Bean

    ''' <summary>
    ''' T321i_pnkshurggnsテーブル DAO:DELETETT321ipnkshurggns01のIN/OUT
    ''' </summary>
    Public Class T321ipnkshurggnsDlayer_DeletetT321ipnkshurggns01In

        ''' <summary>
        ''' Year stored as Int32; as a value type it can never be Nothing, only 0 when unset.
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

        ''' <summary>
        ''' Delete key name, stored as given.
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
    ''' T321i_pnkshurggnsテーブル DAO:INSERTT321ipnkshurggnsのIN/OUT
    ''' </summary>
    Public Class T321ipnkshurggnsDlayer_InsertT321ipnkshurggnsIn

        ''' <summary>
        ''' One record reference for the insert; the holder neither copies nor validates it.
        ''' </summary>
        Private _T321_ipnkshurggns As T321_ipnkshurggns  'T321_ipnkshurggns
        Public Property T321_ipnkshurggns() As T321_ipnkshurggns
            Get
                Return _T321_ipnkshurggns
            End Get
            Set(ByVal value As T321_ipnkshurggns)
                _T321_ipnkshurggns = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' T321i_pnkshurggnsテーブル DAO:SELECTT321ipnkshurggns01ListのIN/OUT
    ''' </summary>
    Public Class T321ipnkshurggnsDlayer_SelectT321ipnkshurggns01ListIn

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
        ''' Name half of the select key, Nothing until assigned.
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
    ''' T321i_pnkshurggnsテーブル DAO:SELECTT321ipnkshurggns01ListのIN/OUT
    ''' </summary>
    Public Class T321ipnkshurggnsDlayer_SelectT321ipnkshurggns01ListOut

        ''' <summary>
        ''' The List is exposed directly, so callers can change its contents through the getter
        ''' without going through the setter.
        ''' </summary>
        Private _T321_ipnkshurggnslist As List(Of T321_ipnkshurggns)  '計算の根拠
        Public Property T321_ipnkshurggnslist() As List(Of T321_ipnkshurggns)
            Get
                Return _T321_ipnkshurggnslist
            End Get
            Set(ByVal value As List(Of T321_ipnkshurggns))
                _T321_ipnkshurggnslist = value
            End Set
        End Property

    End Class


End Namespace
