' Holds input and output values for the T324_ipnkshsrgns operations. Delete and list-select inputs
' each take a year and an owner name, an insert input carries one record, and an output carries a
' List of records. The list property is named T324_ipnkshsrgnlist, one letter short of its element
' type name, so callers must use that exact spelling.
Namespace Common.Bean

    ''' <summary>
    ''' T324i_pnkshsrgnsテーブル DAO:DELETET324ipnkshsrgns01のIN/OUT
    ''' </summary>
    Public Class T324ipnkshsrgnsDlayer_DeleteT324ipnkshsrgns01In

        ''' <summary>
        ''' Int32 year, 0 when unset and not bounded by the setter.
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
        ''' Delete key name; empty text and Nothing stay distinct.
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
    ''' T324i_pnkshsrgnsテーブル DAO:INSERTT324ipnkshsrgnsのIN/OUT
    ''' </summary>
    Public Class T324ipnkshsrgnsDlayer_InsertT324ipnkshsrgnsIn

        ''' <summary>
        ''' Record for the insert, held by reference and Nothing until set.
        ''' </summary>
        Private _T324_ipnkshsrgns As T324_ipnkshsrgns  'T324_ipnkshsrgns
        Public Property T324_ipnkshsrgns() As T324_ipnkshsrgns
            Get
                Return _T324_ipnkshsrgns
            End Get
            Set(ByVal value As T324_ipnkshsrgns)
                _T324_ipnkshsrgns = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' T324i_pnkshsrgnsテーブル DAO:SELECTT324ipnkshsrgns01ListのIN/OUT
    ''' </summary>
    Public Class T324ipnkshsrgnsDlayer_SelectT324ipnkshsrgns01ListIn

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
        ''' Select key name, Nothing by default and kept without trimming.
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
    ''' T324i_pnkshsrgnsテーブル DAO:SELECTT324ipnkshsrgns01ListのIN/OUT
    ''' </summary>
    Public Class T324ipnkshsrgnsDlayer_SelectT324ipnkshsrgns01ListOut

        ''' <summary>
        ''' Nothing until assigned; once set, the getter returns the same List instance, so changes
        ''' made through it are shared with whoever assigned it.
        ''' </summary>
        Private _T324_ipnkshsrgnlist As List(Of T324_ipnkshsrgns)  '新旧対照書
        Public Property T324_ipnkshsrgnlist() As List(Of T324_ipnkshsrgns)
            Get
                Return _T324_ipnkshsrgnlist
            End Get
            Set(ByVal value As List(Of T324_ipnkshsrgns))
                _T324_ipnkshsrgnlist = value
            End Set
        End Property

    End Class


End Namespace
