' Reads, adds to and clears the T329_ksn1ngy_bsc table via a BRADataContext. The select builds its
' context on DBConnection.GetConnection, apart from any transaction. The insert and the delete run
' on the connection of the SQLiteTransaction supplied at construction, and SubmitChanges works
' inside it without ending it, so the caller decides the outcome. A caller that calls delete and
' then insert on one transaction can replace the table's rows together. Failures are logged and
' rethrown as a BRASystemException with ZZM499E.
Option Strict On
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer
Public Class T329ksn1ngybscDlayer

    ''' <summary>BRALoggerインスタンス</summary>
    Private _logger As New Common.BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)
    ''' <summary>起動フォーム</summary>
    Private _formId As String = ""

    ''' <summary>SQLiteTransaction</summary>
    ''' <remarks>O/R実行用</remarks>
    Private _dbTransaction As System.Data.SQLite.SQLiteTransaction

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="formId">起動フォーム</param>
    Public Sub New(formId As String, sqliteTransaction As System.Data.SQLite.SQLiteTransaction)
        ' The form id is used only as the tag on operation log entries from insert and delete.
        _formId = formId
        ' Insert and delete depend on this being a live transaction, because they take both the
        ' connection and the transaction from it.
        _dbTransaction = sqliteTransaction
    End Sub

#Region "SELECT"

    '----------------------------------------
    'SELECTメソッド
    '----------------------------------------
    ''' <summary>
    ''' 前回データ表示データ取得
    ''' </summary>
    ''' <returns>T329_ksn1ngy_bsc</returns>
    Public Function SelectT329ksn1ngybsc01List() As T329ksn1ngybscDlayer_SelectT329ksn1ngybsc01ListOut

        Dim methodName = System.Reflection.MethodBase.GetCurrentMethod().Name

        Dim ret As New T329ksn1ngybscDlayer_SelectT329ksn1ngybsc01ListOut

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            Dim context As New BRADataContext(DBConnection.GetConnection)

            ' The query is run immediately by ToList and has no filter, so the list returned holds
            ' all rows, or no items for an empty table.
            Dim _T329_ksn1ngy_bsclist = (From q In context.T329_ksn1ngy_bsc
                                       ).ToList
            ret.T329_ksn1ngybsclist = _T329_ksn1ngy_bsclist

            Return ret

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            ' Any exception type, a database error included, is reduced to this one code; the
            ' details remain only in the error log.
            Throw New Common.BRASystemException("ZZM499E", Nothing)
        Finally
            ' The Finally block runs after both Return and Throw, so every call leaves a
            ' METHOD_END line.
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try

    End Function

#End Region

#Region "INSERT"
    '----------------------------------------
    'INSERTメソッド
    '----------------------------------------
    ''' <summary>
    ''' T329_ksn1ngy_bsc追加
    ''' </summary>
    Public Sub InsertT329ksn1ngybsc01(ByVal inParam As T329ksn1ngybscDlayer_InsertT329ksn1ngybsc01In)

        Dim methodName = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            Dim context As New BRADataContext(_dbTransaction.Connection)
            ' Without this, SubmitChanges would not run inside the transaction the caller
            ' controls.
            context.Transaction = _dbTransaction
            Using outputWriter As New OutputWriter
                context.Log = outputWriter

                context.T329_ksn1ngy_bsc.InsertOnSubmit(inParam.T329_ksn1ngybsc)
                ' One entity from inParam is written within the caller's transaction; a failure is
                ' rethrown as ZZM499E and left for the caller to roll back.
                context.SubmitChanges()

                ' The SQL captured by outputWriter during SubmitChanges is logged with the form
                ' id; this is skipped if the insert fails.
                _logger.WriteOperaLog(methodName, outputWriter.GetLog(), _formId)
            End Using


        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            Throw New Common.BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try

    End Sub
#End Region

#Region "DELETE"
    '----------------------------------------
    'DELETEメソッド
    '----------------------------------------
    ''' <summary>
    ''' T329_ksn1ngy_bsc削除
    ''' </summary>
    Public Sub DeleteT329ksn1ngybsc()

        Dim methodName = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            Dim context As New BRADataContext(_dbTransaction.Connection)
            context.Transaction = _dbTransaction
            Using outputWriter As New OutputWriter
                context.Log = outputWriter

                Dim _T329_ksn1ngy_bscDelete = (From q In context.T329_ksn1ngy_bsc
                                    ).ToList
                ' For example, with four rows, four entities are loaded and queued for deletion,
                ' then sent together by SubmitChanges below; with none, no statement runs.
                context.T329_ksn1ngy_bsc.DeleteAllOnSubmit(_T329_ksn1ngy_bscDelete)
                context.SubmitChanges()

                _logger.WriteOperaLog(methodName, outputWriter.GetLog(), _formId)
            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            Throw New Common.BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try

    End Sub

#End Region

End Class
End Namespace
