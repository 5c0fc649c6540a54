' Reads and writes rows of the T105_ksn1ngy table through a LINQ data context over SQLite. The two
' select methods open their own context on DBConnection.GetConnection. Insert, update and
' delete-all instead bind a context to the connection and transaction passed to the constructor,
' so their changes commit or roll back with the caller's transaction. Each write captures its
' generated SQL through an OutputWriter set as the context log, then records that SQL in an
' operation log tagged with the form ID. Every method logs its start and end, and on any exception
' it writes an error log and throws BRASystemException with code ZZM499E, without passing the
' original exception along.
Option Explicit On

Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean
Imports System.Data.SQLite
Imports System.Reflection

Namespace Dlayer
    ''' <summary>
    ''' T105ksn1ngyテーブルの処理クラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class T105ksn1ngyDLayer

        ''' <summary>ログ制御クラス</summary>
        Private _logger As New BRALogger(MethodBase.GetCurrentMethod().DeclaringType.Name)

        ''' <summary>画面ID</summary>
        Private _formId As String = ""

        ''' <summary>データベース接続</summary>
        Private _dbTransaction As SQLiteTransaction

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="formId">画面ID</param>
        ''' <param name="sqliteTransaction">SQLiteトランザクション</param>
        ''' <remarks></remarks>
        Public Sub New(formId As String, sqliteTransaction As SQLiteTransaction)
            ' The form ID is only used to tag operation-log entries written after each successful
            ' write.
            _formId = formId
            ' The constructor does not check the transaction. If it is Nothing, each write method
            ' fails when it reads _dbTransaction.Connection, and the caller receives ZZM499E.
            ' Neither select method uses it.
            _dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' T105ksn1ngyテーブル(分析条件01)検索メソッド
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function SelectT105ksn1ngy01List() As T105ksn1ngyDLayer_SelectT105ksn1ngy01ListOut

            ' The method name is taken by reflection so that the start, end, error and operation
            ' log entries all carry the same label.
            Dim METHOD_NAME As String = MethodBase.GetCurrentMethod().Name
            Dim returnObject As New T105ksn1ngyDLayer_SelectT105ksn1ngy01ListOut

            Try
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

                ' This context is built on DBConnection.GetConnection rather than on the stored
                ' transaction, so the read is not bound to _dbTransaction.
                Dim db As New BRADataContext(DBConnection.GetConnection)

                '抽出処理
                Dim rowList As List(Of T105_ksn1ngy) = (From ksn1ngy In db.T105_ksn1ngy Select ksn1ngy).ToList
                ' The list holds every row of the table, with no filter or ordering applied. An
                ' empty table yields an empty list, not Nothing.
                returnObject.T105_ksn1ngylist = rowList

                Return returnObject

            Catch ex As Exception
                ' Any failure, from the connection or the query, is logged with its exception
                ' here. The caller then sees only the ZZM499E code.
                _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                ' Finally runs on both success and failure, so METHOD_END is logged even after an
                ' error has been rethrown.
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)

            End Try
        End Function

        ''' <summary>
        ''' T105ksn1ngyテーブル(分析条件)登録メソッド
        ''' </summary>
        ''' <param name="inParam">入力クラス</param>
        ''' <remarks></remarks>
        Public Sub InsertT105ksn1ngy(ByVal inParam As T105ksn1ngyDLayer_InsertT105ksn1ngyIn)
            Dim METHOD_NAME As String = MethodBase.GetCurrentMethod().Name


            Try
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

                ' The context shares the transaction's connection, and the next line assigns the
                ' transaction itself. Together these make SubmitChanges run inside the caller's
                ' transaction, and this method never commits.
                Dim db As New BRADataContext(_dbTransaction.Connection)
                db.Transaction = _dbTransaction

                Using sqlLog As New OutputWriter

                    ' The log writer must be attached before SubmitChanges so that the INSERT
                    ' statement the context generates is captured for the operation log.
                    db.Log = sqlLog

                    ' The entity from the input is inserted as supplied. A key that already
                    ' exists, or a missing required value, fails at SubmitChanges and surfaces as
                    ' ZZM499E.
                    db.T105_ksn1ngy.InsertOnSubmit(inParam.T105_ksn1ngy)
                    db.SubmitChanges()

                    ' The operation log is written only after SubmitChanges has returned. It is
                    ' written inside the Using block, so the writer is still open when GetLog
                    ' reads the captured SQL.
                    _logger.WriteOperaLog(METHOD_NAME,
                                          sqlLog.GetLog,
                                          _formId)

                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)

            End Try
        End Sub

        ''' <summary>
        ''' T105ksn1ngyテーブル(分析条件)更新メソッド
        ''' </summary>
        ''' <param name="inParam">入力クラス</param>
        ''' <remarks></remarks>
        Public Sub UpdateT105ksn1ngy(ByVal inParam As T105ksn1ngyDLayer_UpdateT105ksn1ngyIn)

            Dim METHOD_NAME As String = MethodBase.GetCurrentMethod().Name

            Try
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

                ' Same transaction binding as the insert, so the update becomes visible only when
                ' the caller commits.
                Dim db As New BRADataContext(_dbTransaction.Connection)
                db.Transaction = _dbTransaction

                Using sqlLog As New OutputWriter

                    db.Log = sqlLog

                    ' The row is matched on Kssnsh_skbt_kbn alone. SingleOrDefault returns Nothing
                    ' when no row matches and throws when more than one does.
                    Dim q As T105_ksn1ngy = db.T105_ksn1ngy _
                    .Where(Function(r) r.Kssnsh_skbt_kbn = inParam.T105_ksn1ngy.Kssnsh_skbt_kbn) _
                    .Select(Function(r) r) _
                    .SingleOrDefault()

                    ' If no row matched, q is Nothing and this assignment raises an exception that
                    ' ends as ZZM499E. Otherwise the listed columns are copied onto the tracked
                    ' entity, and any column not listed here keeps its stored value.
                    q.Kaik_kkn_str_yy = inParam.T105_ksn1ngy.Kaik_kkn_str_yy
                    q.Kaik_kkn_str_dd = inParam.T105_ksn1ngy.Kaik_kkn_str_dd
                    q.Kaik_kkn_end_yy = inParam.T105_ksn1ngy.Kaik_kkn_end_yy
                    q.Kaik_kkn_end_dd = inParam.T105_ksn1ngy.Kaik_kkn_end_dd
                    q.Hnbi_kngk = inParam.T105_ksn1ngy.Hnbi_kngk
                    q.Kjshh_jgyshh_kngk = inParam.T105_ksn1ngy.Kjshh_jgyshh_kngk
                    q.Zts_shny_kngk = inParam.T105_ksn1ngy.Zts_shny_kngk
                    q.Ksh_nskmts_tnorsh_kngk = inParam.T105_ksn1ngy.Ksh_nskmts_tnorsh_kngk
                    q.Kmt_nskmts_tnorsh_kngk = inParam.T105_ksn1ngy.Kmt_nskmts_tnorsh_kngk
                    q.Soz_kok_kngk = inParam.T105_ksn1ngy.Soz_kok_kngk
                    q.Tannae_kngk = inParam.T105_ksn1ngy.Tannae_kngk
                    q.Mtchk_kngk = inParam.T105_ksn1ngy.Mtchk_kngk
                    q.Hiry_kngk = inParam.T105_ksn1ngy.Hiry_kngk
                    q.Shry_kngk = inParam.T105_ksn1ngy.Shry_kngk
                    q.Nog_kngk = inParam.T105_ksn1ngy.Nog_kngk
                    q.Noyk_eise_kngk = inParam.T105_ksn1ngy.Noyk_eise_kngk
                    q.Shziry_kngk = inParam.T105_ksn1ngy.Shziry_kngk
                    q.Shzn_kngk = inParam.T105_ksn1ngy.Shzn_kngk
                    q.Doryk_knets_kngk = inParam.T105_ksn1ngy.Doryk_knets_kngk
                    q.Sgyy_iry_kngk = inParam.T105_ksn1ngy.Sgyy_iry_kngk
                    q.Ngy_kysai_kngk = inParam.T105_ksn1ngy.Ngy_kysai_kngk
                    q.Gnk_shkyk_kngk = inParam.T105_ksn1ngy.Gnk_shkyk_kngk
                    q.Nzkr_unch_kngk = inParam.T105_ksn1ngy.Nzkr_unch_kngk
                    q.Ytinn_kngk = inParam.T105_ksn1ngy.Ytinn_kngk
                    q.Rish_wrbk_kngk = inParam.T105_ksn1ngy.Rish_wrbk_kngk
                    q.Jidi_ychn_kngk = inParam.T105_ksn1ngy.Jidi_ychn_kngk
                    q.Tch_kiry_kngk = inParam.T105_ksn1ngy.Tch_kiry_kngk
                    q.Keh1_kngk = inParam.T105_ksn1ngy.Keh1_kngk
                    q.Keh2_kngk = inParam.T105_ksn1ngy.Keh2_kngk
                    q.Keh3_kngk = inParam.T105_ksn1ngy.Keh3_kngk
                    q.Keh4_kngk = inParam.T105_ksn1ngy.Keh4_kngk
                    q.Zapi_kngk = inParam.T105_ksn1ngy.Zapi_kngk
                    q.Ksh_nskigi_tnorsh_kngk = inParam.T105_ksn1ngy.Ksh_nskigi_tnorsh_kngk
                    q.Kmt_nskigi_tnorsh_kngk = inParam.T105_ksn1ngy.Kmt_nskigi_tnorsh_kngk
                    q.Kju_gyba_iksi_kngk = inParam.T105_ksn1ngy.Kju_gyba_iksi_kngk
                    q.Ksdr_hkat_krmd_kngk = inParam.T105_ksn1ngy.Ksdr_hkat_krmd_kngk
                    q.Krmd1_kngk = inParam.T105_ksn1ngy.Krmd1_kngk
                    q.Krmd2_kngk = inParam.T105_ksn1ngy.Krmd2_kngk
                    q.Snjsh_kyy_kngk = inParam.T105_ksn1ngy.Snjsh_kyy_kngk
                    q.Ksdr_hkat_krir_kngk = inParam.T105_ksn1ngy.Ksdr_hkat_krir_kngk
                    q.Krir1_kngk = inParam.T105_ksn1ngy.Krir1_kngk
                    q.Krir2_kngk = inParam.T105_ksn1ngy.Krir2_kngk
                    q.Nikgy_tkri_tkyo_kngk = inParam.T105_ksn1ngy.Nikgy_tkri_tkyo_kngk
                    ' The code, sub-code and level-name triples for items 1 to 4 and for the two
                    ' extra item pairs are copied as given. None of them is validated against
                    ' other tables here.
                    q.Kmk1_cd = inParam.T105_ksn1ngy.Kmk1_cd
                    q.Hjkmk1_cd = inParam.T105_ksn1ngy.Hjkmk1_cd
                    q.Kmk1_lvl_mei = inParam.T105_ksn1ngy.Kmk1_lvl_mei
                    q.Kmk2_cd = inParam.T105_ksn1ngy.Kmk2_cd
                    q.Hjkmk2_cd = inParam.T105_ksn1ngy.Hjkmk2_cd
                    q.Kmk2_lvl_mei = inParam.T105_ksn1ngy.Kmk2_lvl_mei
                    q.Kmk3_cd = inParam.T105_ksn1ngy.Kmk3_cd
                    q.Hjkmk3_cd = inParam.T105_ksn1ngy.Hjkmk3_cd
                    q.Kmk3_lvl_mei = inParam.T105_ksn1ngy.Kmk3_lvl_mei
                    q.Kmk4_cd = inParam.T105_ksn1ngy.Kmk4_cd
                    q.Hjkmk4_cd = inParam.T105_ksn1ngy.Hjkmk4_cd
                    q.Kmk4_lvl_mei = inParam.T105_ksn1ngy.Kmk4_lvl_mei
                    q.Kmk_krmd1_cd = inParam.T105_ksn1ngy.Kmk_krmd1_cd
                    q.Hjkmk_krmd1_cd = inParam.T105_ksn1ngy.Hjkmk_krmd1_cd
                    q.Kmk_krmd1_lvl_mei = inParam.T105_ksn1ngy.Kmk_krmd1_lvl_mei
                    q.Kmk_krmd2_cd = inParam.T105_ksn1ngy.Kmk_krmd2_cd
                    q.Hjkmk_krmd2_cd = inParam.T105_ksn1ngy.Hjkmk_krmd2_cd
                    q.Kmk_krmd2_lvl_mei = inParam.T105_ksn1ngy.Kmk_krmd2_lvl_mei
                    q.Kmk_krir1_cd = inParam.T105_ksn1ngy.Kmk_krir1_cd
                    q.Hjkmk_krir1_cd = inParam.T105_ksn1ngy.Hjkmk_krir1_cd
                    q.Kmk_krir1_lvl_mei = inParam.T105_ksn1ngy.Kmk_krir1_lvl_mei
                    q.Kmk_krir2_cd = inParam.T105_ksn1ngy.Kmk_krir2_cd
                    q.Hjkmk_krir2_cd = inParam.T105_ksn1ngy.Hjkmk_krir2_cd
                    q.Kmk_krir2_lvl_mei = inParam.T105_ksn1ngy.Kmk_krir2_lvl_mei
                    q.Jush_mei = inParam.T105_ksn1ngy.Jush_mei
                    q.Shme_kana = inParam.T105_ksn1ngy.Shme_kana
                    q.Shme_mei = inParam.T105_ksn1ngy.Shme_mei
                    q.Gysh_mei = inParam.T105_ksn1ngy.Gysh_mei
                    q.Noen_kana = inParam.T105_ksn1ngy.Noen_kana
                    q.Jtk_tel1_no = inParam.T105_ksn1ngy.Jtk_tel1_no
                    q.Jtk_tel2_no = inParam.T105_ksn1ngy.Jtk_tel2_no
                    q.Jtk_tel3_no = inParam.T105_ksn1ngy.Jtk_tel3_no
                    q.Zrsh_shzi_mei = inParam.T105_ksn1ngy.Zrsh_shzi_mei
                    q.Zrsh_shme_mei = inParam.T105_ksn1ngy.Zrsh_shme_mei
                    q.Zrsh_tel1_no = inParam.T105_ksn1ngy.Zrsh_tel1_no
                    q.Zrsh_tel2_no = inParam.T105_ksn1ngy.Zrsh_tel2_no
                    q.Zrsh_tel3_no = inParam.T105_ksn1ngy.Zrsh_tel3_no
                    q.Nzsh_no = inParam.T105_ksn1ngy.Nzsh_no
                    q.Sk_shny_kngk = inParam.T105_ksn1ngy.Sk_shny_kngk
                    q.Gk_shny_kngk = inParam.T105_ksn1ngy.Gk_shny_kngk
                    q.Sk_keh_kngk = inParam.T105_ksn1ngy.Sk_keh_kngk
                    q.Gk_keh_kngk = inParam.T105_ksn1ngy.Gk_keh_kngk
                    q.Sshhk_kngk = inParam.T105_ksn1ngy.Sshhk_kngk
                    q.Gk_krmdg_kngk = inParam.T105_ksn1ngy.Gk_krmdg_kngk
                    q.Gk_krire_kngk = inParam.T105_ksn1ngy.Gk_krire_kngk
                    q.Aoir_shnkok_koj_mae_shotk_kngk = inParam.T105_ksn1ngy.Aoir_shnkok_koj_mae_shotk_kngk
                    q.Aoir_shnkok_koj_kngk = inParam.T105_ksn1ngy.Aoir_shnkok_koj_kngk
                    q.Shotk_kngk = inParam.T105_ksn1ngy.Shotk_kngk
                    q.Zmsh_use_ran_mei = inParam.T105_ksn1ngy.Zmsh_use_ran_mei
                    q.Shtk_ksn_tkri1_mei = inParam.T105_ksn1ngy.Shtk_ksn_tkri1_mei
                    q.Shtk_ksn_tkri2_mei = inParam.T105_ksn1ngy.Shtk_ksn_tkri2_mei
                    ' The update date and user name come from the caller; this method does not set
                    ' them itself.
                    q.Sishksn_date = inParam.T105_ksn1ngy.Sishksn_date
                    q.Sishksnusr_mei = inParam.T105_ksn1ngy.Sishksnusr_mei

                    ' SubmitChanges sends the UPDATE for the tracked row within the caller's
                    ' transaction. A failure here also skips the operation log.
                    db.SubmitChanges()

                    ' The log records the SQL that was actually issued, tagged with the form ID
                    ' given to the constructor.
                    _logger.WriteOperaLog(METHOD_NAME,
                                          sqlLog.GetLog,
                                          _formId)
                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)

            Finally
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        ''' <summary>
        ''' T105ksn1ngyテーブル(分析条件01)削除メソッド
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub DeleteT105ksn1ngy01()

            Dim METHOD_NAME As String = MethodBase.GetCurrentMethod().Name


            Try
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

                ' The delete joins the caller's transaction, so the rows stay in place if the
                ' caller rolls back.
                Dim db As New BRADataContext(_dbTransaction.Connection)
                db.Transaction = _dbTransaction

                Using sqlLog As New OutputWriter

                    db.Log = sqlLog

                    ' Every row is first loaded into memory and then marked for deletion, with no
                    ' condition applied. On an empty table nothing is marked, and SubmitChanges
                    ' sends no DELETE.
                    db.T105_ksn1ngy.DeleteAllOnSubmit((From q In db.T105_ksn1ngy Select q).ToList)

                    ' The context issues the deletes for the loaded rows here. An error on any one
                    ' of them aborts the call and surfaces as ZZM499E.
                    db.SubmitChanges()

                    ' The operation log receives every DELETE statement captured during
                    ' SubmitChanges.
                    _logger.WriteOperaLog(METHOD_NAME,
                                          sqlLog.GetLog,
                                          _formId)

                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)

            End Try

        End Sub

        ''' <summary>
        ''' T105ksn1ngyテーブル(分析条件)検索メソッド
        ''' </summary>
        ''' <param name="inParam">入力クラス</param>
        ''' <returns>検索結果(分析条件)   0件の場合、Nothing</returns>
        ''' <remarks></remarks>
        Public Function SelectT105ksn1ngy(ByVal inParam As T105ksn1ngyDLayer_SelectT105ksn1ngyIn) As T105ksn1ngyDLayer_SelectT105ksn1ngyOut

            Dim METHOD_NAME As String = MethodBase.GetCurrentMethod().Name

            ' The output object is created before the query, but it is returned only on success.
            Dim returnValue As New T105ksn1ngyDLayer_SelectT105ksn1ngyOut
            Try
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

                ' Like the list read, this lookup runs on its own connection and not through
                ' _dbTransaction.
                Dim db As New BRADataContext(DBConnection.GetConnection)

                '抽出条件設定
                Dim row = (From ksn1ngy In db.T105_ksn1ngy Where ksn1ngy.Kssnsh_skbt_kbn = inParam.Kssnsh_skbt_kbn Select ksn1ngy).SingleOrDefault()
                ' The row is found by Kssnsh_skbt_kbn with SingleOrDefault. No match leaves
                ' T105_ksn1ngy as Nothing, so callers must check for it, while two or more
                ' matching rows throw and end as ZZM499E.
                returnValue.T105_ksn1ngy = row

                ' An existing key in the input returns that single row; for example, a key with no
                ' matching row returns an output object whose T105_ksn1ngy is Nothing.
                Return returnValue

            Catch ex As Exception
                ' The failing key is not included in the error log, only the exception and the
                ' code.
                _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                ' END is logged whether or not the lookup found a row.
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)

            End Try

        End Function

    End Class
End Namespace
