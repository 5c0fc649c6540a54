' Holds what the T319_ipnkshurgsnyns delete, insert and list-select operations take and give back.
' The delete and select inputs share the same two-field shape, a year number and an owner name.
' The insert input carries one T319_ipnkshurgsnyns record, and the select output carries a List of
' them. All state lives in private fields reached only through their matching properties.
Namespace Common.Bean

    ''' <summary>
    ''' T319i_pnkshurgsnynsテーブル DAO:DELETET319ipnkshurgsnyns01のIN/OUT
    ''' </summary>
    Public Class T319ipnkshurgsnynsDlayer_DeleteT319ipnkshurgsnyns01In

        ''' <summary>
        ''' Int32 year key with a default of 0; no lower or upper bound is enforced.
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
    ''' T319i_pnkshurgsnynsテーブル DAO:INSERTT319ipnkshurgsnynsのIN/OUT
    ''' </summary>
    Public Class T319ipnkshurgsnynsDlayer_InsertT319ipnkshurgsnynsIn

        ''' <summary>
        ''' The setter keeps the caller's object rather than a clone, so editing that record
        ''' afterwards also edits what this holder passes on.
        ''' </summary>
        Private _T319_ipnkshurgsnyns As T319_ipnkshurgsnyns  'T319_ipnkshurgsnyns
        Public Property T319_ipnkshurgsnyns() As T319_ipnkshurgsnyns
            Get
                Return _T319_ipnkshurgsnyns
            End Get
            Set(ByVal value As T319_ipnkshurgsnyns)
                _T319_ipnkshurgsnyns = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' T319i_pnkshurgsnynsテーブル DAO:SELECTT319ipnkshurgsnyns01ListのIN/OUT
    ''' </summary>
    Public Class T319ipnkshurgsnynsDlayer_SelectT319ipnkshurgsnyns01ListIn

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
        ''' Left unset this is Nothing, so any comparison code reading it has to cope with Nothing
        ''' as well as text.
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
    ''' T319i_pnkshurgsnynsテーブル DAO:SELECTT319ipnkshurgsnyns01ListのIN/OUT
    ''' </summary>
    Public Class T319ipnkshurgsnynsDlayer_SelectT319ipnkshurgsnyns01ListOut

        ''' <summary>
        ''' Nothing by default; once set, the getter returns the exact list object stored, so
        ''' consumers share it with the setter's caller.
        ''' </summary>
        Private _T319_ipnkshurgsnynslist As List(Of T319_ipnkshurgsnyns)  'セーフティぎんのう交付額計算書
        Public Property T319_ipnkshurgsnynslist() As List(Of T319_ipnkshurgsnyns)
            Get
                Return _T319_ipnkshurgsnynslist
            End Get
            Set(ByVal value As List(Of T319_ipnkshurgsnyns))
                _T319_ipnkshurgsnynslist = value
            End Set
        End Property

    End Class


End Namespace
