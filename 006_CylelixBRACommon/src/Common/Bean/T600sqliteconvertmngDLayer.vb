' Holds inputs and results for T600_sqlite_convert_mng data. Two classes carry a key made of the
' strings File_mei and Trkm_mei, and the rest carry either one T600_sqlite_convert_mng or a List
' of them. Properties only store and return their fields, strings start as Nothing, and the list
' is never created here.
Namespace Common.Bean
''' <summary>
''' Both key strings default to Nothing and are passed on as given, with no trimming or case change.
''' </summary>
Public Class T600sqliteconvertmngDLayer_SelectT600sqliteconvertmngIn

    Private _File_mei As String
    Private _Trkm_mei As String
    Public Property File_mei() As String
        Get
            Return _File_mei
        End Get
        Set(value As String)
            _File_mei = value
        End Set
    End Property
    Public Property Trkm_mei() As String
        Get
            Return _Trkm_mei
        End Get
        Set(value As String)
            _Trkm_mei = value
        End Set
    End Property
End Class
Public Class T600sqliteconvertmngDLayer_SelectT600sqliteconvertmngOut

    Private _T600_sqlite_convert_mng As T600_sqlite_convert_mng
    Public Property T600_sqlite_convert_mng() As T600_sqlite_convert_mng
        Get
            Return _T600_sqlite_convert_mng
        End Get
        Set(value As T600_sqlite_convert_mng)
            _T600_sqlite_convert_mng = value
        End Set
    End Property
End Class
''' <summary>
''' Reading Count or iterating before a list is assigned throws NullReferenceException.
''' </summary>
Public Class T600sqliteconvertmngDLayer_SelectT600sqliteconvertmng01ListOut

    Private _T600_sqlite_convert_mnglist As List(Of T600_sqlite_convert_mng)
    Public Property T600_sqlite_convert_mnglist() As List(Of T600_sqlite_convert_mng)
        Get
            Return _T600_sqlite_convert_mnglist
        End Get
        Set(value As List(Of T600_sqlite_convert_mng))
            _T600_sqlite_convert_mnglist = value
        End Set
    End Property
End Class
Public Class T600sqliteconvertmngDLayer_UpdateT600sqliteconvertmngIn

    ''' <summary>
    ''' The update and insert inputs share this single-record shape but are separate types.
    ''' </summary>
    Private _T600_sqlite_convert_mng As T600_sqlite_convert_mng
    Public Property T600_sqlite_convert_mng() As T600_sqlite_convert_mng
        Get
            Return _T600_sqlite_convert_mng
        End Get
        Set(value As T600_sqlite_convert_mng)
            _T600_sqlite_convert_mng = value
        End Set
    End Property
End Class
Public Class T600sqliteconvertmngDLayer_InsertT600sqliteconvertmngIn

    Private _T600_sqlite_convert_mng As T600_sqlite_convert_mng
    Public Property T600_sqlite_convert_mng() As T600_sqlite_convert_mng
        Get
            Return _T600_sqlite_convert_mng
        End Get
        Set(value As T600_sqlite_convert_mng)
            _T600_sqlite_convert_mng = value
        End Set
    End Property
End Class
''' <summary>
''' Same two-string key shape as the select key class, kept as its own type.
''' </summary>
Public Class T600sqliteconvertmngDLayer_DeleteT600sqliteconvertmngIn

    Private _File_mei As String
    Private _Trkm_mei As String
    Public Property File_mei() As String
        Get
            Return _File_mei
        End Get
        Set(value As String)
            _File_mei = value
        End Set
    End Property
    Public Property Trkm_mei() As String
        Get
            Return _Trkm_mei
        End Get
        Set(value As String)
            _Trkm_mei = value
        End Set
    End Property
End Class
End Namespace
