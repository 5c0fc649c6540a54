' Reads and writes the estimated year-end inventory rows of table T112_ksn4fdsn through LINQ to
' SQL over SQLite. The read method runs on a connection obtained from DBConnection.GetConnection.
' The update, insert and delete methods instead build a BRADataContext on the connection of the
' SQLiteTransaction given to the constructor. They enlist in that transaction and leave commit or
' rollback to the caller. Each write method routes the SQL generated by SubmitChanges into an
' OutputWriter and passes that text, tagged with the form ID, to the operation log. Every method
' logs start and end, and it turns any failure into a BRASystemException with code ZZM499E.
Imports System.Data.SQLite
Imports System.Data.Linq
Imports System.Data.Linq.SqlClient
Imports Cylelix.BRA.Common.Common

Namespace Dlayer
    ''' <summary>
    ''' 選択肢4年度末等推定棚卸資産(T112_KSN4FDSN)のデータレイヤー
    ''' </summary>
    Public Class T112ksn4fdsnDLayer

        ''' <summary>
        ''' The logger is named after the declaring type, found by reflection, so every log line
        ''' from this class carries the class name without a hard-coded string.
        ''' </summary>
        Private _logger As New BRALogger(System.Reflection.MethodBase.GetCurrentMethod.DeclaringType.Name)

        ''' <summary>
        ''' The form ID is held only so that each write method can tag its operation log entry with
        ''' the screen that caused the change.
        ''' </summary>
        Private _formId As String = ""

        ''' <summary>トランザクション</summary>
        Private _dbTransaction As SQLiteTransaction

        ''' <summary>
        ''' The transaction is stored but never begun, committed or rolled back here. The caller
        ''' owns its lifetime and must keep it open until after the last write call. Passing Nothing
        ''' would make every write method fail when it reads _dbTransaction.Connection.
        ''' </summary>
        Public Sub New(ByVal formId As String, ByVal sqliteTransaction As SQLiteTransaction)
            ' フォームIDの設定
            Me._formId = formId

            ' DBトランザクション
            Me._dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' 選択肢4年度末等推定棚卸資産(T112_KSN4FDSN)全件取得処理
        ''' </summary>
        ''' <returns>T112_KSN4FDSN</returns>
        Public Function SelectT112ksn4fdsn01List() As Bean.T112ksn4fdsnDLayer_SelectT112ksn4fdsn01ListOut

            ' The method name comes from reflection so the start, end and error log entries all
            ' name this method.
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            ' The output bean is created before the Try, but it is returned only on success. On
            ' failure the caller gets the exception instead.
            Dim outParam As New Bean.T112ksn4fdsnDLayer_SelectT112ksn4fdsn01ListOut

            Try

                ' METHOD_START is written inside the Try, while METHOD_END is written in the
                ' Finally. The end entry therefore appears on both the success and the error path.
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' DB接続を取得
                Dim db As New BRADataContext(DBConnection.GetConnection)

                ' This query has no Where clause, so ToList runs one SELECT over the whole table
                ' and materialises every row. An empty table yields an empty list, not Nothing.
                ' The context here is given no transaction, unlike the write methods.
                Dim result As List(Of T112_ksn4fdsn) =
                    (From ksn4fdsn In db.T112_ksn4fdsn
                     Select ksn4fdsn).ToList()

                ' パラメータ（Bean）に格納
                outParam.T112_ksn4fdsnlist = result

                ' 戻り値の設定
                Return outParam

            Catch ex As Exception

                ' The full exception, with its stack and message, goes only to the error log. The
                ' exception thrown next carries only the message code.
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)

                ' Callers see a uniform ZZM499E system exception whatever failed: connection,
                ' query or mapping. The original exception is not attached to it.
                Throw New BRASystemException("ZZM499E", Nothing)

            Finally
                ' Runs after the Return or the Throw above has been decided, so the end marker is
                ' logged last in either case.
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' 選択肢4年度末等推定棚卸資産(T112_KSN4FDSN)更新処理
        ''' </summary>
        ''' <param name="inParam">更新対象データ</param>
        Public Sub UpdateT112ksn4fdsn(ByVal inParam As Bean.T112ksn4fdsnDLayer_UpdateT112ksn4fdsnIn)

            ' The write methods below share one pattern: make a context on the transaction's
            ' connection, attach the transaction, capture SQL, submit, then log the SQL.
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                ' Logged inside the Try, so a failure in the logger itself is also converted to
                ' ZZM499E.
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' DB接続を取得
                Dim db As New BRADataContext(_dbTransaction.Connection)

                ' トランザクション設定
                db.Transaction = _dbTransaction

                ' The OutputWriter lives only for this Using block. The log text must be read with
                ' GetLog before End Using disposes it.
                Using writer As New OutputWriter
                    ' Attaching the writer before SubmitChanges is what lets the generated UPDATE
                    ' statement be captured. If it were set later, the operation log would miss
                    ' the SQL.
                    db.Log = writer

                    ' The row is found by Kssnsh_skbt_kbn alone, and the key column itself is
                    ' never reassigned. SingleOrDefault throws if two rows share the key. If no
                    ' row matches, result is Nothing, so the first assignment below throws, and
                    ' the Catch reports it as ZZM499E.
                    Dim result As T112_ksn4fdsn =
                        (From q In db.T112_ksn4fdsn
                         Where q.Kssnsh_skbt_kbn = inParam.T112_ksn4fdsn.Kssnsh_skbt_kbn
                         Select q).SingleOrDefault()

                    ' The fetched entity is tracked by the context, so these assignments only
                    ' record changes in memory. Nothing reaches the database until SubmitChanges,
                    ' which writes the columns whose values actually changed.
                    result.Hnn_tksh_jjo_mei = inParam.T112_ksn4fdsn.Hnn_tksh_jjo_mei
                    result.Ksh_gnkn_kngk = inParam.T112_ksn4fdsn.Ksh_gnkn_kngk
                    result.Kmt_gnkn_kngk = inParam.T112_ksn4fdsn.Kmt_gnkn_kngk
                    result.Ksh_ftsyk_kngk = inParam.T112_ksn4fdsn.Ksh_ftsyk_kngk
                    result.Kmt_ftsyk_kngk = inParam.T112_ksn4fdsn.Kmt_ftsyk_kngk
                    result.Ksh_tkyk_kngk = inParam.T112_ksn4fdsn.Ksh_tkyk_kngk
                    result.Kmt_tkyk_kngk = inParam.T112_ksn4fdsn.Kmt_tkyk_kngk
                    result.Ksh_othyk_kngk = inParam.T112_ksn4fdsn.Ksh_othyk_kngk
                    result.Kmt_othyk_kngk = inParam.T112_ksn4fdsn.Kmt_othyk_kngk
                    result.Ksh_uktrtgt_kngk = inParam.T112_ksn4fdsn.Ksh_uktrtgt_kngk
                    result.Kmt_uktrtgt_kngk = inParam.T112_ksn4fdsn.Kmt_uktrtgt_kngk
                    result.Ksh_mshchnti_kngk = inParam.T112_ksn4fdsn.Ksh_mshchnti_kngk
                    result.Kmt_mshchnti_kngk = inParam.T112_ksn4fdsn.Kmt_mshchnti_kngk
                    result.Ksh_msh_kngk = inParam.T112_ksn4fdsn.Ksh_msh_kngk
                    result.Kmt_msh_kngk = inParam.T112_ksn4fdsn.Kmt_msh_kngk
                    result.Ksh_ykshkn_kngk = inParam.T112_ksn4fdsn.Ksh_ykshkn_kngk
                    result.Kmt_ykshkn_kngk = inParam.T112_ksn4fdsn.Kmt_ykshkn_kngk
                    result.Ksh_mebri_kngk = inParam.T112_ksn4fdsn.Ksh_mebri_kngk
                    result.Kmt_mebri_kngk = inParam.T112_ksn4fdsn.Kmt_mebri_kngk
                    result.Ksh_kstsk_kngk = inParam.T112_ksn4fdsn.Ksh_kstsk_kngk
                    result.Kmt_kstsk_kngk = inParam.T112_ksn4fdsn.Kmt_kstsk_kngk
                    result.Ksh_ttmn_kngk = inParam.T112_ksn4fdsn.Ksh_ttmn_kngk
                    result.Kmt_ttmn_kngk = inParam.T112_ksn4fdsn.Kmt_ttmn_kngk
                    result.Ksh_ttmnfzk_kngk = inParam.T112_ksn4fdsn.Ksh_ttmnfzk_kngk
                    result.Kmt_ttmnfzk_kngk = inParam.T112_ksn4fdsn.Kmt_ttmnfzk_kngk
                    result.Ksh_kchkbts_kngk = inParam.T112_ksn4fdsn.Ksh_kchkbts_kngk
                    result.Kmt_kchkbts_kngk = inParam.T112_ksn4fdsn.Kmt_kchkbts_kngk
                    result.Ksh_snpk_kngk = inParam.T112_ksn4fdsn.Ksh_snpk_kngk
                    result.Kmt_snpk_kngk = inParam.T112_ksn4fdsn.Kmt_snpk_kngk
                    result.Ksh_kgbihn_kngk = inParam.T112_ksn4fdsn.Ksh_kgbihn_kngk
                    result.Kmt_kgbihn_kngk = inParam.T112_ksn4fdsn.Kmt_kgbihn_kngk
                    result.Ksh_tch_kngk = inParam.T112_ksn4fdsn.Ksh_tch_kngk
                    result.Kmt_tch_kngk = inParam.T112_ksn4fdsn.Kmt_tch_kngk
                    result.Ksh_shkchkn_kngk = inParam.T112_ksn4fdsn.Ksh_shkchkn_kngk
                    result.Kmt_shkchkn_kngk = inParam.T112_ksn4fdsn.Kmt_shkchkn_kngk
                    result.Ksh_kkyshsts_ftn_kngk = inParam.T112_ksn4fdsn.Ksh_kkyshsts_ftn_kngk
                    result.Kmt_kkyshsts_ftn_kngk = inParam.T112_ksn4fdsn.Kmt_kkyshsts_ftn_kngk

                    ' These are the column groups Kmk11 to Kmk15, each with a code, a second code,
                    ' a label and two amounts. They are copied as a block from the input bean,
                    ' with no validation or defaulting.
                    result.Kmk11_cd = inParam.T112_ksn4fdsn.Kmk11_cd
                    result.Kmk11_hj_cd = inParam.T112_ksn4fdsn.Kmk11_hj_cd
                    result.Kmk11_lbl_mei = inParam.T112_ksn4fdsn.Kmk11_lbl_mei
                    result.Kmk11_ksh_kngk = inParam.T112_ksn4fdsn.Kmk11_ksh_kngk
                    result.Kmk11_kmt_kngk = inParam.T112_ksn4fdsn.Kmk11_kmt_kngk
                    result.Kmk12_cd = inParam.T112_ksn4fdsn.Kmk12_cd
                    result.Kmk12_hj_cd = inParam.T112_ksn4fdsn.Kmk12_hj_cd
                    result.Kmk12_lbl_mei = inParam.T112_ksn4fdsn.Kmk12_lbl_mei
                    result.Kmk12_ksh_kngk = inParam.T112_ksn4fdsn.Kmk12_ksh_kngk
                    result.Kmk12_kmt_kngk = inParam.T112_ksn4fdsn.Kmk12_kmt_kngk
                    result.Kmk13_cd = inParam.T112_ksn4fdsn.Kmk13_cd
                    result.Kmk13_hj_cd = inParam.T112_ksn4fdsn.Kmk13_hj_cd
                    result.Kmk13_lbl_mei = inParam.T112_ksn4fdsn.Kmk13_lbl_mei
                    result.Kmk13_ksh_kngk = inParam.T112_ksn4fdsn.Kmk13_ksh_kngk
                    result.Kmk13_kmt_kngk = inParam.T112_ksn4fdsn.Kmk13_kmt_kngk
                    result.Kmk14_cd = inParam.T112_ksn4fdsn.Kmk14_cd
                    result.Kmk14_hj_cd = inParam.T112_ksn4fdsn.Kmk14_hj_cd
                    result.Kmk14_lbl_mei = inParam.T112_ksn4fdsn.Kmk14_lbl_mei
                    result.Kmk14_ksh_kngk = inParam.T112_ksn4fdsn.Kmk14_ksh_kngk
                    result.Kmk14_kmt_kngk = inParam.T112_ksn4fdsn.Kmk14_kmt_kngk
                    result.Kmk15_cd = inParam.T112_ksn4fdsn.Kmk15_cd
                    result.Kmk15_hj_cd = inParam.T112_ksn4fdsn.Kmk15_hj_cd
                    result.Kmk15_lbl_mei = inParam.T112_ksn4fdsn.Kmk15_lbl_mei
                    result.Kmk15_ksh_kngk = inParam.T112_ksn4fdsn.Kmk15_ksh_kngk
                    result.Kmk15_kmt_kngk = inParam.T112_ksn4fdsn.Kmk15_kmt_kngk

                    ' This single amount sits between the Kmk1x and Kmk2x groups and is copied
                    ' like any other column. Nothing here derives or totals it from the
                    ' neighbouring amounts.
                    result.Jgynusi_ksh_kngk = inParam.T112_ksn4fdsn.Jgynusi_ksh_kngk

                    ' These are paired Ksh_ and Kmt_ columns, copied one to one like the earlier
                    ' pairs. Whatever the input bean holds, including Nothing for nullable
                    ' columns, overwrites the stored value.
                    result.Ksh_krir_kngk = inParam.T112_ksn4fdsn.Ksh_krir_kngk
                    result.Kmt_krir_kngk = inParam.T112_ksn4fdsn.Kmt_krir_kngk
                    result.Ksh_mbri_kngk = inParam.T112_ksn4fdsn.Ksh_mbri_kngk
                    result.Kmt_mbri_kngk = inParam.T112_ksn4fdsn.Kmt_mbri_kngk
                    result.Ksh_hosh_skkn_kngk = inParam.T112_ksn4fdsn.Ksh_hosh_skkn_kngk
                    result.Kmt_hosh_skkn_kngk = inParam.T112_ksn4fdsn.Kmt_hosh_skkn_kngk

                    ' The Kmk21 to Kmk218 groups follow. Their suffix after the 2 runs 1 to 18, so
                    ' Kmk210 follows Kmk29 rather than being a separate series. They have the same
                    ' five columns per group as Kmk11 to Kmk15.
                    result.Kmk21_cd = inParam.T112_ksn4fdsn.Kmk21_cd
                    result.Kmk21_hj_cd = inParam.T112_ksn4fdsn.Kmk21_hj_cd
                    result.Kmk21_lbl_mei = inParam.T112_ksn4fdsn.Kmk21_lbl_mei
                    result.Kmk21_ksh_kngk = inParam.T112_ksn4fdsn.Kmk21_ksh_kngk
                    result.Kmk21_kmt_kngk = inParam.T112_ksn4fdsn.Kmk21_kmt_kngk
                    result.Kmk22_cd = inParam.T112_ksn4fdsn.Kmk22_cd
                    result.Kmk22_hj_cd = inParam.T112_ksn4fdsn.Kmk22_hj_cd
                    result.Kmk22_lbl_mei = inParam.T112_ksn4fdsn.Kmk22_lbl_mei
                    result.Kmk22_ksh_kngk = inParam.T112_ksn4fdsn.Kmk22_ksh_kngk
                    result.Kmk22_kmt_kngk = inParam.T112_ksn4fdsn.Kmk22_kmt_kngk
                    result.Kmk23_cd = inParam.T112_ksn4fdsn.Kmk23_cd
                    result.Kmk23_hj_cd = inParam.T112_ksn4fdsn.Kmk23_hj_cd
                    result.Kmk23_lbl_mei = inParam.T112_ksn4fdsn.Kmk23_lbl_mei
                    result.Kmk23_ksh_kngk = inParam.T112_ksn4fdsn.Kmk23_ksh_kngk
                    result.Kmk23_kmt_kngk = inParam.T112_ksn4fdsn.Kmk23_kmt_kngk
                    result.Kmk24_cd = inParam.T112_ksn4fdsn.Kmk24_cd
                    result.Kmk24_hj_cd = inParam.T112_ksn4fdsn.Kmk24_hj_cd
                    result.Kmk24_lbl_mei = inParam.T112_ksn4fdsn.Kmk24_lbl_mei
                    result.Kmk24_ksh_kngk = inParam.T112_ksn4fdsn.Kmk24_ksh_kngk
                    result.Kmk24_kmt_kngk = inParam.T112_ksn4fdsn.Kmk24_kmt_kngk
                    result.Kmk25_cd = inParam.T112_ksn4fdsn.Kmk25_cd
                    result.Kmk25_hj_cd = inParam.T112_ksn4fdsn.Kmk25_hj_cd
                    result.Kmk25_lbl_mei = inParam.T112_ksn4fdsn.Kmk25_lbl_mei
                    result.Kmk25_ksh_kngk = inParam.T112_ksn4fdsn.Kmk25_ksh_kngk
                    result.Kmk25_kmt_kngk = inParam.T112_ksn4fdsn.Kmk25_kmt_kngk
                    result.Kmk26_cd = inParam.T112_ksn4fdsn.Kmk26_cd
                    result.Kmk26_hj_cd = inParam.T112_ksn4fdsn.Kmk26_hj_cd
                    result.Kmk26_lbl_mei = inParam.T112_ksn4fdsn.Kmk26_lbl_mei
                    result.Kmk26_ksh_kngk = inParam.T112_ksn4fdsn.Kmk26_ksh_kngk
                    result.Kmk26_kmt_kngk = inParam.T112_ksn4fdsn.Kmk26_kmt_kngk
                    result.Kmk27_cd = inParam.T112_ksn4fdsn.Kmk27_cd
                    result.Kmk27_hj_cd = inParam.T112_ksn4fdsn.Kmk27_hj_cd
                    result.Kmk27_lbl_mei = inParam.T112_ksn4fdsn.Kmk27_lbl_mei
                    result.Kmk27_ksh_kngk = inParam.T112_ksn4fdsn.Kmk27_ksh_kngk
                    result.Kmk27_kmt_kngk = inParam.T112_ksn4fdsn.Kmk27_kmt_kngk
                    result.Kmk28_cd = inParam.T112_ksn4fdsn.Kmk28_cd
                    result.Kmk28_hj_cd = inParam.T112_ksn4fdsn.Kmk28_hj_cd
                    result.Kmk28_lbl_mei = inParam.T112_ksn4fdsn.Kmk28_lbl_mei
                    result.Kmk28_ksh_kngk = inParam.T112_ksn4fdsn.Kmk28_ksh_kngk
                    result.Kmk28_kmt_kngk = inParam.T112_ksn4fdsn.Kmk28_kmt_kngk
                    result.Kmk29_cd = inParam.T112_ksn4fdsn.Kmk29_cd
                    result.Kmk29_hj_cd = inParam.T112_ksn4fdsn.Kmk29_hj_cd
                    result.Kmk29_lbl_mei = inParam.T112_ksn4fdsn.Kmk29_lbl_mei
                    result.Kmk29_ksh_kngk = inParam.T112_ksn4fdsn.Kmk29_ksh_kngk
                    result.Kmk29_kmt_kngk = inParam.T112_ksn4fdsn.Kmk29_kmt_kngk
                    result.Kmk210_cd = inParam.T112_ksn4fdsn.Kmk210_cd
                    result.Kmk210_hj_cd = inParam.T112_ksn4fdsn.Kmk210_hj_cd
                    result.Kmk210_lbl_mei = inParam.T112_ksn4fdsn.Kmk210_lbl_mei
                    result.Kmk210_ksh_kngk = inParam.T112_ksn4fdsn.Kmk210_ksh_kngk
                    result.Kmk210_kmt_kngk = inParam.T112_ksn4fdsn.Kmk210_kmt_kngk
                    result.Kmk211_cd = inParam.T112_ksn4fdsn.Kmk211_cd
                    result.Kmk211_hj_cd = inParam.T112_ksn4fdsn.Kmk211_hj_cd
                    result.Kmk211_lbl_mei = inParam.T112_ksn4fdsn.Kmk211_lbl_mei
                    result.Kmk211_ksh_kngk = inParam.T112_ksn4fdsn.Kmk211_ksh_kngk
                    result.Kmk211_kmt_kngk = inParam.T112_ksn4fdsn.Kmk211_kmt_kngk
                    result.Kmk212_cd = inParam.T112_ksn4fdsn.Kmk212_cd
                    result.Kmk212_hj_cd = inParam.T112_ksn4fdsn.Kmk212_hj_cd
                    result.Kmk212_lbl_mei = inParam.T112_ksn4fdsn.Kmk212_lbl_mei
                    result.Kmk212_ksh_kngk = inParam.T112_ksn4fdsn.Kmk212_ksh_kngk
                    result.Kmk212_kmt_kngk = inParam.T112_ksn4fdsn.Kmk212_kmt_kngk
                    result.Kmk213_cd = inParam.T112_ksn4fdsn.Kmk213_cd
                    result.Kmk213_hj_cd = inParam.T112_ksn4fdsn.Kmk213_hj_cd
                    result.Kmk213_lbl_mei = inParam.T112_ksn4fdsn.Kmk213_lbl_mei
                    result.Kmk213_ksh_kngk = inParam.T112_ksn4fdsn.Kmk213_ksh_kngk
                    result.Kmk213_kmt_kngk = inParam.T112_ksn4fdsn.Kmk213_kmt_kngk
                    result.Kmk214_cd = inParam.T112_ksn4fdsn.Kmk214_cd
                    result.Kmk214_hj_cd = inParam.T112_ksn4fdsn.Kmk214_hj_cd
                    result.Kmk214_lbl_mei = inParam.T112_ksn4fdsn.Kmk214_lbl_mei
                    result.Kmk214_ksh_kngk = inParam.T112_ksn4fdsn.Kmk214_ksh_kngk
                    result.Kmk214_kmt_kngk = inParam.T112_ksn4fdsn.Kmk214_kmt_kngk
                    result.Kmk215_cd = inParam.T112_ksn4fdsn.Kmk215_cd
                    result.Kmk215_hj_cd = inParam.T112_ksn4fdsn.Kmk215_hj_cd
                    result.Kmk215_lbl_mei = inParam.T112_ksn4fdsn.Kmk215_lbl_mei
                    result.Kmk215_ksh_kngk = inParam.T112_ksn4fdsn.Kmk215_ksh_kngk
                    result.Kmk215_kmt_kngk = inParam.T112_ksn4fdsn.Kmk215_kmt_kngk
                    result.Kmk216_cd = inParam.T112_ksn4fdsn.Kmk216_cd
                    result.Kmk216_hj_cd = inParam.T112_ksn4fdsn.Kmk216_hj_cd
                    result.Kmk216_lbl_mei = inParam.T112_ksn4fdsn.Kmk216_lbl_mei
                    result.Kmk216_ksh_kngk = inParam.T112_ksn4fdsn.Kmk216_ksh_kngk
                    result.Kmk216_kmt_kngk = inParam.T112_ksn4fdsn.Kmk216_kmt_kngk
                    result.Kmk217_cd = inParam.T112_ksn4fdsn.Kmk217_cd
                    result.Kmk217_hj_cd = inParam.T112_ksn4fdsn.Kmk217_hj_cd
                    result.Kmk217_lbl_mei = inParam.T112_ksn4fdsn.Kmk217_lbl_mei
                    result.Kmk217_ksh_kngk = inParam.T112_ksn4fdsn.Kmk217_ksh_kngk
                    result.Kmk217_kmt_kngk = inParam.T112_ksn4fdsn.Kmk217_kmt_kngk
                    result.Kmk218_cd = inParam.T112_ksn4fdsn.Kmk218_cd
                    result.Kmk218_hj_cd = inParam.T112_ksn4fdsn.Kmk218_hj_cd
                    result.Kmk218_lbl_mei = inParam.T112_ksn4fdsn.Kmk218_lbl_mei
                    result.Kmk218_ksh_kngk = inParam.T112_ksn4fdsn.Kmk218_ksh_kngk
                    result.Kmk218_kmt_kngk = inParam.T112_ksn4fdsn.Kmk218_kmt_kngk

                    ' This is copied as is, like the amount after the Kmk1x groups. Any relation
                    ' between it and the other amounts is left to the caller.
                    result.Jgynusi_kri_kngk = inParam.T112_ksn4fdsn.Jgynusi_kri_kngk

                    ' These values are stored directly from the input. None is computed from the
                    ' other columns in this method.
                    result.Ksh_mtir_kngk = inParam.T112_ksn4fdsn.Ksh_mtir_kngk
                    result.Kmt_mtir_kngk = inParam.T112_ksn4fdsn.Kmt_mtir_kngk
                    result.Ksh_gk_ssnb_kngk = inParam.T112_ksn4fdsn.Ksh_gk_ssnb_kngk
                    result.Kmt_gk_ssnb_kngk = inParam.T112_ksn4fdsn.Kmt_gk_ssnb_kngk
                    result.Aoir_shnkok_koj_mae_shotk_kngk = inParam.T112_ksn4fdsn.Aoir_shnkok_koj_mae_shotk_kngk
                    result.Ksh_gk_hsi_ssnb_kngk = inParam.T112_ksn4fdsn.Ksh_gk_hsi_ssnb_kngk
                    result.Kmt_gk_hsi_ssnb_kngk = inParam.T112_ksn4fdsn.Kmt_gk_hsi_ssnb_kngk

                    ' The timestamp and user-name values come from the caller too. The data layer
                    ' does not fill them in itself, so the caller decides what is recorded.
                    result.Sishksn_date = inParam.T112_ksn4fdsn.Sishksn_date
                    result.Sishksnusr_mei = inParam.T112_ksn4fdsn.Sishksnusr_mei

                    ' 変更をデータコンテキストに通知
                    db.SubmitChanges()

                    ' ログ出力
                    _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)
                End Using

            Catch ex As Exception
                '// エラーログ出力
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                '// 業務例外をスロー
                Throw New BRASystemException("ZZM499E", Nothing)

            Finally
                ' As in the read method, the end marker is logged whether the update was committed
                ' to the transaction or threw.
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        ''' <summary>
        ''' 選択肢4年度末等推定棚卸資産(T112_KSN4FDSN)登録処理
        ''' </summary>
        ''' <param name="inParam">登録対象データ</param>
        Public Sub InsertT112ksn4fdsn(ByVal inParam As Bean.T112ksn4fdsnDLayer_InsertT112ksn4fdsnIn)

            ' The insert and delete methods repeat the update's context, transaction and
            ' SQL-logging steps. Only the pending change differs.
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                ' The start marker is logged before the context is built, so a missing or closed
                ' transaction still leaves a start/end pair in the log.
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' DB接続を取得
                Dim db As New BRADataContext(_dbTransaction.Connection)

                ' トランザクション設定
                db.Transaction = _dbTransaction

                ' A fresh writer per call keeps each operation log entry limited to the SQL of
                ' this insert.
                Using writer As New OutputWriter
                    ' This must be set before SubmitChanges, or the INSERT text would not be
                    ' captured for WriteOperaLog.
                    db.Log = writer

                    ' The caller's entity object is handed to this context and queued. No key or
                    ' duplicate check is done here, so a row that breaks a table constraint fails
                    ' at SubmitChanges and surfaces as ZZM499E.
                    db.T112_ksn4fdsn.InsertOnSubmit(inParam.T112_ksn4fdsn)

                    ' 変更をデータコンテキストに通知
                    db.SubmitChanges()

                    ' ログ出力
                    _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)
                End Using

            Catch ex As Exception
                '// エラーログ出力
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                '// 業務例外をスロー
                Throw New BRASystemException("ZZM499E", Nothing)

            Finally
                ' Reached after the SubmitChanges outcome is known, so the end marker follows
                ' either the operation log entry or the error log entry.
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        ''' <summary>
        ''' 選択肢4年度末等推定棚卸資産(T112_KSN4FDSN)を全件削除する
        ''' </summary>
        Public Sub DeleteT112ksn4fdsn01()

            ' Removes every row in the table. It is typically paired with InsertT112ksn4fdsn on
            ' the same transaction to replace the table's content, with both taking effect only
            ' when the caller commits.
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                ' The start marker is written before any database work, so it brackets the read
                ' and the deletes below.
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' DB接続を取得
                Dim db As New BRADataContext(_dbTransaction.Connection)

                ' トランザクション設定
                db.Transaction = _dbTransaction

                ' This writer captures the SELECT that loads the rows as well as the DELETE
                ' statements, because the query below runs after the log is attached.
                Using writer As New OutputWriter
                    ' Attaching the log first means the operation log entry shows both the load of
                    ' the rows and their removal.
                    db.Log = writer

                    '削除
                    db.T112_ksn4fdsn.DeleteAllOnSubmit((From q In db.T112_ksn4fdsn
                                                        Select q).ToList())

                    ' 変更をデータコンテキストに通知
                    db.SubmitChanges()

                    ' ログ出力
                    _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)
                End Using

            Catch ex As Exception
                '// エラーログ出力
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                '// 業務例外をスロー
                Throw New BRASystemException("ZZM499E", Nothing)

            Finally
                ' The end marker is logged even when the table was already empty. In that case
                ' nothing was queued, SubmitChanges sent no DELETE, and the method completes
                ' normally.
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

    End Class

End Namespace
