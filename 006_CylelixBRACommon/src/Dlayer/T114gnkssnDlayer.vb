' Reads and writes rows of the T114_gnkssn table through a LINQ to SQL data context built for each
' call. The select methods open their context on DBConnection.GetConnection and return
' materialized lists wrapped in output objects. The update, insert and delete methods bind their
' context to the SQLite transaction given to the constructor, so they run inside the caller's
' transaction, and commit or rollback is left to the caller. Every public method logs METHOD_START
' and METHOD_END, and turns any exception into an error log entry plus a BRASystemException with
' code ZZM499E.
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer

    ''' <summary>
    ''' T114_現年発生所得テーブル用のデータレイヤーです。
    ''' </summary>    
    Public Class T114gnkssnDlayer
        'ロガー
        Dim _logger As New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)
        ''' <summary>
        ''' Passed with the captured SQL to WriteOperaLog, so each write in the operation log is
        ''' tied to the screen that built this instance.
        ''' </summary>
        Dim _formId As String = ""
        ''' <summary>
        ''' Supplies both the connection and the transaction for every write method; the select
        ''' methods never use it, so an instance built only for reading may get Nothing here.
        ''' </summary>
        Private _dbTransaction As SQLite.SQLiteTransaction

        ''' <summary>
        ''' Keeps the transaction without opening or checking it; if it is Nothing, a later write
        ''' fails at _dbTransaction.Connection inside its Try and surfaces as ZZM499E.
        ''' </summary>
        Public Sub New(ByVal formId As String, sqliteTransaction As SQLite.SQLiteTransaction)
            _formId = formId
            _dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' 現年発生所得の取得を行います
        ''' </summary>
        ''' <returns>現年発生所得一覧</returns>
        Public Function SelectT114gnkssn01List() As T114gnkssnDlayer_SelectT114gnkssn01ListOut

            ' The method name is read by reflection so the start, end and error log lines carry
            ' the right name without hard-coded strings.
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim ret As New T114gnkssnDlayer_SelectT114gnkssn01ListOut
            Try

                _logger.WriteInfoLog(methodName, "METHOD_START")

                ' This context is not given _dbTransaction, so reads are not enlisted in the
                ' transaction used by the write methods.
                Dim bc As New BRADataContext(DBConnection.GetConnection)
                ' No Where or Order By, so every row comes back in whatever order the database
                ' returns; ToList runs the query now, before the context goes out of scope.
                Dim result = (From gnkssn In bc.T114_gnkssn
                              Select gnkssn).ToList
                ret.T114_gnkssnlist = result

                Return ret


            Catch ex As Exception
                ' Any failure, from the connection or the query, is logged with the original
                ' exception and replaced by a BRASystemException that carries only the code
                ' ZZM499E.
                _logger.WriteErrorLog(methodName, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")

            Finally

                ' Finally runs after the Return as well as after the throw, so METHOD_END is
                ' logged on both paths.
                _logger.WriteInfoLog(methodName, "METHOD_END")

            End Try

        End Function

        ''' <summary>
        ''' 現年発生所得の取得を行います
        ''' </summary>
        ''' <returns>現年発生所得一覧</returns>
        Public Function SelectT114gnkssn02List(ByVal inParam As T114gnkssnDLayer_SelectT114gnkssn02ListIn) As T114gnkssnDLayer_SelectT114gnkssn02ListOut

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim ret As New T114gnkssnDLayer_SelectT114gnkssn02ListOut
            Try

                _logger.WriteInfoLog(methodName, "METHOD_START")

                Dim bc As New BRADataContext(DBConnection.GetConnection)
                ' Keeps only rows whose Kmk_cd equals the given one, sorted by Trk_no ascending;
                ' with no match the result is an empty list, not Nothing, because ToList always
                ' builds a list.
                Dim result = (From gnkssn In bc.T114_gnkssn
                              Where gnkssn.Kmk_cd = inParam.Kmk_cd
                              Order By gnkssn.Trk_no
                              Select gnkssn).ToList
                ret.T114_gnkssnlist = result

                Return ret


            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")

            Finally

                _logger.WriteInfoLog(methodName, "METHOD_END")

            End Try

        End Function


        ''' <summary>
        ''' 現年発生所得の更新を行います
        ''' </summary>
        Public Sub UpdateT114gnkssn(ByVal inParam As T114gnkssnDLayer_UpdateT114gnkssnIn)

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Try

                _logger.WriteInfoLog(methodName, "METHOD_START")

                ' The context shares the caller's connection and is attached to its transaction,
                ' so SubmitChanges below writes inside that transaction without committing it.
                Dim bc As New BRADataContext(_dbTransaction.Connection)
                bc.Transaction = _dbTransaction
                ' OutputWriter collects the SQL text that the context writes to its Log during
                ' SubmitChanges, and the Using block disposes it when the block ends, whether it
                ' succeeds or fails.
                Using writer As New OutputWriter
                    bc.Log = writer
                    ' Trk_no is the lookup key. SingleOrDefault throws if more than one row
                    ' matches, and returns Nothing if none does, so the first assignment below
                    ' then throws and the caller gets ZZM499E.
                    Dim q = (From row In bc.T114_gnkssn
                             Where row.Trk_no = inParam.T114_gnkssn.Trk_no).SingleOrDefault

                    ' Every listed column is copied from the input entity onto the tracked row,
                    ' and Trk_no itself is never changed; the context works out the UPDATE from
                    ' what differs from the loaded values.
                    q.Kmk_cd = inParam.T114_gnkssn.Kmk_cd
                    q.Hj_kmk_cd = inParam.T114_gnkssn.Hj_kmk_cd
                    q.Kmk_mei = inParam.T114_gnkssn.Kmk_mei
                    q.Hj_kmk_mei = inParam.T114_gnkssn.Hj_kmk_mei
                    q.Gnkshkyk_ssn_mei = inParam.T114_gnkssn.Gnkshkyk_ssn_mei
                    q.Gngo_cd = inParam.T114_gnkssn.Gngo_cd
                    q.Ssn_shtk_yy = inParam.T114_gnkssn.Ssn_shtk_yy
                    q.Ssn_shtk_mm = inParam.T114_gnkssn.Ssn_shtk_mm
                    q.Mnsk_su = inParam.T114_gnkssn.Mnsk_su
                    q.Shtk_kngk = inParam.T114_gnkssn.Shtk_kngk
                    q.Shtk_kkst_kngk = inParam.T114_gnkssn.Shtk_kkst_kngk
                    q.Shkyk_hoh_flg = inParam.T114_gnkssn.Shkyk_hoh_flg
                    q.Znzon_wrai_su = inParam.T114_gnkssn.Znzon_wrai_su
                    q.Shkyk_kis_kngk = inParam.T114_gnkssn.Shkyk_kis_kngk
                    q.Ksh_mishkyak_kngk = inParam.T114_gnkssn.Ksh_mishkyak_kngk
                    q.Ksh_mishkyak_kkst_kngk = inParam.T114_gnkssn.Ksh_mishkyak_kkst_kngk
                    q.Tiy_nen_su = inParam.T114_gnkssn.Tiy_nen_su
                    q.Kkst_tiy_nen_su = inParam.T114_gnkssn.Kkst_tiy_nen_su
                    q.Shkyak_rts_su = inParam.T114_gnkssn.Shkyak_rts_su
                    q.Hnnch_shkyk_kkn_mm = inParam.T114_gnkssn.Hnnch_shkyk_kkn_mm
                    q.Hnnbn_fts_shkyk_kngk = inParam.T114_gnkssn.Hnnbn_fts_shkyk_kngk
                    q.Wrmsh_tkbt_shkyk_kngk = inParam.T114_gnkssn.Wrmsh_tkbt_shkyk_kngk
                    q.Hnnbn_shkyk_gk_kngk = inParam.T114_gnkssn.Hnnbn_shkyk_gk_kngk
                    q.Seny_wr_su = inParam.T114_gnkssn.Seny_wr_su
                    q.Hnnn_htsykh_snny_kngk = inParam.T114_gnkssn.Hnnn_htsykh_snny_kngk
                    q.Kmt_mshkyk_zndk_kngk = inParam.T114_gnkssn.Kmt_mshkyk_zndk_kngk
                    q.Tky_mei = inParam.T114_gnkssn.Tky_mei
                    q.Jkyk_bikyk_flg = inParam.T114_gnkssn.Jkyk_bikyk_flg
                    q.Nyryk_nend_date = inParam.T114_gnkssn.Nyryk_nend_date
                    q.Hsh_rts_su = inParam.T114_gnkssn.Hsh_rts_su
                    q.Shkyk_hsho_kngk = inParam.T114_gnkssn.Shkyk_hsho_kngk
                    q.Kit_shtk_kngk = inParam.T114_gnkssn.Kit_shtk_kngk
                    q.Kaitei_shutoku_nyuryoku_flag = inParam.T114_gnkssn.Kaitei_shutoku_nyuryoku_flag
                    q.Kit_shkyak_rts_su = inParam.T114_gnkssn.Kit_shkyak_rts_su
                    q.Chsemae_hsho_kngk = inParam.T114_gnkssn.Chsemae_hsho_kngk
                    q.Chsego_hsho_kngk = inParam.T114_gnkssn.Chsego_hsho_kngk
                    q.Shhnkn_sists_sntk_flg = inParam.T114_gnkssn.Shhnkn_sists_sntk_flg
                    q.Shgk_hsho_ssn_tkri_sntk_flg = inParam.T114_gnkssn.Shgk_hsho_ssn_tkri_sntk_flg
                    q.Gysh_bnr_cd = inParam.T114_gnkssn.Gysh_bnr_cd
                    q.Swk_trk_umu_kbn = inParam.T114_gnkssn.Swk_trk_umu_kbn
                    q.Tky_hyz = inParam.T114_gnkssn.Tky_hyz
                    q.Sishksn_date = inParam.T114_gnkssn.Sishksn_date
                    q.Sishksnusr_mei = inParam.T114_gnkssn.Sishksnusr_mei
                    q.Trth_kkst_sntk_flg = inParam.T114_gnkssn.Trth_kkst_sntk_flg
                    q.Shkyk_jyt_kbn = inParam.T114_gnkssn.Shkyk_jyt_kbn
                    ' Sends the pending UPDATE through the caller's transaction; it only becomes
                    ' permanent when the caller commits.
                    bc.SubmitChanges()
                    ' Written only after SubmitChanges returns, so a failed write leaves an error
                    ' log entry but no operation log entry.
                    _logger.WriteOperaLog(methodName, writer.GetLog, _formId)
                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")

            Finally

                _logger.WriteInfoLog(methodName, "METHOD_END")

            End Try

        End Sub


        ''' <summary>
        ''' INSERT処理
        ''' </summary>
        Public Sub InsertT114gnkssn(inParam As T114gnkssnDLayer_InsertT114gnkssnIn)

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START")
                Dim bc As New BRADataContext(_dbTransaction.Connection)
                bc.Transaction = _dbTransaction
                Using writer As New OutputWriter
                    bc.Log = writer

                    ' The entity from the input is inserted as given, with no defaults filled in;
                    ' a key clash or constraint error shows up at SubmitChanges and ends as
                    ' ZZM499E.
                    bc.T114_gnkssn.InsertOnSubmit(inParam.T114_gnkssn)
                    bc.SubmitChanges()
                    _logger.WriteOperaLog(methodName, writer.GetLog, _formId)
                End Using
            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")

            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END")
            End Try
        End Sub

        ''' <summary>
        ''' 現年発生所得の取得を行います
        ''' </summary>
        ''' <returns>現年発生所得一覧</returns>
        Public Function SelectT114gnkssn03List(ByVal inParam As T114gnkssnDLayer_SelectT114gnkssn03ListIn) As T114gnkssnDLayer_SelectT114gnkssn03ListOut

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim ret As New T114gnkssnDLayer_SelectT114gnkssn03ListOut
            Try

                _logger.WriteInfoLog(methodName, "METHOD_START")

                Dim bc As New BRADataContext(DBConnection.GetConnection)
                ' Both conditions must hold: Swk_trk_umu_kbn differs from the given value, and
                ' Hnnbn_shkyk_gk_kngk is strictly greater. For example, with a limit of 0, rows
                ' with an amount of 0 are left out and rows with 1 or more are kept.
                Dim result = (From gnkssn In bc.T114_gnkssn
                              Where (gnkssn.Swk_trk_umu_kbn <> inParam.Swk_trk_umu_kbn) _
                              AndAlso (gnkssn.Hnnbn_shkyk_gk_kngk > inParam.Hnnbn_shkyk_gk_kngk)
                              Order By gnkssn.Trk_no
                              Select gnkssn).ToList
                ret.T114_gnkssnlist = result

                Return ret


            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")

            Finally

                _logger.WriteInfoLog(methodName, "METHOD_END")

            End Try

        End Function

        ''' <summary>
        ''' 現年発生所得の取得を行います
        ''' </summary>
        ''' <returns>現年発生所得一覧</returns>
        Public Function SelectT114gnkssn04List(ByVal inParam As T114gnkssnDLayer_SelectT114gnkssn04ListIn) As T114gnkssnDLayer_SelectT114gnkssn04ListOut

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim ret As New T114gnkssnDlayer_SelectT114gnkssn04ListOut
            Try

                _logger.WriteInfoLog(methodName, "METHOD_START")

                Dim bc As New BRADataContext(DBConnection.GetConnection)
                ' Both values must match exactly, and the matches are sorted by Trk_no ascending,
                ' like the other filtered selects.
                Dim result = (From gnkssn In bc.T114_gnkssn
                              Where (gnkssn.Shkyk_hoh_flg = inParam.Shkyk_hoh_flg) _
                              AndAlso (gnkssn.Hnnbn_fts_shkyk_kngk = inParam.Hnnbn_fts_shkyk_kngk)
                              Order By gnkssn.Trk_no
                              Select gnkssn).ToList
                ret.T114_gnkssnlist = result

                Return ret


            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")

            Finally

                _logger.WriteInfoLog(methodName, "METHOD_END")

            End Try

        End Function
        ''' <summary>
        ''' DELETE処理
        ''' </summary>
        Public Sub DeleteT114gnkssn01(inParam As T114gnkssnDlayer_DeleteT114gnkssn01In)

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Try

                _logger.WriteInfoLog(methodName, "METHOD_START")

                Dim bc As New BRADataContext(_dbTransaction.Connection)
                bc.Transaction = _dbTransaction

                Using writer As New OutputWriter
                    bc.Log = writer
                    ' Finds the row by Trk_no with SingleOrDefault. With no match, Nothing is
                    ' passed to DeleteOnSubmit, which throws, so the caller gets ZZM499E instead
                    ' of a silent no-op.
                    bc.T114_gnkssn.DeleteOnSubmit((From q In bc.T114_gnkssn Where q.Trk_no = inParam.trk_no).SingleOrDefault)
                    bc.SubmitChanges()
                    _logger.WriteOperaLog(methodName, writer.GetLog, _formId)
                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")

            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END")
            End Try

        End Sub
        ''' <summary>
        ''' DELETE処理
        ''' </summary>
        Public Sub DeleteT114gnkssn02()

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Try

                _logger.WriteInfoLog(methodName, "METHOD_START")

                Dim bc As New BRADataContext(_dbTransaction.Connection)
                bc.Transaction = _dbTransaction

                Using writer As New OutputWriter
                    bc.Log = writer
                    ' Loads every row into memory and marks each one for deletion, so
                    ' SubmitChanges issues one DELETE per row; on an empty table nothing is sent
                    ' and the operation log is still written.
                    bc.T114_gnkssn.DeleteAllOnSubmit((From q In bc.T114_gnkssn).ToList())
                    bc.SubmitChanges()
                    _logger.WriteOperaLog(methodName, writer.GetLog, _formId)
                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")

            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END")
            End Try

        End Sub
    End Class
End Namespace
