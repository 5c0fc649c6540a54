' Reads and writes the T100_asnkst table through a BRADataContext, with single rows matched on
' Kssnsh_skbt_kbn. The two select methods build their context on DBConnection.GetConnection and do
' not attach the stored transaction. Insert, update and full delete build theirs on the connection
' of the SQLiteTransaction passed to the constructor and submit inside it, so commit or rollback
' stays with the caller that owns that transaction. Each method writes METHOD_START and METHOD_END
' info logs around its work and rethrows any failure as BRASystemException with code ZZM499E. The
' write methods also pass the SQL captured by an OutputWriter to the operation log, together with
' the form ID.
Imports System.Data.SQLite
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer

    ''' <summary>
    '''  T100asnkstDLayer クラス
    ''' </summary>
    Public Class T100asnkstDLayer
        ''' <summary>BRALoggerクラス</summary>
        Private _logger As New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)
        ''' <summary>処理ID</summary>
        Private _formId As String = ""

        ''' <summary>SQLiteトランザクションクラス</summary>
        Private _dbTransaction As SQLiteTransaction

        ''' <summary>
        '''  コンストラクタ
        ''' </summary>
        ''' <param name="formId">処理ID</param>
        ''' <param name="sqliteTransaction">SQLiteトランザクションクラス</param>
        Public Sub New(formId As String, sqliteTransaction As SQLiteTransaction)
            ' Used only in the operation log entries written after each insert, update or delete.
            _formId = formId
            ' The select methods never read this field, but every write method reads its
            ' Connection, so Nothing here makes the first write fail and end as ZZM499E.
            _dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        '''  T100asnkstテーブルを全検索する
        ''' </summary>
        ''' <returns>
        ''' T100asnkstDLayer_SelectT100asnkst01ListOutクラス
        ''' </returns>
        Public Function SelectT100asnkst01List() As T100asnkstDLayer_SelectT100asnkst01ListOut
            '-----------------------------
            '開始ログ出力
            '-----------------------------
            Dim lMethodName As String
            ' Taken before the Try so that the Catch and Finally blocks log under the same method
            ' name.
            lMethodName = System.Reflection.MethodBase.GetCurrentMethod().Name

            Dim lOutParam As New T100asnkstDLayer_SelectT100asnkst01ListOut
            ' The Return inside the Try still runs the Finally block, so METHOD_END is logged both
            ' after a result is built and after an exception.
            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                ' The query runs on this connection, not on _dbTransaction, so it is not enlisted
                ' in the stored transaction.
                Dim ctx As New BRADataContext(DBConnection.GetConnection)

                ' ToList runs the query at once and loads the whole table into memory; an empty
                ' table gives an empty list rather than Nothing.
                Dim lT100asnkst As List(Of T100_asnkst) = (From asnkst In ctx.T100_asnkst
                                                           Select asnkst).ToList
                lOutParam.T100_asnkstlist = lT100asnkst

                Return lOutParam
            Catch ex As Exception
                ' The original exception reaches only the error log, and callers receive a new
                ' BRASystemException carrying code ZZM499E.
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                '-----------------------------
                '終了ログ出力
                '-----------------------------
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        '''  決算書識別区分に対するT100asnkstテーブルを検索する
        ''' </summary>
        ''' <param name="inParam">T100asnkstDLayer_SelectT100asnkstInクラス</param>
        ''' <returns>
        ''' T100asnkstDLayer_SelectT100asnkstOutクラス
        ''' </returns>
        Public Function SelectT100asnkst(inParam As T100asnkstDLayer_SelectT100asnkstIn) As T100asnkstDLayer_SelectT100asnkstOut
            '-----------------------------
            '開始ログ出力
            '-----------------------------
            Dim lMethodName As String
            lMethodName = System.Reflection.MethodBase.GetCurrentMethod().Name

            Dim lOutParam As New T100asnkstDLayer_SelectT100asnkstOut
            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)

                Dim ctx As New BRADataContext(DBConnection.GetConnection)
                ' SingleOrDefault returns Nothing when no row has this Kssnsh_skbt_kbn and throws
                ' when more than one does; the Catch turns that into ZZM499E, so callers must
                ' check T100_asnkst for Nothing.
                Dim lT100asnkst As T100_asnkst = (From asnkst In ctx.T100_asnkst
                                                  Where asnkst.Kssnsh_skbt_kbn = inParam.Kssnsh_skbt_kbn
                                                  Select asnkst).SingleOrDefault
                lOutParam.T100_asnkst = lT100asnkst
                Return lOutParam
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                '-----------------------------
                '終了ログ出力
                '-----------------------------
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        '''  T100asnkstテーブルに挿入する
        ''' </summary>
        ''' <param name="inParam">T100asnkstDLayer_InsertT100asnkstInクラス</param>
        Public Sub InsertT100asnkst(inParam As T100asnkstDLayer_InsertT100asnkstIn)
            '-----------------------------
            '開始ログ出力
            '-----------------------------
            Dim lMethodName As String
            lMethodName = System.Reflection.MethodBase.GetCurrentMethod().Name

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                ' The context is built on the transaction's connection and then given the
                ' transaction, so SubmitChanges runs inside the caller's transaction and does not
                ' commit on its own.
                Dim ctx As New BRADataContext(_dbTransaction.Connection)
                ctx.Transaction = _dbTransaction

                Using writer As New OutputWriter
                    ' The context log is routed into the writer so that the SQL generated by
                    ' SubmitChanges is captured and can later be read with GetLog.
                    ctx.Log = writer
                    ' The entity is queued exactly as supplied, and any database error raised by
                    ' SubmitChanges is reported as ZZM499E.
                    ctx.T100_asnkst.InsertOnSubmit(inParam.T100_asnkst)
                    ctx.SubmitChanges()

                    ' This line runs only after SubmitChanges succeeds, so a failed write leaves
                    ' no operation log entry from this method.
                    _logger.WriteOperaLog(lMethodName, writer.GetLog, _formId)
                End Using
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                '-----------------------------
                '終了ログ出力
                '-----------------------------
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        ''' <summary>
        '''  T100asnkstテーブルを更新する
        ''' </summary>
        ''' <param name="inParam">T100asnkstDLayer_UpdateT100asnkstInクラス</param>
        Public Sub UpdateT100asnkst(inParam As T100asnkstDLayer_UpdateT100asnkstIn)
            '-----------------------------
            '開始ログ出力
            '-----------------------------
            Dim lMethodName As String
            lMethodName = System.Reflection.MethodBase.GetCurrentMethod().Name

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)

                Dim ctx As New BRADataContext(_dbTransaction.Connection)
                ctx.Transaction = _dbTransaction

                Using writer As New OutputWriter
                    ctx.Log = writer

                    ' The row is found by the key carried inside the input entity; if none
                    ' matches, lT100asnkst is Nothing and the first assignment below throws, which
                    ' ends as ZZM499E.
                    Dim lT100asnkst As T100_asnkst = (From q In ctx.T100_asnkst
                                                      Where q.Kssnsh_skbt_kbn = inParam.T100_asnkst.Kssnsh_skbt_kbn
                                                      Select q).SingleOrDefault()
                    ' Only the fields copied here change, and any column not listed keeps its
                    ' stored value, so a column must be added to this list before it can be
                    ' updated.
                    lT100asnkst.Aoir_shnkok_koj_kngk = inParam.T100_asnkst.Aoir_shnkok_koj_kngk
                    lT100asnkst.Gyosh_sntk_cd = inParam.T100_asnkst.Gyosh_sntk_cd
                    lT100asnkst.Koj_ksnj_flg = inParam.T100_asnkst.Koj_ksnj_flg
                    lT100asnkst.Kssnsh_te_fig = inParam.T100_asnkst.Kssnsh_te_fig
                    lT100asnkst.Kojkngk_te_flg = inParam.T100_asnkst.Kojkngk_te_flg
                    lT100asnkst.Jogn_kngk_sntk_kbn = inParam.T100_asnkst.Jogn_kngk_sntk_kbn
                    lT100asnkst.Ksn4men_prt_flg = inParam.T100_asnkst.Ksn4men_prt_flg
                    lT100asnkst.Aoir_seny_te_flg = inParam.T100_asnkst.Aoir_seny_te_flg
                    lT100asnkst.Inp_slct_flg = inParam.T100_asnkst.Inp_slct_flg
                    lT100asnkst.Etax_check_flg = inParam.T100_asnkst.Etax_check_flg
                    lT100asnkst.Sishksn_date = inParam.T100_asnkst.Sishksn_date
                    lT100asnkst.Sishksnusr_mei = inParam.T100_asnkst.Sishksnusr_mei
                    lT100asnkst.Sth_sgk_koj_kngk = inParam.T100_asnkst.Sth_sgk_koj_kngk
                    lT100asnkst.Sochihosagaku_kojogai_uriage = inParam.T100_asnkst.Sochihosagaku_kojogai_uriage
                    lT100asnkst.Sochihosagaku_kojogai_keihi = inParam.T100_asnkst.Sochihosagaku_kojogai_keihi
                    ' The context tracks the loaded row, so SubmitChanges sends an update for that
                    ' entity within the caller's transaction.
                    ctx.SubmitChanges()

                    _logger.WriteOperaLog(lMethodName, writer.GetLog, _formId)
                End Using
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                '-----------------------------
                '終了ログ出力
                '-----------------------------
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        ''' <summary>
        '''  T100asnkstテーブルを物理削除する
        ''' </summary>
        Public Sub DeleteT100asnkst01()
            '-----------------------------
            '開始ログ出力
            '-----------------------------
            Dim lMethodName As String
            lMethodName = System.Reflection.MethodBase.GetCurrentMethod().Name

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)

                Dim ctx As New BRADataContext(_dbTransaction.Connection)
                ctx.Transaction = _dbTransaction

                Using writer As New OutputWriter
                    ctx.Log = writer

                    ' Rows are loaded first because DeleteAllOnSubmit needs tracked entities; for
                    ' example, three rows produce three delete statements, and an empty table
                    ' leaves SubmitChanges with nothing to send.
                    Dim lT100asnkst As List(Of T100_asnkst) = (From q In ctx.T100_asnkst
                                                               Select q).ToList
                    ctx.T100_asnkst.DeleteAllOnSubmit(lT100asnkst)
                    ' No filter is applied, so every row in the table is deleted inside the
                    ' caller's transaction and can still be restored by a rollback until the
                    ' caller commits.
                    ctx.SubmitChanges()

                    _logger.WriteOperaLog(lMethodName, writer.GetLog, _formId)
                End Using
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                '-----------------------------
                '終了ログ出力
                '-----------------------------
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

    End Class
End Namespace
