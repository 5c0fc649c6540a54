' Updates, deletes and inserts rows of the T002_knjkmk table through LINQ to SQL. Each method
' builds a BRADataContext on the shared _dbTransaction's connection and enlists it in that
' transaction, so committing or rolling back is left to whoever owns _dbTransaction. Each method
' points the context's SQL log at an OutputWriter, submits, and passes the captured SQL to the
' operation log under _formId. Any exception is written to the error log and replaced by a
' BRASystemException carrying code ZZM499E. METHOD_START and METHOD_END info entries bracket every
' call, and _dbTransaction must already be open before any method runs.
Imports Cylelix.BRA.Common.Common

Namespace Dlayer
    Partial Public Class T002knjkmkDLayer

#Region "科目マスタ_機能申請　の更新"
        Public Sub UpdateT002knjkmk(ByVal inParam As Bean.T002knjkmkDLayer_UpdateT002knjkmkIn)

            ' The method name, read by reflection, keys every log entry this call writes, so each
            ' log entry names this method.
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                Dim context As BRADataContext = New BRADataContext(_dbTransaction.Connection)
                ' With Transaction set, SubmitChanges runs its statements inside the caller's
                ' transaction and does not commit it.
                context.Transaction = _dbTransaction

                Using writer As OutputWriter = New OutputWriter()

                    ' The writer captures the SQL the context generates, both the SELECT issued by
                    ' SingleOrDefault and the UPDATE issued by SubmitChanges, so the operation log
                    ' records the lookup as well as the change.
                    context.Log = writer

                    ' Hj_kmk_cd is left-padded with spaces to three characters before matching, e.g.
                    ' "5" becomes "  5". SingleOrDefault throws when more than one row matches.
                    ' When none matches it yields Nothing and the first assignment below fails, so
                    ' both cases end as ZZM499E.
                    Dim t002_knjkmk = (From q In context.T002_knjkmk _
                                      Where _
                                          q.Kmk_main_cd = inParam.T002_knjkmk.Kmk_main_cd AndAlso _
                                             q.Kmk_sub_cd = inParam.T002_knjkmk.Kmk_sub_cd AndAlso _
                                             q.Kmk_cd = inParam.T002_knjkmk.Kmk_cd AndAlso _
                                             q.Hj_kmk_cd = inParam.T002_knjkmk.Hj_kmk_cd.PadLeft(3) _
                                          Select q).SingleOrDefault

                    ' Only non-key columns are copied onto the tracked row. Kmk_main_cd,
                    ' Kmk_sub_cd, Kmk_cd and Hj_kmk_cd are never assigned, so this method cannot
                    ' move a row to another key, and columns not listed keep their stored values.
                    t002_knjkmk.Kmk_mei = inParam.T002_knjkmk.Kmk_mei
                    t002_knjkmk.Kurors_flg = inParam.T002_knjkmk.Kurors_flg
                    t002_knjkmk.Srvc_flg = inParam.T002_knjkmk.Srvc_flg
                    t002_knjkmk.Siz_flg = inParam.T002_knjkmk.Siz_flg
                    t002_knjkmk.Knchk_flg = inParam.T002_knjkmk.Knchk_flg
                    t002_knjkmk.Inshk_flg = inParam.T002_knjkmk.Inshk_flg
                    t002_knjkmk.Rbyo_flg = inParam.T002_knjkmk.Rbyo_flg
                    t002_knjkmk.Unso_flg = inParam.T002_knjkmk.Unso_flg
                    t002_knjkmk.Fdsnchnti_flg = inParam.T002_knjkmk.Fdsnchnti_flg
                    t002_knjkmk.Nogy_flg = inParam.T002_knjkmk.Nogy_flg
                    t002_knjkmk.Othe_flg = inParam.T002_knjkmk.Othe_flg
                    t002_knjkmk.Fsk_kbn = inParam.T002_knjkmk.Fsk_kbn
                    t002_knjkmk.Krkt_kaiszndk_kngk = inParam.T002_knjkmk.Krkt_kaiszndk_kngk
                    t002_knjkmk.Kskt_kaiszndk_kngk = inParam.T002_knjkmk.Kskt_kaiszndk_kngk
                    t002_knjkmk.Hj_kmk_umu_kbn = inParam.T002_knjkmk.Hj_kmk_umu_kbn
                    t002_knjkmk.Shhz_kbn = inParam.T002_knjkmk.Shhz_kbn
                    t002_knjkmk.Kwd_roman_mei = inParam.T002_knjkmk.Kwd_roman_mei
                    t002_knjkmk.Kwd_kana_mei = inParam.T002_knjkmk.Kwd_kana_mei
                    t002_knjkmk.Wpold_cd = inParam.T002_knjkmk.Wpold_cd
                    t002_knjkmk.Hj_kbn = inParam.T002_knjkmk.Hj_kbn
                    t002_knjkmk.Systmmng_flg = inParam.T002_knjkmk.Systmmng_flg
                    t002_knjkmk.Fdsnchntikng_flg = inParam.T002_knjkmk.Fdsnchntikng_flg
                    t002_knjkmk.Nogykng_flg = inParam.T002_knjkmk.Nogykng_flg
                    t002_knjkmk.Szgenkaksn_flg = inParam.T002_knjkmk.Szgenkaksn_flg
                    t002_knjkmk.Knikz_flg = inParam.T002_knjkmk.Knikz_flg
                    t002_knjkmk.Use_cnt = inParam.T002_knjkmk.Use_cnt
                    t002_knjkmk.Kaiszndk_nyrk_flg = inParam.T002_knjkmk.Kaiszndk_nyrk_flg
                    t002_knjkmk.Kjbn_flg = inParam.T002_knjkmk.Kjbn_flg
                    t002_knjkmk.Sishksn_date = inParam.T002_knjkmk.Sishksn_date
                    t002_knjkmk.Sishksnusr_mei = inParam.T002_knjkmk.Sishksnusr_mei
                    t002_knjkmk.Modifiable_zei_kbn_flg = inParam.T002_knjkmk.Modifiable_zei_kbn_flg

                    ' LINQ to SQL sends an UPDATE only for columns whose values actually changed;
                    ' if every incoming value equals the stored one, no UPDATE is issued.
                    context.SubmitChanges()

                    ' This is reached only after a successful submit, so a failed call leaves an
                    ' error-log entry but no operation-log entry.
                    _logger.WriteOperaLog(methodName, writer.GetLog, _formId)

                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                ' The original exception is not attached, so callers see only code ZZM499E and the
                ' detail survives only in the error log written just above.
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try

        End Sub
