' Reads, inserts and deletes rows of the T310_ipnjytkih table through BRADataContext. The two
' Select functions open a fresh context on DBConnection.GetConnection() and do not use the
' transaction. The insert and the two deletes attach their context to the SQLiteTransaction given
' to the constructor, so those writes join the caller's transaction. Each method writes a start
' and an end log. Any failure is logged and rethrown as BRASystemException "ZZM499E". Write
' methods also record the SQL captured during submission as an operation log tagged with the
' screen ID.
Imports System.Reflection

Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer

    ''' <summary>
    ''' T310行移項統計用アウトプットデータレイヤー
    ''' </summary>
    Public Class T310ipnjytkihDlayer

        ''' <summary>
        ''' ロガー
        ''' </summary>
        Private _logger As BRALogger = New BRALogger(MethodBase.GetCurrentMethod().DeclaringType.Name)

        ''' <summary>
        ''' 画面ID
        ''' </summary>
        Private _formId As String = ""

        ''' <summary>
        ''' SQLite Transaction
        ''' </summary>
        Private _dbTransaction As SQLite.SQLiteTransaction


        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="formId">画面ID</param>
        ''' <param name="sqliteTransaction">SQLitetransaction</param>
        Public Sub New(formId As String, sqliteTransaction As SQLite.SQLiteTransaction)
            ' The screen ID is not used by the reads; it only labels the operation logs written by
            ' the insert and delete methods.
            _formId = formId
            ' The write methods take their connection from this transaction. If it is Nothing,
            ' every write fails inside its Try and surfaces as ZZM499E, while the reads still
            ' work.
            _dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' SELECT処理（T310行移項統計用アウトプット）
        ''' </summary>
        ''' <param name="inParam">引数Bean</param>
        Public Function SelectT310ipnjytkih01List(inParam As T310ipnjytkihDlayer_SelectT310ipnjytkih01ListIn) As T310ipnjytkihDlayer_SelectT310ipnjytkih01ListOut
            ' The method name taken by reflection labels every log line, including the error log,
            ' so each method's logs can be matched.
            Dim methodName As String = MethodBase.GetCurrentMethod().Name
            ' The output bean is created before the Try, but it is only returned on success; a
            ' failure never gives the caller a partly filled result.
            Dim outT310ipnjytkihDlayer_SelectT310ipnjytkih01ListOut As T310ipnjytkihDlayer_SelectT310ipnjytkih01ListOut = New T310ipnjytkihDlayer_SelectT310ipnjytkih01ListOut

            ' The Finally block runs after Return as well, so the METHOD_END log is written on
            ' both the success path and the error path.
            Try
                '***************************************************
                '* ログ出⼒：処理開始ログ
                '***************************************************
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' This read uses its own connection rather than _dbTransaction, so it may not see
                ' rows that an uncommitted write in that transaction has inserted or deleted.
                Dim dbContext As BRADataContext = New BRADataContext(DBConnection.GetConnection())
                ' Both key fields must match exactly, and the rows are sorted by Ksnhysyk_kbn and
                ' then Idx_cd. For example, rows (2,01), (1,05) and (1,02) come back as (1,02),
                ' (1,05), (2,01). When nothing matches, an empty list is returned rather than
                ' Nothing.
                outT310ipnjytkihDlayer_SelectT310ipnjytkih01ListOut.T310_ipnjytkihlist =
                    (From ipnjytkih In dbContext.T310_ipnjytkih
                     Where ipnjytkih.Kaik_nen_date = inParam.Kaik_nen_date AndAlso ipnjytkih.Jgynusi_mei = inParam.Jgynusi_mei
                     Order By ipnjytkih.Ksnhysyk_kbn, ipnjytkih.Idx_cd
                     Select ipnjytkih).ToList()

                Return outT310ipnjytkihDlayer_SelectT310ipnjytkih01ListOut
            Catch ex As Exception
                ' The original exception reaches only the error log; the caller sees only the
                ' generic code, with no inner exception attached.
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                '***************************************************
                '* ログ出⼒：処理終了ログ
                '***************************************************
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' INSERT処理（T310行移項統計用アウトプット）
        ''' </summary>
        ''' <param name="inParam">引数</param>
        Public Sub InsertT310ipnjytkih(inParam As T310ipnjytkihDlayer_InsertT310ipnjytkihIn)
            ' The method name labels the start, end, error and operation logs of this insert.
            Dim methodName As String = MethodBase.GetCurrentMethod().Name 'メソッド名

            ' Any failure from the point the context is built through SubmitChanges ends in the
            ' catch below.
            Try
                '***************************************************
                '* ログ出⼒：処理開始ログ
                '***************************************************
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' The context is built on the transaction's own connection so that the insert runs
                ' in the caller's unit of work and not on a separate connection.
                Dim dbContext As BRADataContext = New BRADataContext(_dbTransaction.Connection)
                ' Setting the Transaction makes SubmitChanges run inside it, so whether the row
                ' becomes permanent depends on the caller committing or rolling back.
                dbContext.Transaction = _dbTransaction

                ' The writer collects the SQL that the context emits. It is read only after
                ' SubmitChanges, so the operation log holds the statements actually sent.
                Using writer As OutputWriter = New OutputWriter()
                    dbContext.Log = writer
                    '***************************************************
                    '* INSERTクエリ
                    '***************************************************
                    dbContext.T310_ipnjytkih.InsertOnSubmit(inParam.T310_ipnjytkih)

                    '***************************************************
                    '* コミット
                    '***************************************************
                    dbContext.SubmitChanges()

                    '***************************************************
                    '* ログ出⼒：操作ログ
                    '***************************************************
                    _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)
                End Using
            Catch ex As Exception
                ' A rejected row, such as one the database refuses at SubmitChanges, is reported
                ' only as ZZM499E. The operation log is skipped because the exception leaves the
                ' Using block first.
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                '***************************************************
                '* ログ出⼒：処理終了ログ
                '***************************************************
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        ''' <summary>
        ''' DELETE処理（T310行移項統計用アウトプット）
        ''' </summary>
        ''' <param name="inParam">引数Bean</param>
        Public Sub DeleteT310ipnjytkih01(inParam As T310ipnjytkihDlayer_DeleteT310ipnjytkih01In)
            ' The method name labels all logs written by this filtered delete.
            Dim methodName As String = MethodBase.GetCurrentMethod().Name 'メソッド名

            ' Failures while loading or deleting the matching rows are all reported through the
            ' same error path.
            Try
                '***************************************************
                '* ログ出⼒：処理開始ログ
                '***************************************************
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' Like the insert, this delete works on the transaction's connection so that it
                ' stays in the caller's unit of work.
                Dim dbContext As BRADataContext = New BRADataContext(_dbTransaction.Connection)
                ' The delete takes effect only when the caller commits _dbTransaction.
                dbContext.Transaction = _dbTransaction

                ' Matching rows are loaded into a list first and then marked for deletion. When no
                ' row matches, SubmitChanges has nothing to send.
                Using writer As OutputWriter = New OutputWriter()
                    dbContext.Log = writer
                    '***************************************************
                    '* DELETEクエリ
                    '***************************************************
                    dbContext.T310_ipnjytkih.DeleteAllOnSubmit((From q In dbContext.T310_ipnjytkih
                                                                Where q.Kaik_nen_date = inParam.Kaik_nen_date AndAlso q.Jgynusi_mei = inParam.Jgynusi_mei
                                                                Select q).ToList())

                    '***************************************************
                    '* コミット
                    '***************************************************
                    dbContext.SubmitChanges()

                    '***************************************************
                    '* ログ出⼒：操作ログ
                    '***************************************************
                    _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)
                End Using
            Catch ex As Exception
                ' A failure part way through leaves the outcome to the caller's transaction; this
                ' method does not roll back.
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                '***************************************************
                '* ログ出⼒：処理終了ログ
                '***************************************************
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        ''' <summary>
        ''' SELECT処理（T310行移項統計用アウトプット）
        ''' </summary>
        '''<returns>戻り値Bean</returns>
        Public Function SelectT310ipnjytkih02List() As T310ipnjytkihDlayer_SelectT310ipnjytkih02ListOut
            ' The method name labels the logs of this unfiltered read.
            Dim methodName As String = MethodBase.GetCurrentMethod().Name
            ' The bean is filled only after the query succeeds.
            Dim outT310ipnjytkihDlayer_SelectT310ipnjytkih02ListOut As T310ipnjytkihDlayer_SelectT310ipnjytkih02ListOut = New T310ipnjytkihDlayer_SelectT310ipnjytkih02ListOut

            ' The Finally block writes METHOD_END after the Return as well.
            Try
                '***************************************************
                '* ログ出⼒：処理開始ログ
                '***************************************************
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' As in the filtered read, this uses a separate connection and not the shared
                ' transaction.
                Dim dbContext As BRADataContext = New BRADataContext(DBConnection.GetConnection())
                ' Every row in the table is returned, sorted by Kaik_nen_date and then
                ' Jgynusi_mei, so rows that share a date are grouped together and ordered by the
                ' second key.
                outT310ipnjytkihDlayer_SelectT310ipnjytkih02ListOut.T310_ipnjytkihlist =
                    (From ipnjytkih In dbContext.T310_ipnjytkih
                     Order By ipnjytkih.Kaik_nen_date, ipnjytkih.Jgynusi_mei
                     Select ipnjytkih).ToList()

                Return outT310ipnjytkihDlayer_SelectT310ipnjytkih02ListOut
            Catch ex As Exception
                ' The error is logged with the real exception before it is replaced by the generic
                ' code.
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                '***************************************************
                '* ログ出⼒：処理終了ログ
                '***************************************************
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' DELETE処理（T310行移項統計用アウトプット）
        ''' </summary>
        Public Sub DeleteT310ipnjytkih02()
            ' The method name labels the logs of this delete of the whole table.
            Dim methodName As String = MethodBase.GetCurrentMethod().Name 'メソッド名

            ' A failure at any step of the delete goes to the same ZZM499E handling.
            Try
                '***************************************************
                '* ログ出⼒：処理開始ログ
                '***************************************************
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' This delete runs on the transaction's connection so that it stays within the
                ' caller's unit of work.
                Dim dbContext As BRADataContext = New BRADataContext(_dbTransaction.Connection)
                ' Because the context runs inside the shared transaction, the caller can still
                ' roll back this delete of every row.
                dbContext.Transaction = _dbTransaction

                ' Every row is first loaded into memory and then marked for deletion, so the work
                ' grows with the size of the table. An empty table leaves nothing to submit.
                Using writer As OutputWriter = New OutputWriter()
                    dbContext.Log = writer
                    '***************************************************
                    '* DELETEクエリ
                    '***************************************************
                    dbContext.T310_ipnjytkih.DeleteAllOnSubmit((From q In dbContext.T310_ipnjytkih
                                                                Select q).ToList())

                    '***************************************************
                    '* コミット
                    '***************************************************
                    dbContext.SubmitChanges()

                    '***************************************************
                    '* ログ出⼒：操作ログ
                    '***************************************************
                    _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)
                End Using
            Catch ex As Exception
                ' The exception detail is kept only in the error log.
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                '***************************************************
                '* ログ出⼒：処理終了ログ
                '***************************************************
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

    End Class
End Namespace
