' Reads and writes the T108_ksn4ngy table through a BRADataContext. There is a read of every row,
' an insert of one entity, an update of the row matched by Kssnsh_skbt_kbn, and a delete of all
' rows. The three write methods bind a new context to the connection and transaction handed to the
' constructor, so their changes become permanent only when the caller commits that transaction;
' nothing here commits or rolls back. The read opens its own connection through
' DBConnection.GetConnection and never uses the stored transaction. Each method logs its start and
' end and passes the SQL captured by an OutputWriter to the operation log with the screen ID. Any
' failure is turned into a BRASystemException with code ZZM499E.
Imports Cylelix.BRA.Common.Common

Namespace Dlayer

    ''' <summary>
    '''T108_ksn4ngy Dレイヤークラス
    ''' </summary>
    Public Class T108ksn4ngyDLayer

        ''' <summary>
        ''' The logger category is the declaring type's name, found by reflection, and one logger
        ''' instance serves every method of this object.
        ''' </summary>
        Private _logger As New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)

        ''' <summary> 処理を行った画面ID </summary>
        Private _formId As String = ""

        ''' <summary> SQLiteトランザクション </summary>
        Private _dbTransaction As System.Data.SQLite.SQLiteTransaction

        ''' <summary>
        ''' T108_ksn4ngy Dレイヤークラスのコンストラクタ
        ''' </summary>
        ''' <param name="formId">処理を行った画面ID</param>
        ''' <param name="sqliteTransaction">SQLiteトランザクション</param>
        Public Sub New(ByVal formId As String, ByVal  sqliteTransaction As System.Data.SQLite.SQLiteTransaction)
            ' The screen ID is used only as the tag on operation logs, which are written after
            ' each successful SubmitChanges.
            _formId = formId
            ' The transaction is only stored, not started: each write method takes its Connection
            ' and assigns it to a fresh context, so it must still be open when they run. If
            ' Nothing is passed, the writes fail at _dbTransaction.Connection and surface as
            ' ZZM499E, while the read still works.
            _dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' T108_ksn4ngyリスト取得
        ''' </summary>
        ''' <returns> T108_ksn4ngyリスト取得結果</returns>
        Public Function SelectT108ksn4ngy01List() As Bean.T108ksn4ngyDLayer_SelectT108ksn4ngy01ListOut
            ' The name from reflection keys the start, end and error log entries of this call.
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim outParam As New Bean.T108ksn4ngyDLayer_SelectT108ksn4ngy01ListOut
            Try
                ' The start log is inside Try, so even a failure here still reaches Finally and
                ' logs METHOD_END.
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' DBコンテクスト生成
                Dim dbCon As New BRADataContext(DBConnection.GetConnection())

                ' LINQの実行
                Dim query As List(Of T108_ksn4ngy) = (From ksn4ngy In dbCon.T108_ksn4ngy Select ksn4ngy).ToList()

                ' ToList runs the SELECT at once and materializes every row, so the result no
                ' longer depends on the query; an empty table gives an empty list, not Nothing.
                outParam.T108_ksn4ngylist = query

                ' Finally still runs after this Return, so METHOD_END is logged on success as well
                ' as on failure.
                Return outParam

            Catch ex As Exception
                ' The original exception is kept only in the error log; the thrown
                ' BRASystemException carries just the code, with no inner exception, so callers
                ' see ZZM499E whatever failed.
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try

        End Function

        ''' <summary>
        ''' T108_ksn4ngy登録
        ''' </summary>
        ''' <param name="inParam">T108_ksn4ngy登録In</param>
        Public Sub InsertT108ksn4ngy(ByVal inParam As Bean.T108ksn4ngyDLayer_InsertT108ksn4ngyIn)
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            ' methodName is set before Try so that Catch and Finally can both log with it.
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' DBコンテクスト生成
                Dim dbCon As New BRADataContext(_dbTransaction.Connection)

                ' トランザクション設定
                dbCon.Transaction = _dbTransaction

                ' 要求SQL文出力
                Using sw As New OutputWriter

                    ' While sw is the context's Log, every SQL statement the context sends is
                    ' written to it; it is attached before the insert is queued so the INSERT is
                    ' captured, and read back after SubmitChanges.
                    dbCon.Log = sw

                    ' 登録処理の実行
                    dbCon.T108_ksn4ngy.InsertOnSubmit(inParam.T108_ksn4ngy)

                    ' データベースに反映
                    dbCon.SubmitChanges()

                    ' InsertOnSubmit above only queues the entity; the INSERT runs in
                    ' SubmitChanges inside the caller's transaction. Only when that succeeds is
                    ' the captured SQL recorded with the screen ID; a failure such as a duplicate
                    ' key skips this line and goes to the Catch.
                    _logger.WriteOperaLog(methodName, sw.GetLog, _formId)

                End Using
            Catch ex As Exception
                ' Every error, including a failed SubmitChanges, is rethrown as ZZM499E; the
                ' transaction is not touched here, so rolling it back is left to the caller.
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        ''' <summary>
        ''' T108_ksn4ngy更新
        ''' </summary>
        ''' <param name="inParam">T108_ksn4ngy更新In</param>
        Public Sub UpdateT108ksn4ngy(ByVal inParam As Bean.T108ksn4ngyDLayer_UpadateT108ksn4ngyIn)
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Try
                ' The same start, end and error logging pattern as the insert wraps the whole
                ' update.
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' DBコンテクスト生成
                Dim dbCon As New BRADataContext(_dbTransaction.Connection)

                ' トランザクション設定
                dbCon.Transaction = _dbTransaction

                ' 要求SQL文出力
                Using sw As New OutputWriter

                    ' The row to change is looked up next by Kssnsh_skbt_kbn alone with
                    ' SingleOrDefault, through this context so that it is tracked. More than one
                    ' match throws; no match gives Nothing, and the first property assignment then
                    ' throws; both cases end in the Catch as ZZM499E.
                    dbCon.Log = sw

                    ' 更新対象の取得
                    Dim count1 = (From q In dbCon.T108_ksn4ngy Where q.Kssnsh_skbt_kbn = inParam.T108_ksn4ngy.Kssnsh_skbt_kbn).SingleOrDefault

                    '更新処理の実行
                    count1.Kbthyk_hnnb_krir_kngk = inParam.T108_ksn4ngy.Kbthyk_hnnb_krir_kngk
                    ' Each column of the tracked row is overwritten from the input entity, while
                    ' the key Kssnsh_skbt_kbn itself is never assigned. SubmitChanges builds the
                    ' UPDATE from the context's change tracking, so a column added to the table
                    ' keeps its stored value unless it is also added to this list.
                    count1.Ikkthyk_ksdr_hkat_krir_chngn_gk_kngk = inParam.T108_ksn4ngy.Ikkthyk_ksdr_hkat_krir_chngn_gk_kngk
                    count1.Hnnb_krir_kngk = inParam.T108_ksn4ngy.Hnnb_krir_kngk
                    count1.Hnnb_fdsn_shtk_kngk = inParam.T108_ksn4ngy.Hnnb_fdsn_shtk_kngk
                    count1.Hnn_tksh_jjo_mei = inParam.T108_ksn4ngy.Hnn_tksh_jjo_mei
                    count1.Ksh_gnkn_kngk = inParam.T108_ksn4ngy.Ksh_gnkn_kngk
                    count1.Kmt_gnkn_kngk = inParam.T108_ksn4ngy.Kmt_gnkn_kngk
                    count1.Ksh_ftyk_kngk = inParam.T108_ksn4ngy.Ksh_ftyk_kngk
                    count1.Kmt_ftyk_kngk = inParam.T108_ksn4ngy.Kmt_ftyk_kngk
                    count1.Ksh_tkyk_kngk = inParam.T108_ksn4ngy.Ksh_tkyk_kngk
                    count1.Kmt_tkyk_kngk = inParam.T108_ksn4ngy.Kmt_tkyk_kngk
                    count1.Ksh_othyk_kngk = inParam.T108_ksn4ngy.Ksh_othyk_kngk
                    count1.Kmt_othyk_kngk = inParam.T108_ksn4ngy.Kmt_othyk_kngk
                    count1.Ksh_urkk_kngk = inParam.T108_ksn4ngy.Ksh_urkk_kngk
                    count1.Kmt_urkk_kngk = inParam.T108_ksn4ngy.Kmt_urkk_kngk
                    count1.Ksh_msh_kngk = inParam.T108_ksn4ngy.Ksh_msh_kngk
                    count1.Kmt_msh_kngk = inParam.T108_ksn4ngy.Kmt_msh_kngk
                    count1.Ksh_ykshkn_kngk = inParam.T108_ksn4ngy.Ksh_ykshkn_kngk
                    count1.Kmt_ykshkn_kngk = inParam.T108_ksn4ngy.Kmt_ykshkn_kngk
                    count1.Ksh_nsbt_kngk = inParam.T108_ksn4ngy.Ksh_nsbt_kngk
                    count1.Kmt_nsbt_kngk = inParam.T108_ksn4ngy.Kmt_nsbt_kngk
                    count1.Ksh_mshkk_nsbt_kngk = inParam.T108_ksn4ngy.Ksh_mshkk_nsbt_kngk
                    count1.Kmt_mshkk_nsbt_kngk = inParam.T108_ksn4ngy.Kmt_mshkk_nsbt_kngk
                    count1.Ksh_msiksi_kjgyba_kngk = inParam.T108_ksn4ngy.Ksh_msiksi_kjgyba_kngk
                    count1.Kmt_msiksi_kjgyba_kngk = inParam.T108_ksn4ngy.Kmt_msiksi_kjgyba_kngk
                    count1.Ksh_hry_chzhn_kngk = inParam.T108_ksn4ngy.Ksh_hry_chzhn_kngk
                    count1.Kmt_hry_chzhn_kngk = inParam.T108_ksn4ngy.Kmt_hry_chzhn_kngk
                    count1.Ksh_mebri_kngk = inParam.T108_ksn4ngy.Ksh_mebri_kngk
                    count1.Kmt_mebri_kngk = inParam.T108_ksn4ngy.Kmt_mebri_kngk
                    count1.Ksh_kstsk_kngk = inParam.T108_ksn4ngy.Ksh_kstsk_kngk
                    count1.Kmt_kstsk_kngk = inParam.T108_ksn4ngy.Kmt_kstsk_kngk
                    count1.Ksh_knchk_kozo_kngk = inParam.T108_ksn4ngy.Ksh_knchk_kozo_kngk
                    count1.Kmt_knchk_kozo_kngk = inParam.T108_ksn4ngy.Kmt_knchk_kozo_kngk
                    count1.Ksh_nokg_kngk = inParam.T108_ksn4ngy.Ksh_nokg_kngk
                    count1.Kmt_nokg_kngk = inParam.T108_ksn4ngy.Kmt_nokg_kngk
                    count1.Ksh_kjgyba_kngk = inParam.T108_ksn4ngy.Ksh_kjgyba_kngk
                    count1.Kmt_kjgyba_kngk = inParam.T108_ksn4ngy.Kmt_kjgyba_kngk
                    count1.Ksh_tch_kngk = inParam.T108_ksn4ngy.Ksh_tch_kngk
                    count1.Kmt_tch_kngk = inParam.T108_ksn4ngy.Kmt_tch_kngk
                    count1.Ksh_tchkaijgy_ftn_kngk = inParam.T108_ksn4ngy.Ksh_tchkaijgy_ftn_kngk
                    count1.Kmt_tchkaijgy_ftn_kngk = inParam.T108_ksn4ngy.Kmt_tchkaijgy_ftn_kngk
                    ' Each Kmk block copies five columns together: code, Hjkmk code, level name,
                    ' and the Ksh and Kmt amounts. The later Kmk2x and Kmk3x blocks keep the same
                    ' shape, with their property names used as they stand.
                    count1.Kmk11_cd = inParam.T108_ksn4ngy.Kmk11_cd
                    count1.Hjkmk11_cd = inParam.T108_ksn4ngy.Hjkmk11_cd
                    count1.Kmk11_lvl_mei = inParam.T108_ksn4ngy.Kmk11_lvl_mei
                    count1.Kmk11_ksh_kngk = inParam.T108_ksn4ngy.Kmk11_ksh_kngk
                    count1.Kmk11_kmt_kngk = inParam.T108_ksn4ngy.Kmk11_kmt_kngk
                    count1.Kmk12_cd = inParam.T108_ksn4ngy.Kmk12_cd
                    count1.Hjkmk12_cd = inParam.T108_ksn4ngy.Hjkmk12_cd
                    count1.Kmk12_lvl_mei = inParam.T108_ksn4ngy.Kmk12_lvl_mei
                    count1.Kmk12_ksh_kngk = inParam.T108_ksn4ngy.Kmk12_ksh_kngk
                    count1.Kmk12_kmt_kngk = inParam.T108_ksn4ngy.Kmk12_kmt_kngk
                    count1.Kmk13_cd = inParam.T108_ksn4ngy.Kmk13_cd
                    count1.Hjkmk13_cd = inParam.T108_ksn4ngy.Hjkmk13_cd
                    count1.Kmk13_lvl_mei = inParam.T108_ksn4ngy.Kmk13_lvl_mei
                    count1.Kmk13_ksh_kngk = inParam.T108_ksn4ngy.Kmk13_ksh_kngk
                    count1.Kmk13_kmt_kngk = inParam.T108_ksn4ngy.Kmk13_kmt_kngk
                    count1.Kmk14_cd = inParam.T108_ksn4ngy.Kmk14_cd
                    count1.Hjkmk14_cd = inParam.T108_ksn4ngy.Hjkmk14_cd
                    count1.Kmk14_lvl_mei = inParam.T108_ksn4ngy.Kmk14_lvl_mei
                    count1.Kmk14_ksh_kngk = inParam.T108_ksn4ngy.Kmk14_ksh_kngk
                    count1.Kmk14_kmt_kngk = inParam.T108_ksn4ngy.Kmk14_kmt_kngk
                    count1.Kmk15_cd = inParam.T108_ksn4ngy.Kmk15_cd
                    count1.Hjkmk15_cd = inParam.T108_ksn4ngy.Hjkmk15_cd
                    count1.Kmk15_lvl_mei = inParam.T108_ksn4ngy.Kmk15_lvl_mei
                    count1.Kmk15_ksh_kngk = inParam.T108_ksn4ngy.Kmk15_ksh_kngk
                    count1.Kmk15_kmt_kngk = inParam.T108_ksn4ngy.Kmk15_kmt_kngk
                    ' From here the Ksh_ and Kmt_ amounts are copied as pairs, with single Jgynusi
                    ' amounts between the Kmk groups.
                    count1.Jgynusi_ksh_kngk = inParam.T108_ksn4ngy.Jgynusi_ksh_kngk
                    count1.Ksh_kikk_kngk = inParam.T108_ksn4ngy.Ksh_kikk_kngk
                    count1.Kmt_kikk_kngk = inParam.T108_ksn4ngy.Kmt_kikk_kngk
                    count1.Ksh_krir_kngk = inParam.T108_ksn4ngy.Ksh_krir_kngk
                    count1.Kmt_krir_kngk = inParam.T108_ksn4ngy.Kmt_krir_kngk
                    count1.Ksh_mbri_kngk = inParam.T108_ksn4ngy.Ksh_mbri_kngk
                    count1.Kmt_mbri_kngk = inParam.T108_ksn4ngy.Kmt_mbri_kngk
                    count1.Ksh_meuk_kngk = inParam.T108_ksn4ngy.Ksh_meuk_kngk
                    count1.Kmt_meuk_kngk = inParam.T108_ksn4ngy.Kmt_meuk_kngk
                    count1.Ksh_azkr_kngk = inParam.T108_ksn4ngy.Ksh_azkr_kngk
                    count1.Kmt_azkr_kngk = inParam.T108_ksn4ngy.Kmt_azkr_kngk
                    count1.Kmk21_cd = inParam.T108_ksn4ngy.Kmk21_cd
                    count1.Hjkmk21_cd = inParam.T108_ksn4ngy.Hjkmk21_cd
                    count1.Kmk21_lvl_mei = inParam.T108_ksn4ngy.Kmk21_lvl_mei
                    count1.Kmk21_ksh_kngk = inParam.T108_ksn4ngy.Kmk21_ksh_kngk
                    count1.Kmk21_kmt_kngk = inParam.T108_ksn4ngy.Kmk21_kmt_kngk
                    count1.Kmk22_cd = inParam.T108_ksn4ngy.Kmk22_cd
                    count1.Hjkmk22_cd = inParam.T108_ksn4ngy.Hjkmk22_cd
                    count1.Kmk22_lvl_mei = inParam.T108_ksn4ngy.Kmk22_lvl_mei
                    count1.Kmk22_ksh_kngk = inParam.T108_ksn4ngy.Kmk22_ksh_kngk
                    count1.Kmk22_kmt_kngk = inParam.T108_ksn4ngy.Kmk22_kmt_kngk
                    count1.Kmk23_cd = inParam.T108_ksn4ngy.Kmk23_cd
                    count1.Hjkmk23_cd = inParam.T108_ksn4ngy.Hjkmk23_cd
                    count1.Kmk23_lvl_mei = inParam.T108_ksn4ngy.Kmk23_lvl_mei
                    count1.Kmk23_ksh_kngk = inParam.T108_ksn4ngy.Kmk23_ksh_kngk
                    count1.Kmk23_kmt_kngk = inParam.T108_ksn4ngy.Kmk23_kmt_kngk
                    count1.Kmk24_cd = inParam.T108_ksn4ngy.Kmk24_cd
                    count1.Hjkmk24_cd = inParam.T108_ksn4ngy.Hjkmk24_cd
                    count1.Kmk24_lvl_mei = inParam.T108_ksn4ngy.Kmk24_lvl_mei
                    count1.Kmk24_ksh_kngk = inParam.T108_ksn4ngy.Kmk24_ksh_kngk
                    count1.Kmk24_kmt_kngk = inParam.T108_ksn4ngy.Kmk24_kmt_kngk
                    count1.Kmk25_cd = inParam.T108_ksn4ngy.Kmk25_cd
                    count1.Hjkmk25_cd = inParam.T108_ksn4ngy.Hjkmk25_cd
                    count1.Kmk25_lvl_mei = inParam.T108_ksn4ngy.Kmk25_lvl_mei
                    count1.Kmk25_ksh_kngk = inParam.T108_ksn4ngy.Kmk25_ksh_kngk
                    count1.Kmk25_kmt_kngk = inParam.T108_ksn4ngy.Kmk25_kmt_kngk
                    count1.Kmk26_cd = inParam.T108_ksn4ngy.Kmk26_cd
                    count1.Hjkmk26_cd = inParam.T108_ksn4ngy.Hjkmk26_cd
                    count1.Kmk26_lvl_mei = inParam.T108_ksn4ngy.Kmk26_lvl_mei
                    count1.Kmk26_ksh_kngk = inParam.T108_ksn4ngy.Kmk26_ksh_kngk
                    count1.Kmk26_kmt_kngk = inParam.T108_ksn4ngy.Kmk26_kmt_kngk
                    count1.Kmk27_cd = inParam.T108_ksn4ngy.Kmk27_cd
                    count1.Hjkmk272_cd = inParam.T108_ksn4ngy.Hjkmk272_cd
                    count1.Kmk27_lvl_mei = inParam.T108_ksn4ngy.Kmk27_lvl_mei
                    count1.Kmk27_ksh_kngk = inParam.T108_ksn4ngy.Kmk27_ksh_kngk
                    count1.Kmk27_kmt_kngk = inParam.T108_ksn4ngy.Kmk27_kmt_kngk
                    count1.Kmk28_cd = inParam.T108_ksn4ngy.Kmk28_cd
                    count1.Hjkmk28_cd = inParam.T108_ksn4ngy.Hjkmk28_cd
                    count1.Kmk28_lvl_mei = inParam.T108_ksn4ngy.Kmk28_lvl_mei
                    count1.Kmk28_ksh_kngk = inParam.T108_ksn4ngy.Kmk28_ksh_kngk
                    count1.Kmk28_kmt_kngk = inParam.T108_ksn4ngy.Kmk28_kmt_kngk
                    count1.Ksh_ksdr_kngk = inParam.T108_ksn4ngy.Ksh_ksdr_kngk
                    count1.Kmt_ksdr_kngk = inParam.T108_ksn4ngy.Kmt_ksdr_kngk
                    count1.Kmk31_cd = inParam.T108_ksn4ngy.Kmk31_cd
                    count1.Hjkmk31_cd = inParam.T108_ksn4ngy.Hjkmk31_cd
                    count1.Kmk31_lvl_mei = inParam.T108_ksn4ngy.Kmk31_lvl_mei
                    count1.Kmk31_ksh_kngk = inParam.T108_ksn4ngy.Kmk31_ksh_kngk
                    count1.Kmk31_kmt_kngk = inParam.T108_ksn4ngy.Kmk31_kmt_kngk
                    count1.Kmk32_cd = inParam.T108_ksn4ngy.Kmk32_cd
                    count1.Hjkmk32_cd = inParam.T108_ksn4ngy.Hjkmk32_cd
                    count1.Kmk32_lvl_mei = inParam.T108_ksn4ngy.Kmk32_lvl_mei
                    count1.Kmk32_ksh_kngk = inParam.T108_ksn4ngy.Kmk32_ksh_kngk
                    count1.Kmk32_kmt_kngk = inParam.T108_ksn4ngy.Kmk32_kmt_kngk
                    count1.Kmk33_cd = inParam.T108_ksn4ngy.Kmk33_cd
                    count1.Hjkmk33_cd = inParam.T108_ksn4ngy.Hjkmk33_cd
                    count1.Kmk33_lvl_mei = inParam.T108_ksn4ngy.Kmk33_lvl_mei
                    count1.Kmk33_ksh_kngk = inParam.T108_ksn4ngy.Kmk33_ksh_kngk
                    count1.Kmk33_kmt_kngk = inParam.T108_ksn4ngy.Kmk33_kmt_kngk
                    count1.Kmk34_cd = inParam.T108_ksn4ngy.Kmk34_cd
                    count1.Hjkmk34_cd = inParam.T108_ksn4ngy.Hjkmk34_cd
                    count1.Kmk34_lvl_mei = inParam.T108_ksn4ngy.Kmk34_lvl_mei
                    count1.Kmk34_ksh_kngk = inParam.T108_ksn4ngy.Kmk34_ksh_kngk
                    count1.Kmk34_kmt_kngk = inParam.T108_ksn4ngy.Kmk34_kmt_kngk
                    count1.Kmk35_cd = inParam.T108_ksn4ngy.Kmk35_cd
                    count1.Hjkmk35_cd = inParam.T108_ksn4ngy.Hjkmk35_cd
                    count1.Kmk35_lvl_mei = inParam.T108_ksn4ngy.Kmk35_lvl_mei
                    count1.Kmk35_ksh_kngk = inParam.T108_ksn4ngy.Kmk35_ksh_kngk
                    count1.Kmk35_kmt_kngk = inParam.T108_ksn4ngy.Kmk35_kmt_kngk
                    count1.Kmk365_cd = inParam.T108_ksn4ngy.Kmk365_cd
                    count1.Hjkmk36_cd = inParam.T108_ksn4ngy.Hjkmk36_cd
                    count1.Kmk36_lvl_mei = inParam.T108_ksn4ngy.Kmk36_lvl_mei
                    count1.Kmk36_ksh_kngk = inParam.T108_ksn4ngy.Kmk36_ksh_kngk
                    count1.Kmk36_kmt_kngk = inParam.T108_ksn4ngy.Kmk36_kmt_kngk
                    count1.Kmk37_cd = inParam.T108_ksn4ngy.Kmk37_cd
                    count1.Hjkmk37_cd = inParam.T108_ksn4ngy.Hjkmk37_cd
                    count1.Kmk37_lvl_mei = inParam.T108_ksn4ngy.Kmk37_lvl_mei
                    count1.Kmk37_ksh_kngk = inParam.T108_ksn4ngy.Kmk37_ksh_kngk
                    count1.Kmk37_kmt_kngk = inParam.T108_ksn4ngy.Kmk37_kmt_kngk
                    count1.Jgynusi_kri_kngk = inParam.T108_ksn4ngy.Jgynusi_kri_kngk
                    count1.Ksh_mtir_kngk = inParam.T108_ksn4ngy.Ksh_mtir_kngk
                    count1.Kmt_mtir_kngk = inParam.T108_ksn4ngy.Kmt_mtir_kngk
                    count1.Ksh_ssngk_kngk = inParam.T108_ksn4ngy.Ksh_ssngk_kngk
                    count1.Kmt_ssngk_kngk = inParam.T108_ksn4ngy.Kmt_ssngk_kngk
                    count1.Ksh_fsishn_gk_kngk = inParam.T108_ksn4ngy.Ksh_fsishn_gk_kngk
                    count1.Kmt_fsishn_gk_kngk = inParam.T108_ksn4ngy.Kmt_fsishn_gk_kngk
                    count1.Hnnn_krir_gnd_kngk = inParam.T108_ksn4ngy.Hnnn_krir_gnd_kngk
                    count1.Hnnn_ksdr_krir_kngk = inParam.T108_ksn4ngy.Hnnn_ksdr_krir_kngk
                    count1.Izrk_skni_kngk = inParam.T108_ksn4ngy.Izrk_skni_kngk
                    count1.Aoirsnk65_kngk = inParam.T108_ksn4ngy.Aoirsnk65_kngk
                    count1.Aoirsnk10_kngk = inParam.T108_ksn4ngy.Aoirsnk10_kngk
                    count1.Aoirsnk_other_kngk = inParam.T108_ksn4ngy.Aoirsnk_other_kngk
                    count1.Aoirsnk_jgy_kngk = inParam.T108_ksn4ngy.Aoirsnk_jgy_kngk
                    count1.Aoirsnk_sytk_kngk = inParam.T108_ksn4ngy.Aoirsnk_sytk_kngk
                    ' Sishksn_date and Sishksnusr_mei are copied from the input like any other
                    ' column; nothing here sets them, so the caller must fill them before calling.
                    count1.Sishksn_date = inParam.T108_ksn4ngy.Sishksn_date
                    count1.Sishksnusr_mei = inParam.T108_ksn4ngy.Sishksnusr_mei

                    ' データベースに反映  
                    dbCon.SubmitChanges()
                    ' SubmitChanges above runs the UPDATE inside the caller's transaction. The
                    ' captured log holds the SELECT lookup as well as any UPDATE, and it is
                    ' written only after the submit succeeds.
                    _logger.WriteOperaLog(methodName, sw.GetLog, _formId)

                End Using
            Catch ex As Exception
                ' A missing row, several matching rows or a failed UPDATE all arrive here and
                ' leave as the same ZZM499E.
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        ''' <summary>
        ''' T108_ksn4ngy削除
        ''' </summary>
        Public Sub DeleteT108ksn4ngy01()
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Try
                ' This delete takes no input and always targets the whole table.
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' DBコンテクスト生成
                Dim dbCon As New BRADataContext(_dbTransaction.Connection)

                ' トランザクション設定
                dbCon.Transaction = _dbTransaction

                '要求SQL文出力
                Using sw As New OutputWriter

                    ' The log captures both the SELECT that loads the rows and the DELETE
                    ' statements that follow it.
                    dbCon.Log = sw

                    ' 削除処理の実行
                    Dim ksn4ngy = (From q In dbCon.T108_ksn4ngy Select q).ToList()
                    ' DeleteAllOnSubmit works on tracked entities, so every row is first loaded
                    ' into memory by the ToList above; SubmitChanges then sends one DELETE per row
                    ' within the caller's transaction. With an empty table nothing is queued and
                    ' no DELETE runs.
                    dbCon.T108_ksn4ngy.DeleteAllOnSubmit(ksn4ngy)

                    '更新の確定
                    dbCon.SubmitChanges()
                    ' As with the other writes, the operation log is written only when every
                    ' delete succeeded; otherwise control jumps to the Catch.
                    _logger.WriteOperaLog(methodName, sw.GetLog, _formId)

                End Using
            Catch ex As Exception
                ' Any failure, from loading the rows to a rejected DELETE, becomes ZZM499E, and
                ' the partial deletes are left for the caller's commit or rollback.
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                ' METHOD_END is logged in Finally, after the error log when an exception was
                ' raised.
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub
    End Class
End Namespace
