' Holds the input and output values for the T315_ipnkshurgar operations. A delete input and a
' list-select input share the same year and owner-name shape, an insert input carries one record,
' and an output carries the selected list. All four are plain classes with pass-through properties
' and no constructors, so every field starts at its type's default.
Namespace Common.Bean

    ''' <summary>
    ''' T315i_pnkshurgarテーブル DAO:DELETET315ipnkshurgar01のIN/OUT
    ''' </summary>
    Public Class T315ipnkshurgarDlayer_DeleteT315ipnkshurgar01In

        ''' <summary>
        ''' Year as Int32; values outside any real year range are stored without complaint.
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
        ''' Name stored as given, Nothing by default.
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
    ''' T315i_pnkshurgarテーブル DAO:INSERTT315ipnkshurgarのIN/OUT
    ''' </summary>
    Public Class T315ipnkshurgarDlayer_InsertT315ipnkshurgarIn

        ''' <summary>
        ''' Unlike the delete and select inputs, this class has no year or name field; it carries
        ''' only this record reference.
        ''' </summary>
        Private _T315_ipnkshurgar As T315_ipnkshurgar  'T315_ipnkshurgar
        Public Property T315_ipnkshurgar() As T315_ipnkshurgar
            Get
                Return _T315_ipnkshurgar
            End Get
            Set(ByVal value As T315_ipnkshurgar)
                _T315_ipnkshurgar = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' T315i_pnkshurgarテーブル DAO:SELECTT315ipnkshurgar01ListのIN/OUT
    ''' </summary>
    Public Class T315ipnkshurgarDlayer_SelectT315ipnkshurgar01ListIn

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
    ''' T315i_pnkshurgarテーブル DAO:SELECTT315ipnkshurgar01ListのIN/OUT
    ''' </summary>
    Public Class T315ipnkshurgarDlayer_SelectT315ipnkshurgar01ListOut

        ''' <summary>
        ''' Returned by reference, so a caller that keeps this list and later clears it also clears
        ''' what this object exposes.
        ''' </summary>
        Private _T315_ipnkshurgarlist As List(Of T315_ipnkshurgar)  '県への補助申請額
        Public Property T315_ipnkshurgarlist() As List(Of T315_ipnkshurgar)
            Get
                Return _T315_ipnkshurgarlist
            End Get
            Set(ByVal value As List(Of T315_ipnkshurgar))
                _T315_ipnkshurgarlist = value
            End Set
        End Property

    End Class


End Namespace
