' Reads and writes rows of the T305_ipnsnk table through a BRADataContext, matching rows on
' Kaik_nen_date and Jgynusi_mei. Reads open their context on GetConnection. Every write builds its
' context on the connection of the transaction given to the constructor and enlists in that
' transaction, so writes commit or roll back with the caller. Each write captures the SQL it sends
' through an OutputWriter and records it in the operation log with the form ID. Every method logs
' its start and end, and turns any failure into a BRASystemException with code ZZM499E.
Imports System.Data.SQLite
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean
Imports Cylelix.BRA.Common.Dlayer.impl
Imports System.Reflection
Imports System.Data.Linq

Namespace Dlayer
Public Class T305ipnsnkDlayer
    ''' <summary>
    ''' The logger is named after this class, so its log lines carry the class name.
    ''' </summary>
    Private _logger As New BRALogger(MethodBase.GetCurrentMethod().DeclaringType.Name)
    Private _formId As String = ""

    ''' <summary>
    ''' All write methods share this transaction; if it is Nothing, they fail on reading its
    ''' Connection, and the caller sees ZZM499E.
    ''' </summary>
    Private _dbTransaction As SQLiteTransaction

    Public Sub New(formId As String, sqliteTransaction As SQLiteTransaction)
        _formId = formId
        _dbTransaction = sqliteTransaction
    End Sub

    ''' <summary>
    ''' 保険状況_保険種類を取得します。
    ''' </summary>
    ''' <param name="inParam">取得条件</param>
    ''' <returns>取得結果</returns>
    Public Function SelectT305ipnsnk(inParam As T305ipnsnkDlayer_SelectT305ipnsnkIn) As T305ipnsnkDlayer_SelectT305ipnsnkOut
        Dim methodName = MethodBase.GetCurrentMethod().Name

        Dim outParam As New T305ipnsnkDlayer_SelectT305ipnsnkOut

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            Dim query = New BRADataContext(GetConnection).T305_ipnsnk.Where(Function(ipnsnk) _
                    ipnsnk.Kaik_nen_date = inParam.Kaik_nen_date AndAlso _
                    ipnsnk.Jgynusi_mei = inParam.Jgynusi_mei _
                    ).Select(Function(ipnsnk) ipnsnk)

            ' The query runs here: SingleOrDefault gives Nothing when no row matches and throws
            ' when more than one does, and the Catch reports that as ZZM499E.
            outParam.T305_ipnsnk = query.SingleOrDefault
            Return outParam

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            ' The original exception goes only to the error log; callers get just the code.
            Throw New BRASystemException("ZZM499E")

        Finally
            ' Runs on success and failure alike, so each METHOD_START has a matching METHOD_END.
            _logger.WriteInfoLog(methodName, "METHOD_END")

        End Try
    End Function

    ''' <summary>
    ''' 保険状況_保険種類に登録します。
    ''' </summary>
    Public Sub InsertT305ipnsnk(inParam As T305ipnsnkDlayer_InsertT305ipnsnkIn)

        Dim methodName = MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            Dim context = New BRADataContext(_dbTransaction.Connection)
            ' Assigning the transaction makes SubmitChanges run its commands inside the caller's
            ' transaction.
            context.Transaction = _dbTransaction

            Using writer As New OutputWriter()
                context.Log = writer
                context.T305_ipnsnk.InsertOnSubmit(inParam.T305_ipnsnk)
                context.SubmitChanges()

                ' The log is read after SubmitChanges and before the writer is disposed, so it
                ' holds the SQL just executed.
                _logger.WriteOperaLog(methodName, writer.GetLog, _formId)
            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")

        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try
    End Sub

    ''' <summary>
    ''' 保険状況_保険種類を削除します。
    ''' </summary>
    Public Sub DeleteT305ipnsnk(inParam As T305ipnsnkDlayer_DeleteT305ipnsnkIn)
        Dim methodName = MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            Dim context = New BRADataContext(_dbTransaction.Connection)
            context.Transaction = _dbTransaction

            Using writer As New OutputWriter()
                context.Log = writer
                ' When no row matches, nothing is deleted.
                context.T305_ipnsnk.DeleteAllOnSubmit(context.T305_ipnsnk.Where(Function(q) _
                             q.Kaik_nen_date = inParam.Kaik_nen_date AndAlso _
                             q.Jgynusi_mei = inParam.Jgynusi_mei _
                             ).Select(Function(q) q).ToList())

                ' The deletes for the rows loaded by ToList above are sent only here.
                context.SubmitChanges()

                _logger.WriteOperaLog(methodName, writer.GetLog, _formId)
            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")

        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try
    End Sub

    Public Function SelectT305ipnsnk01List() As T305ipnsnkDlayer_SelectT305ipnsnk01ListOut
        Dim methodName = MethodBase.GetCurrentMethod().Name

        Dim outParam As New T305ipnsnkDlayer_SelectT305ipnsnk01ListOut

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            Dim context = New BRADataContext(GetConnection)

            ' Rows are sorted by Kaik_nen_date, then Jgynusi_mei. ToList runs the query inside the
            ' Try, so database errors reach the Catch. An empty table gives an empty list, not
            ' Nothing.
            Dim query = context.T305_ipnsnk.OrderBy(Function(ipnsnk) ipnsnk.Kaik_nen_date).ThenBy(Function(ipnsnk) ipnsnk.Jgynusi_mei).Select(Function(ipnsnk) ipnsnk).ToList

            outParam.T305_ipnsnklist = query
            Return outParam

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")

        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")

        End Try
    End Function


    ''' <summary>
    ''' 保険状況_保険種類(01)を削除する
    ''' </summary>
    Public Sub DeleteT305ipnsnk01()
        Dim methodName = MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            Dim context = New BRADataContext(_dbTransaction.Connection)
            context.Transaction = _dbTransaction

            Using writer As New OutputWriter()
                context.Log = writer
                ' There is no filter, so every row of the table is loaded, marked for deletion and
                ' removed within the caller's transaction.
                context.T305_ipnsnk.DeleteAllOnSubmit(context.T305_ipnsnk.Select(Function(q) q).ToList)
                context.SubmitChanges()

                _logger.WriteOperaLog(methodName, writer.GetLog, _formId)
            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")

        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try
    End Sub
End Class
End Namespace
