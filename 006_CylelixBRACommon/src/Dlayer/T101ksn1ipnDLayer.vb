' Reads and writes table T101_ksn1ipn through LINQ queries on BRADataContext. The two Select
' methods open a context on DBConnection.GetConnection() and ignore the stored transaction.
' Insert, update and delete bind their context to the caller's SQLite transaction and never commit
' it. Each method logs METHOD_START and METHOD_END around its work, and each write also logs its
' generated SQL, tagged with the form id, as an operation log. Any exception is written to the
' error log and rethrown as a new BRASystemException carrying only the code ZZM499E, so callers
' always see that one type.
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer

Public Class T101ksn1ipnDLayer

    ''' <summary>
    ''' The logger is named after the declaring type, so every log entry from this class carries its
    ''' class name.
    ''' </summary>
    Private _logger As BRALogger = New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)

    ''' <summary>
    ''' Set by the constructor and passed to every operation log, so SQL written by this class can
    ''' be traced back to the calling form.
    ''' </summary>
    Private _formId As String = ""

    ''' <summary>
    ''' Supplied by the caller and only borrowed: the write methods take its Connection and attach
    ''' it, and no method here commits, rolls back or disposes it. If it is Nothing, each write
    ''' fails at its first use and surfaces as ZZM499E.
    ''' </summary>
    Private _dbTransaction As System.Data.SQLite.SQLiteTransaction

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="formId">Form_Id</param>
    ''' <param name="sqliteTransaction">トランザクション</param>
    Public Sub New(ByVal formId As String, ByVal sqliteTransaction As System.Data.SQLite.SQLiteTransaction)
        _formId = formId
        _dbTransaction = sqliteTransaction
    End Sub

