' Gives read-all, keyed lookup, update, insert and delete-all access to the T207_snkknr table,
' with a row located by the pair Kaik_nend and Jgynusi_mei. The two reads get their connection
' from DBConnection.GetConnection. The three writes run on the SQLiteTransaction passed to the
' constructor, together with the form ID used in the operation log. UpdateT207snkknr finds the
' stored row by the key fields of the entity it receives and copies the other listed columns onto
' it. Committing is left to the owner of the transaction. Any failure is logged and rethrown as
' BRASystemException with ZZM499E.
Imports System.Reflection
Imports System.Data.Linq
Imports System.Data.Linq.SqlClient
Imports System.Data.SQLite
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer
    '================================================================================
    ' T207_snkknr(継承ブラウン情報ファイル)のデータレイヤクラス
    '================================================================================
    Public Class T207snkknrDLayer
        ' ロガー
        Private _logger As New BRALogger(MethodBase.GetCurrentMethod.DeclaringType.Name)
        ' 画面ID
        Private _formId As String = ""
        ' SQLiteトランザクション
        Private _dbTransaction As SQLiteTransaction

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="formId">画面ID</param>
        ''' <param name="sqliteTransaction">SQLiteTransaction</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal formId As String, ByVal sqliteTransaction As SQLiteTransaction)
            ' Neither argument is checked. A Nothing transaction makes only the write methods
            ' fail, because the two reads never touch it.
            _formId = formId
            _dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' T207_snkknrのデータを全件取得する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function SelectT207snkknr01List() As T207snkknrDLayer_SelectT207snkknr01ListOut
            Dim METHOD_NAME As String = MethodBase.GetCurrentMethod.Name
            Dim returnValue = New T207snkknrDLayer_SelectT207snkknr01ListOut
            Try
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START")
                ' Lookups use their own connection rather than _dbTransaction, so these reads run
                ' outside the transaction held for writes.
                Dim dbContext = New BRADataContext(DBConnection.GetConnection())
                ' The list is built inside the Try, so query errors turn into ZZM499E here. An
                ' empty table returns an empty list rather than Nothing.
                Dim T207_snkknrlist = (From snkknr In dbContext.T207_snkknr Select snkknr).ToList
                returnValue.T207_snkknrlist = T207_snkknrlist
                Return returnValue
            Catch ex As Exception
                _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")
            Finally
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END")
            End Try
        End Function


        ''' <summary>
        ''' T207_snkknrの行を取得する
        ''' </summary>
        ''' <param name="inParam"></param>
        ''' <returns>T207_snkknrの1行</returns>
        ''' <remarks></remarks>
        Public Function SelectT207snkknr(ByVal inParam As T207snkknrDlayer_SelectT207snkknrIn) _
            As T207snkknrDlayer_SelectT207snkknrOut

            Dim METHOD_NAME As String = MethodBase.GetCurrentMethod.Name
            Dim returnValue = New T207snkknrDlayer_SelectT207snkknrOut

            Try
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START")

                Dim dbContext = New BRADataContext(DBConnection.GetConnection())

                ' SingleOrDefault returns Nothing when no row has both key values, and throws when
                ' more than one does; the Catch reports that as ZZM499E. Callers must therefore
                ' check the returned T207_snkknr for Nothing. For example, a key pair matching one
                ' stored row yields that row, and a pair matching none yields Nothing.
                Dim T207_snkknr = (From snkknr In dbContext.T207_snkknr
                                   Where snkknr.Kaik_nend = inParam.Kaik_nend _
                                     AndAlso snkknr.Jgynusi_mei = inParam.Jgynusi_mei
                                   Select snkknr).SingleOrDefault

                returnValue.T207_snkknr = T207_snkknr
                Return returnValue
            Catch ex As Exception
                _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")
            Finally
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END")
            End Try
        End Function

        ''' <summary>
        ''' T207_snkknrの行を更新する
        ''' </summary>
        ''' <param name="inParam"></param>
        ''' <remarks></remarks>
        Public Sub UpdateT207snkknr(ByVal inParam As T207snkknrDlayer_UpdateT207snkknrIn)
            Dim METHOD_NAME As String = MethodBase.GetCurrentMethod.Name

            Try
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START")

                ' The update shares the caller's transaction connection, so the row it loads and
                ' the change it writes both happen inside that transaction.
                Dim dbContext = New BRADataContext(_dbTransaction.Connection())
                dbContext.Transaction = _dbTransaction

                Using writer = New OutputWriter()
                    dbContext.Log = writer

                    ' The entity loaded here is tracked by this context, so assigning its
                    ' properties below is what makes SubmitChanges produce an UPDATE. If no row
                    ' matches, T207_snkknr is Nothing and the first assignment throws, ending in
                    ' ZZM499E. More than one match throws in SingleOrDefault.
                    Dim T207_snkknr = (From q In dbContext.T207_snkknr
                                       Where q.Kaik_nend = inParam.T207_snkknr.Kaik_nend _
                                         AndAlso q.Jgynusi_mei = inParam.T207_snkknr.Jgynusi_mei
                                      Select q).SingleOrDefault

                    '-- T207_snkknrの更新
                    T207_snkknr.Kaik_nend_wrk        = inParam.T207_snkknr.Kaik_nend_wrk
                    ' Each listed column is overwritten from the input, even when the input holds
                    ' Nothing or an empty value, so the caller must pass a fully filled entity.
                    ' Kaik_nend and Jgynusi_mei are not copied and stay as the key, and columns
                    ' not listed keep their stored values.
                    T207_snkknr.Jgysho_mei           = inParam.T207_snkknr.Jgysho_mei
                    T207_snkknr.S_B_bnr_flg          = inParam.T207_snkknr.S_B_bnr_flg
                    T207_snkknr.Krks_flg             = inParam.T207_snkknr.Krks_flg
                    T207_snkknr.Jush_mei             = inParam.T207_snkknr.Jush_mei
                    T207_snkknr.Kysh_mei             = inParam.T207_snkknr.Kysh_mei
                    T207_snkknr.Znnn_krks_flg        = inParam.T207_snkknr.Znnn_krks_flg
                    T207_snkknr.Zrsh_ippn_mei        = inParam.T207_snkknr.Zrsh_ippn_mei
                    T207_snkknr.Zrsh_ippn_tel_no     = inParam.T207_snkknr.Zrsh_ippn_tel_no
                    T207_snkknr.Zrsh_fdsn_mei        = inParam.T207_snkknr.Zrsh_fdsn_mei
                    T207_snkknr.Zrsh_fdsn_tel_no     = inParam.T207_snkknr.Zrsh_fdsn_tel_no
                    T207_snkknr.Zrsh_ngy_mei         = inParam.T207_snkknr.Zrsh_ngy_mei
                    T207_snkknr.Zrsh_ngy_tel_no      = inParam.T207_snkknr.Zrsh_ngy_tel_no
                    T207_snkknr.Shtk_gk_bnrnzk_kngk  = inParam.T207_snkknr.Shtk_gk_bnrnzk_kngk
                    T207_snkknr.Shtk_gk_bnrfkm_kngk  = inParam.T207_snkknr.Shtk_gk_bnrfkm_kngk
                    T207_snkknr.Shme_dblchk_flg      = inParam.T207_snkknr.Shme_dblchk_flg
                    T207_snkknr.Aoir_sn_flg          = inParam.T207_snkknr.Aoir_sn_flg
                    T207_snkknr.Inp_slct_flg         = inParam.T207_snkknr.Inp_slct_flg
                    T207_snkknr.Yotei_nozei_flg      = inParam.T207_snkknr.Yotei_nozei_flg
                    T207_snkknr.Sishksn_date         = inParam.T207_snkknr.Sishksn_date
                    T207_snkknr.Sishksnusr_mei       = inParam.T207_snkknr.Sishksnusr_mei


                    ' Change tracking sends only columns whose values changed. If every copied
                    ' value equals the stored one, no UPDATE is issued and the call still
                    ' succeeds.
                    dbContext.SubmitChanges()
                    ' The log is written only after a successful submit. When nothing changed, it
                    ' may contain just the SELECT.
                    _logger.WriteOperaLog(METHOD_NAME, writer.GetLog(), _formId)
                End Using
            Catch ex As Exception
                _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")
            Finally
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END")
            End Try
        End Sub

        ''' <summary>
        ''' T207_snkknrに行を登録する
        ''' </summary>
        ''' <param name="inParam"></param>
        ''' <remarks></remarks>
        Public Sub InsertT207snkknr(ByVal inParam As T207snkknrDlayer_InsertT207snkknrIn)
            Dim METHOD_NAME As String = MethodBase.GetCurrentMethod.Name

            Try
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START")

                Dim dbContext = New BRADataContext(_dbTransaction.Connection())
                dbContext.Transaction = _dbTransaction

                Using writer = New OutputWriter()
                    dbContext.Log = writer

                    ' No check for an existing row is made before inserting, unlike the update
                    ' path. The INSERT runs at SubmitChanges, where a constraint violation is
                    ' reported as ZZM499E.
                    dbContext.T207_snkknr.InsertOnSubmit(inParam.T207_snkknr)

                    dbContext.SubmitChanges()
                    _logger.WriteOperaLog(METHOD_NAME, writer.GetLog(), _formId)
                End Using
            Catch ex As Exception
                _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")
            Finally
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END")
            End Try
        End Sub

        ''' <summary>
        ''' T207_snkknrを全行削除する
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub DeleteT207snkknr01()
            Dim METHOD_NAME As String = MethodBase.GetCurrentMethod.Name

            Try
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START")

                Dim dbContext = New BRADataContext(_dbTransaction.Connection())
                ' Binding to _dbTransaction keeps the deletion uncommitted until the transaction's
                ' owner commits; a rollback restores every row.
                dbContext.Transaction = _dbTransaction

                Using writer = New OutputWriter()
                    dbContext.Log = writer

                    '-- Linqの実行
                    dbContext.T207_snkknr.DeleteAllOnSubmit(
                        (From q In dbContext.T207_snkknr Select q).ToList()
                    )

                    ' All rows are loaded and then deleted one by one through change tracking. On
                    ' an empty table no DELETE is sent and the method returns normally.
                    dbContext.SubmitChanges()
                    _logger.WriteOperaLog(METHOD_NAME, writer.GetLog(), _formId)
                End Using

            Catch ex As Exception
                ' Callers receive only the ZZM499E code. The details of the caught exception exist
                ' only in the error log.
                _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")
            Finally
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END")
            End Try
        End Sub
    End Class
End Namespace
