' Defines four data-only classes for the T318_ipnkshsirgar operations. A delete input and a
' list-select input each have a year and an owner-name property, an insert input has one record
' property, and an output has a List of records. There are no methods beyond property accessors,
' so the only required order is setting the fields before the object is handed on.
Namespace Common.Bean

    ''' <summary>
    ''' T318i_pnkshsirgarテーブル DAO:DELETET318ipnkshsirgar01のIN/OUT
    ''' </summary>
    Public Class T318ipnkshsirgarDlayer_DeleteT318ipnkshsirgar01In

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
        ''' Reference-type key defaulting to Nothing; the setter stores whatever string arrives,
        ''' including empty or whitespace-only text.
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
    ''' T318i_pnkshsirgarテーブル DAO:INSERTT318ipnkshsirgarのIN/OUT
    ''' </summary>
    Public Class T318ipnkshsirgarDlayer_InsertT318ipnkshsirgarIn

        ''' <summary>
        ''' Single record for the insert; it may be left Nothing, which this class does not prevent.
        ''' </summary>
        Private _T318_ipnkshsirgar As T318_ipnkshsirgar  'T318_ipnkshsirgar
        Public Property T318_ipnkshsirgar() As T318_ipnkshsirgar
            Get
                Return _T318_ipnkshsirgar
            End Get
            Set(ByVal value As T318_ipnkshsirgar)
                _T318_ipnkshsirgar = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' T318i_pnkshsirgarテーブル DAO:SELECTT318ipnkshsirgar01ListのIN/OUT
    ''' </summary>
    Public Class T318ipnkshsirgarDlayer_SelectT318ipnkshsirgar01ListIn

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
    ''' T318i_pnkshsirgarテーブル DAO:SELECTT318ipnkshsirgar01ListのIN/OUT
    ''' </summary>
    Public Class T318ipnkshsirgarDlayer_SelectT318ipnkshsirgar01ListOut

        ''' <summary>
        ''' A List, so the result keeps the order in which items were added and may contain
        ''' duplicates; nothing here sorts or de-duplicates.
        ''' </summary>
        Private _T318_ipnkshsirgarlist As List(Of T318_ipnkshsirgar)  '交付決定額の収入額
        Public Property T318_ipnkshsirgarlist() As List(Of T318_ipnkshsirgar)
            Get
                Return _T318_ipnkshsirgarlist
            End Get
            Set(ByVal value As List(Of T318_ipnkshsirgar))
                _T318_ipnkshsirgarlist = value
            End Set
        End Property

    End Class


End Namespace
