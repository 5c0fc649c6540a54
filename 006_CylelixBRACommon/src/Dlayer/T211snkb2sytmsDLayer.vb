' Maintains the T211_snkb2sytms table: reads all rows in a fixed sort order, deletes all rows, or
' inserts one row. The read builds its own context from DBConnection.GetConnection. The delete and
' insert reuse the connection and transaction passed to the constructor and leave committing to
' the caller, so a clear followed by inserts can be kept or discarded together. Both writes record
' their generated SQL in an operation log under the form id, and any failure becomes
' BRASystemException with code ZZM499E.
Imports System.Data.SQLite
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer
Public Class T211snkb2sytmsDLayer

    Private ReadOnly _logger As BRALogger = New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)

    Private _formId As String = ""
    ''' <summary>
    ''' Used by the delete and insert for both connection and transaction; if it is Nothing, they
    ''' fail at first use and surface as ZZM499E.
    ''' </summary>
    Private _dbTransaction As SQLiteTransaction

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="formId"></param>
    ''' <param name="sqliteTransaction"></param>
    ''' <remarks></remarks>
    Public Sub New(formId As String, sqliteTransaction As SQLiteTransaction)
        _formId = formId
        _dbTransaction = sqliteTransaction
    End Sub


    ''' <summary>
    ''' SELECT処理
    ''' </summary>
    ''' <returns>T211snkb2sytmsDLayer_SelectT211snkb2sytms02ListOut</returns>
    ''' <remarks></remarks>
    Public Function SelectT211snkb2sytms02List() As T211snkb2sytmsDLayer_SelectT211snkb2sytms02ListOut
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Dim outParam As New T211snkb2sytmsDLayer_SelectT211snkb2sytms02ListOut

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")
            ' This context carries no Transaction, so the read is not part of the stored
            ' transaction.
            Dim DataContext As New BRADataContext(DBConnection.GetConnection())

            ' The rows are sorted by Kaik_nend, then Jgynusi_mei, then Idx_cd. For example,
            ' (Kaik_nend, Jgynusi_mei, Idx_cd) rows (2, B, 1), (1, C, 5) and (2, A, 2) come back
            ' as (1, C, 5), (2, A, 2), (2, B, 1).
            Dim query = DataContext.T211_snkb2sytms _
                .OrderBy(Function(snkb2sytms) snkb2sytms.Kaik_nend) _
                .ThenBy(Function(snkb2sytms) snkb2sytms.Jgynusi_mei) _
                .ThenBy(Function(snkb2sytms) snkb2sytms.Idx_cd) _
                .Select(Function(snkb2sytms) snkb2sytms).ToList()

            ' ToList has already run the query, so the list holds every row; an empty table gives
            ' an empty list.
            outParam.T211_snkb2sytmslist = query
            Return outParam
        Catch ex As System.Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            ' The caught exception is kept only in the error log; the caller sees the fixed code.
            Throw New BRASystemException("ZZM499E")
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try
    End Function


    ''' <summary>
    ''' DELETE処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub DeleteT211snkb2sytms01()
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")
            Dim DataContext As New BRADataContext(_dbTransaction.Connection)
            ' Binding to the caller's transaction makes the deletes part of its unit of work and
            ' leaves commit or rollback to it.
            DataContext.Transaction = _dbTransaction

            ' ログを出し分ける
            Using output As New OutputWriter
                DataContext.Log = output
                ' No ordering is needed here, since every loaded row is removed.
                Dim query = DataContext.T211_snkb2sytms _
                   .Select(Function(q) q).ToList()

                DataContext.T211_snkb2sytms.DeleteAllOnSubmit(query)
                ' The DELETE statements go through the shared transaction, and output now holds
                ' their SQL for the operation log.
                DataContext.SubmitChanges()

                ' DB操作ログの出力
                _logger.WriteOperaLog(methodName, output.GetLog(), _formId)
            End Using
        Catch ex As System.Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try
    End Sub


    ''' <summary>
    ''' INSERT処理
    ''' </summary>
    ''' <param name="inParam"></param>
    ''' <remarks></remarks>
    Public Sub InsertT211snkb2sytms(inParam As T211snkb2sytmsDLayer_InsertT211snkb2sytmsIn)
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")
            Dim DataContext As New BRADataContext(_dbTransaction.Connection)
            DataContext.Transaction = _dbTransaction

            ' ログを出し分ける
            Using output As New OutputWriter
                DataContext.Log = output

                ' Inserts exactly one entity per call, taken from inParam.T211_snkb2sytms.
                DataContext.T211_snkb2sytms.InsertOnSubmit(inParam.T211_snkb2sytms)
                ' If the database rejects the row, for example on a duplicate key, the exception
                ' skips the operation log and is converted below.
                DataContext.SubmitChanges()

                ' DB操作ログの出力
                _logger.WriteOperaLog(methodName, output.GetLog(), _formId)
            End Using
        Catch ex As System.Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try
    End Sub


End Class
End Namespace
