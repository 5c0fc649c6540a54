' Declares the argument and result shapes for T317_ipnkshsshkngkar. Delete and list-select inputs
' are keyed by a year integer plus an owner name, an insert input holds one record, and an output
' holds the selected records as a List. Each class is independent, inherits only from Object, and
' exposes read-write properties backed one-to-one by private fields.
Namespace Common.Bean

    ''' <summary>
    ''' T317i_pnkshsshkngkarテーブル DAO:DELETET317ipnkshsshkngkar01のIN/OUT
    ''' </summary>
    Public Class T317ipnkshsshkngkarDlayer_DeleteT317ipnkshsshkngkar01In

        ''' <summary>
        ''' Each assignment simply overwrites the field, so the last value set is the one read back.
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
    ''' T317i_pnkshsshkngkarテーブル DAO:INSERTT317ipnkshsshkngkarのIN/OUT
    ''' </summary>
    Public Class T317ipnkshsshkngkarDlayer_InsertT317ipnkshsshkngkarIn

        ''' <summary>
        ''' Holds one record reference for the insert; no copy is taken, so the caller and this
        ''' holder share the object.
        ''' </summary>
        Private _T317_ipnkshsshkngkar As T317_ipnkshsshkngkar  'T317_ipnkshsshkngkar
        Public Property T317_ipnkshsshkngkar() As T317_ipnkshsshkngkar
            Get
                Return _T317_ipnkshsshkngkar
            End Get
            Set(ByVal value As T317_ipnkshsshkngkar)
                _T317_ipnkshsshkngkar = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' T317i_pnkshsshkngkarテーブル DAO:SELECTT317ipnkshsshkngkar01ListのIN/OUT
    ''' </summary>
    Public Class T317ipnkshsshkngkarDlayer_SelectT317ipnkshsshkngkar01ListIn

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
        ''' Owner name used with the year as the select key; stored verbatim, with Nothing as its
        ''' default.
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
    ''' T317i_pnkshsshkngkarテーブル DAO:SELECTT317ipnkshsshkngkar01ListのIN/OUT
    ''' </summary>
    Public Class T317ipnkshsshkngkarDlayer_SelectT317ipnkshsshkngkar01ListOut

        ''' <summary>
        ''' The list reference is stored and returned as-is, with no defensive copy and no
        ''' empty-list default.
        ''' </summary>
        Private _T317_ipnkshsshkngkarlist As List(Of T317_ipnkshsshkngkar)  '県からの補助金交付額
        Public Property T317_ipnkshsshkngkarlist() As List(Of T317_ipnkshsshkngkar)
            Get
                Return _T317_ipnkshsshkngkarlist
            End Get
            Set(ByVal value As List(Of T317_ipnkshsshkngkar))
                _T317_ipnkshsshkngkarlist = value
            End Set
        End Property

    End Class


End Namespace
