' Plain data holder whose five string properties match the columns of SQLite's sqlite_master
' catalog table.
Imports Cylelix.BRA.Common
Namespace Global.Cylelix.BRA
Public Class TableCountSqliteDLayer_st
    Public Property type() As String
    Public Property name() As String
    Public Property tbl_name() As String
    Public Property rootpage() As String
    Public Property sql() As String
End Class
End Namespace
