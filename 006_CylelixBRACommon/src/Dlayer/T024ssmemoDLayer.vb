' Reads, inserts, updates and deletes rows of T024_shidou_soudan_memo_info through a
' BRADataContext. The two reads open their own context on DBConnection.GetConnection. The three
' writes build their context on the connection of the SQLiteTransaction given to the constructor
' and enlist in it, so the caller must supply that transaction and commit or roll it back, since
' nothing here does. Each write captures the generated SQL and stores it with the form id as an
' operation log. Every public method logs its start and end, and turns any exception into a
' BRASystemException with code ZZM499E after writing the original to the error log.
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean
Namespace Dlayer
    Public Class T024ssmemoDLayer
        ''' <summary>
        ''' The logger is named after the declaring type, so every entry from this class carries
        ''' that class name.
        ''' </summary>
        Private _logger As New BRALogger(System.Reflection.MethodBase.GetCurrentMethod.DeclaringType.Name)
        ''' <summary>処理名(各処理でセット）</summary>
        Private _formId As String = ""
        ''' <summary>SQLiteTransaction</summary>
        Private _dbTransaction As SQLite.SQLiteTransaction

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="formId">処理種別</param>
        ''' <param name="sqliteTransaction">ﾄﾗﾝｻﾞｸｼｮﾝとして参加する場合のみ指定</param>
        Public Sub New(ByVal formId As String, ByVal sqliteTransaction As SQLite.SQLiteTransaction)
            ' The form id is used only when the writes record their operation log. If the
            ' transaction is Nothing, any write fails on reading its Connection, and that failure
            ' is reported as ZZM499E.
            _formId = formId
            'SQLiteTransactionを保持
            _dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' 指導相談メモ情報を取得する処理
        ''' </summary>
        Public Function SelectT024ssmemo(ByVal inParam As T024ssmemoDLayer_SelectT024ssmemoIn) As T024ssmemoDLayer_SelectT024ssmemoOut
            '読込メソッド名を取得
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim Retvalue As New T024ssmemoDLayer_SelectT024ssmemoOut
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
                ' This context does not use the held transaction, so the read runs outside
                ' whatever transaction the caller has open.
                Dim db As New BRADataContext(DBConnection.GetConnection)
                '指導相談メモ情報を取得
                Dim memoInfo As T024_shidou_soudan_memo_info = (From ssmemo In db.T024_shidou_soudan_memo_info _
                                                    Where ssmemo.Shidou_soudan_memo_no = inParam.Shidou_soudan_memo_no _
                                                    Select ssmemo).Single
                ' Single throws when no row, or more than one row, has the requested memo number,
                ' so a missing memo reaches the caller as ZZM499E rather than as Nothing.
                Retvalue.T024_shidou_soudan_memo_info = memoInfo
                Return Retvalue
            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                ' The new exception carries only the code, so callers see ZZM499E for every
                ' failure, whatever its cause. The details exist only in the error log written
                ' just before.
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                ' Finally runs after both the Return and the rethrow, so METHOD_END is logged on
                ' success and on failure alike.
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' 指導相談メモ情報を登録する処理
        ''' </summary>
        Public Sub InsertT024ssmemo(ByVal inParam As T024ssmemoDLayer_InsertT024ssmemoIn)
            '登録メソッド名を取得
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
                Dim db As New BRADataContext(_dbTransaction.Connection)
                ' Setting Transaction makes the commands issued by SubmitChanges run inside the
                ' caller's transaction instead of committing on their own.
                db.Transaction = _dbTransaction

                Using writer As New OutputWriter
                    ' The context writes its generated SQL into this writer. The log is read after
                    ' SubmitChanges so that it contains the statement just executed, and it must
                    ' be read before the Using block disposes the writer.
                    db.Log = writer

                    '指導相談メモを登録
                    db.T024_shidou_soudan_memo_info.InsertOnSubmit(inParam.T024_shidou_soudan_memo_info)
                    '永続化する
                    db.SubmitChanges()

                    _logger.WriteOperaLog(methodName, writer.GetLog, _formId)
                End Using
            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        ''' <summary>
        ''' 指導相談メモ情報を更新する処理
        ''' </summary>
        Public Sub UpdateT024ssmemo(ByVal inParam As T024ssmemoDLayer_UpdateT024ssmemoIn)
            '更新メソッド名を取得
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
                Dim db As New BRADataContext(_dbTransaction.Connection)
                db.Transaction = _dbTransaction

                Using writer As New OutputWriter
                    db.Log = writer

                    '指導相談メモを更新
                    Dim memoInfo As T024_shidou_soudan_memo_info = (From q In db.T024_shidou_soudan_memo_info _
                                                                    Where q.Shidou_soudan_memo_no.Equals(inParam.T024_shidou_soudan_memo_info.Shidou_soudan_memo_no) _
                                                                    Select q).SingleOrDefault
                    ' SingleOrDefault returns Nothing when the memo number is not found, so this
                    ' assignment then throws and ends up as ZZM499E. Only these four columns are
                    ' copied; any other values on the passed entity are ignored.
                    memoInfo.Input_date = inParam.T024_shidou_soudan_memo_info.Input_date
                    memoInfo.Title = inParam.T024_shidou_soudan_memo_info.Title
                    memoInfo.Bibou_memo = inParam.T024_shidou_soudan_memo_info.Bibou_memo
                    memoInfo.Shidou_soudan_memo = inParam.T024_shidou_soudan_memo_info.Shidou_soudan_memo

                    '永続化する
                    db.SubmitChanges()

                    _logger.WriteOperaLog(methodName, writer.GetLog, _formId)
                End Using
            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        ''' <summary>
        ''' 指導相談メモ情報を削除する処理
        ''' </summary>
        Public Sub DeleteT024ssmemo(ByVal inParam As T024ssmemoDLayer_DeleteT024ssmemoIn)
            '削除メソッド名を取得
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
                Dim db As New BRADataContext(_dbTransaction.Connection)
                db.Transaction = _dbTransaction

                ' The operation log for a delete holds both the SELECT that finds the row and the
                ' DELETE itself, because both run while the writer is attached.
                Using writer As New OutputWriter
                    db.Log = writer

                    '指導相談メモを削除
                    db.T024_shidou_soudan_memo_info.DeleteOnSubmit((From q In db.T024_shidou_soudan_memo_info _
                                                                   Where q.Shidou_soudan_memo_no.Equals(inParam.Shidou_soudan_memo_no) _
                                                                   Select q).Single)
                    '永続化する
                    db.SubmitChanges()

                    _logger.WriteOperaLog(methodName, writer.GetLog, _formId)
                End Using
            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        ''' <summary>
        ''' 指導相談メモ情報を取得する処理
        ''' </summary>
        Public Function SelectT024ssmemoList(ByVal inParam As T024ssmemoDLayer_SelectT024ssmemoListIn) As T024ssmemoDLayer_SelectT024ssmemoListOut
            '読込メソッド名を取得
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim Retvalue As New T024ssmemoDLayer_SelectT024ssmemoListOut
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
                ' The input parameter is not used for filtering: every row of the table is
                ' returned.
                Dim db As New BRADataContext(DBConnection.GetConnection)
                '指導相談メモ情報をすべて取得する
                Dim memoInfoList As List(Of T024_shidou_soudan_memo_info) = ( _
                        From ssmemo In db.T024_shidou_soudan_memo_info _
                        Order By ssmemo.Input_date Descending, ssmemo.Shidou_soudan_memo_no Descending _
                        Select ssmemo).ToList
                ' Rows are sorted newest Input_date first, and ties on Input_date are broken by
                ' memo number, highest first. For example, two rows with the same Input_date and
                ' memo numbers 5 and 7 come back as 7 then 5, both ahead of any row with an
                ' earlier Input_date.
                Retvalue.T024_shidou_soudan_memo_infolist = memoInfoList
                Return Retvalue
            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                ' As in the other methods, the end entry is written even when the query throws.
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

    End Class
End Namespace
