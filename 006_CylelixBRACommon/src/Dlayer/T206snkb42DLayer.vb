' Gives access to the T206_snkb42 table through three operations: read all rows, delete all rows,
' and insert one row. Each call builds a new BRADataContext. The read opens its own connection
' through DBConnection.GetConnection. Both writes reuse the connection and SQLiteTransaction given
' to the constructor, so committing or rolling back is left to whoever owns that transaction. Each
' write passes the SQL that LINQ generates through an OutputWriter into the operation log, tagged
' with the form ID. Any exception is logged and replaced by a BRASystemException carrying ZZM499E.
Imports System.Reflection
Imports System.Data.Linq
Imports System.Data.Linq.SqlClient
Imports System.Data.SQLite
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer
    '================================================================================
    ' T206_snkb42(出荷済伝票データファイル)のデータレイヤクラス
    '================================================================================
    Public Class T206snkb42DLayer
        ' ロガー
        Private _logger As New BRALogger(MethodBase.GetCurrentMethod.DeclaringType.Name)
        ' 画面ID
        Private _formId As String = ""
        ' SQLiteトランザクション
        Private _dbTransaction As SQLiteTransaction

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="formId">画面ID</param>
        ''' <param name="sqliteTransaction">SQLiteTransaction</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal formId As String, ByVal sqliteTransaction As SQLiteTransaction)
            _formId = formId
            _dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' T206_snkb42(出荷済伝票データファイル)のデータを全件取得する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function SelectT206snkb4201List() As T206snkb42DLayer_SelectT206snkb4201ListOut
            Dim METHOD_NAME As String = MethodBase.GetCurrentMethod.Name
            Dim returnValue = New T206snkb42DLayer_SelectT206snkb4201ListOut
            Try
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START")
                ' The read does not use _dbTransaction at all, so it works even when the
                ' constructor received Nothing for the transaction.
                Dim dbContext = New BRADataContext(DBConnection.GetConnection())
                ' ToList runs the query at once inside the Try, so database errors become ZZM499E
                ' here and not later while the caller enumerates. An empty table gives an empty
                ' list.
                Dim T206_snkb42list = (From snkb42 In dbContext.T206_snkb42 Select snkb42).ToList
                returnValue.T206_snkb42list = T206_snkb42list
                Return returnValue
            Catch ex As Exception
                ' The caught exception goes only to the error log. The thrown BRASystemException
                ' carries just the message code, so callers see ZZM499E whatever the cause.
                _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")
            Finally
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END")
            End Try
        End Function

        ''' <summary>
        ''' T206_snkb42(出荷済伝票データファイル)を全行削除する
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub DeleteT206snkb4201()
            Dim METHOD_NAME As String = MethodBase.GetCurrentMethod.Name

            Try
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START")
                ' Writes must run on the constructor's transaction, and assigning Transaction
                ' makes SubmitChanges enlist its commands in it. If _dbTransaction is Nothing,
                ' this line already throws, which ends in ZZM499E.
                Dim dbContext = New BRADataContext(_dbTransaction.Connection())

                dbContext.Transaction = _dbTransaction

                Using writer = New OutputWriter()
                    ' The Log is set before any query, so the writer captures both the SELECT that
                    ' loads the rows and the DELETE statements from SubmitChanges.
                    dbContext.Log = writer

                    '-- Linqの実行
                    dbContext.T206_snkb42.DeleteAllOnSubmit( _
                        (From q In dbContext.T206_snkb42 Select q).ToList())

                    ' The rows are first loaded into memory, and SubmitChanges then sends one
                    ' DELETE per tracked row. On an empty table nothing is sent and the call
                    ' returns normally. Nothing is committed here.
                    dbContext.SubmitChanges()
                    ' The operation log is written only after SubmitChanges succeeds. On failure
                    ' this step is skipped and control goes to the error path.
                    _logger.WriteOperaLog(METHOD_NAME, writer.GetLog(), _formId)
                End Using
            Catch ex As Exception
                _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")
            Finally
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END")
            End Try
        End Sub

        ''' <summary>
        ''' T206_snkb42(出荷済伝票データファイル)を1行登録する
        ''' </summary>
        ''' <param name="inParam"></param>
        ''' <remarks></remarks>
        Public Sub InsertT206snkb42(ByVal inParam As T206snkb42DLayer_InsertT206snkb42In)
            Dim METHOD_NAME As String = MethodBase.GetCurrentMethod.Name

            Try
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START")

                Dim dbContext = New BRADataContext(_dbTransaction.Connection())
                dbContext.Transaction = _dbTransaction

                Using writer = New OutputWriter()
                    dbContext.Log = writer

                    ' InsertOnSubmit only queues the entity. The INSERT runs at SubmitChanges,
                    ' where a database constraint violation surfaces as ZZM499E. A Nothing inParam
                    ' fails already on this line.
                    dbContext.T206_snkb42.InsertOnSubmit(inParam.T206_snkb42)

                    dbContext.SubmitChanges()
                    _logger.WriteOperaLog(METHOD_NAME, writer.GetLog(), _formId)
                End Using
            Catch ex As Exception
                _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")
            Finally
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END")
            End Try
        End Sub
    End Class
End Namespace
