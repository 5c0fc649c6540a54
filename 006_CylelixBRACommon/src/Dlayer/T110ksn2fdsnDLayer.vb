' Reads and writes the T110_ksn2fdsn table through BRADataContext, with one whole-table read, one
' keyed update, one insert and one delete of every row. The read opens its own connection from
' DBConnection.GetConnection(). The three writes run on the connection and transaction given to
' the constructor, so the caller decides when to commit or roll back. Each write sends the SQL the
' context generates to an OutputWriter, calls SubmitChanges, and then passes that captured SQL to
' the operation log tagged with the form ID. Every method logs start and end, and turns any
' failure into BRASystemException with code ZZM499E.
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer
    Public Class T110ksn2fdsnDLayer

        '==============================================================================================
        ' 変数
        '==============================================================================================
        ''' <summary>ログ出力クラス</summary>
        Private _logger As New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)
        ''' <summary>画面ID</summary>
        Private _formId As String = ""

        ''' <summary>DBトランザクション</summary>
        Private _dbTransaction As System.Data.SQLite.SQLiteTransaction

        '==============================================================================================
        ' 生成処理
        '==============================================================================================
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="formId">画面ID</param>
        ''' <param name="sqliteTransaction">トランザクション</param>
        ''' <remarks>conn取得に使用</remarks>
        Public Sub New(ByVal formId As String, ByVal sqliteTransaction As System.Data.SQLite.SQLiteTransaction)
            ' The form ID is used only to tag operation logs written after each successful
            ' SubmitChanges.
            Me._formId = formId
            ' The transaction is kept rather than its connection alone, so every write context can
            ' be bound to it; committing or rolling back stays with the caller.
            Me._dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' システムｻﾌｫﾙﾄ変換提案ﾌｧｲﾙ内の全てのレコードを抽出
        ''' </summary>
        ''' <returns>出力パラメータクラス</returns>
        ''' <remarks></remarks>
        Public Function SelectT110ksn2fdsn01List() As T110ksn2fdsnDLayer_SelectT110ksn2fdsn01ListOut
            ' 処理名
            Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            ' 出力パラメータクラスを生成
            Dim outParam As New T110ksn2fdsnDLayer_SelectT110ksn2fdsn01ListOut()

            ' No transaction is assigned to this context, so the read uses the connection from
            ' DBConnection.GetConnection() and not the one behind _dbTransaction.
            Try
                ' メソッド開始ログを出力
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

                ' データコンテキストを生成
                Dim dataContext As New BRADataContext(DBConnection.GetConnection())

                ' 抽出条件を設定してSQLを発行
                Dim result As List(Of Common.T110_ksn2fdsn) = _
                              (From ksn2fdsn In dataContext.T110_ksn2fdsn
                                 Select ksn2fdsn).ToList()

                ' 出力パラメータクラスに値を設定
                outParam.T110_ksn2fdsnlist = result

                ' The Finally block still runs after this Return, so METHOD_END is logged after
                ' the list has been built. An empty table gives an empty list, not Nothing.
                Return outParam

            Catch ex As Exception
                ' エラーログを出力
                _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
                ' The original exception goes only to the error log. Callers see only code
                ' ZZM499E, and the same pattern repeats in each method below.
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                ' メソッド終了ログを出力
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        ''' <summary>
        ''' システムｻﾌｫﾙﾄ変換提案ﾌｧｲﾙのレコードを更新する。
        ''' </summary>
        ''' <param name="inParam">入力パラメータクラス</param>
        ''' <remarks></remarks>
        Public Sub UpdateT110ksn2fdsn(ByVal inParam As T110ksn2fdsnDLayer_UpdateT110ksn2fdsnIn)
            ' 処理名
            Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' Nothing is committed here. SubmitChanges runs inside _dbTransaction, and the
            ' caller's commit or rollback decides whether the update persists.
            Try
                ' メソッド開始ログを出力
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

                ' データコンテキストを生成
                Dim dataContext As New BRADataContext(_dbTransaction.Connection)

                ' SQLをコマンドに、コマンドにトランザクションを設定
                dataContext.Transaction = _dbTransaction

                ' OutputWriterを起動し、ログ出力する
                Using writer As OutputWriter = New OutputWriter
                    ' Attaching the writer before any query means both the SELECT below and the
                    ' UPDATE from SubmitChanges are captured, and both end up in the operation
                    ' log.
                    dataContext.Log = writer

                    ' The row is located by Kssnsh_skbt_kbn alone. If no row matches,
                    ' SingleOrDefault returns Nothing and the first assignment below throws. If
                    ' two rows match, SingleOrDefault itself throws. Either way the Catch reports
                    ' ZZM499E.
                    Dim targetT110ksn2fdsn As Common.T110_ksn2fdsn = _
                         (From q In dataContext.T110_ksn2fdsn
                          Where q.Kssnsh_skbt_kbn = inParam.T110_ksn2fdsn.Kssnsh_skbt_kbn).SingleOrDefault()
                    ' Every listed column is copied from the input, including Nothing or zero
                    ' values, so the caller must pass a fully populated entity. The key column is
                    ' only matched and is never reassigned. The context tracks these property
                    ' changes and SubmitChanges writes them as an UPDATE.
                    targetT110ksn2fdsn.Kyr_shme1_mei = inParam.T110_ksn2fdsn.Kyr_shme1_mei
                    targetT110ksn2fdsn.Kyr_nnr1_su = inParam.T110_ksn2fdsn.Kyr_nnr1_su
                    targetT110ksn2fdsn.Kyr_juj_tsk1_su = inParam.T110_ksn2fdsn.Kyr_juj_tsk1_su
                    targetT110ksn2fdsn.Kyr_chngn1_kngk = inParam.T110_ksn2fdsn.Kyr_chngn1_kngk
                    targetT110ksn2fdsn.Kyr_shoy1_kngk = inParam.T110_ksn2fdsn.Kyr_shoy1_kngk
                    targetT110ksn2fdsn.Kyr_gnsn1_kngk = inParam.T110_ksn2fdsn.Kyr_gnsn1_kngk
                    targetT110ksn2fdsn.Kyr_shme2_mei = inParam.T110_ksn2fdsn.Kyr_shme2_mei
                    targetT110ksn2fdsn.Kyr_nnr2_su = inParam.T110_ksn2fdsn.Kyr_nnr2_su
                    targetT110ksn2fdsn.Kyr_juj_tsk2_su = inParam.T110_ksn2fdsn.Kyr_juj_tsk2_su
                    targetT110ksn2fdsn.Kyr_chngn2_kngk = inParam.T110_ksn2fdsn.Kyr_chngn2_kngk
                    targetT110ksn2fdsn.Kyr_shoy2_kngk = inParam.T110_ksn2fdsn.Kyr_shoy2_kngk
                    targetT110ksn2fdsn.Kyr_gnsn2_kngk = inParam.T110_ksn2fdsn.Kyr_gnsn2_kngk
                    targetT110ksn2fdsn.Snjkyr_shme_mei = inParam.T110_ksn2fdsn.Snjkyr_shme_mei
                    targetT110ksn2fdsn.Snjkyr_zkgr_mei = inParam.T110_ksn2fdsn.Snjkyr_zkgr_mei
                    targetT110ksn2fdsn.Snjkyr_nnr_su = inParam.T110_ksn2fdsn.Snjkyr_nnr_su
                    targetT110ksn2fdsn.Snjkyr_juj_tsk_su = inParam.T110_ksn2fdsn.Snjkyr_juj_tsk_su
                    targetT110ksn2fdsn.Snjkyr_chngn_kngk = inParam.T110_ksn2fdsn.Snjkyr_chngn_kngk
                    targetT110ksn2fdsn.Snjkyr_shoy_kngk = inParam.T110_ksn2fdsn.Snjkyr_shoy_kngk
                    targetT110ksn2fdsn.Snjkyr_gnsn_kngk = inParam.T110_ksn2fdsn.Snjkyr_gnsn_kngk
                    targetT110ksn2fdsn.Gk_utwk_tntry_kngk = inParam.T110_ksn2fdsn.Gk_utwk_tntry_kngk
                    targetT110ksn2fdsn.Gk_utwk_rekeko_kngk = inParam.T110_ksn2fdsn.Gk_utwk_rekeko_kngk
                    targetT110ksn2fdsn.Gk_utwk_megkak_kngk = inParam.T110_ksn2fdsn.Gk_utwk_megkak_kngk
                    targetT110ksn2fdsn.Gk_utwk_hsysik_kngk = inParam.T110_ksn2fdsn.Gk_utwk_hsysik_kngk
                    targetT110ksn2fdsn.Gk1_utwk_kyrtng_kngk = inParam.T110_ksn2fdsn.Gk1_utwk_kyrtng_kngk
                    targetT110ksn2fdsn.Gk2_utwk_kyrtng_kngk = inParam.T110_ksn2fdsn.Gk2_utwk_kyrtng_kngk
                    targetT110ksn2fdsn.Gk_utwk_jyjgs_su = inParam.T110_ksn2fdsn.Gk_utwk_jyjgs_su
                    targetT110ksn2fdsn.Gk_utwk_kyrtng_kngk = inParam.T110_ksn2fdsn.Gk_utwk_kyrtng_kngk
                    targetT110ksn2fdsn.Gk_utwk_syuy_kngk = inParam.T110_ksn2fdsn.Gk_utwk_syuy_kngk
                    targetT110ksn2fdsn.Gk_utwk_total_kngk = inParam.T110_ksn2fdsn.Gk_utwk_total_kngk
                    targetT110ksn2fdsn.Gk_utwk_gnsnzgk_kngk = inParam.T110_ksn2fdsn.Gk_utwk_gnsnzgk_kngk
                    targetT110ksn2fdsn.Gk_snjys_kngk = inParam.T110_ksn2fdsn.Gk_snjys_kngk
                    ' The update date and user name are copied from the input as they stand, not
                    ' set here, so the caller supplies them.
                    targetT110ksn2fdsn.Sishksn_date = inParam.T110_ksn2fdsn.Sishksn_date
                    targetT110ksn2fdsn.Sishksnusr_mei = inParam.T110_ksn2fdsn.Sishksnusr_mei
                    ' クエリを実行し、変更を反映
                    dataContext.SubmitChanges()

                    ' オペレーションログの出力
                    _logger.WriteOperaLog(METHOD_NAME, writer.GetLog, _formId)
                End Using
            Catch ex As Exception
                ' エラーログを出力
                _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
                ' When the exception comes from SubmitChanges, any statements already sent remain
                ' inside the caller's transaction. Rolling them back is the caller's job.
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                ' メソッド終了ログを出力
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub
        ''' <summary>
        ''' システムｻﾌｫﾙﾄ変換提案ﾌｧｲﾙに新規レコードを追加する。
        ''' </summary>
        ''' <param name="inParam">入力パラメータクラス</param>
        ''' <remarks></remarks>
        Public Sub InsertT110ksn2fdsn(ByVal inParam As T110ksn2fdsnDLayer_InsertT110ksn2fdsnIn)
            ' 処理名
            Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' The insert follows the same pattern as the update, with the same transaction and
            ' logging.
            Try
                ' メソッド開始ログを出力
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

                ' データコンテキストを生成
                Dim dataContext As New BRADataContext(_dbTransaction.Connection)

                ' SQLをコマンドに、コマンドにトランザクションを設定
                dataContext.Transaction = _dbTransaction

                ' OutputWriterを起動し、ログ出力する
                Using writer As OutputWriter = New OutputWriter
                    ' The writer must be assigned before SubmitChanges so that the generated
                    ' INSERT is captured for the operation log.
                    dataContext.Log = writer
                    ' The caller's entity object itself is queued. No row exists until
                    ' SubmitChanges runs, and a key clash or constraint failure surfaces there and
                    ' is reported as ZZM499E.
                    dataContext.T110_ksn2fdsn.InsertOnSubmit(inParam.T110_ksn2fdsn)
                    ' クエリを実行し、変更を反映
                    dataContext.SubmitChanges()
                    ' オペレーションログの出力
                    _logger.WriteOperaLog(METHOD_NAME, writer.GetLog, _formId)
                End Using
            Catch ex As Exception
                ' エラーログを出力
                _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
                ' Even after a failed insert, the caller's transaction stays open and is still
                ' owned by the caller.
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                ' メソッド終了ログを出力
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub
        ''' <summary>
        ''' システムｻﾌｫﾙﾄ変換提案ﾌｧｲﾙ内のレコードを全て削除する
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub DeleteT110ksn2fdsn01()
            ' 処理名
            Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' Every row is removed with no filter, and it becomes permanent only when the caller
            ' commits _dbTransaction.
            Try
                ' メソッド開始ログを出力
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

                ' データコンテキストを生成
                Dim dataContext As New BRADataContext(_dbTransaction.Connection)

                ' SQLをコマンドに、コマンドにトランザクションを設定
                dataContext.Transaction = _dbTransaction

                ' OutputWriterを起動し、ログ出力する
                Using writer As OutputWriter = New OutputWriter
                    ' Deletion needs the entities loaded first. The list query reads every row
                    ' into memory, each loaded row is queued for deletion, and SubmitChanges
                    ' issues the deletes, so the work grows with the row count. On an empty table
                    ' nothing is deleted, but the operation log is still written.
                    dataContext.Log = writer

                    ' DBから全レコードを読込、削除する
                    dataContext.T110_ksn2fdsn.DeleteAllOnSubmit( _
                        (From q In dataContext.T110_ksn2fdsn Select q).ToList())

                    ' クエリを実行し、変更を反映
                    dataContext.SubmitChanges()

                    ' オペレーションログの出力
                    _logger.WriteOperaLog(METHOD_NAME, writer.GetLog, _formId)
                End Using
            Catch ex As Exception
                ' エラーログを出力
                _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
                ' A failure partway through SubmitChanges can leave some rows deleted inside the
                ' transaction. The caller's rollback decides their fate.
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                ' メソッド終了ログを出力
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub
    End Class
End Namespace
