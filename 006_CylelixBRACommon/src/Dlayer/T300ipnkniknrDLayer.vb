' Reads and writes rows of the T300_ipnkniknr table through a BRADataContext, with single rows
' picked by the pair Kaik_nen_date and Jgynusi_mei. The two select methods build their context on
' DBConnection.GetConnection(). The update, insert and delete methods bind their context to the
' transaction given to the constructor, so their changes take effect only when the caller commits
' it. Each write method sends the context's SQL log into an OutputWriter and, after SubmitChanges,
' passes that text with the form ID to the operation log. Every method logs its start and end, and
' turns any exception into a BRASystemException with code ZZM499E after logging the original.
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer
''' <summary>
''' 新年度確定情報 DLayerクラス
''' </summary>
Public Class T300ipnkniknrDLayer

    ''' <summary>ログ出力クラス</summary>
    Private _logger As New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)

    ''' <summary>機能ID</summary>
    Private _formId As String = ""

    ''' <summary>トランザクション</summary>
    Private _dbTransaction As SQLite.SQLiteTransaction

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="formId">機能ID</param>
    ''' <param name="sqliteTransaction">SQLiteのトランザクション</param>
    Public Sub New(formId As String, sqliteTransaction As SQLite.SQLiteTransaction)
        ' The form ID is used only to tag the operation-log entries written by the update, insert
        ' and delete methods.
        _formId = formId
        ' The select methods never touch this transaction, but the write methods read its
        ' Connection, so they need a non-null transaction that is still open.
        _dbTransaction = sqliteTransaction
    End Sub


    ''' <summary>
    ''' 新年度確定情報 から 取得
    ''' </summary>
    ''' <param name="inParam">新年度確定情報 から 取得 のデータモデル</param>
    Public Function SelectT300ipnkniknr(inParam As T300ipnkniknrDLayer_SelectT300ipnkniknrIn) As T300ipnkniknrDLayer_SelectT300ipnkniknrOut

        ' The name found by reflection labels the start, end and error log entries of this call.
        Dim method_name As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        ' The output model is created before the Try block and is handed back only when the query
        ' succeeds.
        Dim outParam As New T300ipnkniknrDLayer_SelectT300ipnkniknrOut

        Try
            '-------------------------------------------------------------------------------
            ' メソッド開始ログ出力
            '-------------------------------------------------------------------------------
            _logger.WriteInfoLog(method_name, "METHOD_START")

            '----------------------------------------------
            ' SELECT処理
            '----------------------------------------------
            Dim dc As New BRADataContext(DBConnection.GetConnection())

            ' SELECT文作成
            Dim query =
                From ipnkniknr In dc.T300_ipnkniknr
                Where ipnkniknr.Kaik_nen_date = inParam.Kaik_nen_date AndAlso
                ipnkniknr.Jgynusi_mei = inParam.Jgynusi_mei
                Select ipnkniknr

            ' SingleOrDefault gives Nothing when no row has this date and name, so callers must
            ' check T300_ipnkniknr on the result. Two or more matching rows raise an exception,
            ' which leaves this method as a BRASystemException.
            Dim result As T300_ipnkniknr = query.SingleOrDefault

            outParam.T300_ipnkniknr = result

            ' The Finally block still writes the end log after this Return runs.
            Return outParam


        Catch ex As Exception
            ' Only this log keeps the original exception and its details; callers see just the
            ' code ZZM499E.
            _logger.WriteErrorLog(method_name, ex, "ZZM499E")

            Throw New BRASystemException("ZZM499E")

        Finally

            '-------------------------------------------------------------------------------
            ' メソッド終了ログ出力
            '-------------------------------------------------------------------------------
            _logger.WriteInfoLog(method_name, "METHOD_END")

        End Try

    End Function

    ''' <summary>
    ''' 新年度確定情報 を 更新
    ''' </summary>
    ''' <param name="inParam">新年度確定情報 を 更新 のデータモデル</param>
    Public Sub UpdateT300ipnkniknr(inParam As T300ipnkniknrDLayer_UpdateT300ipnkniknrIn)

        Dim method_name As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            '-------------------------------------------------------------------------------
            ' メソッド開始ログ出力
            '-------------------------------------------------------------------------------
            _logger.WriteInfoLog(method_name, "METHOD_START")

            ' Building the context on the transaction's own connection and setting Transaction
            ' makes SubmitChanges run inside the caller's unit of work, so a later rollback also
            ' undoes this update.
            Dim dc As New BRADataContext(_dbTransaction.Connection)
            dc.Transaction = _dbTransaction
            ' ユーザーストアドを実行するため、ダミーのログ出力対応
            Using writer As New OutputWriter
                ' The writer is assigned before the query runs, so the SQL the context emits,
                ' including the UPDATE, is captured for the operation log.
                dc.Log = writer

                ' UPDATE対象のレコードを抽出
                Dim query =
                    From q In dc.T300_ipnkniknr
                    Where q.Kaik_nen_date.Equals(inParam.T300_ipnkniknr.Kaik_nen_date) AndAlso
                    q.Jgynusi_mei.Equals(inParam.T300_ipnkniknr.Jgynusi_mei)
                    Select q
                ' The row is matched by the two key fields of the passed entity. If no row
                ' matches, result is Nothing, the assignments below raise an exception, nothing is
                ' submitted, and the caller gets a BRASystemException.
                Dim result As T300_ipnkniknr = query.SingleOrDefault

                ' レコードの値を変更
                result.Shohz_tio_flg = inParam.T300_ipnkniknr.Shohz_tio_flg
                ' Fourteen columns are copied from the input entity onto the tracked row, counting
                ' the one just above. The key columns and any column not listed here keep their
                ' stored values, and the input entity itself is never attached to the context.
                result.Krk_date = inParam.T300_ipnkniknr.Krk_date
                result.Shohz_kni_flg = inParam.T300_ipnkniknr.Shohz_kni_flg
                result.Shohz_ipn_flg = inParam.T300_ipnkniknr.Shohz_ipn_flg
                result.Aoir_sn_flg = inParam.T300_ipnkniknr.Aoir_sn_flg
                result.Inp_slct_flg = inParam.T300_ipnkniknr.Inp_slct_flg
                result.Sishksn_date = inParam.T300_ipnkniknr.Sishksn_date
                result.Sishksnusr_mei = inParam.T300_ipnkniknr.Sishksnusr_mei
                result.Kzkkn_fhy_urag_kngk = inParam.T300_ipnkniknr.Kzkkn_fhy_urag_kngk
                result.Kzkkn_fhy_kyy_kngk = inParam.T300_ipnkniknr.Kzkkn_fhy_kyy_kngk
                result.Tktkkn_urag_kngk = inParam.T300_ipnkniknr.Tktkkn_urag_kngk
                result.Tktkkn_kyy_kngk = inParam.T300_ipnkniknr.Tktkkn_kyy_kngk
                result.Chukan_shinkoku_flg = inParam.T300_ipnkniknr.Chukan_shinkoku_flg
                result.Shohz_trk_info = inParam.T300_ipnkniknr.Shohz_trk_info

                ' データコンテキストの変更を反映
                dc.SubmitChanges()

                ' 操作ログの出力
                _logger.WriteOperaLog(method_name, writer.GetLog(), _formId)

            End Using

        Catch ex As Exception
            ' This method only logs and rethrows; rolling back any partial work is left to whoever
            ' owns _dbTransaction.
            _logger.WriteErrorLog(method_name, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")
        Finally
            '-------------------------------------------------------------------------------
            ' メソッド終了ログ出力
            '-------------------------------------------------------------------------------
            _logger.WriteInfoLog(method_name, "METHOD_END")
        End Try


    End Sub


    ''' <summary>
    ''' 新年度確定情報 へ 登録
    ''' </summary>
    ''' <param name="inParam">新年度確定情報 へ 登録 のデータモデル</param>
    Public Sub InsertT300ipnkniknr(inParam As T300ipnkniknrDlayer_InsertT300ipnkniknrIn)

        Dim method_name As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            '-------------------------------------------------------------------------------
            ' メソッド開始ログ出力
            '-------------------------------------------------------------------------------
            _logger.WriteInfoLog(method_name, "METHOD_START")

            ' The insert joins the caller's transaction in the same way as the update, so the new
            ' row is kept only when that transaction commits.
            Dim dc As New BRADataContext(_dbTransaction.Connection)
            dc.Transaction = _dbTransaction
            ' ユーザーストアドを実行するため、ダミーのログ出力対応
            Using writer As New OutputWriter

                ' The caller's entity object is queued with InsertOnSubmit and becomes tracked by
                ' this context. If the database rejects the row, SubmitChanges throws and the
                ' failure is reported as ZZM499E.
                dc.Log = writer


                ' テーブルに挿入
                dc.T300_ipnkniknr.InsertOnSubmit(inParam.T300_ipnkniknr)

                ' データコンテキストへの変更を反映
                dc.SubmitChanges()

                ' 操作ログの出力
                _logger.WriteOperaLog(method_name, writer.GetLog(), _formId)

            End Using

        Catch ex As Exception
            ' The same error pattern applies as in the other methods, so callers cannot tell an
            ' insert failure from any other failure by the exception alone.
            _logger.WriteErrorLog(method_name, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")
        Finally
            '-------------------------------------------------------------------------------
            ' メソッド終了ログ出力
            '-------------------------------------------------------------------------------
            _logger.WriteInfoLog(method_name, "METHOD_END")
        End Try


    End Sub

    ''' <summary>
    ''' 新年度確定情報01 を 削除
    ''' </summary>
    Public Sub DeleteT300ipnkniknr01()

        Dim method_name As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            '-------------------------------------------------------------------------------
            ' メソッド開始ログ出力
            '-------------------------------------------------------------------------------
            _logger.WriteInfoLog(method_name, "METHOD_START")

            ' The deletion runs in the caller's transaction, so the table is emptied for good only
            ' when that transaction commits.
            Dim dc As New BRADataContext(_dbTransaction.Connection)
            dc.Transaction = _dbTransaction
            ' ユーザーストアドを実行するため、ダミーのログ出力対応
            Using writer As New OutputWriter

                ' The query below has no Where clause, so ToList loads every row of the table and
                ' each one is marked for deletion. On an empty table SubmitChanges has nothing to
                ' send, and the operation log still gets the writer's text.
                dc.Log = writer

                ' テーブルからレコードを抽出
                Dim query =
                From q In dc.T300_ipnkniknr
                Select q

                ' レコードを削除
                dc.T300_ipnkniknr.DeleteAllOnSubmit(query.ToList)

                ' レポジトリへの変更を反映
                dc.SubmitChanges()

                ' 操作ログの出力
                _logger.WriteOperaLog(method_name, writer.GetLog(), _formId)

            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(method_name, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")
        Finally
            '-------------------------------------------------------------------------------
            ' メソッド終了ログ出力
            '-------------------------------------------------------------------------------
            _logger.WriteInfoLog(method_name, "METHOD_END")
        End Try

    End Sub


    ''' <summary>
    ''' 新年度確定情報01リストを 取得
    ''' </summary>
    Public Function SelectT300ipnkniknr01List() As T300ipnkniknrDLayer_SelectT300ipnkniknr01ListOut

        Dim method_name As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        ' The output model is created before the Try block and is returned only when the list
        ' query succeeds.
        Dim outParam As New T300ipnkniknrDLayer_SelectT300ipnkniknr01ListOut

        Try
            '-------------------------------------------------------------------------------
            ' メソッド開始ログ出力
            '-------------------------------------------------------------------------------
            _logger.WriteInfoLog(method_name, "METHOD_START")

            '----------------------------------------------
            ' SELECT処理
            '----------------------------------------------
            Dim dc As New BRADataContext(DBConnection.GetConnection())

            ' SELECT文作成
            Dim query = From ipnkniknr In dc.T300_ipnkniknr
                        Order By ipnkniknr.Kaik_nen_date,
                        ipnkniknr.Jgynusi_mei
                        Select ipnkniknr

            ' Rows come back sorted by Kaik_nen_date and then Jgynusi_mei, so two rows with the
            ' same date are ordered by name. An empty table yields an empty list, not Nothing.
            Dim result As List(Of T300_ipnkniknr) = query.ToList

            outParam.T300_ipnkniknrlist = result

            Return outParam


        Catch ex As Exception
            ' Any failure, including one from opening the connection, is logged here and replaced
            ' by BRASystemException("ZZM499E").
            _logger.WriteErrorLog(method_name, ex, "ZZM499E")

            Throw New BRASystemException("ZZM499E")

        Finally

            '-------------------------------------------------------------------------------
            ' メソッド終了ログ出力
            '-------------------------------------------------------------------------------
            _logger.WriteInfoLog(method_name, "METHOD_END")

        End Try

    End Function

End Class
End Namespace
