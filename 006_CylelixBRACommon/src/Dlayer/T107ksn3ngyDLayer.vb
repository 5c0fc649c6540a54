' Reads, inserts, updates and deletes rows of the T107_ksn3ngy table through BRADataContext, a
' LINQ to SQL style context over SQLite. The constructor stores a form id and a caller-owned
' transaction. Every write method binds its context to that transaction, so the caller must commit
' or roll back afterwards. The read method opens its own connection instead. Each method logs
' start and end, sends the captured SQL of writes to the operation log under the form id, and
' turns any failure into BRASystemException "ZZM499E".
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer
    Public Class T107ksn3ngyDLayer

        ''' <summary>
        ''' The logger is named after the declaring class, found by reflection, so every log line
        ''' from this class carries that name.
        ''' </summary>
        Private _logger As BRALogger = New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)
        ''' <summary>
        ''' Passed to WriteOperaLog so that logged SQL can be tied to the calling form; it stays
        ''' empty if the constructor receives an empty string.
        ''' </summary>
        Private _formId As String = ""
        ''' <summary>
        ''' Shared by all three write methods, which read its Connection. If it is Nothing, they
        ''' fail at that point, and the failure surfaces as ZZM499E.
        ''' </summary>
        Private _dbTransaction As SQLite.SQLiteTransaction

        '===================================================================================
        ' Method : New(ByVal formId As String, _
        '                          ByVal sqliteTransaction As System.Data.SQLite.SQLiteTransaction)
        '
        ' Function : 
        '
        ' 引数 :  Dim formId As String
        '          formId
        '          Dim sqliteTransaction As System.Data.SQLite.SQLiteTransaction
        '           
        ' 備考 :
        '===================================================================================
        Public Sub New(ByVal formId As String, ByVal sqliteTransaction As System.Data.SQLite.SQLiteTransaction)
            ' Nothing here opens, commits or disposes the transaction; ownership stays with the
            ' caller.
            _formId = formId
            _dbTransaction = sqliteTransaction
        End Sub


        ''' <summary>
        ''' Returns every row of T107_ksn3ngy, with no filter and no ordering, wrapped in the output
        ''' bean.
        ''' </summary>
        Public Function SelectT107ksn3ngy01List() As T107ksn3ngyDLayer_SelectT107ksn3ngy01ListOut
            'Logger初期化
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' Created before the Try, but it is only returned on success; on failure the caller
            ' receives the exception instead.
            Dim ret As New T107ksn3ngyDLayer_SelectT107ksn3ngy01ListOut

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' Uses a fresh connection from DBConnection rather than _dbTransaction, so this
                ' read takes no part in the caller's transaction.
                Dim dc As New BRADataContext(DBConnection.GetConnection())

                ' ToList runs the query at once. An empty table gives an empty list, never
                ' Nothing.
                Dim T107_ksn3ngylst As List(Of T107_ksn3ngy) = (From ksn3ngy In dc.T107_ksn3ngy
                                                               Select ksn3ngy).ToList()

                ret.T107_ksn3ngylist = T107_ksn3ngylst

                ' The Finally block still writes METHOD_END after this Return.
                Return ret
            Catch ex As Exception
                ' The original exception reaches only the error log. The exception thrown next
                ' carries just the message code, so callers cannot see the underlying cause.
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                ' Every kind of failure, whether a connection error, a query error or a constraint
                ' violation, reaches callers as this same code.
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        '===================================================================================
        ' Method : InsertT107ksn3ngy
        '
        ' Function : 事前計算登録処理
        '
        ' 引数 :  [in] 
        '                       Dim inParam As T107ksn3ngyDLayer_InsertT107ksn3ngyIn
        '               
        ' 備考 :
        '===================================================================================
        Public Sub InsertT107ksn3ngy(ByVal inParam As T107ksn3ngyDLayer_InsertT107ksn3ngyIn)
            'Logger初期化
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' Shares the same log-and-rethrow pattern as the other methods, so a failed insert
            ' leaves the transaction open for the caller to roll back.
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' The context is built on the transaction's own connection. SQLite needs the
                ' statements on the connection that owns the transaction for them to join it.
                Dim dc As New BRADataContext(_dbTransaction.Connection)
                ' Without this assignment, SubmitChanges would start and commit its own local
                ' transaction, so the insert could no longer be rolled back with the caller's
                ' other work.
                dc.Transaction = _dbTransaction

                ' The Using block disposes the writer. The captured log must therefore be read
                ' before End Using, which is why WriteOperaLog sits inside the block.
                Using sw As OutputWriter = New OutputWriter()
                    ' Routes the SQL generated by SubmitChanges into the writer, so the exact
                    ' statements can be written to the operation log.
                    dc.Log = sw
                    ' Only queues the entity; nothing reaches the database until SubmitChanges. A
                    ' key that is already in the table fails there.
                    dc.T107_ksn3ngy.InsertOnSubmit(inParam.T107_ksn3ngy)

                    ' The INSERT actually runs here, inside the caller's transaction, so the row
                    ' is visible to others only after the caller commits.
                    dc.SubmitChanges()
                    '11.8.	エラーログの書き方を参照
                    _logger.WriteOperaLog(methodName, sw.GetLog(), _formId)
                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        '===================================================================================
        ' Method : UpdateT107ksn3ngy
        '
        ' Function : 事前計算更新
        '
        ' 引数 :  [in] 
        '                       Dim inParam As T107ksn3ngyDLayer_UpdateT107ksn3ngyIn
        '               
        ' 備考 :
        '===================================================================================
        Public Sub UpdateT107ksn3ngy(ByVal inParam As T107ksn3ngyDLayer_UpdateT107ksn3ngyIn)
            'Logger初期化
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' Updates the single row whose Kssnsh_skbt_kbn matches the input, copying the input's
            ' values onto the tracked entity.
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' Bound to the caller's connection and transaction for the same reason as in
                ' InsertT107ksn3ngy.
                Dim dc As New BRADataContext(_dbTransaction.Connection)
                dc.Transaction = _dbTransaction

                Using sw As OutputWriter = New OutputWriter()
                    dc.Log = sw

                    ' SingleOrDefault throws if more than one row has this key. If no row has it,
                    ' the result is Nothing, and the first assignment below throws. Both cases end
                    ' as ZZM499E.
                    Dim t107_ksn3ngy01 As T107_ksn3ngy = (From q In dc.T107_ksn3ngy
                                                         Where q.Kssnsh_skbt_kbn = inParam.T107_ksn3ngy.Kssnsh_skbt_kbn).
                                                    SingleOrDefault

                    '更新
                    '工事設定１
                    t107_ksn3ngy01.Kjgyba_mesh1_mei = inParam.T107_ksn3ngy.Kjgyba_mesh1_mei
                    ' Only the properties assigned in this block change. Any other column,
                    ' including the key itself, keeps its stored value.
                    t107_ksn3ngy01.Kjgyba_shtk_gngg1_kbn = inParam.T107_ksn3ngy.Kjgyba_shtk_gngg1_kbn
                    t107_ksn3ngy01.Kjgyba_shtk1_date = inParam.T107_ksn3ngy.Kjgyba_shtk1_date
                    t107_ksn3ngy01.Kjgyba_krks1_kngk = inParam.T107_ksn3ngy.Kjgyba_krks1_kngk
                    t107_ksn3ngy01.Kjgyba_hnnch_tannae1_kngk = inParam.T107_ksn3ngy.Kjgyba_hnnch_tannae1_kngk
                    t107_ksn3ngy01.Kjgyba_hnnch_hiry1_kngk = inParam.T107_ksn3ngy.Kjgyba_hnnch_hiry1_kngk
                    t107_ksn3ngy01.Kjgyba_iksi_shny1_kngk = inParam.T107_ksn3ngy.Kjgyba_iksi_shny1_kngk
                    t107_ksn3ngy01.Kjgyba_sejk_shtk1_kngk = inParam.T107_ksn3ngy.Kjgyba_sejk_shtk1_kngk
                    '工事設定２
                    t107_ksn3ngy01.Kjgyba_mesh2_mei = inParam.T107_ksn3ngy.Kjgyba_mesh2_mei
                    t107_ksn3ngy01.Kjgyba_shtk_gngg2_kbn = inParam.T107_ksn3ngy.Kjgyba_shtk_gngg2_kbn
                    t107_ksn3ngy01.Kjgyba_shtk2_date = inParam.T107_ksn3ngy.Kjgyba_shtk2_date
                    t107_ksn3ngy01.Kjgyba_krks2_kngk = inParam.T107_ksn3ngy.Kjgyba_krks2_kngk
                    t107_ksn3ngy01.Kjgyba_hnnch_tannae2_kngk = inParam.T107_ksn3ngy.Kjgyba_hnnch_tannae2_kngk
                    t107_ksn3ngy01.Kjgyba_hnnch_hiry2_kngk = inParam.T107_ksn3ngy.Kjgyba_hnnch_hiry2_kngk
                    t107_ksn3ngy01.Kjgyba_iksi_shny2_kngk = inParam.T107_ksn3ngy.Kjgyba_iksi_shny2_kngk
                    t107_ksn3ngy01.Kjgyba_sejk_shtk2_kngk = inParam.T107_ksn3ngy.Kjgyba_sejk_shtk2_kngk
                    ' This text field belongs with the 工事設定 group; there is no matching 1 or 2
                    ' variant.
                    t107_ksn3ngy01.Kjgyba_ksnh_txt = inParam.T107_ksn3ngy.Kjgyba_ksnh_txt
                    '次場所調査
                    t107_ksn3ngy01.Jdych_shrsak_jshme1_mei = inParam.T107_ksn3ngy.Jdych_shrsak_jshme1_mei
                    t107_ksn3ngy01.Jdych_kosk_chnko_bets1_mei = inParam.T107_ksn3ngy.Jdych_kosk_chnko_bets1_mei
                    t107_ksn3ngy01.Jdych_mnsk1_su = inParam.T107_ksn3ngy.Jdych_mnsk1_su
                    t107_ksn3ngy01.Jdych_shri1_kngk = inParam.T107_ksn3ngy.Jdych_shri1_kngk
                    t107_ksn3ngy01.Jdych_shrsak_jshme2_mei = inParam.T107_ksn3ngy.Jdych_shrsak_jshme2_mei
                    t107_ksn3ngy01.Jdych_kosk_chnko_bets2_mei = inParam.T107_ksn3ngy.Jdych_kosk_chnko_bets2_mei
                    t107_ksn3ngy01.Jdych_mnsk2_su = inParam.T107_ksn3ngy.Jdych_mnsk2_su
                    t107_ksn3ngy01.Jdych_shri2_kngk = inParam.T107_ksn3ngy.Jdych_shri2_kngk
                    '調整工
                    t107_ksn3ngy01.Rswb_shrsak_jshme1_mei = inParam.T107_ksn3ngy.Rswb_shrsak_jshme1_mei
                    t107_ksn3ngy01.Rswb_kmtgnzi_krir1_kngk = inParam.T107_ksn3ngy.Rswb_kmtgnzi_krir1_kngk
                    t107_ksn3ngy01.Rswb_hnn_wrbk1_kngk = inParam.T107_ksn3ngy.Rswb_hnn_wrbk1_kngk
                    t107_ksn3ngy01.Rswb_htyokh_snny1_kngk = inParam.T107_ksn3ngy.Rswb_htyokh_snny1_kngk
                    t107_ksn3ngy01.Rswb_shrsak_jshme2_mei = inParam.T107_ksn3ngy.Rswb_shrsak_jshme2_mei
                    t107_ksn3ngy01.Rswb_kmtgnzi_krir2_kngk = inParam.T107_ksn3ngy.Rswb_kmtgnzi_krir2_kngk
                    t107_ksn3ngy01.Rswb_hnn_wrbk2_kngk = inParam.T107_ksn3ngy.Rswb_hnn_wrbk2_kngk
                    t107_ksn3ngy01.Rswb_htyokh_snny2_kngk = inParam.T107_ksn3ngy.Rswb_htyokh_snny2_kngk
                    '舗設工
                    t107_ksn3ngy01.Hsrk_shrsak_jshme1_mei = inParam.T107_ksn3ngy.Hsrk_shrsak_jshme1_mei
                    t107_ksn3ngy01.Hsrk_hnn_hs1_kngk = inParam.T107_ksn3ngy.Hsrk_hnn_hs1_kngk
                    t107_ksn3ngy01.Hsrk_htyokh_snny1_kngk = inParam.T107_ksn3ngy.Hsrk_htyokh_snny1_kngk
                    t107_ksn3ngy01.Hsrk_gnsnchsh1_kngk = inParam.T107_ksn3ngy.Hsrk_gnsnchsh1_kngk
                    t107_ksn3ngy01.Hsrk_shrsak_jshme2_mei = inParam.T107_ksn3ngy.Hsrk_shrsak_jshme2_mei
                    t107_ksn3ngy01.Hsrk_hnn_hs2_kngk = inParam.T107_ksn3ngy.Hsrk_hnn_hs2_kngk
                    t107_ksn3ngy01.Hsrk_htyokh_snny2_kngk = inParam.T107_ksn3ngy.Hsrk_htyokh_snny2_kngk
                    t107_ksn3ngy01.Hsrk_gnsnchsh2_kngk = inParam.T107_ksn3ngy.Hsrk_gnsnchsh2_kngk
                    '業種工事金額
                    t107_ksn3ngy01.Gk_kjgyba_znnn_krks_kngk = inParam.T107_ksn3ngy.Gk_kjgyba_znnn_krks_kngk
                    t107_ksn3ngy01.Gk_kjgyba_hnnch_tannae_kngk = inParam.T107_ksn3ngy.Gk_kjgyba_hnnch_tannae_kngk
                    t107_ksn3ngy01.Gk_kjgyba_hnnch_hiry_kngk = inParam.T107_ksn3ngy.Gk_kjgyba_hnnch_hiry_kngk
                    t107_ksn3ngy01.Gk_kjgybat_kngk = inParam.T107_ksn3ngy.Gk_kjgybat_kngk
                    t107_ksn3ngy01.Gk_kjgyba_iksi_shny_kngk = inParam.T107_ksn3ngy.Gk_kjgyba_iksi_shny_kngk
                    t107_ksn3ngy01.Gk_kjgyba_hnsytk_ksn_kngk = inParam.T107_ksn3ngy.Gk_kjgyba_hnsytk_ksn_kngk
                    t107_ksn3ngy01.Gk_kjgyba_sejk_shtk_kngk = inParam.T107_ksn3ngy.Gk_kjgyba_sejk_shtk_kngk
                    t107_ksn3ngy01.Gk_kjgyba_yknn_krks_kngk = inParam.T107_ksn3ngy.Gk_kjgyba_yknn_krks_kngk
                    '工事１
                    t107_ksn3ngy01.Sk_kjgyba1_kngk = inParam.T107_ksn3ngy.Sk_kjgyba1_kngk
                    t107_ksn3ngy01.Gk_kjgyba1_hnsytk_ksn_kngk = inParam.T107_ksn3ngy.Gk_kjgyba1_hnsytk_ksn_kngk
                    t107_ksn3ngy01.Gk_kjgyba1_yknn_krks_kngk = inParam.T107_ksn3ngy.Gk_kjgyba1_yknn_krks_kngk
                    '工事２
                    t107_ksn3ngy01.Sk_kjgyba2_kngk = inParam.T107_ksn3ngy.Sk_kjgyba2_kngk
                    t107_ksn3ngy01.Gk_kjgyba2_hnsytk_ksn_kngk = inParam.T107_ksn3ngy.Gk_kjgyba2_hnsytk_ksn_kngk
                    t107_ksn3ngy01.Gk_kjgyba2_yknn_krks_kngk = inParam.T107_ksn3ngy.Gk_kjgyba2_yknn_krks_kngk
                    '現場管理費
                    t107_ksn3ngy01.Gnkshkyk_hnnn_fts_kngk = inParam.T107_ksn3ngy.Gnkshkyk_hnnn_fts_kngk
                    t107_ksn3ngy01.Gnkshkyk_wrmsh_kngk = inParam.T107_ksn3ngy.Gnkshkyk_wrmsh_kngk
                    t107_ksn3ngy01.Gnkshkyk_hnnn_gk_kngk = inParam.T107_ksn3ngy.Gnkshkyk_hnnn_gk_kngk
                    t107_ksn3ngy01.Gnkshkyk_hnnn_htsyokh_kngk = inParam.T107_ksn3ngy.Gnkshkyk_hnnn_htsyokh_kngk
                    t107_ksn3ngy01.Gnkshkyk_mshkyk_zndk_kngk = inParam.T107_ksn3ngy.Gnkshkyk_mshkyk_zndk_kngk
                    '取込日付,取込ユーザー
                    t107_ksn3ngy01.Sishksn_date = inParam.T107_ksn3ngy.Sishksn_date
                    t107_ksn3ngy01.Sishksnusr_mei = inParam.T107_ksn3ngy.Sishksnusr_mei

                    ' Change tracking sends an UPDATE for the assigned columns whose values
                    ' differ. If every value matches the stored row, no statement is sent and the
                    ' operation log is empty.
                    dc.SubmitChanges()
                    '11.8.	エラーログの書き方を参照
                    _logger.WriteOperaLog(methodName, sw.GetLog(), _formId)
                End Using

            Catch ex As Exception
                ' A missing row, a duplicate key and a database error all end here and are
                ' rethrown as the same code.
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        '===================================================================================
        ' Method : DeleteT107ksn3ngy01
        '
        ' Function : 事前計算全件削除
        '
        ' 引数 :  なし
        '               
        ' 備考 :
        '===================================================================================

        Public Sub DeleteT107ksn3ngy01()
            'Logger初期化
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' Removes every row of T107_ksn3ngy inside the caller's transaction.
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' Bound to the caller's connection and transaction, so the whole delete can still
                ' be rolled back until the caller commits.
                Dim dc As New BRADataContext(_dbTransaction.Connection)
                dc.Transaction = _dbTransaction

                Using sw As OutputWriter = New OutputWriter()
                    dc.Log = sw

                    ' Loads every row into memory first, because DeleteAllOnSubmit needs tracked
                    ' entities. The cost grows with the table size.
                    Dim t107_ksn3ngy_lst As List(Of T107_ksn3ngy) = (From q In dc.T107_ksn3ngy
                                                            Select q).ToList()
                    ' Queues one delete per loaded row. If the table is empty, nothing is queued.
                    dc.T107_ksn3ngy.DeleteAllOnSubmit(t107_ksn3ngy_lst)

                    ' Issues the queued DELETE statements, one per row. With an empty table it
                    ' does nothing and succeeds.
                    dc.SubmitChanges()
                    '11.8.	エラーログの書き方を参照
                    _logger.WriteOperaLog(methodName, sw.GetLog(), _formId)
                End Using

            Catch ex As Exception
                ' If one delete fails, the rows already deleted remain pending in the transaction;
                ' the caller's rollback undoes them.
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

    End Class
End Namespace
