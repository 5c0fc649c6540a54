' Gives whole-table read, clear and single-row insert access to T209_snkb3kbksms1. Reads open
' their own context on DBConnection.GetConnection. Writes share the caller's SQLite transaction,
' so a caller can clear the table and insert rows as one unit that it commits or rolls back
' itself. Each method logs its start and end, and writes capture the SQL the context emits into an
' operation log tagged with the form id.
Imports System.Data.SQLite
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer
Public Class T209snkb3kbksms1DLayer

    Private ReadOnly _logger As BRALogger = New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)

    ''' <summary>
    ''' Passed only to WriteOperaLog, so operation log entries can be traced to the calling form.
    ''' </summary>
    Private _formId As String = ""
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
    ''' <returns>T209snkb3kbksms1DLayer_SelectT209snkb3kbksms101ListOut</returns>
    ''' <remarks></remarks>
    Public Function SelectT209snkb3kbksms101List() As T209snkb3kbksms1DLayer_SelectT209snkb3kbksms101ListOut
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Dim outParam As New T209snkb3kbksms1DLayer_SelectT209snkb3kbksms101ListOut

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")
            ' This context is built from a separate connection call and gets no Transaction,
            ' unlike the write methods below.
            Dim DataContext As New BRADataContext(DBConnection.GetConnection())

            ' The identity Select changes nothing; ToList materialises all rows in unspecified
            ' order, giving an empty list when the table is empty.
            Dim query = DataContext.T209_snkb3kbksms1 _
                .Select(Function(snkb3kbksms1) snkb3kbksms1).ToList()

            outParam.T209_snkb3kbksms1list = query
            Return outParam
        Catch ex As System.Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            ' Every exception type is replaced by the same code, and the original stays only in
            ' the error log written above.
            Throw New BRASystemException("ZZM499E")
        Finally
            ' Runs whether the query succeeded or threw, so each start entry gets a matching end
            ' entry.
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try
    End Function


    ''' <summary>
    ''' DELETE処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub DeleteT209snkb3kbksms101()
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")
            Dim DataContext As New BRADataContext(_dbTransaction.Connection)
            DataContext.Transaction = _dbTransaction

            ' ログを出し分ける
            Using output As New OutputWriter
                ' The context writes the SQL it issues into output, which is read back after
                ' SubmitChanges for the operation log.
                DataContext.Log = output
                Dim query = DataContext.T209_snkb3kbksms1 _
                   .Select(Function(q) q).ToList()

                ' Each loaded row is marked for deletion, and SubmitChanges then sends the deletes
                ' inside the shared transaction.
                DataContext.T209_snkb3kbksms1.DeleteAllOnSubmit(query)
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
    Public Sub InsertT209snkb3kbksms1(inParam As T209snkb3kbksms1DLayer_InsertT209snkb3kbksms1In)
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")
            Dim DataContext As New BRADataContext(_dbTransaction.Connection)
            DataContext.Transaction = _dbTransaction

            ' ログを出し分ける
            Using output As New OutputWriter
                DataContext.Log = output

                ' Unlike the T208 layer, the entity is read from the T209_snkb3kbksms1 property of
                ' inParam.
                DataContext.T209_snkb3kbksms1.InsertOnSubmit(inParam.T209_snkb3kbksms1)
                ' A row the database rejects, such as a duplicate key, fails here before any
                ' operation log is written.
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
