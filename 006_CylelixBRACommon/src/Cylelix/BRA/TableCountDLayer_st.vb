' Holds one row of table metadata with every value kept as a string, dates included. Each property
' only stores and returns what is assigned; nothing is parsed, validated or signalled on change.
Imports Cylelix.BRA.Common
Namespace Global.Cylelix.BRA

Public Class TableCountDLayer_st
    'sys_tbl取得用
    Private _Table_Schema As String
    Private _Table_Name As String
    Private _Table_Type As String
    Private _Table_Propid As String
    Private _Date_Created As String
    Private _Date_Modified As String

    Public Property Table_Schema As String
        Get
            Return _Table_Schema
        End Get
        Set(ByVal value As String)
            _Table_Schema = value
        End Set
    End Property

    ''' <summary>
    ''' Table_Catalog, Table_Guid and Description are auto-implemented, so their backing fields are
    ''' compiler-generated, yet callers see the same behaviour as with the explicit fields.
    ''' </summary>
    Public Property Table_Catalog As String

    Public Property Table_Name As String
        Get
            Return _Table_Name
        End Get
        Set(ByVal value As String)
            _Table_Name = value
        End Set
    End Property

    Public Property Table_Type As String
        Get
            Return _Table_Type
        End Get
        Set(ByVal value As String)
            _Table_Type = value
        End Set
    End Property

    Public Property Table_Guid As String

    Public Property Description As String

    Public Property Table_Propid As String
        Get
            Return _Table_Propid
        End Get
        Set(ByVal value As String)
            _Table_Propid = value
        End Set
    End Property

    ''' <summary>
    ''' Dates stay as text here, so comparing or sorting them follows string order unless the caller
    ''' parses them first.
    ''' </summary>
    Public Property Date_Created As String
        Get
            Return _Date_Created
        End Get
        Set(ByVal value As String)
            _Date_Created = value
        End Set
    End Property

    Public Property Date_Modified As String
        Get
            Return _Date_Modified
        End Get
        Set(ByVal value As String)
            _Date_Modified = value
        End Set
    End Property

End Class

End Namespace
