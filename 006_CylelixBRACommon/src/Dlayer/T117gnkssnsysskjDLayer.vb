' Reads and writes rows of the T117_gnkssnsysskj table through a BRADataContext using the LINQ to
' SQL style API (InsertOnSubmit, SubmitChanges, Log). The read method builds its context from
' DBConnection.GetConnection. Insert, delete and update each build a fresh context on the
' connection of the transaction given to the constructor and enlist in it, so their changes commit
' or roll back with the caller's transaction. Every method logs METHOD_START and METHOD_END. Write
' methods capture their generated SQL in an OutputWriter and record it as an operation log tagged
' with the form id, and any failure is logged and rethrown as a BRASystemException with code
' ZZM499E.
Imports System.Data.SQLite
Imports System.Reflection
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean
Imports System.Linq.Expressions
Namespace Dlayer
Public Class T117gnkssnsysskjDLayer
    ''' <summary>
    ''' The logger is named after the declaring type, so every log line from these methods carries
    ''' this class name.
    ''' </summary>
    Dim _logger As BRALogger = New BRALogger(MethodBase.GetCurrentMethod().DeclaringType.Name)
    ''' <summary>
    ''' Used only as the tag passed to WriteOperaLog, linking the recorded SQL to the calling form.
    ''' </summary>
    Dim _formId As String = ""

    '2019/6/13 追加（S）
    ''' <summary>
    ''' データベーストランザクション
    ''' </summary>
    ''' <remarks></remarks>
    Private _dbTransaction As SQLiteTransaction
    '2019/6/13 追加（E）

    Public Sub New(ByVal formId As String, ByVal sqliteTransaction As SQLite.SQLiteTransaction)  '2019/6/13 ADD

        ' The write methods read the connection from this transaction, so a Nothing transaction
        ' makes each of them fail and surface as ZZM499E; the select method does not use it.
        _formId = formId

        '2019/6/13 追加（S）
        _dbTransaction = sqliteTransaction
        '2019/6/13 追加（E）
    End Sub

    ''' <summary>
    ''' Returns every row ordered by Sysskj_date ascending, wrapped in the out-parameter object.
    ''' </summary>
    Public Function SelectT117gnkssnsysskj01List() As T117gnkssnsysskjDLayer_SelectT117gnkssnsysskj01ListOut

        Dim methodName As String = MethodBase.GetCurrentMethod().Name
        Dim outparam As New T117gnkssnsysskjDLayer_SelectT117gnkssnsysskj01ListOut

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            Dim context As BRADataContext
            ' This context is built from DBConnection.GetConnection and is not given the stored
            ' transaction.
            context = New BRADataContext(DBConnection.GetConnection)
            '2019/6/13 修正（S）

            Dim t117_gnkssnsysskj As IQueryable(Of T117_gnkssnsysskj) = context.T117_gnkssnsysskj.OrderBy(Function(gnkssnsysskj) gnkssnsysskj.Sysskj_date).Select(Function(gnkssnsysskj) gnkssnsysskj)

            ' ToList runs the query and materialises all rows; an empty table yields an empty list
            ' rather than Nothing.
            Dim list As List(Of T117_gnkssnsysskj) = t117_gnkssnsysskj.ToList()
            outparam.T117_gnkssnsysskjlist = list

            '2019/6/13 修正（E）

            Return outparam

        Catch ex As Exception
            ' The original exception is only logged; the thrown BRASystemException carries the
            ' code but not the cause.
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            ' The Finally block writes METHOD_END whether the method returns or throws.
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try

    End Function

    ''' <summary>
    ''' Queues the entity supplied in inParam and submits it as a single insert inside the stored
    ''' transaction.
    ''' </summary>
    Public Sub InsertT117gnkssnsysskj(ByVal inParam As T117gnkssnsysskjDLayer_InsertT117gnkssnsysskjIn)
        Dim methodName As String = MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
            'データコンテキスト作成
            Dim context As BRADataContext = New BRADataContext(DirectCast(_dbTransaction, SQLiteTransactionBase).Connection)

            ' Without this assignment the context's commands would not enlist in the caller's
            ' transaction, so the caller's commit or rollback would not cover them.
            context.Transaction = _dbTransaction    '2019/6/13 追加

            Using writer As New OutputWriter()
                ' Routes the SQL text the context generates into the writer so it can be written
                ' to the operation log after the submit.
                context.Log = writer

                context.T117_gnkssnsysskj.InsertOnSubmit(inParam.T117_gnkssnsysskj)
                ' A constraint failure such as a duplicate key raises here and ends up as ZZM499E;
                ' the operation log below is then skipped.
                context.SubmitChanges()

                _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)
            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes every row whose Trk_no equals inParam.Trk_no; no matching rows means nothing is
    ''' deleted and no error occurs.
    ''' </summary>
    Public Sub DeleteT117gnkssnsysskj01(ByVal inParam As T117gnkssnsysskjDLayer_DeleteT117gnkssnsysskj01In)
        Dim methodName As String = MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
            'データコンテキスト作成
            Dim context As BRADataContext = New BRADataContext(DirectCast(_dbTransaction, SQLiteTransactionBase).Connection)

            context.Transaction = _dbTransaction    '2019/6/13 追加

            Using writer As New OutputWriter()
                context.Log = writer

                ' Matching rows are first loaded into memory and then each is queued for deletion.
                ' For example, three rows with Trk_no 5 become three delete commands at
                ' SubmitChanges.
                context.T117_gnkssnsysskj.DeleteAllOnSubmit(context.T117_gnkssnsysskj.Where(Function(q) q.Trk_no = inParam.Trk_no).Select(Function(q) q).ToList())
                context.SubmitChanges()

                _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)
            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

    '2015/2/16 追加（S）
    ''' <summary>
    ''' 汎用取込ｼｽﾃﾑ集計ﾃｰﾌﾞﾙ　全件削除処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub DeleteT117gnkssnsysskj02()
        ' Clears the whole table inside the stored transaction, so a rollback by the caller
        ' restores the rows.
        Dim methodName As String = MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
            'データコンテキスト作成
            Dim context As BRADataContext = New BRADataContext(DirectCast(_dbTransaction, SQLiteTransactionBase).Connection)

            context.Transaction = _dbTransaction

            Using writer As New OutputWriter()
                context.Log = writer

                ' The entire table is read into memory before deletion, so cost grows with table
                ' size, and each row gets its own delete command.
                context.T117_gnkssnsysskj.DeleteAllOnSubmit(context.T117_gnkssnsysskj.Select(Function(q) q).ToList())
                context.SubmitChanges()

                _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)
            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub
    '2015/2/16 追加（E）

    Public Sub UpdateT117_gnkssnsysskj(ByVal target As T117_gnkssnsysskj)
        ' The update method takes the full row in target and copies its values onto the stored row
        ' with the same key.
        Dim methodName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
        ' Unlike the other methods, METHOD_START is written before the Try block, while METHOD_END
        ' is still written in Finally.
        _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
        'データコンテキスト作成
        Try
            ' Here the context is disposed by Using once the update finishes.
            Using context As BRADataContext = New BRADataContext(CType(_dbTransaction, SQLiteTransactionBase).Connection)
                context.Transaction = _dbTransaction
                Using writer As OutputWriter = New OutputWriter

                    context.Log = writer

                    ' The row is located by Sysskj_date, Sysskj_kbn and Trk_no. If no row matches,
                    ' toUpdate is Nothing and the next line throws; if more than one matches,
                    ' SingleOrDefault throws. Either way the result is ZZM499E.
                    Dim toUpdate As T117_gnkssnsysskj = context.T117_gnkssnsysskj.SingleOrDefault(Function(q) q.Sysskj_date = target.Sysskj_date AndAlso q.Sysskj_kbn = target.Sysskj_kbn AndAlso q.Trk_no = target.Trk_no)
                    ' The key columns used in the lookup are reassigned with identical values, so
                    ' change tracking sees no difference for them.
                    toUpdate.Sysskj_date = target.Sysskj_date
                    toUpdate.Sysskj_kbn = target.Sysskj_kbn
                    toUpdate.Kmk_cd = target.Kmk_cd
                    toUpdate.Hj_kmk_cd = target.Hj_kmk_cd
                    toUpdate.Kmk_mei = target.Kmk_mei
                    toUpdate.Hj_kmk_mei = target.Hj_kmk_mei
                    toUpdate.Gnkshkyk_ssn_mei = target.Gnkshkyk_ssn_mei
                    toUpdate.Gngo_cd = target.Gngo_cd
                    toUpdate.Gngo_mei = target.Gngo_mei
                    toUpdate.Ssn_shtk_yy = target.Ssn_shtk_yy
                    toUpdate.Ssn_shtk_mm = target.Ssn_shtk_mm
                    toUpdate.Mnsk_su = target.Mnsk_su
                    toUpdate.Shtk_kngk = target.Shtk_kngk
                    toUpdate.Shtk_kkst_kngk = target.Shtk_kkst_kngk
                    toUpdate.Shkyk_hoh_flg = target.Shkyk_hoh_flg
                    toUpdate.Shkyk_hoh_mei = target.Shkyk_hoh_mei
                    toUpdate.Znzon_wrai_su = target.Znzon_wrai_su
                    toUpdate.Shkyk_kis_kngk = target.Shkyk_kis_kngk
                    toUpdate.Ksh_mishkyak_kngk = target.Ksh_mishkyak_kngk
                    toUpdate.Ksh_mishkyak_kkst_kngk = target.Ksh_mishkyak_kkst_kngk
                    toUpdate.Tiy_nen_su = target.Tiy_nen_su
                    toUpdate.Kkst_tiy_nen_su = target.Kkst_tiy_nen_su
                    toUpdate.Shkyak_rts_su = target.Shkyak_rts_su
                    toUpdate.Hnnch_shkyk_kkn_mm = target.Hnnch_shkyk_kkn_mm
                    toUpdate.Hnnbn_fts_shkyk_kngk = target.Hnnbn_fts_shkyk_kngk
                    toUpdate.Wrmsh_tkbt_shkyk_kngk = target.Wrmsh_tkbt_shkyk_kngk
                    toUpdate.Hnnbn_shkyk_gk_kngk = target.Hnnbn_shkyk_gk_kngk
                    toUpdate.Seny_wr_su = target.Seny_wr_su
                    toUpdate.Hnnn_htsykh_snny_kngk = target.Hnnn_htsykh_snny_kngk
                    toUpdate.Kmt_mshkyk_zndk_kngk = target.Kmt_mshkyk_zndk_kngk
                    toUpdate.Tky_mei = target.Tky_mei
                    toUpdate.Jkyk_bikyk_flg = target.Jkyk_bikyk_flg
                    toUpdate.Jkyk_bikyk_mei = target.Jkyk_bikyk_mei
                    toUpdate.Nyryk_nend_date = target.Nyryk_nend_date
                    ' Change tracking sends only the columns whose values actually differ from the
                    ' loaded row in the UPDATE statement.
                    toUpdate.Trk_no = target.Trk_no
                    '2014/7/4 追加（S）
                    toUpdate.Hsh_rts_su = target.Hsh_rts_su
                    '2014/7/4 追加（E）
                    toUpdate.Shkyk_hsho_kngk = target.Shkyk_hsho_kngk       '2019/5/30 ADD
                    ' Any column not copied in this list keeps its stored value, so a new table
                    ' column must be added here to become updatable.
                    toUpdate.Kit_shtk_kngk = target.Kit_shtk_kngk   '2020/01/20 ADD
                    toUpdate.Kaitei_shutoku_nyuryoku_flag = target.Kaitei_shutoku_nyuryoku_flag '2020/02/06 追加

                    '2020/4/2 Add（S）
                    toUpdate.Kit_shkyak_rts_su = target.Kit_shkyak_rts_su
                    toUpdate.Chsemae_hsho_kngk = target.Chsemae_hsho_kngk
                    toUpdate.Chsego_hsho_kngk = target.Chsego_hsho_kngk
                    '2020/4/2 Add（E）
                    toUpdate.Trth_kkst_sntk_flg = target.Trth_kkst_sntk_flg
                    toUpdate.Shhnkn_sists_sntk_flg = target.Shhnkn_sists_sntk_flg
                    '2022/01/26　新規給付対応　ADD　START
                    toUpdate.Shgk_hsho_ssn_tkri_sntk_flg = target.Shgk_hsho_ssn_tkri_sntk_flg
                    '2022/01/26　新規給付対応　ADD　END

                    '2022/07/06 給付番号追加改修 追加 START
                    toUpdate.Gysh_bnr_cd = target.Gysh_bnr_cd
                    '2022/07/06 給付番号追加改修 追加 END

                    '2024/10/02 完了対応　追加　START
                    toUpdate.Swk_trk_umu_kbn = target.Swk_trk_umu_kbn
                    '2024/10/02 完了対応　追加　END

                    '2024/11/25 添書パターン追加対応　追加　START
                    toUpdate.Tky_hyz = target.Tky_hyz
                    '2024/11/25 添書パターン追加対応　追加　END

                    '2025/01/24　改元対応　追加　START
                    toUpdate.Shkyk_jyt_kbn = target.Shkyk_jyt_kbn
                    '2025/01/24　改元対応　追加　END

                    '2025/04/07　摘要50字対応　追加　START
                    toUpdate.Shse_cnt = target.Shse_cnt
                    '2025/04/07　摘要50字対応　追加　END

                    '2025/12/8　支給決定月・支給決定者表示機能　追加　START
                    toUpdate.Sishksn_date = target.Sishksn_date
                    ' This is the last column copied. SubmitChanges then writes all the changed
                    ' columns in one statement within the stored transaction.
                    toUpdate.Sishksnusr_mei = target.Sishksnusr_mei
                    '2025/12/8　支給決定月・支給決定者表示機能　追加　END

                    context.SubmitChanges()
                    ' The captured SQL is logged only after a successful submit; a failed submit
                    ' skips this line.
                    _logger.WriteOperaLog(methodName, writer.GetLog, _formId)
                End Using
            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            ' Unlike the other methods, this one passes the original exception to
            ' BRASystemException, so callers can inspect the cause.
            Throw New BRASystemException("ZZM499E", ex, Nothing)
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub
End Class
End Namespace