#Region " T101_ksn1ipn "

    ''' <summary>
    ''' T101_ksn1ipn の検索
    ''' </summary>
    ''' <returns>Select項目のリスト</returns>
    Public Function SelectT101ksn1ipn01List() As T101ksn1ipnDLayer_SelectT101ksn1ipn01ListOut
        ' The method name is read by reflection rather than typed in, so the logging lines are
        ' identical in every method.
        Dim sMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Dim outParam As New Bean.T101ksn1ipnDLayer_SelectT101ksn1ipn01ListOut
        Try

            _logger.WriteInfoLog(sMethodName, "METHOD_START")

            'データコンテキスト取得
            Dim dtc As BRADataContext = New BRADataContext(DBConnection.GetConnection())
            'T101_ksn1ipn の取得
            Dim q As List(Of T101_ksn1ipn) = ( _
            From ksn1ipn In dtc.T101_ksn1ipn _
            Select ksn1ipn _
           ).ToList()
            ' The query runs on a connection from DBConnection.GetConnection(), not on
            ' _dbTransaction. ToList loads every row into memory, and an empty table gives an
            ' empty list rather than Nothing.
            outParam.T101_ksn1ipnlist = q

            Return outParam
        Catch ex As Exception
            ' The original exception reaches only the error log; the exception thrown next carries
            ' just the code.
            _logger.WriteErrorLog(sMethodName, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")
        Finally
            ' Finally runs on both success and failure, so every METHOD_START is paired with a
            ' METHOD_END, even after an error.
            _logger.WriteInfoLog(sMethodName, "METHOD_END")
        End Try
    End Function


    ''' <summary>
    ''' T101_ksn1ipn の検索
    ''' </summary>
    ''' <param name="inParam">入力パラメタ</param>
    ''' <returns>Select項目</returns>
    Public Function SelectT101ksn1ipn(ByVal inParam As T101ksn1ipnDLayer_SelectT101ksn1ipnIn) As T101ksn1ipnDLayer_SelectT101ksn1ipnOut
        Dim sMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Dim outParam As New Bean.T101ksn1ipnDLayer_SelectT101ksn1ipnOut
        Try

            _logger.WriteInfoLog(sMethodName, "METHOD_START")

            'データコンテキスト取得
            Dim dtc As BRADataContext = New BRADataContext(DBConnection.GetConnection())

            'T101_ksn1ipn の取得
            Dim q As T101_ksn1ipn = ( _
            From ksn1ipn In dtc.T101_ksn1ipn _
            Where ksn1ipn.Kssnsh_skbt_kbn = inParam.Kssnsh_skbt_kbn _
           ).SingleOrDefault()
            ' SingleOrDefault gives Nothing when no row has the requested Kssnsh_skbt_kbn, so
            ' callers must check the result. If two rows share the key, it throws
            ' InvalidOperationException, which is logged and turned into ZZM499E.
            outParam.T101_ksn1ipn = q

            Return outParam
        Catch ex As Exception
            _logger.WriteErrorLog(sMethodName, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")
        Finally
            _logger.WriteInfoLog(sMethodName, "METHOD_END")
        End Try
    End Function

    ''' <summary>
    ''' T101_ksn1ipn の登録
    ''' </summary>
    ''' <param name="inParam">入力パラメタ</param>
    Public Sub InsertT101ksn1ipn(ByVal inParam As T101ksn1ipnDLayer_InsertT101ksn1ipnIn)
        Dim sMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try

            _logger.WriteInfoLog(sMethodName, "METHOD_START")

            'データコンテキスト取得
            Dim dtc As New BRADataContext(_dbTransaction.Connection)
            ' Attaching the caller's transaction makes SubmitChanges run inside it, so the
            ' caller's commit or rollback decides the insert together with the caller's other
            ' writes.
            dtc.Transaction = _dbTransaction
            Using ow As New OutputWriter()
                ' Assigning the writer as the context log captures the SQL text that SubmitChanges
                ' generates; the writer is read back before the Using block disposes it.
                dtc.Log = ow
                'T101_ksn1ipn の登録
                dtc.T101_ksn1ipn.InsertOnSubmit(inParam.T101_ksn1ipn)
                ' The queued entity is written only here, so a constraint failure such as a
                ' duplicate key is raised here and reported as ZZM499E.
                dtc.SubmitChanges()
                ' The operation log is written only after a successful submit. A failed insert
                ' leaves only the error log entry.
                _logger.WriteOperaLog(sMethodName, ow.GetLog(), _formId)
            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(sMethodName, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")
        Finally
            _logger.WriteInfoLog(sMethodName, "METHOD_END")
        End Try
    End Sub

    ''' <summary>
    ''' T101_ksn1ipn の更新
    ''' </summary>
    ''' <param name="inParam">入力パラメタ</param>
    Public Sub UpdateT101ksn1ipn(ByVal inParam As T101ksn1ipnDLayer_UpdateT101ksn1ipnIn)
        Dim sMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Try

            _logger.WriteInfoLog(sMethodName, "METHOD_START")

            'データコンテキスト取得
            Dim dtc As New BRADataContext(_dbTransaction.Connection)
            dtc.Transaction = _dbTransaction
            Using ow As New OutputWriter()
                ' The row to change is found by the Kssnsh_skbt_kbn of the supplied entity. If no
                ' row matches, q is Nothing and the first assignment below throws, which is
                ' reported as ZZM499E.
                dtc.Log = ow
                'T101_ksn1ipn の更新
                Dim q As T101_ksn1ipn = ( _
                From q_1 In dtc.T101_ksn1ipn _
                Where q_1.Kssnsh_skbt_kbn = inParam.T101_ksn1ipn.Kssnsh_skbt_kbn _
                ).SingleOrDefault()

                'DBオブジェクトに値設定
                q.Kaik_kkn_str_yy = inParam.T101_ksn1ipn.Kaik_kkn_str_yy
                ' Every column except the key is copied from the input entity, so a field left at
                ' its default in the input overwrites the stored value. The audit fields
                ' Sishksn_date and Sishksnusr_mei also come from the caller and are not set here.
                q.Kaik_kkn_str_dd = inParam.T101_ksn1ipn.Kaik_kkn_str_dd
                q.Kaik_kkn_end_yy = inParam.T101_ksn1ipn.Kaik_kkn_end_yy
                q.Kaik_kkn_end_dd = inParam.T101_ksn1ipn.Kaik_kkn_end_dd
                q.Urag_kngk = inParam.T101_ksn1ipn.Urag_kngk
                q.Kish_tnor_zndk_kngk = inParam.T101_ksn1ipn.Kish_tnor_zndk_kngk
                q.Shir_kngk = inParam.T101_ksn1ipn.Shir_kngk
                q.Kimz_tnor_zndk_kngk = inParam.T101_ksn1ipn.Kimz_tnor_zndk_kngk
                q.Soz_kok_kngk = inParam.T101_ksn1ipn.Soz_kok_kngk
                q.Nzkr_unch_kngk = inParam.T101_ksn1ipn.Nzkr_unch_kngk
                q.Suid_knets_kngk = inParam.T101_ksn1ipn.Suid_knets_kngk
                q.Ryoh_kots_kngk = inParam.T101_ksn1ipn.Ryoh_kots_kngk
                q.Tsshn_kngk = inParam.T101_ksn1ipn.Tsshn_kngk
                q.Kok_send_kngk = inParam.T101_ksn1ipn.Kok_send_kngk
                q.Setti_kosi_kngk = inParam.T101_ksn1ipn.Setti_kosi_kngk
                q.Sonpo_kngk = inParam.T101_ksn1ipn.Sonpo_kngk
                q.Shzn_kngk = inParam.T101_ksn1ipn.Shzn_kngk
                q.Shmo_kngk = inParam.T101_ksn1ipn.Shmo_kngk
                q.Gnk_shkyk_kngk = inParam.T101_ksn1ipn.Gnk_shkyk_kngk
                q.Fkr_kose_kngk = inParam.T101_ksn1ipn.Fkr_kose_kngk
                q.Kyr_chng_kngk = inParam.T101_ksn1ipn.Kyr_chng_kngk
                q.Gich_koch_kngk = inParam.T101_ksn1ipn.Gich_koch_kngk
                q.Rish_wrbk_kngk = inParam.T101_ksn1ipn.Rish_wrbk_kngk
                q.Jidi_ychn_kngk = inParam.T101_ksn1ipn.Jidi_ychn_kngk
                q.Ksdr_kngk = inParam.T101_ksn1ipn.Ksdr_kngk
                q.Keh1_kngk = inParam.T101_ksn1ipn.Keh1_kngk
                q.Keh2_kngk = inParam.T101_ksn1ipn.Keh2_kngk
                q.Keh3_kngk = inParam.T101_ksn1ipn.Keh3_kngk
                q.Keh4_kngk = inParam.T101_ksn1ipn.Keh4_kngk
                q.Keh5_kngk = inParam.T101_ksn1ipn.Keh5_kngk
                q.Keh6_kngk = inParam.T101_ksn1ipn.Keh6_kngk
                q.Zapi_kngk = inParam.T101_ksn1ipn.Zapi_kngk
                q.Ksdr_hkat_krmd_kngk = inParam.T101_ksn1ipn.Ksdr_hkat_krmd_kngk
                q.Krmd1_kngk = inParam.T101_ksn1ipn.Krmd1_kngk
                q.Krmd2_kngk = inParam.T101_ksn1ipn.Krmd2_kngk
                q.Snjsh_kyy_kngk = inParam.T101_ksn1ipn.Snjsh_kyy_kngk
                q.Ksdr_hkat_krir_kngk = inParam.T101_ksn1ipn.Ksdr_hkat_krir_kngk
                q.Krir1_kngk = inParam.T101_ksn1ipn.Krir1_kngk
                q.Krir2_kngk = inParam.T101_ksn1ipn.Krir2_kngk
                q.Aoir_shnkok_koj_kngk = inParam.T101_ksn1ipn.Aoir_shnkok_koj_kngk
                q.Kmk1_cd = inParam.T101_ksn1ipn.Kmk1_cd
                q.Hjkmk1_cd = inParam.T101_ksn1ipn.Hjkmk1_cd
                q.Kmk1_lvl_mei = inParam.T101_ksn1ipn.Kmk1_lvl_mei
                q.Kmk2_cd = inParam.T101_ksn1ipn.Kmk2_cd
                q.Hjkmk2_cd = inParam.T101_ksn1ipn.Hjkmk2_cd
                q.Kmk2_lvl_mei = inParam.T101_ksn1ipn.Kmk2_lvl_mei
                q.Kmk3_cd = inParam.T101_ksn1ipn.Kmk3_cd
                q.Hjkmk3_cd = inParam.T101_ksn1ipn.Hjkmk3_cd
                q.Kmk3_lvl_mei = inParam.T101_ksn1ipn.Kmk3_lvl_mei
                q.Kmk4_cd = inParam.T101_ksn1ipn.Kmk4_cd
                q.Hjkmk4_cd = inParam.T101_ksn1ipn.Hjkmk4_cd
                q.Kmk4_lvl_mei = inParam.T101_ksn1ipn.Kmk4_lvl_mei
                q.Kmk5_cd = inParam.T101_ksn1ipn.Kmk5_cd
                q.Hjkmk5_cd = inParam.T101_ksn1ipn.Hjkmk5_cd
                q.Kmk5_lvl_mei = inParam.T101_ksn1ipn.Kmk5_lvl_mei
                q.Kmk6_cd = inParam.T101_ksn1ipn.Kmk6_cd
                q.Hjkmk6_cd = inParam.T101_ksn1ipn.Hjkmk6_cd
                q.Kmk6_lvl_mei = inParam.T101_ksn1ipn.Kmk6_lvl_mei
                q.Kmk_krmd1_cd = inParam.T101_ksn1ipn.Kmk_krmd1_cd
                q.Hjkmk_krmd1_cd = inParam.T101_ksn1ipn.Hjkmk_krmd1_cd
                q.Kmk_krmd1_lvl_mei = inParam.T101_ksn1ipn.Kmk_krmd1_lvl_mei
                q.Kmk_krmd2_cd = inParam.T101_ksn1ipn.Kmk_krmd2_cd
                q.Hjkmk_krmd2_cd = inParam.T101_ksn1ipn.Hjkmk_krmd2_cd
                q.Kmk_krmd2_lvl_mei = inParam.T101_ksn1ipn.Kmk_krmd2_lvl_mei
                q.Kmk_krir1_cd = inParam.T101_ksn1ipn.Kmk_krir1_cd
                q.Hjkmk_krir1_cd = inParam.T101_ksn1ipn.Hjkmk_krir1_cd
                q.Kmk_krir1_lvl_mei = inParam.T101_ksn1ipn.Kmk_krir1_lvl_mei
                q.Kmk_krir2_cd = inParam.T101_ksn1ipn.Kmk_krir2_cd
                q.Hjkmk_krir2_cd = inParam.T101_ksn1ipn.Hjkmk_krir2_cd
                q.Kmk_krir2_lvl_mei = inParam.T101_ksn1ipn.Kmk_krir2_lvl_mei
                q.Jush_mei = inParam.T101_ksn1ipn.Jush_mei
                q.Jgysh_shzi_mei = inParam.T101_ksn1ipn.Jgysh_shzi_mei
                q.Gysh_mei = inParam.T101_ksn1ipn.Gysh_mei
                q.Meish_mei = inParam.T101_ksn1ipn.Meish_mei
                q.Shme_kana = inParam.T101_ksn1ipn.Shme_kana
                q.Shme_mei = inParam.T101_ksn1ipn.Shme_mei
                q.Jtk_tel1_no = inParam.T101_ksn1ipn.Jtk_tel1_no
                q.Jtk_tel2_no = inParam.T101_ksn1ipn.Jtk_tel2_no
                q.Jtk_tel3_no = inParam.T101_ksn1ipn.Jtk_tel3_no
                q.Jgysh_tel1_no = inParam.T101_ksn1ipn.Jgysh_tel1_no
                q.Jgysh_tel2_no = inParam.T101_ksn1ipn.Jgysh_tel2_no
                q.Jgysh_tel3_no = inParam.T101_ksn1ipn.Jgysh_tel3_no
                q.Kany_dnti_mei = inParam.T101_ksn1ipn.Kany_dnti_mei
                q.Zrsh_shzi_mei = inParam.T101_ksn1ipn.Zrsh_shzi_mei
                q.Zrsh_shme_mei = inParam.T101_ksn1ipn.Zrsh_shme_mei
                q.Zrsh_tel1_no = inParam.T101_ksn1ipn.Zrsh_tel1_no
                q.Zrsh_tel2_no = inParam.T101_ksn1ipn.Zrsh_tel2_no
                q.Zrsh_tel3_no = inParam.T101_ksn1ipn.Zrsh_tel3_no
                q.Nzsh_no = inParam.T101_ksn1ipn.Nzsh_no
                q.Uraggnk_shoki_kngk = inParam.T101_ksn1ipn.Uraggnk_shoki_kngk
                q.Uraggnk_sshhk_gnk_kngk = inParam.T101_ksn1ipn.Uraggnk_sshhk_gnk_kngk
                q.Urag_sshhk_kngk = inParam.T101_ksn1ipn.Urag_sshhk_kngk
                q.Keh_kei_kngk = inParam.T101_ksn1ipn.Keh_kei_kngk
                q.Urag_keh_sshhk_kngk = inParam.T101_ksn1ipn.Urag_keh_sshhk_kngk
                q.Krmd_kei_kngk = inParam.T101_ksn1ipn.Krmd_kei_kngk
                q.Krir_kei_kngk = inParam.T101_ksn1ipn.Krir_kei_kngk
                q.Aoir_shnkok_koj_mae_shotk_kngk = inParam.T101_ksn1ipn.Aoir_shnkok_koj_mae_shotk_kngk
                q.Shotk_kngk = inParam.T101_ksn1ipn.Shotk_kngk
                q.Zmsh_use_ran_mei = inParam.T101_ksn1ipn.Zmsh_use_ran_mei
                q.Shtk_ksn_tkri1_mei = inParam.T101_ksn1ipn.Shtk_ksn_tkri1_mei
                q.Shtk_ksn_tkri2_mei = inParam.T101_ksn1ipn.Shtk_ksn_tkri2_mei
                q.Sishksn_date = inParam.T101_ksn1ipn.Sishksn_date
                q.Sishksnusr_mei = inParam.T101_ksn1ipn.Sishksnusr_mei

                ' The changes tracked on q are written within the caller's transaction, so they
                ' stay uncommitted until the caller commits.
                dtc.SubmitChanges()
                _logger.WriteOperaLog(sMethodName, ow.GetLog(), _formId)
            End Using
        Catch ex As Exception
            _logger.WriteErrorLog(sMethodName, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")
        Finally
            _logger.WriteInfoLog(sMethodName, "METHOD_END")
        End Try
    End Sub


    ''' <summary>
    ''' T101_ksn1ipn01 の削除
    ''' </summary>
    Public Sub DeleteT101ksn1ipn01()
        Dim sMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Try

            _logger.WriteInfoLog(sMethodName, "METHOD_START")

            'データコンテキスト取得
            Dim dtc As New BRADataContext(_dbTransaction.Connection)
            dtc.Transaction = _dbTransaction
            Using ow As New OutputWriter()
                ' The writer captures the DELETE statements generated by SubmitChanges.
                dtc.Log = ow
                'T101_ksn1ipn の削除
                dtc.T101_ksn1ipn.DeleteAllOnSubmit( _
                    (From q In dtc.T101_ksn1ipn Select q).ToList() _
                )
                ' Every row is loaded into memory and marked for deletion before this submit,
                ' which then issues the deletes inside the caller's transaction. On an empty table
                ' nothing is deleted and the submit still succeeds.
                dtc.SubmitChanges()
                ' The captured delete SQL is recorded against the form id, and the log is written
                ' only when the submit has succeeded.
                _logger.WriteOperaLog(sMethodName, ow.GetLog(), _formId)
            End Using
        Catch ex As Exception
            _logger.WriteErrorLog(sMethodName, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")
        Finally
            _logger.WriteInfoLog(sMethodName, "METHOD_END")
        End Try
    End Sub

#End Region

End Class

End Namespace
