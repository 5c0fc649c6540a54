' Handles the T210_snkb3fhy table with three operations: read every row, delete every row, and
' insert one row. The read uses a fresh context on DBConnection.GetConnection. The delete and
' insert attach their contexts to the SQLiteTransaction given at construction, so their work
' becomes visible only when the caller commits. Failures of any kind are logged and turned into
' BRASystemException with code ZZM499E.
Imports System.Data.SQLite
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer
Public Class T210snkb3fhyDLayer

    ''' <summary>
    ''' The logger's name comes from the declaring type by reflection, so it names this class.
    ''' </summary>
    Private ReadOnly _logger As BRALogger = New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)

    Private _formId As String = ""
    ''' <summary>
    ''' Held only to reach its Connection and to bind each write context; this class never commits
    ''' or disposes it.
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
    ''' <returns>T210snkb3fhyDLayer_SelectT210snkb3fhy01ListOut</returns>
    ''' <remarks></remarks>
    Public Function SelectT210snkb3fhy01List() As T210snkb3fhyDLayer_SelectT210snkb3fhy01ListOut
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Dim outParam As New T210snkb3fhyDLayer_SelectT210snkb3fhy01ListOut

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")
            ' No transaction is attached here, so the read is independent of the stored
            ' transaction.
            Dim DataContext As New BRADataContext(DBConnection.GetConnection())

            ' With no OrderBy, callers must not rely on row order; ToList fetches everything
            ' before the method returns.
            Dim query = DataContext.T210_snkb3fhy _
                .Select(Function(snkb3fhy) snkb3fhy).ToList()

            outParam.T210_snkb3fhylist = query
            Return outParam
        Catch ex As System.Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            ' Callers get only the code ZZM499E; the caught exception is kept only in the error
            ' log.
            Throw New BRASystemException("ZZM499E")
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try
    End Function


    ''' <summary>
    ''' DELETE処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub DeleteT210snkb3fhy01()
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")
            ' The write context borrows the transaction's connection rather than opening one from
            ' DBConnection.
            Dim DataContext As New BRADataContext(_dbTransaction.Connection)
            DataContext.Transaction = _dbTransaction

            ' ログを出し分ける
            Using output As New OutputWriter
                ' Capturing the SQL lets the operation log show the exact statements sent for this
                ' form.
                DataContext.Log = output
                ' Rows are loaded as entities because DeleteAllOnSubmit takes objects, not a
                ' condition; zero rows means SubmitChanges sends nothing.
                Dim query = DataContext.T210_snkb3fhy _
                   .Select(Function(q) q).ToList()

                DataContext.T210_snkb3fhy.DeleteAllOnSubmit(query)
                ' On failure the transaction is left to the caller, who must roll it back.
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
    Public Sub InsertT210snkb3fhy(inParam As T210snkb3fhyDLayer_InsertT210snkb3fhyIn)
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")
            Dim DataContext As New BRADataContext(_dbTransaction.Connection)
            DataContext.Transaction = _dbTransaction

            ' ログを出し分ける
            Using output As New OutputWriter
                DataContext.Log = output

                ' A Nothing inParam raises an exception here, which the catch below turns into
                ' ZZM499E.
                DataContext.T210_snkb3fhy.InsertOnSubmit(inParam.T210_snkb3fhy)
                DataContext.SubmitChanges()

                ' DB操作ログの出力
                _logger.WriteOperaLog(methodName, output.GetLog(), _formId)
            End Using
        Catch ex As System.Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")
        Finally
            ' Logged on success and on failure alike.
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try
    End Sub


End Class
End Namespace
