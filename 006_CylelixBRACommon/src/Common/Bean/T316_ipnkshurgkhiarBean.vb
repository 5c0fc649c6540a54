' Provides the data holders exchanged with the T316_ipnkshurgkhiar delete, insert and list-select
' operations. Two input classes take a year and an owner name, one input takes a whole
' T316_ipnkshurgkhiar record, and the output returns a List of such records. Nothing here reads a
' database or checks values; the classes only carry what callers put in them.
Namespace Common.Bean

    ''' <summary>
    ''' T316i_pnkshurgkhiarテーブル DAO:DELETET316ipnkshurgkhiar01のIN/OUT
    ''' </summary>
    Public Class T316ipnkshurgkhiarDlayer_DeleteT316ipnkshurgkhiar01In

        ''' <summary>
        ''' No default other than Int32's 0 is supplied, so a caller that forgets this field leaves
        ''' the year at 0.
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
    ''' T316i_pnkshurgkhiarテーブル DAO:INSERTT316ipnkshurgkhiarのIN/OUT
    ''' </summary>
    Public Class T316ipnkshurgkhiarDlayer_InsertT316ipnkshurgkhiarIn

        ''' <summary>
        ''' The record is held by reference and may be Nothing; the setter accepts either without
        ''' checks.
        ''' </summary>
        Private _T316_ipnkshurgkhiar As T316_ipnkshurgkhiar  'T316_ipnkshurgkhiar
        Public Property T316_ipnkshurgkhiar() As T316_ipnkshurgkhiar
            Get
                Return _T316_ipnkshurgkhiar
            End Get
            Set(ByVal value As T316_ipnkshurgkhiar)
                _T316_ipnkshurgkhiar = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' T316i_pnkshurgkhiarテーブル DAO:SELECTT316ipnkshurgkhiar01ListのIN/OUT
    ''' </summary>
    Public Class T316ipnkshurgkhiarDlayer_SelectT316ipnkshurgkhiar01ListIn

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
        ''' Name key for the list select; an empty string and Nothing remain distinct here, since
        ''' neither the getter nor the setter substitutes one for the other.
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
    ''' T316i_pnkshurgkhiarテーブル DAO:SELECTT316ipnkshurgkhiar01ListのIN/OUT
    ''' </summary>
    Public Class T316ipnkshurgkhiarDlayer_SelectT316ipnkshurgkhiar01ListOut

        ''' <summary>
        ''' Starts as Nothing, so readers that call Count or For Each on it before a list is
        ''' assigned will fail with a null reference.
        ''' </summary>
        Private _T316_ipnkshurgkhiarlist As List(Of T316_ipnkshurgkhiar)  '県への補助申請額内訳
        Public Property T316_ipnkshurgkhiarlist() As List(Of T316_ipnkshurgkhiar)
            Get
                Return _T316_ipnkshurgkhiarlist
            End Get
            Set(ByVal value As List(Of T316_ipnkshurgkhiar))
                _T316_ipnkshurgkhiarlist = value
            End Set
        End Property

    End Class


End Namespace
