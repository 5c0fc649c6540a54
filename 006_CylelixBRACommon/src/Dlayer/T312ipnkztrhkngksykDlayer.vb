' Reads and writes rows of the T312_ipnkztrhkngksyk table through a BRADataContext built per call.
' The two select methods open their context on DBConnection.GetConnection. The insert and both
' delete methods build theirs on the connection of the transaction given to the constructor and
' enlist in it, so the caller must supply that transaction before any write and decides when it
' commits. Each write captures what the context sends to its Log in an OutputWriter and records
' that text as an operation log tagged with the form id. Every method logs its start and end and
' turns any failure into a BRASystemException with code ZZM499E.
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean
Imports System.Data.SQLite
Imports System.Linq.Queryable

Namespace Dlayer
''' <summary>取込ファイル基本情報TBルールマスタ テーブルアクセス用Dlayerクラス</summary>
Public Class T312ipnkztrhkngksykDlayer

    ''' <summary>
    ''' Named after the declaring type, found by reflection, so every entry written here identifies
    ''' this class.
    ''' </summary>
    Private _logger As BRALogger = New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)

    ''' <summary>
    ''' Passed into each operation log written by the insert and delete methods.
    ''' </summary>
    Private _formId As String = ""
    ''' <summary>
    ''' Used only by the write methods; its Connection is read when they build their context, so it
    ''' must not be Nothing before a write.
    ''' </summary>
    Private _dbTransaction As SQLiteTransaction

    Public Sub New(formId As String, sqliteTransaction As SQLiteTransaction)
        _formId = formId
        _dbTransaction = sqliteTransaction
    End Sub

    ''' <summary>
    ''' 取込ファイル基本情報TBルールマスタ（T312_ipnkztrhkngksyk)取得
    ''' </summary>
    ''' <param name="inParam">入力パラメータ</param>
    ''' <returns>出力パラメータ</returns>
    Public Function SelectT312ipnkztrhkngksyk(inParam As T312ipnkztrhkngksykDlayer_SelectT312ipnkztrhkngksykIn) As T312ipnkztrhkngksykDlayer_SelectT312ipnkztrhkngksykOut

        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Dim outParam As New T312ipnkztrhkngksykDlayer_SelectT312ipnkztrhkngksykOut

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            Dim db As New BRADataContext(DBConnection.GetConnection)

            ' SingleOrDefault returns Nothing when no row has this date and name pair, and the row
            ' when exactly one does. It throws when two or more match, and that error then reaches
            ' the caller as BRASystemException.
            outParam.T312_ipnkztrhkngksyk = (From ipnkztrhkngksyk In db.T312_ipnkztrhkngksyk
                            Where ipnkztrhkngksyk.Kaik_nen_date = inParam.Kaik_nen_date AndAlso
                                  ipnkztrhkngksyk.Jgynusi_mei = inParam.Jgynusi_mei
                            Select ipnkztrhkngksyk).SingleOrDefault()

            Return outParam
        Catch ex As Exception
            ' The original exception is kept only in this log; callers receive just the code.
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")

        Finally
            ' Runs on success and on failure, so each METHOD_START has a matching METHOD_END.
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try
    End Function

    ''' <summary>
    ''' 取込ファイル基本情報TBルールマスタ（T312_ipnkztrhkngksyk)インサーと処理
    ''' </summary>
    ''' <param name="inParam">入力パラメータ</param>
    Public Sub InsertT312ipnkztrhkngksyk(inParam As T312ipnkztrhkngksykDlayer_InsertT312ipnkztrhkngksykIn)
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            Dim db As New BRADataContext(_dbTransaction.Connection)
            ' Enlisting the context in the caller's transaction makes the insert commit or roll
            ' back with the rest of the caller's work; nothing in this class commits.
            db.Transaction = _dbTransaction

            ' Disposed at End Using, after its captured text has been written to the operation
            ' log.
            Using owr = New OutputWriter
                db.Log = owr
                db.T312_ipnkztrhkngksyk.InsertOnSubmit(inParam.T312_ipnkztrhkngksyk)
                ' If the submit fails, for example on a duplicate key, the operation log is
                ' skipped and control goes to the catch.
                db.SubmitChanges()
                _logger.WriteOperaLog(methodName, owr.GetLog, _formId)
            End Using
        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try
    End Sub

    ''' <summary>
    ''' 取込ファイル基本情報TBルールマスタ（T312_ipnkztrhkngksyk)削除
    ''' </summary>
    ''' <param name="inParam">入力パラメータ</param>
    Public Sub DeleteT312ipnkztrhkngksyk(inParam As T312ipnkztrhkngksykDlayer_DeleteT312ipnkztrhkngksykIn)
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            Dim db As New BRADataContext(_dbTransaction.Connection)
            db.Transaction = _dbTransaction

            Using owr = New OutputWriter
                db.Log = owr
                ' When no row matches, nothing is deleted.
                db.T312_ipnkztrhkngksyk.DeleteAllOnSubmit((From q In db.T312_ipnkztrhkngksyk
                                      Where q.Kaik_nen_date = inParam.Kaik_nen_date AndAlso
                                            q.Jgynusi_mei = inParam.Jgynusi_mei
                                      Select q).ToList())
                ' ToList has already loaded the matching rows, so the submit deletes each loaded
                ' row; a pair matching no row deletes nothing and still writes the operation log.
                db.SubmitChanges()
                _logger.WriteOperaLog(methodName, owr.GetLog, _formId)
            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")

        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try
    End Sub

    ''' <summary>
    ''' 取込ファイル基本情報TBルールマスタ（T312_ipnkztrhkngksyk)テーブル全件削除処理
    ''' </summary>
    Public Sub DeleteT312ipnkztrhkngksyk01()

        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            Dim db As New BRADataContext(_dbTransaction.Connection)
            db.Transaction = _dbTransaction

            Using owr = New OutputWriter
                db.Log = owr
                ' Loads every row into memory and marks each one for deletion, so the cost grows
                ' with the table size; an empty table deletes nothing.
                db.T312_ipnkztrhkngksyk.DeleteAllOnSubmit((From q In db.T312_ipnkztrhkngksyk).ToList)
                db.SubmitChanges()
                _logger.WriteOperaLog(methodName, owr.GetLog, _formId)
            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")

        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try
    End Sub

    ''' <summary>
    ''' 取込ファイル基本情報TBルールマスタ（T312_ipnkztrhkngksyk)一覧取得処理VER01
    ''' </summary>
    ''' <returns>出力パラメータ</returns>
    Public Function SelectT312ipnkztrhkngksyk01List() As T312ipnkztrhkngksykDlayer_SelectT312ipnkztrhkngksyk01ListOut

        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Dim outParam As New T312ipnkztrhkngksykDlayer_SelectT312ipnkztrhkngksyk01ListOut

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            ' Rows come back ordered by Kaik_nen_date, then Jgynusi_mei; two rows with the same
            ' date are sorted by name. An empty table yields an empty list, not Nothing.
            Dim db As New BRADataContext(DBConnection.GetConnection)

            ' T312_ipnkztrhkngksyk一覧取得
            outParam.T312_ipnkztrhkngksyklist = (From ipnkztrhkngksyk In db.T312_ipnkztrhkngksyk
                                      Order By ipnkztrhkngksyk.Kaik_nen_date, ipnkztrhkngksyk.Jgynusi_mei
                                      Select ipnkztrhkngksyk).ToList()

            Return outParam
        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")

        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try
    End Function

End Class
End Namespace
