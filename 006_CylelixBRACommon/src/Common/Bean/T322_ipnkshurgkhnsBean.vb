' Groups the In and Out holders used with the T322_ipnkshurgkhns delete, insert and list-select
' operations. Delete and select each take an identical year and owner-name pair, insert takes a
' whole T322_ipnkshurgkhns record, and the select output returns a List of records. The classes
' keep no shared or static state; each instance owns only its own fields.
Namespace Common.Bean

    ''' <summary>
    ''' T322i_pnkshurgkhnsテーブル DAO:DELETET322ipnkshurgkhns01のIN/OUT
    ''' </summary>
    Public Class T322ipnkshurgkhnsDlayer_DeleteT322ipnkshurgkhns01In

        ''' <summary>
        ''' Accepts any Int32 value, zero and negatives included, and keeps it without change.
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
    ''' T322i_pnkshurgkhnsテーブル DAO:INSERTT322ipnkshurgkhnsのIN/OUT
    ''' </summary>
    Public Class T322ipnkshurgkhnsDlayer_InsertT322ipnkshurgkhnsIn

        ''' <summary>
        ''' Single record for the insert, held by reference; assigning a new object replaces the
        ''' previous reference entirely.
        ''' </summary>
        Private _T322_ipnkshurgkhns As T322_ipnkshurgkhns  'T322_ipnkshurgkhns
        Public Property T322_ipnkshurgkhns() As T322_ipnkshurgkhns
            Get
                Return _T322_ipnkshurgkhns
            End Get
            Set(ByVal value As T322_ipnkshurgkhns)
                _T322_ipnkshurgkhns = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' T322i_pnkshurgkhnsテーブル DAO:SELECTT322ipnkshurgkhns01ListのIN/OUT
    ''' </summary>
    Public Class T322ipnkshurgkhnsDlayer_SelectT322ipnkshurgkhns01ListIn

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
        ''' Default is Nothing; the select input does not fall back to an empty string when the name
        ''' is unset.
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
    ''' T322i_pnkshurgkhnsテーブル DAO:SELECTT322ipnkshurgkhns01ListのIN/OUT
    ''' </summary>
    Public Class T322ipnkshurgkhnsDlayer_SelectT322ipnkshurgkhns01ListOut

        ''' <summary>
        ''' Result list, Nothing until set; zero records and an unset property are distinct states.
        ''' </summary>
        Private _T322_ipnkshurgkhnslist As List(Of T322_ipnkshurgkhns)  '改革推進事業計算書
        Public Property T322_ipnkshurgkhnslist() As List(Of T322_ipnkshurgkhns)
            Get
                Return _T322_ipnkshurgkhnslist
            End Get
            Set(ByVal value As List(Of T322_ipnkshurgkhns))
                _T322_ipnkshurgkhnslist = value
            End Set
        End Property

    End Class


End Namespace
