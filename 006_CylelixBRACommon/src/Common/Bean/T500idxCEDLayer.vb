' Holds inputs and results for T500_idx data. Keys are the strings File_mei, or File_mei with
' Trkm_mei, which start as Nothing. Results are one T500_idx or one of three List(Of T500_idx)
' holders, none of which creates its list. Every property only stores and returns its field.
Namespace Common.Bean
''' <summary>
''' Single-string key File_mei. Nothing here checks it for Nothing or for an empty string.
''' </summary>
Public Class T500idxCEDLayer_SelectT500idx01ListIn

    Private _File_mei As String
    Public Property File_mei() As String
        Get
            Return _File_mei
        End Get
        Set(value As String)
            _File_mei = value
        End Set
    End Property
End Class
Public Class T500idxCEDLayer_SelectT500idx01ListOut

    ''' <summary>
    ''' Nothing until assigned, so reading Count on it before then throws NullReferenceException.
    ''' </summary>
    Private _T500_idxlist As List(Of T500_idx)
    Public Property T500_idxlist() As List(Of T500_idx)
        Get
            Return _T500_idxlist
        End Get
        Set(value As List(Of T500_idx))
            _T500_idxlist = value
        End Set
    End Property
End Class
''' <summary>
''' Same list shape as T500idxCEDLayer_SelectT500idx01ListOut, declared as a separate type, so
''' instances of the two are not interchangeable.
''' </summary>
Public Class T500idxCEDLayer_SelectT500idx02ListOut

    Private _T500_idxlist As List(Of T500_idx)
    Public Property T500_idxlist() As List(Of T500_idx)
        Get
            Return _T500_idxlist
        End Get
        Set(value As List(Of T500_idx))
            _T500_idxlist = value
        End Set
    End Property
End Class
Public Class T500idxCEDLayer_SelectT500idx03ListOut

    Private _T500_idxlist As List(Of T500_idx)
    Public Property T500_idxlist() As List(Of T500_idx)
        Get
            Return _T500_idxlist
        End Get
        Set(value As List(Of T500_idx))
            _T500_idxlist = value
        End Set
    End Property
End Class
''' <summary>
''' Two-string key made of File_mei and Trkm_mei. Either part left unset stays Nothing.
''' </summary>
Public Class T500idxCEDLayer_SelectT500idxIn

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
Public Class T500idxCEDLayer_SelectT500idxOut

    Private _T500_idx As T500_idx
    Public Property T500_idx() As T500_idx
        Get
            Return _T500_idx
        End Get
        Set(value As T500_idx)
            _T500_idx = value
        End Set
    End Property
End Class
Public Class T500idxCEDLayer_UpdateT500idxIn

    ''' <summary>
    ''' Stores the T500_idx passed in without inspecting it.
    ''' </summary>
    Private _T500_idx As T500_idx
    Public Property T500_idx() As T500_idx
        Get
            Return _T500_idx
        End Get
        Set(value As T500_idx)
            _T500_idx = value
        End Set
    End Property
End Class
Public Class T500idxCEDLayer_InsertT500idxIn

    Private _T500_idx As T500_idx
    Public Property T500_idx() As T500_idx
        Get
            Return _T500_idx
        End Get
        Set(value As T500_idx)
            _T500_idx = value
        End Set
    End Property
End Class
''' <summary>
''' Same two-string key shape as T500idxCEDLayer_SelectT500idxIn, but a separate type. A key is
''' copied property by property between the two.
''' </summary>
Public Class T500idxCEDLayer_DeleteT500idxIn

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