#End Region

#Region "科目マスタ_機能申請　の削除"
        Public Sub DeleteT002knjkmk(ByVal inParam As Bean.T002knjkmkDLayer_DeleteT002knjkmkIn)

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                Dim context As BRADataContext = New BRADataContext(_dbTransaction.Connection)
                context.Transaction = _dbTransaction

                Using writer As OutputWriter = New OutputWriter()

                    context.Log = writer

                    ' The key is matched the same way as in UpdateT002knjkmk, with Hj_kmk_cd
                    ' padded to three characters. If no row matches, Nothing reaches
                    ' DeleteOnSubmit and it throws; if several rows match, SingleOrDefault throws.
                    ' Either way the call ends as ZZM499E.
                    context.T002_knjkmk.DeleteOnSubmit((From q In context.T002_knjkmk _
                                     Where _
                                         q.Kmk_main_cd = inParam.Kmk_main_cd AndAlso _
                                             q.Kmk_sub_cd = inParam.Kmk_sub_cd AndAlso _
                                             q.Kmk_cd = inParam.Kmk_cd AndAlso _
                                             q.Hj_kmk_cd = inParam.Hj_kmk_cd.PadLeft(3) _
                                         Select q).SingleOrDefault)

                    ' The DELETE executes here, inside the caller's transaction.
                    context.SubmitChanges()

                    _logger.WriteOperaLog(methodName, writer.GetLog, _formId)

                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try

        End Sub
#End Region

#Region "科目マスタ_機能申請　の登録"
        Public Sub InsertT002knjkmk(ByVal inParam As Bean.T002knjkmkDLayer_InsertT002knjkmkIn)

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                Dim context As BRADataContext = New BRADataContext(_dbTransaction.Connection)
                context.Transaction = _dbTransaction

                Using writer As OutputWriter = New OutputWriter()

                    context.Log = writer

                    ' The entity is inserted exactly as passed. Hj_kmk_cd is not padded here, so
                    ' UpdateT002knjkmk and DeleteT002knjkmk find this row only if its stored
                    ' Hj_kmk_cd already equals their padded form; for example, a stored "5" is not
                    ' matched by "  5".
                    context.T002_knjkmk.InsertOnSubmit(inParam.T002_knjkmk)

                    ' A duplicate key or constraint violation surfaces here as an exception and is
                    ' reported as ZZM499E.
                    context.SubmitChanges()

                    _logger.WriteOperaLog(methodName, writer.GetLog, _formId)

                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                ' Finally writes METHOD_END on both the success path and the rethrow path.
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try

        End Sub
#End Region

    End Class
End Namespace
