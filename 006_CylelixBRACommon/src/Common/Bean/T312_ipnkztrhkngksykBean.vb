' Defines the parameter and result holders for T312_ipnkztrhkngksyk. A delete input and a select
' input each carry a year and an owner name, an insert input wraps one record, and there is a
' select output. Unlike the neighbouring T31x files, the output here holds a single
' T312_ipnkztrhkngksyk record rather than a list, so the select result is one object or Nothing.
Namespace Common.Bean

    ''' <summary>
    ''' T312i_pnkztrhkngksykテーブル DAO:DELETET312ipnkztrhkngksykのIN/OUT
    ''' </summary>
    Public Class T312ipnkztrhkngksykDlayer_DeleteT312ipnkztrhkngksykIn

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
        ''' Owner-name key; unset it is Nothing, which is a different value from an empty string,
        ''' and the setter neither trims nor checks it.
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
    ''' T312i_pnkztrhkngksykテーブル DAO:INSERTT312ipnkztrhkngksykのIN/OUT
    ''' </summary>
    Public Class T312ipnkztrhkngksykDlayer_InsertT312ipnkztrhkngksykIn

        Private _T312_ipnkztrhkngksyk As T312_ipnkztrhkngksyk  'T312_ipnkztrhkngksyk
        Public Property T312_ipnkztrhkngksyk() As T312_ipnkztrhkngksyk
            Get
                Return _T312_ipnkztrhkngksyk
            End Get
            Set(ByVal value As T312_ipnkztrhkngksyk)
                _T312_ipnkztrhkngksyk = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' T312i_pnkztrhkngksykテーブル DAO:SELECTT312ipnkztrhkngksykのIN/OUT
    ''' </summary>
    Public Class T312ipnkztrhkngksykDlayer_SelectT312ipnkztrhkngksykIn

        ''' <summary>
        ''' Same two fields as the delete input above, but a distinct class with no common base, so
        ''' one cannot be passed where the other is declared.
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
    ''' T312i_pnkztrhkngksykテーブル DAO:SELECTT312ipnkztrhkngksykのIN/OUT
    ''' </summary>
    Public Class T312ipnkztrhkngksykDlayer_SelectT312ipnkztrhkngksykOut

        ''' <summary>
        ''' A single record, not a list: when nothing has been assigned the property returns
        ''' Nothing, and callers must handle that case instead of an empty collection.
        ''' </summary>
        Private _T312_ipnkztrhkngksyk As T312_ipnkztrhkngksyk  '控除対象経費
        Public Property T312_ipnkztrhkngksyk() As T312_ipnkztrhkngksyk
            Get
                Return _T312_ipnkztrhkngksyk
            End Get
            Set(ByVal value As T312_ipnkztrhkngksyk)
                _T312_ipnkztrhkngksyk = value
            End Set
        End Property

    End Class


End Namespace
