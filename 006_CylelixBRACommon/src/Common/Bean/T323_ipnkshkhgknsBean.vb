' Defines the data carriers for the T323_ipnkshkhgkns operations. Delete and list-select inputs
' hold a year integer and an owner-name string, an insert input holds one record, and an output
' holds a List of records. These are mutable classes with public setters and no constructor
' arguments, so a caller builds each one empty and fills the properties before passing it on.
Namespace Common.Bean

    ''' <summary>
    ''' T323i_pnkshkhgknsテーブル DAO:DELETET323ipnkshkhgkns01のIN/OUT
    ''' </summary>
    Public Class T323ipnkshkhgknsDlayer_DeleteT323ipnkshkhgkns01In

        ''' <summary>
        ''' Year defaults to 0 for a freshly created delete input; the setter has no range check.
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
    ''' T323i_pnkshkhgknsテーブル DAO:INSERTT323ipnkshkhgknsのIN/OUT
    ''' </summary>
    Public Class T323ipnkshkhgknsDlayer_InsertT323ipnkshkhgknsIn

        ''' <summary>
        ''' Record reference for the insert; it may be Nothing, and no copy is made when it is set.
        ''' </summary>
        Private _T323_ipnkshkhgkns As T323_ipnkshkhgkns  'T323_ipnkshkhgkns
        Public Property T323_ipnkshkhgkns() As T323_ipnkshkhgkns
            Get
                Return _T323_ipnkshkhgkns
            End Get
            Set(ByVal value As T323_ipnkshkhgkns)
                _T323_ipnkshkhgkns = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' T323i_pnkshkhgknsテーブル DAO:SELECTT323ipnkshkhgkns01ListのIN/OUT
    ''' </summary>
    Public Class T323ipnkshkhgknsDlayer_SelectT323ipnkshkhgkns01ListIn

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
        ''' Name paired with the year for the select; stored verbatim.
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
    ''' T323i_pnkshkhgknsテーブル DAO:SELECTT323ipnkshkhgkns01ListのIN/OUT
    ''' </summary>
    Public Class T323ipnkshkhgknsDlayer_SelectT323ipnkshkhgkns01ListOut

        ''' <summary>
        ''' Exposes the stored list itself, so a caller that adds items to it alters the result held
        ''' here.
        ''' </summary>
        Private _T323_ipnkshkhgknslist As List(Of T323_ipnkshkhgkns)  '個人負担額計算書
        Public Property T323_ipnkshkhgknslist() As List(Of T323_ipnkshkhgkns)
            Get
                Return _T323_ipnkshkhgknslist
            End Get
            Set(ByVal value As List(Of T323_ipnkshkhgkns))
                _T323_ipnkshkhgknslist = value
            End Set
        End Property

    End Class


End Namespace
