' Reads, inserts and deletes rows of the T323_ipnkshkhgkns table through a BRADataContext, and
' logs each step. The three write methods all follow the same pattern: they build a context on the
' connection of the transaction given to the constructor, capture the generated SQL in an
' OutputWriter, call SubmitChanges, and record that SQL as an operation log tagged with the screen
' ID. The list search opens its own connection from DBConnection.GetConnection and does not use
' the stored transaction. Every method logs METHOD_START and METHOD_END, and turns any failure
' into a BRASystemException with code ZZM499E.
Imports Cylelix.BRA.Common.Common.Bean
Imports Cylelix.BRA.Common.Common

Namespace Dlayer

    ''' <summary>
    ''' Holds one transaction for its whole lifetime, so all writes made through one instance are
    ''' committed or rolled back together by whoever owns that transaction.
    ''' </summary>
    Public Class T323ipnkshkhgknsDlayer
        ''' <summary>
        ''' ログ出力
        ''' </summary>
        ''' <remarks></remarks>
        Private _logger As New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)

        ''' <summary>
        ''' 画面ID
        ''' </summary>
        ''' <remarks></remarks>
        Private _formId As String = ""

        ''' <summary>
        ''' SQLiteトランザクション
        ''' </summary>
        ''' <remarks></remarks>
        Private _dbTransaction As SQLite.SQLiteTransaction

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="formId">画面ID</param>
        ''' <param name="sqliteTransaction">トランザクション</param>
        ''' <remarks>
        ''' サブシステム名：DB接続　データーベースレイヤー<br/>
        ''' 機能名：コンストラクタ
        ''' </remarks>
        Public Sub New(ByVal formId As String, ByVal sqliteTransaction As SQLite.SQLiteTransaction)
            _formId = formId
            ' The write methods read _dbTransaction.Connection, so a Nothing transaction makes
            ' them fail inside their Try blocks and surface as BRASystemException.
            _dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' 条件に一致するデータの一覧を取得します
        ''' </summary>
        ''' <param name="inParam">検索条件</param>
        ''' <returns>出力Bean 検索結果の一覧</returns>
        ''' <remarks>
        ''' サブシステム名：DB接続　データーベースレイヤー<br/>
        ''' 機能名：一覧検索
        ''' </remarks>
        Public Function SelectT323ipnkshkhgkns01List(ByVal inParam As T323ipnkshkhgknsDlayer_SelectT323ipnkshkhgkns01ListIn) As T323ipnkshkhgknsDlayer_SelectT323ipnkshkhgkns01ListOut

            '処理過程や処理結果の把握のため必要な情報をログ出力する
            Const methodName As String = NameOf(SelectT323ipnkshkhgkns01List)
            Dim outParam = New T323ipnkshkhgknsDlayer_SelectT323ipnkshkhgkns01ListOut

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START")

                'コネクションを生成
                Dim context As New BRADataContext(DBConnection.GetConnection)
                Dim model = context.T323_ipnkshkhgkns

                ' Both key fields must be equal to the input. Results are sorted by Ksnhysyk_kbn
                ' and then by Idx_cd. ToList runs the query immediately, so the returned list is
                ' already filled and does not depend on the context afterwards. When no row
                ' matches, the list is empty rather than Nothing.
                Dim selectResult = (From ipnkshkhgkns In model
                                     Where ipnkshkhgkns.Kaik_nen_date = inParam.Kaik_nen_date AndAlso
                                             ipnkshkhgkns.Jgynusi_mei = inParam.Jgynusi_mei
                                     Order By ipnkshkhgkns.Ksnhysyk_kbn, ipnkshkhgkns.Idx_cd
                                     Select ipnkshkhgkns).ToList()

                outParam.T323_ipnkshkhgknslist = selectResult

                Return outParam

            Catch ex As Exception
                '例外が発生した時の処理
                _logger.WriteErrorLog(methodName, ex, "ZZM499E")
                ' Only the message code is passed on, and the original exception is not attached.
                ' Callers must rely on the error log for the cause.
                Throw New BRASystemException("ZZM499E")

            Finally
                ' Runs on success and on failure alike, so every START entry has a matching END
                ' entry.
                _logger.WriteInfoLog(methodName, "METHOD_END")
            End Try

        End Function

        ''' <summary>
        ''' データを1件登録します
        ''' </summary>
        ''' <param name="inParam">登録するデータ</param>
        ''' <remarks>
        ''' サブシステム名：DB接続　データーベースレイヤー<br/>
        ''' 機能名：登録
        ''' </remarks>
        Public Sub InsertT323ipnkshkhgkns(ByVal inParam As T323ipnkshkhgknsDlayer_InsertT323ipnkshkhgknsIn)

            '処理過程や処理結果の把握のため必要な情報をログ出力する
            Const methodName As String = NameOf(InsertT323ipnkshkhgkns)

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START")

                'コネクションを生成
                Dim sqliteConn = _dbTransaction.Connection
                ' Uses the transaction's own connection so that the context and the transaction
                ' work on the same SQLite session.
                Dim context As New BRADataContext(sqliteConn)

                'トランザクションの利用
                context.Transaction = _dbTransaction

                'ログの出力
                Using textWriter As OutputWriter = New OutputWriter()
                    ' While this writer is attached, the context sends its generated SQL to it,
                    ' and GetLog later returns that text.
                    context.Log = textWriter

                    '処理内容
                    context.T323_ipnkshkhgkns.InsertOnSubmit(inParam.T323_ipnkshkhgkns)

                    'DB反映
                    context.SubmitChanges()

                    ' Reached only after SubmitChanges succeeds, so the operation log records only
                    ' statements that were applied within the transaction.
                    _logger.WriteOperaLog(methodName, textWriter.GetLog, _formId)
                End Using
            Catch ex As Exception

                '例外が発生した時の処理
                _logger.WriteErrorLog(methodName, ex, "ZZM499E")
                ' Both a failed submit and a missing transaction end up here.
                Throw New BRASystemException("ZZM499E")

            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END")
            End Try

        End Sub

        ''' <summary>
        ''' 条件に一致するデータを削除します
        ''' </summary>
        ''' <param name="inParam">削除条件</param>
        ''' <remarks>
        ''' サブシステム名：DB接続　データーベースレイヤー<br/>
        ''' 機能名：条件削除
        ''' </remarks>
        Public Sub DeleteT323ipnkshkhgkns01(ByVal inParam As T323ipnkshkhgknsDlayer_DeleteT323ipnkshkhgkns01In)

            '処理過程や処理結果の把握のため必要な情報をログ出力する
            Const methodName As String = NameOf(DeleteT323ipnkshkhgkns01)

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START")

                'コネクションを生成
                Dim sqliteConn = _dbTransaction.Connection
                Dim context As New BRADataContext(sqliteConn)

                'トランザクションの利用
                context.Transaction = _dbTransaction

                'ログの出力
                Using textWriter As OutputWriter = New OutputWriter()
                    context.Log = textWriter
                    ' First loads every row whose Kaik_nen_date and Jgynusi_mei both match, then
                    ' marks each loaded row for deletion. For example, three matching rows give
                    ' three deletions when changes are submitted. If nothing matches,
                    ' SubmitChanges has nothing to send.
                    context.T323_ipnkshkhgkns.DeleteAllOnSubmit((From q In context.T323_ipnkshkhgkns
                                                         Where q.Kaik_nen_date = inParam.Kaik_nen_date AndAlso
                                             q.Jgynusi_mei = inParam.Jgynusi_mei
                                                         Select q).ToList())

                    'DB反映
                    context.SubmitChanges()

                    ' The captured text holds the SELECT used to load the rows as well as the
                    ' DELETE statements.
                    _logger.WriteOperaLog(methodName, textWriter.GetLog, _formId)
                End Using
            Catch ex As Exception

                '例外が発生した時の処理
                _logger.WriteErrorLog(methodName, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")

            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END")
            End Try

        End Sub

        ''' <summary>
        ''' 全件削除を行います
        ''' </summary>
        ''' <remarks>
        ''' サブシステム名：DB接続　データーベースレイヤー<br/>
        ''' 機能名：全件削除
        ''' </remarks>
        Public Sub DeleteT323ipnkshkhgkns1()

            '処理過程や処理結果の把握のため必要な情報をログ出力する
            Const methodName As String = NameOf(DeleteT323ipnkshkhgkns1)

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START")

                'コネクションを生成
                Dim sqliteConn = _dbTransaction.Connection
                Dim context As New BRADataContext(sqliteConn)

                'トランザクションの利用
                context.Transaction = _dbTransaction

                'ログの出力
                Using textWriter As OutputWriter = New OutputWriter()
                    context.Log = textWriter

                    ' Loads the whole table into memory before marking every row for deletion, so
                    ' memory use and the number of statements grow with the row count.
                    context.T323_ipnkshkhgkns.DeleteAllOnSubmit((From q In context.T323_ipnkshkhgkns).ToList())

                    'DB反映
                    context.SubmitChanges()

                    ' Written inside the Using block so that the log text is read before the
                    ' writer is disposed.
                    _logger.WriteOperaLog(methodName, textWriter.GetLog, _formId)
                End Using
            Catch ex As Exception

                '例外が発生した時の処理
                _logger.WriteErrorLog(methodName, ex, "ZZM499E")
                ' Same handling as the other methods, so callers cannot tell a load failure from a
                ' delete failure by the exception alone.
                Throw New BRASystemException("ZZM499E")

            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END")
            End Try

        End Sub
    End Class
End Namespace
