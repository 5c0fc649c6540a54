' Repeats, under the SDLayer prefix, the shapes of the T600sqliteconvertmngDLayer holders for
' T600_sqlite_convert_mng data: a key made of the strings File_mei and Trkm_mei, single-record
' holders and a list holder. Because the classes are separate types, an object with one prefix
' cannot be passed where the other is expected. Values have to be copied property by property
' between them.
Namespace Common.Bean
''' <summary>
''' Key strings default to Nothing and are stored exactly as given.
''' </summary>
Public Class T600sqliteconvertmngSDLayer_SelectT600sqliteconvertmngIn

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
Public Class T600sqliteconvertmngSDLayer_SelectT600sqliteconvertmngOut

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
Public Class T600sqliteconvertmngSDLayer_SelectT600sqliteconvertmng01ListOut

    ''' <summary>
    ''' Never created here, so it is Nothing until assigned. It keeps the caller's list object, not
    ''' a copy.
    ''' </summary>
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
Public Class T600sqliteconvertmngSDLayer_UpdateT600sqliteconvertmngIn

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
''' Stores the assigned T600_sqlite_convert_mng without inspecting it.
''' </summary>
Public Class T600sqliteconvertmngSDLayer_InsertT600sqliteconvertmngIn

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
''' Same two-string key as T600sqliteconvertmngSDLayer_SelectT600sqliteconvertmngIn, but a separate
''' type.
''' </summary>
Public Class T600sqliteconvertmngSDLayer_DeleteT600sqliteconvertmngIn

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
