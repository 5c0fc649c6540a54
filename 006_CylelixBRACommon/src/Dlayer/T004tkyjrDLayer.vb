' Reads and writes rows of the T004_tkyjr table through LINQ to SQL contexts built on SQLite
' connections. The three deletes and the insert run on the connection and transaction given to the
' constructor, so their changes commit or roll back with whatever the caller later does on that
' transaction. The two reads build their context from DBConnection.GetConnection and attach no
' transaction. Each method writes start and end info entries, and each write also sends the SQL
' captured by an OutputWriter to the operation log with the screen ID. Any exception is logged and
' rethrown as BRASystemException with code ZZM499E, so callers only ever see that one error type.
Imports Cylelix.BRA.Common.Common
Imports System.Data.SQLite
Imports System.Data.Linq

Namespace Dlayer

    ''' <summary>
    ''' 決算時勘定処理科目Tableのデータレイヤー
    ''' </summary>
    ''' <remarks></remarks>
    Public Class T004tkyjrDLayer

        ''' <summary>ロガー</summary>
        Private _logger As New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)

        ''' <summary>画面ID</summary>
        Private _formId As String = ""

        ''' <summary>DB処理用トランザクション</summary>
        Private _dbTransaction As SQLiteTransaction

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="formId">画面ID</param>
        ''' <param name="sqliteTransaction">DB処理用トランザクション</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal formId As String, ByVal sqliteTransaction As SQLiteTransaction)
            ' The screen ID is used only to tag operation log entries from the write methods.
            _formId = formId
            ' Every write method reads this transaction's Connection, so a Nothing transaction
            ' makes each write fail with ZZM499E; the two reads never touch it.
            _dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' 決算時勘定処理科目を削除する。
        ''' </summary>
        ''' <param name="inParam"></param>
        ''' <remarks></remarks>
        Public Sub DeleteT004tkyjr01(ByVal inParam As Bean.T004tkyjrDLayer_DeleteT004tkyjr01In)
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' The context is created per call and shares the caller's connection; assigning
                ' the transaction next makes SubmitChanges run inside it, so nothing in this class
                ' commits.
                Dim dbContext As New BRADataContext(_dbTransaction.Connection)
                dbContext.Transaction = _dbTransaction

                ' The writer collects the SQL the context emits during SubmitChanges so it can be
                ' written to the operation log, and is disposed when the block ends.
                Using wrt As New OutputWriter
                    dbContext.Log = wrt

                    ' A row is removed when its Krkt_kmk_cd equals the input's Krkt_kmk_cd or its
                    ' Kskt_kmk_cd equals the input's Kskt_kmk_cd. ToList loads the matches first,
                    ' and LINQ to SQL then issues one DELETE per loaded row; with no matches
                    ' SubmitChanges sends nothing.
                    dbContext.T004_tkyjr.DeleteAllOnSubmit((From q In dbContext.T004_tkyjr Where q.Krkt_kmk_cd.Equals(inParam.Krkt_kmk_cd) OrElse q.Kskt_kmk_cd.Equals(inParam.Kskt_kmk_cd)).ToList)
                    dbContext.SubmitChanges()

                    ' The operation log is written only after SubmitChanges succeeds; on failure
                    ' only the error log gets an entry.
                    _logger.WriteOperaLog(methodName, wrt.GetLog, _formId)
                End Using

            Catch ex As Exception
                ' The original exception is recorded only here, because the rethrown
                ' BRASystemException is built without it.
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        ''' <summary>
        ''' 決算時勘定処理科目を削除する。
        ''' </summary>
        ''' <param name="inParam"></param>
        ''' <remarks></remarks>
        Public Sub DeleteT004tkyjr02(ByVal inParam As Bean.T004tkyjrDLayer_DeleteT004tkyjr02In)
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                Dim dbContext As New BRADataContext(_dbTransaction.Connection)
                dbContext.Transaction = _dbTransaction

                Using wrt As New OutputWriter
                    dbContext.Log = wrt

                    ' AndAlso binds tighter than OrElse, so a row matches when both Krkt codes
                    ' equal the input's, or when both Kskt codes do. For example, a row with
                    ' Krkt_kmk_cd A, Krkt_hj_kmk_cd 1 and Kskt_kmk_cd B is deleted for input A and
                    ' 1 even if the input's Kskt codes are different.
                    dbContext.T004_tkyjr.DeleteAllOnSubmit((From q In dbContext.T004_tkyjr Where q.Krkt_kmk_cd.Equals(inParam.Krkt_kmk_cd) AndAlso q.Krkt_hj_kmk_cd.Equals(inParam.Krkt_hj_kmk_cd) OrElse q.Kskt_kmk_cd.Equals(inParam.Kskt_kmk_cd) AndAlso q.Kskt_hj_kmk_cd.Equals(inParam.Kskt_hj_kmk_cd)).ToList)
                    dbContext.SubmitChanges()

                    _logger.WriteOperaLog(methodName, wrt.GetLog, _formId)
                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        ''' <summary>
        ''' 決算時勘定処理科目を削除する。
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub DeleteT004tkyjr03()
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                Dim dbContext As New BRADataContext(_dbTransaction.Connection)
                dbContext.Transaction = _dbTransaction

                Using wrt As New OutputWriter
                    dbContext.Log = wrt

                    ' With no filter, this loads and deletes every row in the table within the
                    ' caller's transaction.
                    dbContext.T004_tkyjr.DeleteAllOnSubmit((From q In dbContext.T004_tkyjr).ToList)
                    dbContext.SubmitChanges()

                    _logger.WriteOperaLog(methodName, wrt.GetLog, _formId)
                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub


        ''' <summary>
        ''' 決算時勘定処理科目を全件取得する。
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function SelectT004tkyjr01List() As Bean.T004tkyjrDLayer_SelectT004tkyjr01ListOut
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim outParam As New Bean.T004tkyjrDLayer_SelectT004tkyjr01ListOut

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' No transaction or log writer is attached, so this read writes no operation log.
                Dim dbContext As New BRADataContext(DBConnection.GetConnection)

                ' Rows come back in ascending Knr_no order, and an empty table gives an empty list
                ' rather than Nothing.
                Dim tkyjrList = (From tkyjr In dbContext.T004_tkyjr Order By tkyjr.Knr_no Select tkyjr).ToList

                outParam.T004_tkyjrlist = tkyjrList

                Return outParam

            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try

        End Function

        ''' <summary>
        ''' 決算時勘定処理科目を追加する。
        ''' </summary>
        ''' <param name="inParam"></param>
        ''' <remarks></remarks>
        Public Sub InsertT004tkyjr(ByVal inParam As Bean.T004tkyjrDLayer_InsertT004tkyjrIn)
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                Dim dbContext As New BRADataContext(_dbTransaction.Connection)
                dbContext.Transaction = _dbTransaction

                Using wrt As New OutputWriter
                    dbContext.Log = wrt

                    ' The entity is inserted exactly as the caller built it, so its key values,
                    ' such as Knr_no, must already be set.
                    dbContext.T004_tkyjr.InsertOnSubmit(inParam.T004_tkyjr)
                    dbContext.SubmitChanges()

                    _logger.WriteOperaLog(methodName, wrt.GetLog, _formId)
                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        ''' <summary>
        ''' 決算時勘定処理科目の最大行番号を取得する。
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function SelectT004tkyjr01() As Bean.T004tkyjrDLayer_SelectT004tkyjr01Out
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' The output object is created before the Try block, but it is returned only on
            ' success.
            Dim outParam As New Bean.T004tkyjrDLayer_SelectT004tkyjr01Out

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' The Any check on the next line avoids calling Max on an empty table, where a
                ' non-nullable column would throw. It costs a second query against the table.
                Dim dbContext As New BRADataContext(DBConnection.GetConnection)

                ' 次行追加
                Dim maxNo = If(dbContext.T004_tkyjr.Any(), (From tkyjr In dbContext.T004_tkyjr Select tkyjr.Knr_no).Max, Nothing)

                ' maxNo is the SQL MAX of Knr_no. With no rows it is the default value of the
                ' Knr_no type.
                outParam.Max_knr_no = maxNo

                ' Only the current maximum is returned; the caller must derive any next number
                ' from it.
                Return outParam

            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try

        End Function

    End Class

End Namespace
