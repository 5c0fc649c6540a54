' Reads, updates, inserts and deletes rows of the T111_ksn3fdsn table through a LINQ to SQL data
' context over SQLite. The constructor stores a form ID and a caller-supplied SQLite transaction.
' The list read opens its own connection from DBConnection and ignores that transaction. The
' update, insert and delete methods enlist in the transaction, record the SQL the context emits,
' and leave commit or rollback to the caller. Every method logs METHOD_START and METHOD_END, and
' turns any failure into a BRASystemException with code ZZM499E.
Imports System
Imports System.Collections.Generic
Imports System.Linq
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean
Namespace Dlayer
''' <summary>
''' T111_ksn3fdsn テーブルのDB操作クラス
''' </summary>
''' <remarks></remarks>
Public Class T111ksn3fdsnDLayer

    ''' <summary>ロガー</summary>
    Private _logger As BRALogger =
        New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)

    ''' <summary>画面ID</summary>
    Private _formId As String = ""

    ''' <summary>
    ''' Shared by the update, insert and delete methods, which build their context on its connection
    ''' and attach it; those methods need it to be non-null, while the list read never touches it.
    ''' </summary>
    Private _dbTransaction As SQLite.SQLiteTransaction

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="formId">画面ID</param>
    ''' <param name="sqliteTransaction">SQLiteトランザクション</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal formId As String, ByVal sqliteTransaction As SQLite.SQLiteTransaction)
        ' The form ID is passed to WriteOperaLog with the captured SQL, so operation logs can be
        ' traced back to the screen that made the change.
        _formId = formId
        _dbTransaction = sqliteTransaction
    End Sub


    ''' <summary>
    ''' T111_ksn3fdsn01リスト取得
    ''' </summary>
    ''' <returns>取得結果</returns>
    ''' <remarks></remarks>
    Public Function SelectT111ksn3fdsn01List() As T111ksn3fdsnDLayer_SelectT111ksn3fdsn01ListOut
        ' The method name is resolved by reflection so the start, end and error log entries all
        ' carry the same label without a hard-coded string.
        Dim methodName As String =
            System.Reflection.MethodBase.GetCurrentMethod().Name
        Dim outParam As New T111ksn3fdsnDLayer_SelectT111ksn3fdsn01ListOut()

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            ' This context is built on a connection from DBConnection, not on _dbTransaction, so
            ' the read is not enlisted in the transaction that the write methods of this class
            ' use.
            Dim db As New BRADataContext(DBConnection.GetConnection)

            ' ToList runs the query at once and returns every row of the table, unfiltered and in
            ' no explicit order; an empty table yields an empty list, not Nothing.
            Dim result As List(Of T111_ksn3fdsn) =
                (From ksn3fdsn In db.T111_ksn3fdsn Select ksn3fdsn).ToList()


            outParam.T111_ksn3fdsnlist = result
            Return outParam
        Catch ex As Exception
            ' Any failure is logged with the original exception, but the exception thrown to the
            ' caller carries only the code ZZM499E, so callers see a uniform system error.
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")
        Finally
            ' Runs on both the success path and the failure path, so every METHOD_START entry is
            ' matched by a METHOD_END entry.
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try
    End Function


    ''' <summary>
    ''' T111_ksn3fdsn更新
    ''' </summary>
    ''' <param name="inParam">更新する内容</param>
    Public Sub UpdateT111ksn3fdsn(ByVal inParam As T111ksn3fdsnDLayer_UpdateT111ksn3fdsnIn)
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")
            ' Building the context on the transaction's own connection and then assigning
            ' Transaction makes SubmitChanges run inside the caller's transaction; nothing here
            ' commits, so the caller must commit or roll back.
            Dim db As New BRADataContext(_dbTransaction.Connection)
            db.Transaction = _dbTransaction
            ' OutputWriter collects the SQL text the context writes to its Log, and the Using
            ' block disposes it after the operation log has been written.
            Using writer As New OutputWriter
                db.Log = writer 'ログの設定

                'SingleはQueryableのため取得方法変更
                Dim data As T111_ksn3fdsn
                ' The row is matched on Kssnsh_skbt_kbn alone. If no row matches, data is Nothing
                ' and the first assignment below throws. If two or more rows match,
                ' SingleOrDefault throws. In both cases the Catch block turns the failure into
                ' BRASystemException ZZM499E. The key column itself is never reassigned below.
                data = (From q In db.T111_ksn3fdsn Where q.Kssnsh_skbt_kbn = inParam.T111_ksn3fdsn.Kssnsh_skbt_kbn).SingleOrDefault()
                '中項目（ヘッダー）－寸法試験の内容－収縮率の試験項目－H23年度
                data.Jdych_shrsak_jshme1_mei = inParam.T111_ksn3fdsn.Jdych_shrsak_jshme1_mei
                '中項目（ヘッダー）－寸法試験の内容－収縮率の試験項目－平成25年度以降
                data.Jdych_chnshk_bkkn1_mei = inParam.T111_ksn3fdsn.Jdych_chnshk_bkkn1_mei
                '中項目（ヘッダー）－寸法試験の内容－収縮率の規格値－H23年度
                data.Jdych_knrksn1_kngk = inParam.T111_ksn3fdsn.Jdych_knrksn1_kngk
                '中項目（ヘッダー）－寸法試験の内容－収縮率の規格値－H23年度（長さ）
                data.Jdych_chnshak1_kngk = inParam.T111_ksn3fdsn.Jdych_chnshak1_kngk
                '中項目（ヘッダー）－寸法試験の内容－収縮率の規格値－H23年度（幅）
                data.Jdych_htyokh_snny1_kngk = inParam.T111_ksn3fdsn.Jdych_htyokh_snny1_kngk
                '中項目（ヘッダー）－寸法試験の内容－収縮率の試験項目－平成25年度以降
                data.Jdych_shrsak_jshme2_mei = inParam.T111_ksn3fdsn.Jdych_shrsak_jshme2_mei
                '中項目（ヘッダー）－寸法試験の内容－収縮率の規格値－平成25年度以降
                data.Jdych_chnshk_bkkn2_mei = inParam.T111_ksn3fdsn.Jdych_chnshk_bkkn2_mei
                '中項目（ヘッダー）－寸法試験の内容－収縮率の規格値－平成25年度以降（長さ）
                data.Jdych_knrksn2_kngk = inParam.T111_ksn3fdsn.Jdych_knrksn2_kngk
                '中項目（ヘッダー）－寸法試験の内容－収縮率の規格値－平成25年度以降（幅）
                data.Jdych_chnshak2_kngk = inParam.T111_ksn3fdsn.Jdych_chnshak2_kngk
                '中項目（ヘッダー）－寸法試験の内容－収縮率の規格値－平成25年度以降（厚さ）
                data.Jdych_htyokh_snny2_kngk = inParam.T111_ksn3fdsn.Jdych_htyokh_snny2_kngk
                '中項目（ヘッダー）－寸法試験の内容－光透過率及び霧価値の試験項目－H23年度
                data.Krirsh_shrsak_jshme1_mei = inParam.T111_ksn3fdsn.Krirsh_shrsak_jshme1_mei
                '中項目（ヘッダー）－寸法試験の内容－光透過率及び霧価値の測定項目－H23年度
                data.Krirsh_kmtgnzi_krir1_kngk = inParam.T111_ksn3fdsn.Krirsh_kmtgnzi_krir1_kngk
                '中項目（ヘッダー）－寸法試験の内容－光透過率及び霧価値の規格値－H23年度
                data.Krirsh_hnn_krirsh1_kngk = inParam.T111_ksn3fdsn.Krirsh_hnn_krirsh1_kngk
                '中項目（ヘッダー）－寸法試験の内容－光透過率及び霧価値の試験数（幅）－H23年度
                data.Krirsh_htyokh_snny1_kngk = inParam.T111_ksn3fdsn.Krirsh_htyokh_snny1_kngk
                '中項目（ヘッダー）－寸法試験の内容－光透過率及び霧価値の試験項目－平成25年度
                data.Krirsh_shrsak_jshme2_mei = inParam.T111_ksn3fdsn.Krirsh_shrsak_jshme2_mei
                '中項目（ヘッダー）－寸法試験の内容－光透過率及び霧価値の測定項目－平成25年度
                data.Krirsh_kmtgnzi_krir2_kngk = inParam.T111_ksn3fdsn.Krirsh_kmtgnzi_krir2_kngk
                '中項目（ヘッダー）－寸法試験の内容－光透過率及び霧価値の規格値－平成25年度
                data.Krirsh_hnn_krirsh2_kngk = inParam.T111_ksn3fdsn.Krirsh_hnn_krirsh2_kngk
                '中項目（ヘッダー）－寸法試験の内容－光透過率及び霧価値の試験数（幅）－平成25年度
                data.Krirsh_htyokh_snny2_kngk = inParam.T111_ksn3fdsn.Krirsh_htyokh_snny2_kngk
                '中項目（ヘッダー）－寸法試験の内容－光透過率及び霧価値の試験項目－平成26年度
                data.Krirsh_shrsak_jshme3_mei = inParam.T111_ksn3fdsn.Krirsh_shrsak_jshme3_mei
                '中項目（ヘッダー）－寸法試験の内容－光透過率及び霧価値の測定項目－平成26年度
                data.Krirsh_kmtgnzi_krir3_kngk = inParam.T111_ksn3fdsn.Krirsh_kmtgnzi_krir3_kngk
                '中項目（ヘッダー）－寸法試験の内容－光透過率及び霧価値の規格値－平成26年度
                data.Krirsh_hnn_krirsh3_kngk = inParam.T111_ksn3fdsn.Krirsh_hnn_krirsh3_kngk
                '中項目（ヘッダー）－寸法試験の内容－光透過率及び霧価値の試験数（幅）－平成26年度
                data.Krirsh_htyokh_snn3_kngk = inParam.T111_ksn3fdsn.Krirsh_htyokh_snn3_kngk
                '中項目（ヘッダー）－寸法試験の内容－ヘイズの試験項目－H23年度
                data.Hsrk_shrsak_jshme1_mei = inParam.T111_ksn3fdsn.Hsrk_shrsak_jshme1_mei
                '中項目（ヘッダー）－寸法試験の内容－ヘイズの規格値－H23年度
                data.Hsrk_hnn_hs1_kngk = inParam.T111_ksn3fdsn.Hsrk_hnn_hs1_kngk
                '中項目（ヘッダー）－寸法試験の内容－ヘイズの試験数（幅）－H23年度
                data.Hsrk_htyokh_snny1_kngk = inParam.T111_ksn3fdsn.Hsrk_htyokh_snny1_kngk
                '中項目（ヘッダー）－寸法試験の内容－ヘイズの試験点数－H23年度
                data.Hsrk_gnsnchsh1_kngk = inParam.T111_ksn3fdsn.Hsrk_gnsnchsh1_kngk
                '中項目（ヘッダー）－寸法試験の内容－ヘイズの試験項目－平成25年度
                data.Hsrk_shrsak_jshme2_mei = inParam.T111_ksn3fdsn.Hsrk_shrsak_jshme2_mei
                '中項目（ヘッダー）－寸法試験の内容－ヘイズの規格値－平成25年度
                data.Hsrk_hnn_hs2_kngk = inParam.T111_ksn3fdsn.Hsrk_hnn_hs2_kngk
                '中項目（ヘッダー）－寸法試験の内容－ヘイズの試験数（幅）－平成25年度
                data.Hsrk_htyokh_snny2_kngk = inParam.T111_ksn3fdsn.Hsrk_htyokh_snny2_kngk
                '中項目（ヘッダー）－寸法試験の内容－ヘイズの試験点数－平成25年度
                data.Hsrk_gnsnchsh2_kngk = inParam.T111_ksn3fdsn.Hsrk_gnsnchsh2_kngk
                '中項目（ヘッダー）－寸法試験の内容－収縮率の規格値区分フラグ－H23年度
                data.Jdych_knrksn1_kbn = inParam.T111_ksn3fdsn.Jdych_knrksn1_kbn
                '中項目（ヘッダー）－寸法試験の内容－収縮率の規格値区分フラグ－平成25年度
                data.Jdych_knrksn2_kbn = inParam.T111_ksn3fdsn.Jdych_knrksn2_kbn
                '中項目（ヘッダー）－寸法試験の内容－光透過率及び霧価値の試験数（フィルムの方向）
                data.Gk_hnnbn_fts_shkyk_kngk = inParam.T111_ksn3fdsn.Gk_hnnbn_fts_shkyk_kngk
                '中項目（ヘッダー）－寸法試験の内容－光透過率及び霧価値の試験数（横方向）
                data.Gk_wrmsh_tkbt_shkyk_kngk = inParam.T111_ksn3fdsn.Gk_wrmsh_tkbt_shkyk_kngk
                '中項目（ヘッダー）－寸法試験の内容－光透過率及び霧価値の試験数（幅）
                data.Gk_hnnbn_shkyk_gk_kngk = inParam.T111_ksn3fdsn.Gk_hnnbn_shkyk_gk_kngk
                '中項目（ヘッダー）－寸法試験の内容－光透過率及び霧価値の試験数（個数）
                data.Gk_hnnn_htsykh_snny_kngk = inParam.T111_ksn3fdsn.Gk_hnnn_htsykh_snny_kngk
                ' 中項目（ヘッダー）－寸法試験の内容－光透過率及び霧価値の試験数（面積分）
                data.Gk_kmt_mshkyk_zndk_kngk = inParam.T111_ksn3fdsn.Gk_kmt_mshkyk_zndk_kngk
                '試験日時
                data.Sishksn_date = inParam.T111_ksn3fdsn.Sishksn_date
                '試験者－名前
                data.Sishksnusr_mei = inParam.T111_ksn3fdsn.Sishksnusr_mei

                ' The tracked row is written as an UPDATE within the caller's transaction. If this
                ' throws, the operation log below is skipped and only the error log is written.
                db.SubmitChanges()
                ' The log holds the SQL captured during SubmitChanges, tagged with the form ID, so
                ' it records what was actually sent to the database.
                _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)
            End Using
        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try

    End Sub

    ''' <summary>
    ''' T111_ksn3fdsn追加
    ''' </summary>
    ''' <param name="inParam">追加する内容</param>
    Public Sub InsertT111ksn3fdsn(ByVal inParam As T111ksn3fdsnDLayer_InsertT111ksn3fdsnIn)
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")
            Dim db As New BRADataContext(_dbTransaction.Connection)
            db.Transaction = _dbTransaction
            Using writer As New OutputWriter
                db.Log = writer 'ログの設定
                ' The entity in inParam is attached to the context as-is and becomes an INSERT at
                ' SubmitChanges. A duplicate key or a constraint violation surfaces there and is
                ' converted into ZZM499E by the Catch block.
                db.T111_ksn3fdsn.InsertOnSubmit(inParam.T111_ksn3fdsn)
                db.SubmitChanges()
                _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)
            End Using
        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try

    End Sub

    ''' <summary>
    ''' T111_ksn3fdsn全削除
    ''' </summary>
    Public Sub DeleteT111ksn3fdsn01()
        Dim MethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
        Try
            _logger.WriteInfoLog(MethodName, "METHOD_START")

            Dim db As New BRADataContext(_dbTransaction.Connection)
            db.Transaction = _dbTransaction

            Using writer As New OutputWriter
                db.Log = writer 'ログの設定

                ' Every row is first loaded into memory, because DeleteAllOnSubmit needs entity
                ' instances. SubmitChanges then issues one DELETE per loaded row inside the
                ' caller's transaction. On an empty table nothing is deleted, and the operation
                ' log is still written.
                db.T111_ksn3fdsn.DeleteAllOnSubmit(
                    (From q In db.T111_ksn3fdsn Select q).ToList())
                db.SubmitChanges()
                ' Written only after SubmitChanges succeeds; the log lists the delete statements
                ' that were sent, one for each removed row.
                _logger.WriteOperaLog(MethodName, writer.GetLog(), _formId)
            End Using
        Catch ex As Exception
            _logger.WriteErrorLog(MethodName, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")
        Finally
            _logger.WriteInfoLog(MethodName, "METHOD_END")
        End Try
    End Sub

End Class
End Namespace
