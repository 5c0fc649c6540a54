' Groups the parameter holders for three T311_ipnjytgki operations. A delete and a list select
' both take the same year and owner-name pair, an insert takes one whole record, and an Out class
' returns the selected records as a list. Every property is a bare pass-through to a private field
' with no validation, so whatever the caller sets is exactly what the consumer reads.
Namespace Common.Bean

    ''' <summary>
    ''' T311i_pnjytgkiテーブル DAO:DELETET311ipnjytgki01のIN/OUT
    ''' </summary>
    Public Class T311ipnjytgkiDlayer_DeleteT311ipnjytgki01In

        ''' <summary>
        ''' Year key as a plain Int32; left unset it is 0, and nothing here tells an unset 0 from a
        ''' deliberate 0, so callers must set it before use.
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
    ''' T311i_pnjytgkiテーブル DAO:INSERTT311ipnjytgkiのIN/OUT
    ''' </summary>
    Public Class T311ipnjytgkiDlayer_InsertT311ipnjytgkiIn

        ''' <summary>
        ''' Holds the caller's record by reference, not a copy, so changes made to that object after
        ''' assignment are seen through this property.
        ''' </summary>
        Private _T311_ipnjytgki As T311_ipnjytgki  'T311_ipnjytgki
        Public Property T311_ipnjytgki() As T311_ipnjytgki
            Get
                Return _T311_ipnjytgki
            End Get
            Set(ByVal value As T311_ipnjytgki)
                _T311_ipnjytgki = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' T311i_pnjytgkiテーブル DAO:SELECTT311ipnjytgki01ListのIN/OUT
    ''' </summary>
    Public Class T311ipnjytgkiDlayer_SelectT311ipnjytgki01ListIn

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
    ''' T311i_pnjytgkiテーブル DAO:SELECTT311ipnjytgki01ListのIN/OUT
    ''' </summary>
    Public Class T311ipnjytgkiDlayer_SelectT311ipnjytgki01ListOut

        ''' <summary>
        ''' Unassigned, this is Nothing, not an empty list, so a consumer that loops over it needs a
        ''' Nothing check first.
        ''' </summary>
        Private _T311_ipnjytgkilist As List(Of T311_ipnjytgki)  '事業の実施に要した経費及び収入の明細書
        Public Property T311_ipnjytgkilist() As List(Of T311_ipnjytgki)
            Get
                Return _T311_ipnjytgkilist
            End Get
            Set(ByVal value As List(Of T311_ipnjytgki))
                _T311_ipnjytgkilist = value
            End Set
        End Property

    End Class


End Namespace
