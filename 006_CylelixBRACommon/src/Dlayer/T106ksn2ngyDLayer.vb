' Reads and writes the T106_ksn2ngy table through BRADataContext. One method returns every row;
' the other three insert one row, overwrite the one row matching Kssnsh_skbt_kbn, or delete all
' rows. The write methods bind their context to the connection and transaction of the
' SQLiteTransaction given to the constructor, and none of them commits or rolls back, so the
' caller decides whether changes persist. The read method opens its context on
' DBConnection.GetConnection and does not attach that transaction. Every method logs METHOD_START
' and METHOD_END and turns any exception into a BRASystemException with code ZZM499E after logging
' it, while write methods also capture the SQL the context emits and store it as an operation log
' tagged with the form id.
Imports System.Data.SQLite
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean


Namespace Dlayer

    ''' <summary>
    ''' 根拠資料（要介護）のDLayer
    ''' </summary>
    Public Class T106ksn2ngyDLayer
        ''' <summary>
        ''' The class name comes from the declaring type found by reflection, so every log entry
        ''' from this instance names this class. The logger is shared by all methods and written to
        ''' from each one's Try, Catch and Finally.
        ''' </summary>
        Private _logger As BRALogger = New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)
        ''' <summary>
        ''' Passed only to WriteOperaLog, so the operation log of each insert, update or delete is
        ''' tagged with the form that caused it. The empty default is overwritten by the
        ''' constructor.
        ''' </summary>
        Private _formId As String = ""
        ''' <summary>
        ''' The write methods take both their connection and their transaction from this object, so
        ''' several writes on one instance commit or roll back together. No method here commits,
        ''' rolls back or disposes it.
        ''' </summary>
        Private _dbTransaction As SQLiteTransaction

        ''' <summary>
        ''' Both arguments are only stored. A Nothing transaction is not rejected here; it surfaces
        ''' when a write method reads _dbTransaction.Connection, as a NullReferenceException that
        ''' the method's Catch reports as ZZM499E. The read method never touches the transaction.
        ''' </summary>
        Public Sub New(ByVal formId As String, ByVal sqliteTransaction As SQLiteTransaction)
            _formId = formId
            _dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' 根拠資料（要介護）情報を取得する。
        ''' </summary>
        Public Function SelectT106ksn2ngy01List() As T106ksn2ngyDLayer_SelectT106ksn2ngy01ListOut
            ' Read by reflection so the START, END, error and operation log entries all carry the
            ' name of the method that wrote them.
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim retVal As New T106ksn2ngyDLayer_SelectT106ksn2ngy01ListOut

            ' Creating the data context is inside the Try, so a failure to get a connection is
            ' also logged and reported as ZZM499E.
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' コネクション取得
                Dim dataContext As New BRADataContext(DBConnection.GetConnection)

                ' 取得・設定
                retVal.T106_ksn2ngylist = (From ksn2ngy In dataContext.T106_ksn2ngy Select ksn2ngy).ToList()

                ' The query has no filter and no ordering clause, and ToList has already run it,
                ' so the list holds loaded entities in whatever order the database returns them.
                ' An empty table gives an empty list, not Nothing.
                Return retVal

            Catch e As System.Exception
                ' Any failure, whether from the connection, the mapping or the query itself, is
                ' logged here with the full exception and the code ZZM499E.
                _logger.WriteErrorLog(methodName, e, "ZZM499E", Nothing)
                ' Callers get only the code ZZM499E; the original exception is not attached, so
                ' its details exist only in the error log written above.
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                ' Runs on success and on failure alike, so each METHOD_START is paired with a
                ' METHOD_END, written after the error log when an exception occurred.
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try

        End Function


        ''' <summary>
        ''' 根拠資料（要介護）情報を登録する。
        ''' </summary>
        Public Sub InsertT106ksn2ngy(ByVal inParam As T106ksn2ngyDLayer_InsertT106ksn2ngyIn)
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                ' Unlike the read method, the context below uses the caller's transaction
                ' connection and Transaction property. The inserted row is therefore part of the
                ' caller's unit of work and is committed or rolled back only by the caller.
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' コネクション取得
                Dim dataContext As New BRADataContext(_dbTransaction.Connection)
                ' トランザクション設定
                dataContext.Transaction = _dbTransaction

                ' OutputWriter gathers the SQL text the context logs while SubmitChanges runs.
                ' GetLog must be read inside this Using block, before the writer is disposed, and
                ' it is only reached after SubmitChanges succeeds, so a failed insert leaves no
                ' operation log entry.
                Using logger As New OutputWriter()
                    ' ログ出力用のライター設定
                    dataContext.Log = logger

                    ' 追加データ設定
                    dataContext.T106_ksn2ngy.InsertOnSubmit(inParam.T106_ksn2ngy)
                    ' SQL実行
                    dataContext.SubmitChanges()

                    ' 操作ログを書込み
                    _logger.WriteOperaLog(methodName, logger.GetLog(), _formId)
                End Using
            Catch e As System.Exception
                ' InsertOnSubmit only queues the entity and the database is reached at
                ' SubmitChanges. Failures here include a Nothing inParam or entity, a Nothing
                ' transaction, and the database rejecting the row.
                _logger.WriteErrorLog(methodName, e, "ZZM499E", Nothing)
                ' The transaction is left exactly as it was. Rolling it back after this exception
                ' is the caller's job.
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                ' Written on every path, after the error log when the insert failed.
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try

        End Sub

        ''' <summary>
        ''' 根拠資料（要介護）情報を更新する。
        ''' </summary>
        Public Sub UpdateT106ksn2ngy(ByVal inParam As T106ksn2ngyDLayer_UpdateT106ksn2ngyIn)

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                ' Connection and transaction are bound the same way as in InsertT106ksn2ngy, so
                ' the update joins the caller's unit of work.
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' コネクション取得
                Dim dataContext As New BRADataContext(_dbTransaction.Connection)
                ' トランザクション設定
                dataContext.Transaction = _dbTransaction

                ' The row is looked up by Kssnsh_skbt_kbn alone, taken from the input entity.
                ' SingleOrDefault returns Nothing when no row matches, and the first assignment
                ' below then raises NullReferenceException. It throws InvalidOperationException
                ' when more than one row matches. Either way the Catch reports ZZM499E and nothing
                ' is submitted.
                Using logger As New OutputWriter()
                    ' ログ出力用のライター設定
                    dataContext.Log = logger
                    ' 更新処理
                    Dim updEntity = (From q In dataContext.T106_ksn2ngy Where q.Kssnsh_skbt_kbn = inParam.T106_ksn2ngy.Kssnsh_skbt_kbn Select q).SingleOrDefault

                    ' Each column of the tracked entity is overwritten with the input's value,
                    ' even when the input holds Nothing or zero. Kssnsh_skbt_kbn is never
                    ' assigned, so the lookup key keeps its value. Shny_ items 1 to 12 copy nine
                    ' columns each: 12 × 9 = 108 assignments, ending at Shny_kmt_tnorsh12_kngk.
                    updEntity.Shny_kbn1_mei = inParam.T106_ksn2ngy.Shny_kbn1_mei
                    updEntity.Shny_sktsk_mnsk1_su = inParam.T106_ksn2ngy.Shny_sktsk_mnsk1_su
                    updEntity.Shny_hnnd_sykak1_su = inParam.T106_ksn2ngy.Shny_hnnd_sykak1_su
                    updEntity.Shny_ksh_tnorsh1_su = inParam.T106_ksn2ngy.Shny_ksh_tnorsh1_su
                    updEntity.Shny_ksh_tnorsh1_kngk = inParam.T106_ksn2ngy.Shny_ksh_tnorsh1_kngk
                    updEntity.Shny_hnbi1_kngk = inParam.T106_ksn2ngy.Shny_hnbi1_kngk
                    updEntity.Shny_kj_jgyshh1_kngk = inParam.T106_ksn2ngy.Shny_kj_jgyshh1_kngk
                    updEntity.Shny_kmt_tnorsh1_su = inParam.T106_ksn2ngy.Shny_kmt_tnorsh1_su
                    updEntity.Shny_kmt_tnorsh1_kngk = inParam.T106_ksn2ngy.Shny_kmt_tnorsh1_kngk
                    updEntity.Shny_kbn2_mei = inParam.T106_ksn2ngy.Shny_kbn2_mei
                    updEntity.Shny_sktsk_mnsk2_su = inParam.T106_ksn2ngy.Shny_sktsk_mnsk2_su
                    updEntity.Shny_hnnd_sykak2_su = inParam.T106_ksn2ngy.Shny_hnnd_sykak2_su
                    updEntity.Shny_ksh_tnorsh2_su = inParam.T106_ksn2ngy.Shny_ksh_tnorsh2_su
                    updEntity.Shny_ksh_tnorsh2_kngk = inParam.T106_ksn2ngy.Shny_ksh_tnorsh2_kngk
                    updEntity.Shny_hnbi2_kngk = inParam.T106_ksn2ngy.Shny_hnbi2_kngk
                    updEntity.Shny_kj_jgyshh2_kngk = inParam.T106_ksn2ngy.Shny_kj_jgyshh2_kngk
                    updEntity.Shny_kmt_tnorsh2_su = inParam.T106_ksn2ngy.Shny_kmt_tnorsh2_su
                    updEntity.Shny_kmt_tnorsh2_kngk = inParam.T106_ksn2ngy.Shny_kmt_tnorsh2_kngk
                    updEntity.Shny_kbn3_mei = inParam.T106_ksn2ngy.Shny_kbn3_mei
                    updEntity.Shny_sktsk_mnsk3_su = inParam.T106_ksn2ngy.Shny_sktsk_mnsk3_su
                    updEntity.Shny_hnnd_sykak3_su = inParam.T106_ksn2ngy.Shny_hnnd_sykak3_su
                    updEntity.Shny_ksh_tnorsh3_su = inParam.T106_ksn2ngy.Shny_ksh_tnorsh3_su
                    updEntity.Shny_ksh_tnorsh3_kngk = inParam.T106_ksn2ngy.Shny_ksh_tnorsh3_kngk
                    updEntity.Shny_hnbi3_kngk = inParam.T106_ksn2ngy.Shny_hnbi3_kngk
                    updEntity.Shny_kj_jgyshh3_kngk = inParam.T106_ksn2ngy.Shny_kj_jgyshh3_kngk
                    updEntity.Shny_kmt_tnorsh3_su = inParam.T106_ksn2ngy.Shny_kmt_tnorsh3_su
                    updEntity.Shny_kmt_tnorsh3_kngk = inParam.T106_ksn2ngy.Shny_kmt_tnorsh3_kngk
                    updEntity.Shny_kbn4_mei = inParam.T106_ksn2ngy.Shny_kbn4_mei
                    updEntity.Shny_sktsk_mnsk4_su = inParam.T106_ksn2ngy.Shny_sktsk_mnsk4_su
                    updEntity.Shny_hnnd_sykak4_su = inParam.T106_ksn2ngy.Shny_hnnd_sykak4_su
                    updEntity.Shny_ksh_tnorsh4_su = inParam.T106_ksn2ngy.Shny_ksh_tnorsh4_su
                    updEntity.Shny_ksh_tnorsh4_kngk = inParam.T106_ksn2ngy.Shny_ksh_tnorsh4_kngk
                    updEntity.Shny_hnbi4_kngk = inParam.T106_ksn2ngy.Shny_hnbi4_kngk
                    updEntity.Shny_kj_jgyshh4_kngk = inParam.T106_ksn2ngy.Shny_kj_jgyshh4_kngk
                    updEntity.Shny_kmt_tnorsh4_su = inParam.T106_ksn2ngy.Shny_kmt_tnorsh4_su
                    updEntity.Shny_kmt_tnorsh4_kngk = inParam.T106_ksn2ngy.Shny_kmt_tnorsh4_kngk
                    updEntity.Shny_kbn5_mei = inParam.T106_ksn2ngy.Shny_kbn5_mei
                    updEntity.Shny_sktsk_mnsk5_su = inParam.T106_ksn2ngy.Shny_sktsk_mnsk5_su
                    updEntity.Shny_hnnd_sykak5_su = inParam.T106_ksn2ngy.Shny_hnnd_sykak5_su
                    updEntity.Shny_ksh_tnorsh5_su = inParam.T106_ksn2ngy.Shny_ksh_tnorsh5_su
                    updEntity.Shny_ksh_tnorsh5_kngk = inParam.T106_ksn2ngy.Shny_ksh_tnorsh5_kngk
                    updEntity.Shny_hnbi5_kngk = inParam.T106_ksn2ngy.Shny_hnbi5_kngk
                    updEntity.Shny_kj_jgyshh5_kngk = inParam.T106_ksn2ngy.Shny_kj_jgyshh5_kngk
                    updEntity.Shny_kmt_tnorsh5_su = inParam.T106_ksn2ngy.Shny_kmt_tnorsh5_su
                    updEntity.Shny_kmt_tnorsh5_kngk = inParam.T106_ksn2ngy.Shny_kmt_tnorsh5_kngk
                    updEntity.Shny_kbn6_mei = inParam.T106_ksn2ngy.Shny_kbn6_mei
                    updEntity.Shny_sktsk_mnsk6_su = inParam.T106_ksn2ngy.Shny_sktsk_mnsk6_su
                    updEntity.Shny_hnnd_sykak6_su = inParam.T106_ksn2ngy.Shny_hnnd_sykak6_su
                    updEntity.Shny_ksh_tnorsh6_su = inParam.T106_ksn2ngy.Shny_ksh_tnorsh6_su
                    updEntity.Shny_ksh_tnorsh6_kngk = inParam.T106_ksn2ngy.Shny_ksh_tnorsh6_kngk
                    updEntity.Shny_hnbi6_kngk = inParam.T106_ksn2ngy.Shny_hnbi6_kngk
                    updEntity.Shny_kj_jgyshh6_kngk = inParam.T106_ksn2ngy.Shny_kj_jgyshh6_kngk
                    updEntity.Shny_kmt_tnorsh6_su = inParam.T106_ksn2ngy.Shny_kmt_tnorsh6_su
                    updEntity.Shny_kmt_tnorsh6_kngk = inParam.T106_ksn2ngy.Shny_kmt_tnorsh6_kngk
                    updEntity.Shny_kbn7_mei = inParam.T106_ksn2ngy.Shny_kbn7_mei
                    updEntity.Shny_sktsk_mnsk7_su = inParam.T106_ksn2ngy.Shny_sktsk_mnsk7_su
                    updEntity.Shny_hnnd_sykak7_su = inParam.T106_ksn2ngy.Shny_hnnd_sykak7_su
                    updEntity.Shny_ksh_tnorsh7_su = inParam.T106_ksn2ngy.Shny_ksh_tnorsh7_su
                    updEntity.Shny_ksh_tnorsh7_kngk = inParam.T106_ksn2ngy.Shny_ksh_tnorsh7_kngk
                    updEntity.Shny_hnbi7_kngk = inParam.T106_ksn2ngy.Shny_hnbi7_kngk
                    updEntity.Shny_kj_jgyshh7_kngk = inParam.T106_ksn2ngy.Shny_kj_jgyshh7_kngk
                    updEntity.Shny_kmt_tnorsh7_su = inParam.T106_ksn2ngy.Shny_kmt_tnorsh7_su
                    updEntity.Shny_kmt_tnorsh7_kngk = inParam.T106_ksn2ngy.Shny_kmt_tnorsh7_kngk
                    updEntity.Shny_kbn8_mei = inParam.T106_ksn2ngy.Shny_kbn8_mei
                    updEntity.Shny_sktsk_mnsk8_su = inParam.T106_ksn2ngy.Shny_sktsk_mnsk8_su
                    updEntity.Shny_hnnd_sykak8_su = inParam.T106_ksn2ngy.Shny_hnnd_sykak8_su
                    updEntity.Shny_ksh_tnorsh8_su = inParam.T106_ksn2ngy.Shny_ksh_tnorsh8_su
                    updEntity.Shny_ksh_tnorsh8_kngk = inParam.T106_ksn2ngy.Shny_ksh_tnorsh8_kngk
                    updEntity.Shny_hnbi8_kngk = inParam.T106_ksn2ngy.Shny_hnbi8_kngk
                    updEntity.Shny_kj_jgyshh8_kngk = inParam.T106_ksn2ngy.Shny_kj_jgyshh8_kngk
                    updEntity.Shny_kmt_tnorsh8_su = inParam.T106_ksn2ngy.Shny_kmt_tnorsh8_su
                    updEntity.Shny_kmt_tnorsh8_kngk = inParam.T106_ksn2ngy.Shny_kmt_tnorsh8_kngk
                    updEntity.Shny_kbn9_mei = inParam.T106_ksn2ngy.Shny_kbn9_mei
                    updEntity.Shny_sktsk_mnsk9_su = inParam.T106_ksn2ngy.Shny_sktsk_mnsk9_su
                    updEntity.Shny_hnnd_sykak9_su = inParam.T106_ksn2ngy.Shny_hnnd_sykak9_su
                    updEntity.Shny_ksh_tnorsh9_su = inParam.T106_ksn2ngy.Shny_ksh_tnorsh9_su
                    updEntity.Shny_ksh_tnorsh9_kngk = inParam.T106_ksn2ngy.Shny_ksh_tnorsh9_kngk
                    updEntity.Shny_hnbi9_kngk = inParam.T106_ksn2ngy.Shny_hnbi9_kngk
                    updEntity.Shny_kj_jgyshh9_kngk = inParam.T106_ksn2ngy.Shny_kj_jgyshh9_kngk
                    updEntity.Shny_kmt_tnorsh9_su = inParam.T106_ksn2ngy.Shny_kmt_tnorsh9_su
                    updEntity.Shny_kmt_tnorsh9_kngk = inParam.T106_ksn2ngy.Shny_kmt_tnorsh9_kngk
                    updEntity.Shny_kbn10_mei = inParam.T106_ksn2ngy.Shny_kbn10_mei
                    updEntity.Shny_sktsk_mnsk10_su = inParam.T106_ksn2ngy.Shny_sktsk_mnsk10_su
                    updEntity.Shny_hnnd_sykak10_su = inParam.T106_ksn2ngy.Shny_hnnd_sykak10_su
                    updEntity.Shny_ksh_tnorsh10_su = inParam.T106_ksn2ngy.Shny_ksh_tnorsh10_su
                    updEntity.Shny_ksh_tnorsh10_kngk = inParam.T106_ksn2ngy.Shny_ksh_tnorsh10_kngk
                    updEntity.Shny_hnbi10_kngk = inParam.T106_ksn2ngy.Shny_hnbi10_kngk
                    updEntity.Shny_kj_jgyshh10_kngk = inParam.T106_ksn2ngy.Shny_kj_jgyshh10_kngk
                    updEntity.Shny_kmt_tnorsh10_su = inParam.T106_ksn2ngy.Shny_kmt_tnorsh10_su
                    updEntity.Shny_kmt_tnorsh10_kngk = inParam.T106_ksn2ngy.Shny_kmt_tnorsh10_kngk
                    updEntity.Shny_kbn11_mei = inParam.T106_ksn2ngy.Shny_kbn11_mei
                    updEntity.Shny_sktsk_mnsk11_su = inParam.T106_ksn2ngy.Shny_sktsk_mnsk11_su
                    updEntity.Shny_hnnd_sykak11_su = inParam.T106_ksn2ngy.Shny_hnnd_sykak11_su
                    updEntity.Shny_ksh_tnorsh11_su = inParam.T106_ksn2ngy.Shny_ksh_tnorsh11_su
                    updEntity.Shny_ksh_tnorsh11_kngk = inParam.T106_ksn2ngy.Shny_ksh_tnorsh11_kngk
                    updEntity.Shny_hnbi11_kngk = inParam.T106_ksn2ngy.Shny_hnbi11_kngk
                    updEntity.Shny_kj_jgyshh11_kngk = inParam.T106_ksn2ngy.Shny_kj_jgyshh11_kngk
                    updEntity.Shny_kmt_tnorsh11_su = inParam.T106_ksn2ngy.Shny_kmt_tnorsh11_su
                    updEntity.Shny_kmt_tnorsh11_kngk = inParam.T106_ksn2ngy.Shny_kmt_tnorsh11_kngk
                    updEntity.Shny_kbn12_mei = inParam.T106_ksn2ngy.Shny_kbn12_mei
                    updEntity.Shny_sktsk_mnsk12_su = inParam.T106_ksn2ngy.Shny_sktsk_mnsk12_su
                    updEntity.Shny_hnnd_sykak12_su = inParam.T106_ksn2ngy.Shny_hnnd_sykak12_su
                    updEntity.Shny_ksh_tnorsh12_su = inParam.T106_ksn2ngy.Shny_ksh_tnorsh12_su
                    updEntity.Shny_ksh_tnorsh12_kngk = inParam.T106_ksn2ngy.Shny_ksh_tnorsh12_kngk
                    updEntity.Shny_hnbi12_kngk = inParam.T106_ksn2ngy.Shny_hnbi12_kngk
                    updEntity.Shny_kj_jgyshh12_kngk = inParam.T106_ksn2ngy.Shny_kj_jgyshh12_kngk
                    updEntity.Shny_kmt_tnorsh12_su = inParam.T106_ksn2ngy.Shny_kmt_tnorsh12_su
                    updEntity.Shny_kmt_tnorsh12_kngk = inParam.T106_ksn2ngy.Shny_kmt_tnorsh12_kngk
                    ' Shny_ items 13 to 15 have a different set of five columns (name, shik, sesn,
                    ' hnbi, kj_jgyshh): 3 × 5 = 15 assignments. A column not listed in this method
                    ' keeps its stored value on update.
                    updEntity.Shny_kbn13_mei = inParam.T106_ksn2ngy.Shny_kbn13_mei
                    updEntity.Shny_shik13_su = inParam.T106_ksn2ngy.Shny_shik13_su
                    updEntity.Shny_sesn13_su = inParam.T106_ksn2ngy.Shny_sesn13_su
                    updEntity.Shny_hnbi13_kngk = inParam.T106_ksn2ngy.Shny_hnbi13_kngk
                    updEntity.Shny_kj_jgyshh13_kngk = inParam.T106_ksn2ngy.Shny_kj_jgyshh13_kngk
                    updEntity.Shny_kbn14_mei = inParam.T106_ksn2ngy.Shny_kbn14_mei
                    updEntity.Shny_shik14_su = inParam.T106_ksn2ngy.Shny_shik14_su
                    updEntity.Shny_sesn14_su = inParam.T106_ksn2ngy.Shny_sesn14_su
                    updEntity.Shny_hnbi14_kngk = inParam.T106_ksn2ngy.Shny_hnbi14_kngk
                    updEntity.Shny_kj_jgyshh14_kngk = inParam.T106_ksn2ngy.Shny_kj_jgyshh14_kngk
                    updEntity.Shny_kbn15_mei = inParam.T106_ksn2ngy.Shny_kbn15_mei
                    updEntity.Shny_shik15_su = inParam.T106_ksn2ngy.Shny_shik15_su
                    updEntity.Shny_sesn15_su = inParam.T106_ksn2ngy.Shny_sesn15_su
                    updEntity.Shny_hnbi15_kngk = inParam.T106_ksn2ngy.Shny_hnbi15_kngk
                    updEntity.Shny_kj_jgyshh15_kngk = inParam.T106_ksn2ngy.Shny_kj_jgyshh15_kngk
                    ' Three Ztshny_ items, each with a name and an amount: 3 × 2 = 6 assignments.
                    updEntity.Ztshny_kbn1_mei = inParam.T106_ksn2ngy.Ztshny_kbn1_mei
                    updEntity.Ztshny_kbn1_kngk = inParam.T106_ksn2ngy.Ztshny_kbn1_kngk
                    updEntity.Ztshny_kbn2_mei = inParam.T106_ksn2ngy.Ztshny_kbn2_mei
                    updEntity.Ztshny_kbn2_kngk = inParam.T106_ksn2ngy.Ztshny_kbn2_kngk
                    updEntity.Ztshny_kbn3_mei = inParam.T106_ksn2ngy.Ztshny_kbn3_mei
                    updEntity.Ztshny_kbn3_kngk = inParam.T106_ksn2ngy.Ztshny_kbn3_kngk
                    ' Four Nsigi_ items of five columns each: 4 × 5 = 20 assignments.
                    updEntity.Nsigi_kbn1_mei = inParam.T106_ksn2ngy.Nsigi_kbn1_mei
                    updEntity.Nsigi_ksh_tnorsh1_su = inParam.T106_ksn2ngy.Nsigi_ksh_tnorsh1_su
                    updEntity.Nsigi_ksh_tnorsh1_kngk = inParam.T106_ksn2ngy.Nsigi_ksh_tnorsh1_kngk
                    updEntity.Nsigi_kmt_tnorsh1_su = inParam.T106_ksn2ngy.Nsigi_kmt_tnorsh1_su
                    updEntity.Nsigi_kmt_tnorsh1_kngk = inParam.T106_ksn2ngy.Nsigi_kmt_tnorsh1_kngk
                    updEntity.Nsigi_kbn2_mei = inParam.T106_ksn2ngy.Nsigi_kbn2_mei
                    updEntity.Nsigi_ksh_tnorsh2_su = inParam.T106_ksn2ngy.Nsigi_ksh_tnorsh2_su
                    updEntity.Nsigi_ksh_tnorsh2_kngk = inParam.T106_ksn2ngy.Nsigi_ksh_tnorsh2_kngk
                    updEntity.Nsigi_kmt_tnorsh2_su = inParam.T106_ksn2ngy.Nsigi_kmt_tnorsh2_su
                    updEntity.Nsigi_kmt_tnorsh2_kngk = inParam.T106_ksn2ngy.Nsigi_kmt_tnorsh2_kngk
                    updEntity.Nsigi_kbn3_mei = inParam.T106_ksn2ngy.Nsigi_kbn3_mei
                    updEntity.Nsigi_ksh_tnorsh3_su = inParam.T106_ksn2ngy.Nsigi_ksh_tnorsh3_su
                    updEntity.Nsigi_ksh_tnorsh3_kngk = inParam.T106_ksn2ngy.Nsigi_ksh_tnorsh3_kngk
                    updEntity.Nsigi_kmt_tnorsh3_su = inParam.T106_ksn2ngy.Nsigi_kmt_tnorsh3_su
                    updEntity.Nsigi_kmt_tnorsh3_kngk = inParam.T106_ksn2ngy.Nsigi_kmt_tnorsh3_kngk
                    updEntity.Nsigi_kbn4_mei = inParam.T106_ksn2ngy.Nsigi_kbn4_mei
                    updEntity.Nsigi_ksh_tnorsh4_su = inParam.T106_ksn2ngy.Nsigi_ksh_tnorsh4_su
                    updEntity.Nsigi_ksh_tnorsh4_kngk = inParam.T106_ksn2ngy.Nsigi_ksh_tnorsh4_kngk
                    updEntity.Nsigi_kmt_tnorsh4_su = inParam.T106_ksn2ngy.Nsigi_kmt_tnorsh4_su
                    updEntity.Nsigi_kmt_tnorsh4_kngk = inParam.T106_ksn2ngy.Nsigi_kmt_tnorsh4_kngk
                    ' Four Ytnn_ items of five columns each: 4 × 5 = 20 assignments.
                    updEntity.Ytnn_shme1_mei = inParam.T106_ksn2ngy.Ytnn_shme1_mei
                    updEntity.Ytnn_ni1_su = inParam.T106_ksn2ngy.Ytnn_ni1_su
                    updEntity.Ytnn_chngn1_kngk = inParam.T106_ksn2ngy.Ytnn_chngn1_kngk
                    updEntity.Ytnn_gnbts1_kngk = inParam.T106_ksn2ngy.Ytnn_gnbts1_kngk
                    updEntity.Ytnn_gnsn1_kngk = inParam.T106_ksn2ngy.Ytnn_gnsn1_kngk
                    updEntity.Ytnn_shme2_mei = inParam.T106_ksn2ngy.Ytnn_shme2_mei
                    updEntity.Ytnn_ni2_su = inParam.T106_ksn2ngy.Ytnn_ni2_su
                    updEntity.Ytnn_chngn2_kngk = inParam.T106_ksn2ngy.Ytnn_chngn2_kngk
                    updEntity.Ytnn_gnbts2_kngk = inParam.T106_ksn2ngy.Ytnn_gnbts2_kngk
                    updEntity.Ytnn_gnsn2_kngk = inParam.T106_ksn2ngy.Ytnn_gnsn2_kngk
                    updEntity.Ytnn_shme3_mei = inParam.T106_ksn2ngy.Ytnn_shme3_mei
                    updEntity.Ytnn_ni3_su = inParam.T106_ksn2ngy.Ytnn_ni3_su
                    updEntity.Ytnn_chngn3_kngk = inParam.T106_ksn2ngy.Ytnn_chngn3_kngk
                    updEntity.Ytnn_gnbts3_kngk = inParam.T106_ksn2ngy.Ytnn_gnbts3_kngk
                    updEntity.Ytnn_gnsn3_kngk = inParam.T106_ksn2ngy.Ytnn_gnsn3_kngk
                    updEntity.Ytnn_shme4_mei = inParam.T106_ksn2ngy.Ytnn_shme4_mei
                    updEntity.Ytnn_ni4_su = inParam.T106_ksn2ngy.Ytnn_ni4_su
                    updEntity.Ytnn_chngn4_kngk = inParam.T106_ksn2ngy.Ytnn_chngn4_kngk
                    updEntity.Ytnn_gnbts4_kngk = inParam.T106_ksn2ngy.Ytnn_gnbts4_kngk
                    updEntity.Ytnn_gnsn4_kngk = inParam.T106_ksn2ngy.Ytnn_gnsn4_kngk
                    ' Four Snjkyr_ items of seven columns each: 4 × 7 = 28 assignments.
                    updEntity.Snjkyr_shme1_mei = inParam.T106_ksn2ngy.Snjkyr_shme1_mei
                    updEntity.Snjkyr_zkgr1_mei = inParam.T106_ksn2ngy.Snjkyr_zkgr1_mei
                    updEntity.Snjkyr_nnr1_su = inParam.T106_ksn2ngy.Snjkyr_nnr1_su
                    updEntity.Snjkyr_juj_tsk1_su = inParam.T106_ksn2ngy.Snjkyr_juj_tsk1_su
                    updEntity.Snjkyr_chngn1_kngk = inParam.T106_ksn2ngy.Snjkyr_chngn1_kngk
                    updEntity.Snjkyr_shoy1_kngk = inParam.T106_ksn2ngy.Snjkyr_shoy1_kngk
                    updEntity.Snjkyr_gnsn1_kngk = inParam.T106_ksn2ngy.Snjkyr_gnsn1_kngk
                    updEntity.Snjkyr_shme2_mei = inParam.T106_ksn2ngy.Snjkyr_shme2_mei
                    updEntity.Snjkyr_zkgr2_mei = inParam.T106_ksn2ngy.Snjkyr_zkgr2_mei
                    updEntity.Snjkyr_nnr2_su = inParam.T106_ksn2ngy.Snjkyr_nnr2_su
                    updEntity.Snjkyr_juj_tsk2_su = inParam.T106_ksn2ngy.Snjkyr_juj_tsk2_su
                    updEntity.Snjkyr_chngn2_kngk = inParam.T106_ksn2ngy.Snjkyr_chngn2_kngk
                    updEntity.Snjkyr_shoy2_kngk = inParam.T106_ksn2ngy.Snjkyr_shoy2_kngk
                    updEntity.Snjkyr_gnsn2_kngk = inParam.T106_ksn2ngy.Snjkyr_gnsn2_kngk
                    updEntity.Snjkyr_shme3_mei = inParam.T106_ksn2ngy.Snjkyr_shme3_mei
                    updEntity.Snjkyr_zkgr3_mei = inParam.T106_ksn2ngy.Snjkyr_zkgr3_mei
                    updEntity.Snjkyr_nnr3_su = inParam.T106_ksn2ngy.Snjkyr_nnr3_su
                    updEntity.Snjkyr_juj_tsk3_su = inParam.T106_ksn2ngy.Snjkyr_juj_tsk3_su
                    updEntity.Snjkyr_chngn3_kngk = inParam.T106_ksn2ngy.Snjkyr_chngn3_kngk
                    updEntity.Snjkyr_shoy3_kngk = inParam.T106_ksn2ngy.Snjkyr_shoy3_kngk
                    updEntity.Snjkyr_gnsn3_kngk = inParam.T106_ksn2ngy.Snjkyr_gnsn3_kngk
                    updEntity.Snjkyr_shme4_mei = inParam.T106_ksn2ngy.Snjkyr_shme4_mei
                    updEntity.Snjkyr_zkgr4_mei = inParam.T106_ksn2ngy.Snjkyr_zkgr4_mei
                    updEntity.Snjkyr_nnr4_su = inParam.T106_ksn2ngy.Snjkyr_nnr4_su
                    updEntity.Snjkyr_juj_tsk4_su = inParam.T106_ksn2ngy.Snjkyr_juj_tsk4_su
                    updEntity.Snjkyr_chngn4_kngk = inParam.T106_ksn2ngy.Snjkyr_chngn4_kngk
                    updEntity.Snjkyr_shoy4_kngk = inParam.T106_ksn2ngy.Snjkyr_shoy4_kngk
                    updEntity.Snjkyr_gnsn4_kngk = inParam.T106_ksn2ngy.Snjkyr_gnsn4_kngk
                    ' One Nsbtk_ set of five columns with no item number.
                    updEntity.Nsbtk_sktsk_mnsk_su = inParam.T106_ksn2ngy.Nsbtk_sktsk_mnsk_su
                    updEntity.Nsbtk_ksh_tnorsh_kngk = inParam.T106_ksn2ngy.Nsbtk_ksh_tnorsh_kngk
                    updEntity.Nsbtk_hnbi_kngk = inParam.T106_ksn2ngy.Nsbtk_hnbi_kngk
                    updEntity.Nsbtk_kjshh_kngk = inParam.T106_ksn2ngy.Nsbtk_kjshh_kngk
                    updEntity.Nsbtk_kmt_tnorsh_kngk = inParam.T106_ksn2ngy.Nsbtk_kmt_tnorsh_kngk
                    ' The 23 Gk_ columns are copied as given. Nothing here recomputes them from
                    ' the item columns above, so whatever totals the caller supplies are what gets
                    ' stored.
                    updEntity.Gk_hnbi_kngk = inParam.T106_ksn2ngy.Gk_hnbi_kngk
                    updEntity.Gk_kjshh_kngk = inParam.T106_ksn2ngy.Gk_kjshh_kngk
                    updEntity.Gk_ztsshyn_kngk = inParam.T106_ksn2ngy.Gk_ztsshyn_kngk
                    updEntity.Gk_ksh_tnorsh_kngk = inParam.T106_ksn2ngy.Gk_ksh_tnorsh_kngk
                    updEntity.Gk_kmt_tnorsh_kngk = inParam.T106_ksn2ngy.Gk_kmt_tnorsh_kngk
                    updEntity.Gk_ytnn1_shky_kngk = inParam.T106_ksn2ngy.Gk_ytnn1_shky_kngk
                    updEntity.Gk_ytnn2_shky_kngk = inParam.T106_ksn2ngy.Gk_ytnn2_shky_kngk
                    updEntity.Gk_ytnn3_shky_kngk = inParam.T106_ksn2ngy.Gk_ytnn3_shky_kngk
                    updEntity.Gk_ytnn_othe_shky_kngk = inParam.T106_ksn2ngy.Gk_ytnn_othe_shky_kngk
                    updEntity.Gk_ytnn_ni_su = inParam.T106_ksn2ngy.Gk_ytnn_ni_su
                    updEntity.Gk_ytnn_gnkn_shky_kngk = inParam.T106_ksn2ngy.Gk_ytnn_gnkn_shky_kngk
                    updEntity.Gk_ytnn_gnbts_shky_kngk = inParam.T106_ksn2ngy.Gk_ytnn_gnbts_shky_kngk
                    updEntity.Gk_ytnn_gk_kngk = inParam.T106_ksn2ngy.Gk_ytnn_gk_kngk
                    updEntity.Gk_ytnn_gnsn_kngk = inParam.T106_ksn2ngy.Gk_ytnn_gnsn_kngk
                    updEntity.Gk_snjkyr1_shky_kngk = inParam.T106_ksn2ngy.Gk_snjkyr1_shky_kngk
                    updEntity.Gk_snjkyrh2_shky_kngk = inParam.T106_ksn2ngy.Gk_snjkyrh2_shky_kngk
                    updEntity.Gk_snjkyr3_shky_kngk = inParam.T106_ksn2ngy.Gk_snjkyr3_shky_kngk
                    updEntity.Gk_snjkyr4_shky_kngk = inParam.T106_ksn2ngy.Gk_snjkyr4_shky_kngk
                    updEntity.Gk_snjkyr_juj_tsk_su = inParam.T106_ksn2ngy.Gk_snjkyr_juj_tsk_su
                    updEntity.Gk_snjkyr_chngn_kngk = inParam.T106_ksn2ngy.Gk_snjkyr_chngn_kngk
                    updEntity.Gk_snjkyr_shoy_kngk = inParam.T106_ksn2ngy.Gk_snjkyr_shoy_kngk
                    updEntity.Gk_snjkyr_gk_kngk = inParam.T106_ksn2ngy.Gk_snjkyr_gk_kngk
                    updEntity.Gk_snjkyr_gnsn_kngk = inParam.T106_ksn2ngy.Gk_snjkyr_gnsn_kngk
                    ' These last two columns also come only from the input and are not set by this
                    ' method, so the caller must fill them. All told, 108 + 15 + 6 + 20 + 20 + 28
                    ' + 5 + 23 + 2 = 227 columns are copied.
                    updEntity.Sishksn_date = inParam.T106_ksn2ngy.Sishksn_date
                    updEntity.Sishksnusr_mei = inParam.T106_ksn2ngy.Sishksnusr_mei

                    ' SQL実行
                    dataContext.SubmitChanges()

                    ' 操作ログを書込み
                    _logger.WriteOperaLog(methodName, logger.GetLog(), _formId)
                End Using

            Catch ex As System.Exception
                ' Reached for the no-match and multiple-match cases above, a Nothing input, and
                ' database errors during SubmitChanges. The operation log is not written in any of
                ' these cases.
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                ' Written on every path, after the error log when the update failed.
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        ''' <summary>
        ''' 根拠資料（要介護）情報を全件削除する。
        ''' </summary>
        Public Sub DeleteT106ksn2ngy01()
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                ' Takes no parameters and applies no filter, so every row of the table is removed
                ' within the caller's transaction.
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' コネクション取得
                Dim dataContext As New BRADataContext(_dbTransaction.Connection)
                ' トランザクション設定
                dataContext.Transaction = _dbTransaction

                ' ToList first loads every row into the context, since DeleteAllOnSubmit works on
                ' entities the context tracks, and SubmitChanges then sends the deletes. On an
                ' empty table the list is empty, nothing is deleted, and the operation log is
                ' still written with whatever the writer captured.
                Using logger As New OutputWriter()
                    ' ログ出力用のライター設定
                    dataContext.Log = logger

                    ' 削除処理
                    dataContext.T106_ksn2ngy.DeleteAllOnSubmit( _
                         (From q In dataContext.T106_ksn2ngy Select q).ToList())

                    ' SQL実行
                    dataContext.SubmitChanges()

                    ' 操作ログを書込み
                    _logger.WriteOperaLog(methodName, logger.GetLog(), _formId)

                End Using

            Catch ex As System.Exception
                ' A failure while loading or during SubmitChanges ends here. Nothing in this
                ' method rolls back the transaction, so the caller decides what becomes of any
                ' changes already sent.
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                ' Written on every path, after the error log when the delete failed.
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

    End Class
End Namespace
