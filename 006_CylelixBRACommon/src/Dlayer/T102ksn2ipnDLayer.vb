' Provides reads and writes for the T102_ksn2ipn table through a BRADataContext over SQLite. The
' three write methods (insert, update, delete all) share the transaction passed to the
' constructor. Each one builds a fresh data context on that transaction's connection, captures the
' generated SQL through an OutputWriter and writes it to the operation log together with the
' screen ID. The list query does not use that transaction; it opens its context on the connection
' from DBConnection.GetConnection. Every method logs METHOD_START and METHOD_END, and turns any
' exception into a BRASystemException with code ZZM499E.
Imports System.Data.SQLite
Imports Cylelix.BRA.Common.Common
Namespace Dlayer

    ''' <summary>
    ''' 事前提供データ抜粋 共通データアクセス部クラス
    ''' </summary>
    Public Class T102ksn2ipnDLayer

        ' ロガー
        Private _logger As New Common.BRALogger(Reflection.MethodBase.GetCurrentMethod.DeclaringType.Name)
        ' 画面ID
        Private _formId As String = ""

        ''' <summary>
        ''' Shared by every write method, so their changes all run inside the caller's transaction.
        ''' Nothing in this class commits, rolls back or disposes it; the caller owns its lifetime.
        ''' </summary>
        Private _dbTransaction As SQLiteTransaction

        ''' <summary>
        ''' The transaction may be Nothing if only SelectT102ksn2ipn01List is called. Each write
        ''' method reads _dbTransaction.Connection first, so a Nothing transaction fails there and
        ''' comes back as a BRASystemException.
        ''' </summary>
        Public Sub New(formId As String, sqliteTransaction As SQLiteTransaction)
            ' The screen ID is used only as the last argument of WriteOperaLog, to tag the
            ' captured SQL with the screen that caused it.
            _formId = formId
            _dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' 事前提供データ抜粋の一覧を取得します。
        ''' </summary>
        ''' <returns>検索結果出力部</returns>
        Public Function SelectT102ksn2ipn01List() As Bean.T102ksn2ipnDLayer_SelectT102ksn2ipn01ListOut

            ' Reflection returns this method's own name, so each log entry is labelled without a
            ' hard-coded string. The same pattern opens every method here.
            Dim METHOD_NAME As String = Reflection.MethodBase.GetCurrentMethod.Name
            ' Created before the Try, but it is returned only on success; on failure the caller
            ' gets the exception instead.
            Dim outParam As New Bean.T102ksn2ipnDLayer_SelectT102ksn2ipn01ListOut
            Try
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

                ' SQL発行
                Dim cd As New Common.BRADataContext(Common.DBConnection.GetConnection)

                ' 事前提供データ抜粋情報を取得する
                Dim ksn2ipnList As List(Of T102_ksn2ipn)
                ' No Where or Order By is applied, so every row is read into memory in whatever
                ' order the provider returns. An empty table gives an empty list, not Nothing.
                ksn2ipnList = (From ksn2ipn In cd.T102_ksn2ipn _
                              Select ksn2ipn).ToList

                ' 事前提供データ抜粋情報を設定する
                outParam.T102_ksn2ipnlist = ksn2ipnList

                ' Returning from inside the Try still runs the Finally block, so METHOD_END is
                ' logged after the list is built.
                Return outParam

            Catch ex As Exception

                ' Every failure in this class maps to this single error code, whatever the
                ' underlying exception was.
                Dim errorCode As String = "ZZM499E"
                _logger.WriteErrorLog(METHOD_NAME, ex, errorCode, Nothing)
                ' The new exception carries only the code. The original exception and its stack
                ' trace are kept only in the error log written just above.
                Throw New Common.BRASystemException(errorCode, Nothing)

            Finally

                ' Runs on both success and failure, so every METHOD_START entry is paired with a
                ' METHOD_END entry.
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)

            End Try

        End Function

        ''' <summary>
        ''' 事前提供データ抜粋 情報を挿入する
        ''' </summary>
        ''' <param name="inParam">入力１データアクセス部</param>
        Public Sub InsertT102ksn2ipn(inParam As Bean.T102ksn2ipnDLayer_InsertT102ksn2ipnIn)

            ' Same logging and error-handling frame as the list query. The difference is that the
            ' context below joins the shared transaction instead of opening its own connection.
            Dim METHOD_NAME As String = Reflection.MethodBase.GetCurrentMethod.Name
            Try
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

                ' SQL発行
                Dim cd As New Common.BRADataContext(_dbTransaction.Connection)

                ' SQLトランザクションを再設定する。
                cd.Transaction = _dbTransaction

                ' SQL内Log用出力ストリーム設定
                Using sw As New Common.OutputWriter

                    ' 事前提供データ抜粋テーブルに設定値セット
                    cd.Log = sw
                    ' This only queues the entity. No SQL is sent until SubmitChanges, so a
                    ' duplicate key or constraint violation shows up there and leaves through the
                    ' Catch as ZZM499E.
                    cd.T102_ksn2ipn.InsertOnSubmit(inParam.T102_ksn2ipn)

                    ' コミット
                    cd.SubmitChanges()

                    ' SQL発行ログ
                    _logger.WriteOperaLog(METHOD_NAME, sw.GetLog, _formId)

                End Using

            Catch ex As Exception

                ' An insert failure is reported with the same code as read, update and delete
                ' failures, so callers cannot tell them apart by code.
                Dim errorCode As String = "ZZM499E"
                _logger.WriteErrorLog(METHOD_NAME, ex, errorCode, Nothing)
                Throw New Common.BRASystemException(errorCode, Nothing)

            Finally

                ' Logged even when the insert failed and the exception is already on its way to
                ' the caller.
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)

            End Try

        End Sub

        ''' <summary>
        ''' 事前提供データ抜粋情報テーブルの１行を更新する
        ''' </summary>
        ''' <param name="inParam">入力部2データアクセス部</param>
        Public Sub UpdateT102ksn2ipn(inParam As Bean.T102ksn2ipnDLayer_UpdateT102ksn2ipnIn)

            ' The row to change is found by Kssnsh_skbt_kbn alone. That key field is never
            ' assigned below, so this method cannot move a row to a different key.
            Dim METHOD_NAME As String = Reflection.MethodBase.GetCurrentMethod.Name
            Try
                ' Logged before the context is built, so a Nothing transaction still produces a
                ' START/END pair around its error entry.
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

                ' SQL発行
                Dim cd As New Common.BRADataContext(_dbTransaction.Connection)

                ' SQLトランザクションを再設定する。
                cd.Transaction = _dbTransaction

                ' SQL内Log用出力ストリーム設定
                Using sw As New Common.OutputWriter

                    ' SQL内Log用出力ストリーム設定
                    cd.Log = sw

                    ' 事前提供データ抜粋テーブルに設定値セット
                    Dim updData = (From q In cd.T102_ksn2ipn _
                             Where q.Kssnsh_skbt_kbn = inParam.T102_ksn2ipn.Kssnsh_skbt_kbn _
                             Select q).SingleOrDefault

                    ' From here on, each listed column of the stored row is overwritten with the
                    ' input value. If no row matched, updData is Nothing and this first assignment
                    ' throws; if more than one matched, SingleOrDefault already threw. Either way
                    ' the caller receives BRASystemException ZZM499E. These lines start five
                    ' numbered groups of six fields each.
                    updData.Kyr_shme1_mei = inParam.T102_ksn2ipn.Kyr_shme1_mei
                    updData.Kyr_nnr1_su = inParam.T102_ksn2ipn.Kyr_nnr1_su
                    updData.Kyr_juj_tsk1_su = inParam.T102_ksn2ipn.Kyr_juj_tsk1_su
                    updData.Kyr_chngn1_kngk = inParam.T102_ksn2ipn.Kyr_chngn1_kngk
                    updData.Kyr_shoy1_kngk = inParam.T102_ksn2ipn.Kyr_shoy1_kngk
                    updData.Kyr_gnsn1_kngk = inParam.T102_ksn2ipn.Kyr_gnsn1_kngk
                    updData.Kyr_shme2_mei = inParam.T102_ksn2ipn.Kyr_shme2_mei
                    updData.Kyr_nnr2_su = inParam.T102_ksn2ipn.Kyr_nnr2_su
                    updData.Kyr_juj_tsk2_su = inParam.T102_ksn2ipn.Kyr_juj_tsk2_su
                    updData.Kyr_chngn2_kngk = inParam.T102_ksn2ipn.Kyr_chngn2_kngk
                    updData.Kyr_shoy2_kngk = inParam.T102_ksn2ipn.Kyr_shoy2_kngk
                    updData.Kyr_gnsn2_kngk = inParam.T102_ksn2ipn.Kyr_gnsn2_kngk
                    updData.Kyr_shme3_mei = inParam.T102_ksn2ipn.Kyr_shme3_mei
                    updData.Kyr_nnr3_su = inParam.T102_ksn2ipn.Kyr_nnr3_su
                    updData.Kyr_juj_tsk3_su = inParam.T102_ksn2ipn.Kyr_juj_tsk3_su
                    updData.Kyr_chngn3_kngk = inParam.T102_ksn2ipn.Kyr_chngn3_kngk
                    updData.Kyr_shoy3_kngk = inParam.T102_ksn2ipn.Kyr_shoy3_kngk
                    updData.Kyr_gnsn3_kngk = inParam.T102_ksn2ipn.Kyr_gnsn3_kngk
                    updData.Kyr_shme4_mei = inParam.T102_ksn2ipn.Kyr_shme4_mei
                    updData.Kyr_nnr4_su = inParam.T102_ksn2ipn.Kyr_nnr4_su
                    updData.Kyr_juj_tsk4_su = inParam.T102_ksn2ipn.Kyr_juj_tsk4_su
                    updData.Kyr_chngn4_kngk = inParam.T102_ksn2ipn.Kyr_chngn4_kngk
                    updData.Kyr_shoy4_kngk = inParam.T102_ksn2ipn.Kyr_shoy4_kngk
                    updData.Kyr_gnsn4_kngk = inParam.T102_ksn2ipn.Kyr_gnsn4_kngk
                    updData.Kyr_shme5_mei = inParam.T102_ksn2ipn.Kyr_shme5_mei
                    updData.Kyr_nnr5_su = inParam.T102_ksn2ipn.Kyr_nnr5_su
                    updData.Kyr_juj_tsk5_su = inParam.T102_ksn2ipn.Kyr_juj_tsk5_su
                    updData.Kyr_chngn5_kngk = inParam.T102_ksn2ipn.Kyr_chngn5_kngk
                    updData.Kyr_shoy5_kngk = inParam.T102_ksn2ipn.Kyr_shoy5_kngk
                    updData.Kyr_gnsn5_kngk = inParam.T102_ksn2ipn.Kyr_gnsn5_kngk
                    ' Othe_nn_su sits between group 5 and group 6. Group 6 copies five fields and
                    ' has no matching shme6 name field.
                    updData.Othe_nn_su = inParam.T102_ksn2ipn.Othe_nn_su
                    updData.Kyr_nnr6_su = inParam.T102_ksn2ipn.Kyr_nnr6_su
                    updData.Kyr_juj_tsk6_su = inParam.T102_ksn2ipn.Kyr_juj_tsk6_su
                    updData.Kyr_chngn6_kngk = inParam.T102_ksn2ipn.Kyr_chngn6_kngk
                    updData.Kyr_shoy6_kngk = inParam.T102_ksn2ipn.Kyr_shoy6_kngk
                    updData.Kyr_gnsn6_kngk = inParam.T102_ksn2ipn.Kyr_gnsn6_kngk
                    ' The Snjkyr groups 1 to 5 copy seven fields each: the six of the Kyr pattern
                    ' plus a zkgr name field.
                    updData.Snjkyr_shme1_mei = inParam.T102_ksn2ipn.Snjkyr_shme1_mei
                    updData.Snjkyr_zkgr1_mei = inParam.T102_ksn2ipn.Snjkyr_zkgr1_mei
                    updData.Snjkyr_nnr1_su = inParam.T102_ksn2ipn.Snjkyr_nnr1_su
                    updData.Snjkyr_juj_tsk1_su = inParam.T102_ksn2ipn.Snjkyr_juj_tsk1_su
                    updData.Snjkyr_chngn1_kngk = inParam.T102_ksn2ipn.Snjkyr_chngn1_kngk
                    updData.Snjkyr_shoy1_kngk = inParam.T102_ksn2ipn.Snjkyr_shoy1_kngk
                    updData.Snjkyr_gnsn1_kngk = inParam.T102_ksn2ipn.Snjkyr_gnsn1_kngk
                    updData.Snjkyr_shme2_mei = inParam.T102_ksn2ipn.Snjkyr_shme2_mei
                    updData.Snjkyr_zkgr2_mei = inParam.T102_ksn2ipn.Snjkyr_zkgr2_mei
                    updData.Snjkyr_nnr2_su = inParam.T102_ksn2ipn.Snjkyr_nnr2_su
                    updData.Snjkyr_juj_tsk2_su = inParam.T102_ksn2ipn.Snjkyr_juj_tsk2_su
                    updData.Snjkyr_chngn2_kngk = inParam.T102_ksn2ipn.Snjkyr_chngn2_kngk
                    updData.Snjkyr_shoy2_kngk = inParam.T102_ksn2ipn.Snjkyr_shoy2_kngk
                    updData.Snjkyr_gnsn2_kngk = inParam.T102_ksn2ipn.Snjkyr_gnsn2_kngk
                    updData.Snjkyr_shme3_mei = inParam.T102_ksn2ipn.Snjkyr_shme3_mei
                    updData.Snjkyr_zkgr3_mei = inParam.T102_ksn2ipn.Snjkyr_zkgr3_mei
                    updData.Snjkyr_nnr3_su = inParam.T102_ksn2ipn.Snjkyr_nnr3_su
                    updData.Snjkyr_juj_tsk3_su = inParam.T102_ksn2ipn.Snjkyr_juj_tsk3_su
                    updData.Snjkyr_chngn3_kngk = inParam.T102_ksn2ipn.Snjkyr_chngn3_kngk
                    updData.Snjkyr_shoy3_kngk = inParam.T102_ksn2ipn.Snjkyr_shoy3_kngk
                    updData.Snjkyr_gnsn3_kngk = inParam.T102_ksn2ipn.Snjkyr_gnsn3_kngk
                    updData.Snjkyr_shme4_mei = inParam.T102_ksn2ipn.Snjkyr_shme4_mei
                    updData.Snjkyr_zkgr4_mei = inParam.T102_ksn2ipn.Snjkyr_zkgr4_mei
                    updData.Snjkyr_nnr4_su = inParam.T102_ksn2ipn.Snjkyr_nnr4_su
                    updData.Snjkyr_juj_tsk4_su = inParam.T102_ksn2ipn.Snjkyr_juj_tsk4_su
                    updData.Snjkyr_chngn4_kngk = inParam.T102_ksn2ipn.Snjkyr_chngn4_kngk
                    updData.Snjkyr_shoy4_kngk = inParam.T102_ksn2ipn.Snjkyr_shoy4_kngk
                    updData.Snjkyr_gnsn4_kngk = inParam.T102_ksn2ipn.Snjkyr_gnsn4_kngk
                    updData.Snjkyr_shme5_mei = inParam.T102_ksn2ipn.Snjkyr_shme5_mei
                    updData.Snjkyr_zkgr5_mei = inParam.T102_ksn2ipn.Snjkyr_zkgr5_mei
                    updData.Snjkyr_nnr5_su = inParam.T102_ksn2ipn.Snjkyr_nnr5_su
                    updData.Snjkyr_juj_tsk5_su = inParam.T102_ksn2ipn.Snjkyr_juj_tsk5_su
                    updData.Snjkyr_chngn5_kngk = inParam.T102_ksn2ipn.Snjkyr_chngn5_kngk
                    updData.Snjkyr_shoy5_kngk = inParam.T102_ksn2ipn.Snjkyr_shoy5_kngk
                    updData.Snjkyr_gnsn5_kngk = inParam.T102_ksn2ipn.Snjkyr_gnsn5_kngk
                    ' Single-value amount columns follow; each is copied as is, with no check
                    ' against the group fields above.
                    updData.Kbthyk_hnnb_krir_kngk = inParam.T102_ksn2ipn.Kbthyk_hnnb_krir_kngk
                    updData.Ikkthyk_ksdr_hkat_krir_chngn_gk_kngk = inParam.T102_ksn2ipn.Ikkthyk_ksdr_hkat_krir_chngn_gk_kngk
                    updData.Hnnb_krir_kngk = inParam.T102_ksn2ipn.Hnnb_krir_kngk
                    updData.Hnnb_fdsn_shtk_kngk = inParam.T102_ksn2ipn.Hnnb_fdsn_shtk_kngk
                    updData.Aoir_shnkok_koj_mae_shotk_kngk = inParam.T102_ksn2ipn.Aoir_shnkok_koj_mae_shotk_kngk
                    ' The twelve Urag_Ng fields are copied one per line, N running from 1 to 12.
                    ' Changing how many of them exist means editing this list and the entity class
                    ' together.
                    updData.Urag_1g_kngk = inParam.T102_ksn2ipn.Urag_1g_kngk
                    updData.Urag_2g_kngk = inParam.T102_ksn2ipn.Urag_2g_kngk
                    updData.Urag_3g_kngk = inParam.T102_ksn2ipn.Urag_3g_kngk
                    updData.Urag_4g_kngk = inParam.T102_ksn2ipn.Urag_4g_kngk
                    updData.Urag_5g_kngk = inParam.T102_ksn2ipn.Urag_5g_kngk
                    updData.Urag_6g_kngk = inParam.T102_ksn2ipn.Urag_6g_kngk
                    updData.Urag_7g_kngk = inParam.T102_ksn2ipn.Urag_7g_kngk
                    updData.Urag_8g_kngk = inParam.T102_ksn2ipn.Urag_8g_kngk
                    updData.Urag_9g_kngk = inParam.T102_ksn2ipn.Urag_9g_kngk
                    updData.Urag_10g_kngk = inParam.T102_ksn2ipn.Urag_10g_kngk
                    updData.Urag_11g_kngk = inParam.T102_ksn2ipn.Urag_11g_kngk
                    updData.Urag_12g_kngk = inParam.T102_ksn2ipn.Urag_12g_kngk
                    updData.Kjshoh_etc_kngk = inParam.T102_ksn2ipn.Kjshoh_etc_kngk
                    updData.Ztsshyn_kngk = inParam.T102_ksn2ipn.Ztsshyn_kngk
                    ' The Sir_Ng fields repeat the same 1 to 12 pattern as Urag just above.
                    updData.Sir_1g_kngk = inParam.T102_ksn2ipn.Sir_1g_kngk
                    updData.Sir_2g_kngk = inParam.T102_ksn2ipn.Sir_2g_kngk
                    updData.Sir_3g_kngk = inParam.T102_ksn2ipn.Sir_3g_kngk
                    updData.Sir_4g_kngk = inParam.T102_ksn2ipn.Sir_4g_kngk
                    updData.Sir_5g_kngk = inParam.T102_ksn2ipn.Sir_5g_kngk
                    updData.Sir_6g_kngk = inParam.T102_ksn2ipn.Sir_6g_kngk
                    updData.Sir_7g_kngk = inParam.T102_ksn2ipn.Sir_7g_kngk
                    updData.Sir_8g_kngk = inParam.T102_ksn2ipn.Sir_8g_kngk
                    updData.Sir_9g_kngk = inParam.T102_ksn2ipn.Sir_9g_kngk
                    updData.Sir_10g_kngk = inParam.T102_ksn2ipn.Sir_10g_kngk
                    updData.Sir_11g_kngk = inParam.T102_ksn2ipn.Sir_11g_kngk
                    updData.Sir_12g_kngk = inParam.T102_ksn2ipn.Sir_12g_kngk
                    ' Totals are copied from the input, not computed here. If the input totals do
                    ' not match the per-field values above, the row keeps that mismatch.
                    updData.Urag_tsk_goki_kngk = inParam.T102_ksn2ipn.Urag_tsk_goki_kngk
                    updData.Sir_tsk_goki_kngk = inParam.T102_ksn2ipn.Sir_tsk_goki_kngk
                    updData.Uriage_keigen_zeiritsu_kingaku = inParam.T102_ksn2ipn.Uriage_keigen_zeiritsu_kingaku
                    updData.Shire_keigen_zeiritsu_kingaku = inParam.T102_ksn2ipn.Shire_keigen_zeiritsu_kingaku
                    ' Kyr has six goki fields, while Snjkyr below has only five, matching the
                    ' group counts copied earlier.
                    updData.Kyr_goki1_kngk = inParam.T102_ksn2ipn.Kyr_goki1_kngk
                    updData.Kyr_goki2_kngk = inParam.T102_ksn2ipn.Kyr_goki2_kngk
                    updData.Kyr_goki3_kngk = inParam.T102_ksn2ipn.Kyr_goki3_kngk
                    updData.Kyr_goki4_kngk = inParam.T102_ksn2ipn.Kyr_goki4_kngk
                    updData.Kyr_goki5_kngk = inParam.T102_ksn2ipn.Kyr_goki5_kngk
                    updData.Kyr_goki6_kngk = inParam.T102_ksn2ipn.Kyr_goki6_kngk
                    updData.Kyr_nb_juj_tsk_su = inParam.T102_ksn2ipn.Kyr_nb_juj_tsk_su
                    updData.Kyr_chngn_kei_kngk = inParam.T102_ksn2ipn.Kyr_chngn_kei_kngk
                    updData.Kyr_shoy_kei_kngk = inParam.T102_ksn2ipn.Kyr_shoy_kei_kngk
                    updData.Kyr_chngn_goki_kei_kngk = inParam.T102_ksn2ipn.Kyr_chngn_goki_kei_kngk
                    updData.Kyr_gnsn_kngk = inParam.T102_ksn2ipn.Kyr_gnsn_kngk
                    updData.Snjkyr_goki1_kngk = inParam.T102_ksn2ipn.Snjkyr_goki1_kngk
                    updData.Snjkyr_goki2_kngk = inParam.T102_ksn2ipn.Snjkyr_goki2_kngk
                    updData.Snjkyr_goki3_kngk = inParam.T102_ksn2ipn.Snjkyr_goki3_kngk
                    updData.Snjkyr_goki4_kngk = inParam.T102_ksn2ipn.Snjkyr_goki4_kngk
                    updData.Snjkyr_goki5_kngk = inParam.T102_ksn2ipn.Snjkyr_goki5_kngk
                    updData.Snjkyr_nb_juj_tsk_su = inParam.T102_ksn2ipn.Snjkyr_nb_juj_tsk_su
                    updData.Snjkyr_chngn_kei_kngk = inParam.T102_ksn2ipn.Snjkyr_chngn_kei_kngk
                    updData.Snjkyr_shoy_kei_kngk = inParam.T102_ksn2ipn.Snjkyr_shoy_kei_kngk
                    updData.Snjkyr_chngn_goki_kei_kngk = inParam.T102_ksn2ipn.Snjkyr_chngn_goki_kei_kngk
                    updData.Snjkyr_gnsn_kngk = inParam.T102_ksn2ipn.Snjkyr_gnsn_kngk
                    ' The remaining amount fields are copied unchanged, like the rest of the
                    ' block.
                    updData.Hnnb_krir_gnd_kngk = inParam.T102_ksn2ipn.Hnnb_krir_gnd_kngk
                    updData.Hnnb_ksdr_hkat_krir_kngk = inParam.T102_ksn2ipn.Hnnb_ksdr_hkat_krir_kngk
                    updData.Yen65mn_sknihu_kngk = inParam.T102_ksn2ipn.Yen65mn_sknihu_kngk
                    updData.Yen65mn_aoir_shnkok_koj_kngk = inParam.T102_ksn2ipn.Yen65mn_aoir_shnkok_koj_kngk
                    updData.Yen10mn_sknihu_kngk = inParam.T102_ksn2ipn.Yen10mn_sknihu_kngk
                    updData.Yen10mn_aoir_shnkok_koj_kngk = inParam.T102_ksn2ipn.Yen10mn_aoir_shnkok_koj_kngk
                    ' The update date and user name come from the caller; this method does not
                    ' stamp its own values. Any column not named in this block keeps its stored
                    ' value.
                    updData.Sishksn_date = inParam.T102_ksn2ipn.Sishksn_date
                    updData.Sishksnusr_mei = inParam.T102_ksn2ipn.Sishksnusr_mei


                    ' コミット
                    cd.SubmitChanges()

                    ' SQL発行ログ
                    _logger.WriteOperaLog(METHOD_NAME, sw.GetLog, _formId)

                End Using

            Catch ex As Exception

                ' A missing row, duplicate key matches and database errors all end up here under
                ' the same code.
                Dim errorCode As String = "ZZM499E"
                _logger.WriteErrorLog(METHOD_NAME, ex, errorCode, Nothing)
                Throw New Common.BRASystemException(errorCode, Nothing)

            Finally

                ' Written after the error log when the update failed.
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)

            End Try

        End Sub

        ''' <summary>
        ''' 事前提供データ抜粋情報を全件削除する。
        ''' </summary>
        Public Sub DeleteT102ksn2ipn01()

            ' Removes every row, with no filter, inside the shared transaction.
            Dim METHOD_NAME As String = Reflection.MethodBase.GetCurrentMethod.Name
            Try
                ' Same frame as the other write methods: a fresh context on the shared
                ' transaction's connection, with the SQL captured for the operation log.
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

                ' SQL発行
                Dim cd As New Common.BRADataContext(_dbTransaction.Connection)

                ' SQLトランザクションを再設定する。
                cd.Transaction = _dbTransaction

                ' SQL内Log用出力ストリーム設定
                Using sw As New Common.OutputWriter

                    ' 事前提供データ抜粋テーブル削除
                    cd.Log = sw
                    ' The rows are loaded into memory first because DeleteAllOnSubmit needs the
                    ' tracked entities.
                    Dim datas As List(Of T102_ksn2ipn)
                    ' On an empty table this list is empty, and SubmitChanges then has nothing to
                    ' send.
                    datas = (From q In cd.T102_ksn2ipn Select q).ToList
                    ' Each row is queued for its own delete, so the captured SQL log holds one
                    ' statement per row removed.
                    cd.T102_ksn2ipn.DeleteAllOnSubmit(datas)

                    ' コミット
                    cd.SubmitChanges()

                    ' SQL発行ログ
                    _logger.WriteOperaLog(METHOD_NAME, sw.GetLog, _formId)

                End Using

            Catch ex As Exception

                ' A delete failure is reported with the same code as every other operation in the
                ' class.
                Dim errorCode As String = "ZZM499E"
                _logger.WriteErrorLog(METHOD_NAME, ex, errorCode, Nothing)
                Throw New Common.BRASystemException(errorCode, Nothing)

            Finally

                ' Logged whether the delete succeeded or failed.
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)

            End Try

        End Sub

    End Class

End Namespace
