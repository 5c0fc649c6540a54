' Reads and writes rows of the T109_ksn1fdsn table through a LINQ data context, for a caller that
' supplies a function ID and an open SQLite transaction when it constructs the object. The two
' read methods each open a fresh context on DBConnection.GetConnection(). The insert, update and
' delete methods bind a context to the stored transaction's connection and transaction, and never
' commit or roll back, so the caller owns the transaction's outcome. Every method logs
' METHOD_START and METHOD_END. Any failure is logged and rethrown as a BRASystemException with
' code ZZM499E. Each write's SQL is captured and recorded as an operation log tagged with the
' function ID.
Imports System.Reflection
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer
    ''' <summary>
    ''' The logger is named after this class, so every log entry it writes carries the class name
    ''' alongside the method name taken at each call.
    ''' </summary>
    Public Class T109ksn1fdsnDLayer

        ''' <summary>ログ出力クラス</summary>
        Private _logger As New BRALogger(MethodInfo.GetCurrentMethod().DeclaringType.Name)

        ''' <summary>
        ''' 参画機能ID
        ''' </summary>
        Private _formId As String = ""

        ''' <summary>
        ''' トランザクション
        ''' </summary>
        Private _dbTransaction As System.Data.SQLite.SQLiteTransaction

        ''' <summary>コンストラクタ</summary>
        ''' <param name="formId">参画機能ID</param>
        Public Sub New(ByVal formId As String, sqliteTransaction As System.Data.SQLite.SQLiteTransaction)
            '参画機能IDの設定
            _formId = formId
            '引数のdbを設定
            _dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' T109_ksn1fdsnのヘッダー情報を全件取得する。
        ''' </summary>
        ''' <returns></returns>
        Public Function SelectT109ksn1fdsn01List() As T109ksn1fdsnDLayer_SelectT109ksn1fdsn01ListOut
            ' The method name is read by reflection so that the start, end, error and operation
            ' log entries all identify this method without a hard-coded string.
            Dim methodName As String = MethodInfo.GetCurrentMethod().Name
            Dim outParam As New T109ksn1fdsnDLayer_SelectT109ksn1fdsn01ListOut
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                '出力パラメータは、以下で操作を行う

                Dim context As New BRADataContext(DBConnection.GetConnection())

                ' ToList runs the query immediately, so the returned list is fully loaded and
                ' holds every row. An empty table yields an empty list, not Nothing.
                Dim list = (From ksn1fdsn In context.T109_ksn1fdsn
                                        Select ksn1fdsn).ToList

                outParam.T109_ksn1fdsnlist = list

                Return outParam
            Catch ex As Exception
                ' Only the message code reaches the caller, because Nothing is passed as the
                ' detail. The original exception survives only in this error log entry.
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                ' The Finally block writes the end entry on success and on failure alike, so each
                ' START entry is paired with an END entry.
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' T109_ksn1fdsnのヘッダー情報を取得する。
        ''' </summary>
        ''' <param name="inParam">検索条件クラス</param>
        ''' <returns>取得データ</returns>
        Public Function SelectT109ksn1fdsn(ByVal inParam As T109ksn1fdsnDLayer_SelectT109ksn1fdsnIn) As T109ksn1fdsnDLayer_SelectT109ksn1fdsnOut
            Dim methodName As String = MethodInfo.GetCurrentMethod().Name
            Dim outParam As New T109ksn1fdsnDLayer_SelectT109ksn1fdsnOut
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' This read uses a new connection from DBConnection.GetConnection() rather than
                ' the stored transaction, so it does not take part in that transaction.
                Dim context = New BRADataContext(DBConnection.GetConnection()).T109_ksn1fdsn

                ' The row is matched on Kssnsh_skbt_kbn alone. SingleOrDefault returns Nothing
                ' when no row matches, so the caller must handle a Nothing T109_ksn1fdsn. If more
                ' than one row matches, it throws, and that error surfaces as ZZM499E.
                Dim data As T109_ksn1fdsn = context.Where(Function(ksn1fdsn) ksn1fdsn.Kssnsh_skbt_kbn = inParam.Kssnsh_skbt_kbn).
                    Select(Function(ksn1fdsn) ksn1fdsn).
                    SingleOrDefault()

                outParam.T109_ksn1fdsn = data

                Return outParam
            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' T109_ksn1fdsnを追加する。
        ''' </summary>
        ''' <param name="inParam">追加するデータ</param>
        Public Sub InsertT109ksn1fdsn(ByVal inParam As T109ksn1fdsnDLayer_InsertT109ksn1fdsnIn)
            Dim methodName As String = MethodInfo.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
                ' If the object was built with a Nothing transaction, this line throws inside the
                ' Try, and the failure surfaces as ZZM499E.
                Dim context As New BRADataContext(_dbTransaction.Connection)
                ' Assigning the transaction is what makes SubmitChanges run inside the caller's
                ' transaction. Without it, the statements would not belong to the transaction the
                ' caller later commits or rolls back.
                context.Transaction = _dbTransaction

                ' The OutputWriter receives the SQL that the context emits through its Log
                ' property. The Using block disposes it whether or not the submit succeeds.
                Using sw As New OutputWriter()
                    context.Log = sw
                    ' InsertOnSubmit only queues the entity. Nothing reaches the database until
                    ' SubmitChanges runs on the next line.
                    context.T109_ksn1fdsn.InsertOnSubmit(inParam.T109_ksn1fdsn)
                    context.SubmitChanges()
                    ' The operation log is written only after SubmitChanges succeeds. A failed
                    ' insert leaves an error log entry and no operation log entry.
                    _logger.WriteOperaLog(methodName, sw.GetLog(), _formId)
                End Using
            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        ''' <summary>
        ''' T109_ksn1fdsnを更新する。
        ''' </summary>
        ''' <param name="inParam">更新するデータ</param>
        Public Sub UpdateT109ksn1fdsn(ByVal inParam As T109ksn1fdsnDLayer_UpdateT109ksn1fdsnIn)
            Dim methodName As String = MethodInfo.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
                ' Like the insert, this context is bound to the caller's transaction, so the row
                ' read below and the update written back share that transaction.
                Dim context As New BRADataContext(_dbTransaction.Connection)
                context.Transaction = _dbTransaction

                Using sw As New OutputWriter()
                    context.Log = sw
                    ' The current row is loaded by its Kssnsh_skbt_kbn so that the context tracks
                    ' it and SubmitChanges can later emit an UPDATE for the changed columns. If no
                    ' row matches, update is Nothing, the first assignment below throws, and the
                    ' caller receives ZZM499E.
                    Dim update As T109_ksn1fdsn = context.T109_ksn1fdsn.Where(Function(q) q.Kssnsh_skbt_kbn = inParam.T109_ksn1fdsn.Kssnsh_skbt_kbn).Select(Function(q) q).SingleOrDefault()

                    ' Every column listed here is overwritten with the incoming value, including
                    ' Nothing values. A caller that wants to keep a column must pass its current
                    ' value. Kssnsh_skbt_kbn itself is not assigned, so the key never changes.
                    update.Kaik_kkn_str_yy = inParam.T109_ksn1fdsn.Kaik_kkn_str_yy
                    update.Kaik_kkn_str_dd = inParam.T109_ksn1fdsn.Kaik_kkn_str_dd
                    update.Kaik_kkn_end_yy = inParam.T109_ksn1fdsn.Kaik_kkn_end_yy
                    update.Kaik_kkn_end_dd = inParam.T109_ksn1fdsn.Kaik_kkn_end_dd
                    update.Chinti_kngk = inParam.T109_ksn1fdsn.Chinti_kngk
                    update.Rkn_skkn_kosn_kngk = inParam.T109_ksn1fdsn.Rkn_skkn_kosn_kngk
                    update.Shny1_kngk = inParam.T109_ksn1fdsn.Shny1_kngk
                    update.Soz_kok_kngk = inParam.T109_ksn1fdsn.Soz_kok_kngk
                    update.Sonpo_kngk = inParam.T109_ksn1fdsn.Sonpo_kngk
                    update.Shzn_kngk = inParam.T109_ksn1fdsn.Shzn_kngk
                    update.Gnk_shkyk_kngk = inParam.T109_ksn1fdsn.Gnk_shkyk_kngk
                    update.Rsh_krir_kngk = inParam.T109_ksn1fdsn.Rsh_krir_kngk
                    update.Jidi_ychn_kngk = inParam.T109_ksn1fdsn.Jidi_ychn_kngk
                    update.Kyr_chng_kngk = inParam.T109_ksn1fdsn.Kyr_chng_kngk
                    update.Keh1_kngk = inParam.T109_ksn1fdsn.Keh1_kngk
                    update.Keh2_kngk = inParam.T109_ksn1fdsn.Keh2_kngk
                    update.Keh3_kngk = inParam.T109_ksn1fdsn.Keh3_kngk
                    update.Keh4_kngk = inParam.T109_ksn1fdsn.Keh4_kngk
                    update.Keh5_kngk = inParam.T109_ksn1fdsn.Keh5_kngk
                    update.Keh_oth_kngk = inParam.T109_ksn1fdsn.Keh_oth_kngk
                    update.Snjsh_kyy_kngk = inParam.T109_ksn1fdsn.Snjsh_kyy_kngk
                    update.Aoir_shnkok_koj_kngk = inParam.T109_ksn1fdsn.Aoir_shnkok_koj_kngk
                    update.Tchshtk_fsirish_kngk = inParam.T109_ksn1fdsn.Tchshtk_fsirish_kngk
                    update.Kmk_shny1_cd = inParam.T109_ksn1fdsn.Kmk_shny1_cd
                    update.Hjkmk_shny1_cd = inParam.T109_ksn1fdsn.Hjkmk_shny1_cd
                    update.Kmk_shny1_lvl_mei = inParam.T109_ksn1fdsn.Kmk_shny1_lvl_mei
                    update.Kmk1_cd = inParam.T109_ksn1fdsn.Kmk1_cd
                    update.Hjkmk1_cd = inParam.T109_ksn1fdsn.Hjkmk1_cd
                    update.Kmk1_lvl_mei = inParam.T109_ksn1fdsn.Kmk1_lvl_mei
                    update.Kmk2_cd = inParam.T109_ksn1fdsn.Kmk2_cd
                    update.Hjkmk2_cd = inParam.T109_ksn1fdsn.Hjkmk2_cd
                    update.Kmk2_lvl_mei = inParam.T109_ksn1fdsn.Kmk2_lvl_mei
                    update.Kmk3_cd = inParam.T109_ksn1fdsn.Kmk3_cd
                    update.Hjkmk3_cd = inParam.T109_ksn1fdsn.Hjkmk3_cd
                    update.Kmk3_lvl_mei = inParam.T109_ksn1fdsn.Kmk3_lvl_mei
                    update.Kmk4_cd = inParam.T109_ksn1fdsn.Kmk4_cd
                    update.Hjkmk4_cd = inParam.T109_ksn1fdsn.Hjkmk4_cd
                    update.Kmk4_lvl_mei = inParam.T109_ksn1fdsn.Kmk4_lvl_mei
                    update.Kmk5_cd = inParam.T109_ksn1fdsn.Kmk5_cd
                    update.Hjkmk5_cd = inParam.T109_ksn1fdsn.Hjkmk5_cd
                    update.Kmk5_lvl_mei = inParam.T109_ksn1fdsn.Kmk5_lvl_mei
                    update.Jush_mei = inParam.T109_ksn1fdsn.Jush_mei
                    update.Shkgy_mei = inParam.T109_ksn1fdsn.Shkgy_mei
                    update.Shme_kana = inParam.T109_ksn1fdsn.Shme_kana
                    update.Shme_mei = inParam.T109_ksn1fdsn.Shme_mei
                    update.Tel1_no = inParam.T109_ksn1fdsn.Tel1_no
                    update.Tel2_no = inParam.T109_ksn1fdsn.Tel2_no
                    update.Tel3_no = inParam.T109_ksn1fdsn.Tel3_no
                    update.Zrsh_shzi_mei = inParam.T109_ksn1fdsn.Zrsh_shzi_mei
                    update.Zrsh_shme_mei = inParam.T109_ksn1fdsn.Zrsh_shme_mei
                    update.Zrsh_tel1_no = inParam.T109_ksn1fdsn.Zrsh_tel1_no
                    update.Zrsh_tel2_no = inParam.T109_ksn1fdsn.Zrsh_tel2_no
                    update.Zrsh_tel3_no = inParam.T109_ksn1fdsn.Zrsh_tel3_no
                    update.Nzsh_no = inParam.T109_ksn1fdsn.Nzsh_no
                    update.Shny_kngk_sum = inParam.T109_ksn1fdsn.Shny_kngk_sum
                    update.Keh_kngk_sum = inParam.T109_ksn1fdsn.Keh_kngk_sum
                    update.Sabk_kngk = inParam.T109_ksn1fdsn.Sabk_kngk
                    update.Aoir_shnkok_koj_mae_shotk_kngk = inParam.T109_ksn1fdsn.Aoir_shnkok_koj_mae_shotk_kngk
                    update.Sytk_kngk = inParam.T109_ksn1fdsn.Sytk_kngk
                    update.Zmsh_use_ran_mei = inParam.T109_ksn1fdsn.Zmsh_use_ran_mei
                    update.Shtk_ksn_tkri_mei = inParam.T109_ksn1fdsn.Shtk_ksn_tkri_mei
                    ' The last-updated date and user are taken from the input object as given. The
                    ' method does not set them itself.
                    update.Sishksn_date = inParam.T109_ksn1fdsn.Sishksn_date
                    update.Sishksnusr_mei = inParam.T109_ksn1fdsn.Sishksnusr_mei


                    ' SubmitChanges writes only the columns whose values actually changed on the
                    ' tracked entity. If nothing changed, no UPDATE is issued.
                    context.SubmitChanges()
                    _logger.WriteOperaLog(methodName, sw.GetLog(), _formId)
                End Using
            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        ''' <summary>
        ''' Deletes every row in T109_ksn1fdsn within the caller's transaction. It takes no key, so
        ''' nothing is filtered.
        ''' </summary>
        Public Sub DeleteT109ksn1fdsn01()
            Dim methodName As String = MethodInfo.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
                Dim context As New BRADataContext(_dbTransaction.Connection)
                context.Transaction = _dbTransaction

                Using sw As New OutputWriter()
                    context.Log = sw
                    ' All rows are first loaded into a list, then each one is queued for deletion.
                    ' When the table is empty, the list is empty, nothing is queued, and
                    ' SubmitChanges has nothing to send.
                    context.T109_ksn1fdsn.DeleteAllOnSubmit(
                    (From q In context.T109_ksn1fdsn
                     Select q).ToList())
                    ' The deletions run inside the caller's transaction, so until it commits, a
                    ' rollback by the caller restores the rows.
                    context.SubmitChanges()
                    _logger.WriteOperaLog(methodName, sw.GetLog(), _formId)
                End Using
            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

    End Class
End Namespace
