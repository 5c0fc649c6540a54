' Abstract logging base that filters messages by level, formats them and passes them to a logger.
' Each writer method checks a level flag that is shared by all instances, requires the instance's
' SystemInfoIn, and locks that object. It then hands the text to WriteLogImplement, which adds a
' header from CreateLogHeader, wraps the text in the configured quote string and sends it to the
' logger that LoggerFactory returns. SetLogInfo supplies the SystemInfoIn and the class and method
' names that the header reads, so it has to run before any writer. WriteStartLog and WriteEndLog
' share a start time on the instance and report the elapsed milliseconds.
Imports System.Text
Imports Cylelix.BRA.BRABox.BRAfw.Common.Log
Imports Cylelix.BRA.BRABox.BRAfw.Common.Message

Namespace Log

    ''' <summary>
    ''' ログ機構の基礎クラス
    ''' </summary>
    ''' <remarks></remarks>
    <System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public MustInherit Class PgLogBase
        Inherits PgCommonBase

        '' ログ出力タイミング判断フラグ
        ''   コンフィグレーションファイルの設定に合わせて、
        ''   各種書込関数が呼び出された時点で得るべき情報かどうかを判断する。
        Private Shared logLevelFlags As LogLevelFlags

        ''' <summary>
        ''' Quote string placed before and after every message body. It is shared by all instances
        ''' and read again from configuration each time any instance is constructed, so the value
        ''' from the latest construction applies to every writer.
        ''' </summary>
        Private Shared logQuotCharacter As String

        '' 処理終了時点のSystemInfoInのバックアップ
        Private backupTransactCtrl As Boolean
        Private backupCurrentClassName As String
        Private backupCurrentMethodName As String

        '' 開始日時
        Private startDateTime As DateTime
        '' 終了日時
        Private endDateTime As DateTime

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <remarks>
        ''' コンフィグレーション設定を取得。<BR/>
        ''' </remarks>
        Public Sub New()

            ' Label passed to both LogConfigurationReader calls as the name of the calling method.
            Dim strMethodName As String = "PgLogBase()"

            ' A PgException from the configuration readers is rethrown unchanged. Any other
            ' exception is converted by HandleException before it leaves the constructor.
            Try
                logQuotCharacter = LogConfigurationReader.GetLogQuotCharacterConfiguration(strMethodName)

                ''ログ出力レベルの確認フラグがnullの場合、フラグ設定用のインスタンスを生成しコンフィグレーション設定から値を設定する
                If logLevelFlags Is Nothing Then
                    ' The level flags are read only while they are still Nothing, so the first
                    ' instance constructed in the process fixes them for every later instance.
                    ' Later instances never read the level settings again.
                    logLevelFlags = New LogLevelFlags
                    LogConfigurationReader.GetLogLevelConfiguration(strMethodName, logLevelFlags)
                End If
            Catch ex As PgException
                Throw
            Catch ex As Exception
                Throw HandleException(ex)
            End Try
        End Sub


        ''' <summary>
        ''' ログのヘッダ文字列生成<BR/>
        ''' </summary>
        ''' <returns>ヘッダ文字列</returns>
        ''' <remarks>ログを書き込む前に呼び出し元が準備する必要のあるフォーマット済ヘッダを生成する。</remarks>
        Private Function CreateLogHeader(logMethodName As String, systemInfoIn As SystemInfoIn, targetLogLevel As LogLevel) As String

            '' 出力文字列
            Dim headerString As New StringBuilder
            '' ログレベル
            Dim logLevelString As String = Nothing
            '' UserID
            Dim userIDString As String = Nothing
            '' SessionID
            Dim sessionIDString As String = Nothing
            '' ClientIPAddress
            Dim clientIPAddressString As String = Nothing

            ' Maps the level to a header label. For Trace the label depends on the calling method:
            ' WriteStartLog, WriteEndLog and WriteInfoLog get INFO; WriteDebugLog,
            ' WriteLogSystemInfoIn and WriteLogSystemInfoOut get DEBUG; any other name, like any
            ' level not listed here, gets the placeholder {0}. For example, WriteDebugLog passes
            ' Trace with the name "WriteDebugLog", so its records read DEBUG even though the
            ' logger receives Trace.
            Select Case targetLogLevel
                Case LogLevel.Debug
                    logLevelString = "DEBUG"
                Case LogLevel.Error
                    logLevelString = "ERROR"
                Case LogLevel.Fatal
                    logLevelString = "FATAL"
                Case LogLevel.Info
                    logLevelString = "INFO"
                Case LogLevel.Trace
                    ''開始、終了、システム入力情報出力時用例外処理。
                    ''  本来TRACEは詳細に動作を追跡するデバッグ用で、処理の開始と終了は無関係だが暫定対応。
                    If logMethodName <> "WriteStartLog" AndAlso
                        logMethodName <> "WriteEndLog" AndAlso
                        logMethodName <> "WriteInfoLog" Then

                        If logMethodName <> "WriteDebugLog" AndAlso
                            logMethodName <> "WriteLogSystemInfoIn" AndAlso
                            logMethodName <> "WriteLogSystemInfoOut" Then

                            logLevelString = "{0}"
                        Else
                            logLevelString = "DEBUG"
                        End If
                    Else
                        logLevelString = "INFO"
                    End If
                Case Else

                    logLevelString = "{0}"
            End Select

            ' When systemInfoIn is Nothing, the user, session and IP values stay Nothing, and
            ' ExtentionSpace writes the null-string constant for them, padded to the column width.
            If systemInfoIn IsNot Nothing Then
                userIDString = systemInfoIn.UserID
                sessionIDString = systemInfoIn.SessionID
                clientIPAddressString = systemInfoIn.ClientIPAddress
            End If

            ''フォーマットにしたがってヘッダ部の組み立てを行う
            headerString.Append(DateTime.Now.ToString("yyyy/MM/dd"))
            ' Columns are joined with the split-character constant, and the header also ends with
            ' one, so the quoted message follows directly after a separator. Date and time come
            ' from two separate DateTime.Now readings, and the time keeps milliseconds.
            headerString.Append(ConstValue.NPG_LOG_BASE_SPLIT_CHARACTER)
            headerString.Append(DateTime.Now.ToString("HH:mm:ss.fff"))
            headerString.Append(ConstValue.NPG_LOG_BASE_SPLIT_CHARACTER)

            Try
                ' The machine name is right-padded to 15 characters, and a longer name is kept
                ' whole. If reading it throws, the server-name constant is written instead, so
                ' this column never stops the header from being built.
                headerString.Append(ExtentionSpace(Environment.MachineName, 15))

            Catch ex As Exception
                headerString.Append(ConstValue.NPG_LOG_BASE_SERVER_NAME)
            End Try

            headerString.Append(ConstValue.NPG_LOG_BASE_SPLIT_CHARACTER)

            ' The placeholder is written without padding so that callers can use String.Format to
            ' put a label into it. WriteLogSystemInfoIn and WriteLogSystemInfoOut pass "DEBUG" or
            ' "INFO ", whose trailing space keeps five characters to match the padded labels.
            If logLevelString = "{0}" Then
                '' TRACEの時はENUM値できるから{0}が返ってくる
                '' 表示を統一するためにINFO                    のように整備
                headerString.Append(logLevelString)
            Else
                '' 必ず5byteを確保する.
                headerString.Append(ExtentionSpace(logLevelString, 5))
            End If

            headerString.Append(ConstValue.NPG_LOG_BASE_SPLIT_CHARACTER)
            ' The process and thread columns are filled from constants, not read from the running
            ' process or thread.
            headerString.Append(ConstValue.NPG_LOG_BASE_PROCESS_ID)
            headerString.Append(ConstValue.NPG_LOG_BASE_SPLIT_CHARACTER)
            headerString.Append(ConstValue.NPG_LOG_BASE_THREAD_ID)
            headerString.Append(ConstValue.NPG_LOG_BASE_SPLIT_CHARACTER)
            ' User ID, session ID and client IP are padded to 15, 32 and 15 characters so the
            ' columns line up. For example, a 9-character user ID gets 6 trailing spaces, while a
            ' value longer than its width is written whole and pushes the later columns to the
            ' right.
            headerString.Append(ExtentionSpace(userIDString, 15))
            headerString.Append(ConstValue.NPG_LOG_BASE_SPLIT_CHARACTER)
            headerString.Append(ExtentionSpace(sessionIDString, 32))
            headerString.Append(ConstValue.NPG_LOG_BASE_SPLIT_CHARACTER)
            headerString.Append(ExtentionSpace(clientIPAddressString, 15))
            headerString.Append(ConstValue.NPG_LOG_BASE_SPLIT_CHARACTER)
            ' Width 0 means no padding: the class and method names set by SetLogInfo are written
            ' as they are, or as the null-string constant when they are Nothing.
            headerString.Append(ExtentionSpace(systemInfoIn.CurrentClassName, 0))
            headerString.Append(ConstValue.NPG_LOG_BASE_SPLIT_CHARACTER)
            headerString.Append(ExtentionSpace(systemInfoIn.CurrentMethodName, 0))
            headerString.Append(ConstValue.NPG_LOG_BASE_SPLIT_CHARACTER)

            Return headerString.ToString()

        End Function

        ''' <summary>
        ''' 引数のスペース埋め結果を返す
        ''' </summary>
        ''' <param name="value"></param>
        ''' <param name="setLength"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function ExtentionSpace(value As String, setLength As Integer) As String

            ' Right-pads value with spaces up to setLength and never truncates. Nothing is
            ' replaced by the null-string constant first, so the constant's length counts toward
            ' the width. Example: ("INFO", 5) gives "INFO " with one space, while ("ERROR", 5) or
            ' any longer input gets no spaces, because spaceCounter is 0 or negative and the loop
            ' runs zero times.
            Dim sBuild As New StringBuilder

            '' 繰り返しカウント
            Dim counter1 As Integer
            '' 計算値で扱う値
            Dim spaceCounter As Integer

            If value Is Nothing Then
                sBuild.Append(ConstValue.NPG_LOG_BASE_OUTPUT_NULL_STRING)
            Else
                sBuild.Append(value)
            End If

            '' 全作成スペース数と書き込み文字数と差分をMAX値と仮定
            '' その数より多いスペースが不要であることを判断する
            spaceCounter = setLength - sBuild.Length
            For counter1 = 0 To spaceCounter - 1
                sBuild.Append(" ")
            Next

            Return sBuild.ToString()

        End Function


        ''' <summary>
        ''' システム入力情報共通クラスからログを出力する。
        ''' </summary>
        ''' <remarks>
        ''' SystemInfoInのメンバをTRACEレベルで出力する。
        ''' </remarks>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        Protected Sub WriteLogSystemInfoIn()
            '' 処理名
            Dim strMethodName As String = "WriteLogSystemInfoIn"
            '' ログ出力位置
            Dim positionMessage As String = String.Format("[base.{0}]", strMethodName)

            ' systemInfoIn has to be set, normally by SetLogInfo, before this call. Locking on it
            ' serializes this method with the other writers in this class that lock the same
            ' object, so their records do not interleave with the batches below.
            Util.SystemInfoInNullCheck(systemInfoIn)

            SyncLock systemInfoIn ''排他制御開始


                Try
                    ' The header is built once and shared by all batches, so every record here
                    ' carries the same timestamp. String.Format fills any {0} left in the level
                    ' column with "DEBUG" or "INFO " for each batch.
                    Dim logHeader As String = CreateLogHeader(strMethodName, systemInfoIn, CType(-1, LogLevel))
                    Dim dbConnectionNameList As String()
                    Dim d As ArrayList

                    '' デバッグ情報の場合
                    If logLevelFlags.Debug Then
                        ' Output goes to the logger as three separate batches, in this order:
                        ' connection details when Debug is on, control and paging values when Info
                        ' is on, then Extend1 and Extend2 when Debug is on. Each batch is passed
                        ' at Trace level, whatever label its header shows.
                        d = New ArrayList

                        ' A missing Connection and a Connection without a DbConnectKey both print
                        ' as the null-string constant.
                        If systemInfoIn.Connection Is Nothing OrElse systemInfoIn.Connection.DbConnectKey Is Nothing Then

                            d.Add(positionMessage & "SystemInfoIn.Connection = " & ConstValue.NPG_LOG_BASE_OUTPUT_NULL_STRING)
                        Else

                            d.Add(positionMessage & "SystemInfoIn.Connection = " & systemInfoIn.Connection.DbConnectKey)
                        End If
                        ' ConnectionList要素の展開
                        dbConnectionNameList = New String(systemInfoIn.DbConnectionList.Keys.Count - 1) {}
                        ' The keys are copied into an array sized from Keys.Count, and the loop
                        ' runs over that copy. Each entry prints as "key = value.ToString()", and
                        ' a Nothing key prints the null-string constant on both sides of the
                        ' equals sign.
                        systemInfoIn.DbConnectionList.Keys.CopyTo(dbConnectionNameList, 0)
                        For Each connectionName As String In dbConnectionNameList
                            If connectionName Is Nothing Then
                                d.Add(positionMessage & "SystemInfoIn.ConnectionList : " & ConstValue.NPG_LOG_BASE_OUTPUT_NULL_STRING & " = " & ConstValue.NPG_LOG_BASE_OUTPUT_NULL_STRING)
                            Else
                                d.Add(positionMessage & "SystemInfoIn.ConnectionList : " & connectionName & " = " & systemInfoIn.DbConnectionList(connectionName).ToString())
                            End If
                        Next connectionName
                        ' 出力
                        WriteLogImplement(strMethodName, d, String.Format(logHeader, "DEBUG"), LogLevel.Trace)
                        ' ArrayList格納用の変数を初期化
                        d = Nothing
                    End If

                    ' TC, LC and CC print their Boolean flags in lower case ("true"/"false"), and
                    ' FR and CT print From and Count, all on one record.
                    If logLevelFlags.Info Then
                        Dim arrayList As New ArrayList()

                        ' 選択件数、トランザクションコントロールフラグ
                        arrayList.Add(positionMessage & String.Format("SystemInfoIn.TC = {0} : LC = {1} : CC = {2} : FR = {3} : CT = {4}", systemInfoIn.TransactCtrl.ToString().ToLower(), systemInfoIn.LockCtrl.ToString().ToLower(), systemInfoIn.CountCtrl.ToString().ToLower(), systemInfoIn.From.ToString(), systemInfoIn.Count.ToString()))

                        ' 出力
                        WriteLogImplement(strMethodName, arrayList, String.Format(logHeader, "INFO "), LogLevel.Trace)
                        ' ArrayList格納用の変数を初期化
                        arrayList = Nothing
                    End If

                    ' デバッグ情報の場合
                    If logLevelFlags.Debug Then
                        ' The second Debug batch comes after the Info record, so the Extend values
                        ' appear last. A Nothing Extend value prints as the null-string constant
                        ' instead of calling ToString.
                        d = New ArrayList

                        ' Extend1
                        If systemInfoIn.Extend1 Is Nothing Then
                            d.Add(positionMessage & "SystemInfoIn.Extend1 = " & ConstValue.NPG_LOG_BASE_OUTPUT_NULL_STRING)
                        Else
                            d.Add(positionMessage & "SystemInfoIn.Extend1 = " & systemInfoIn.Extend1.ToString())
                        End If

                        ' Extend2
                        If systemInfoIn.Extend2 Is Nothing Then
                            d.Add(positionMessage & "SystemInfoIn.Extend2 = " & ConstValue.NPG_LOG_BASE_OUTPUT_NULL_STRING)
                        Else
                            d.Add(positionMessage & "SystemInfoIn.Extend2 = " & systemInfoIn.Extend2.ToString())
                        End If

                        ' 出力
                        WriteLogImplement(strMethodName, d, String.Format(logHeader, "DEBUG"), LogLevel.Trace)

                        ' ArrayList格納用の変数を初期化
                        d = Nothing
                    End If


                Catch ex As PgException
                    ' A PgException passes through unchanged. Any other exception is wrapped by
                    ' HandleExceptionWithoutLog, as it is in every writer method below.
                    Throw
                Catch ex As Exception
                    Throw HandleExceptionWithoutLog(ex)
                End Try

            End SyncLock ''排他制御終了

        End Sub


        ''' <summary>
        ''' システム出力情報共通クラスからログを出力する
        ''' </summary>
        ''' <param name="systemInfoOut">システム出力情報共通クラスのオブジェクト</param>
        ''' <remarks>
        ''' システム出力情報共通クラスをINFOとDEBUGでログ出力する
        ''' </remarks>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        Protected Sub WriteLogSystemInfoOut(systemInfoOut As SystemInfoOut)
            '' 処理名
            Dim strMethodName As String = "WriteLogSystemInfoOut"
            '' ログ出力位置
            Dim positionMessage As String = String.Format("[base.{0}]", strMethodName)

            ' This requires systemInfoIn even though the data logged comes from systemInfoOut,
            ' because the lock and the header both use systemInfoIn.
            Util.SystemInfoInNullCheck(systemInfoIn)

            SyncLock systemInfoIn ''排他制御開始

                Try
                    Dim logHeader As String = CreateLogHeader(strMethodName, systemInfoIn, CType(-1, LogLevel))

                    'システム出力情報共通クラスがNullの場合の処理
                    If systemInfoOut Is Nothing Then
                        ' A Nothing systemInfoOut produces only one Info record saying so, and
                        ' nothing at Debug level, even when Debug is on.
                        If logLevelFlags.Info Then
                            Dim arrayList As New ArrayList()
                            arrayList.Add(positionMessage & "SystemInfoOut = " & ConstValue.NPG_LOG_BASE_OUTPUT_NULL_STRING)
                            WriteLogImplement(strMethodName, arrayList, String.Format(logHeader, "INFO "), LogLevel.Trace)
                            ' ArrayList格納用の変数を初期化
                            arrayList = Nothing
                        End If
                    Else

                        ' デバッグ情報の場合
                        If logLevelFlags.Debug Then
                            ' Otherwise the order is: ErrorMessage and ErrorCode (Debug), hit and
                            ' total counts (Info), then Extend1 and Extend2 (Debug). Each batch is
                            ' logged separately at Trace.
                            Dim arrayList As New ArrayList

                            ' エラーメッセージ
                            If systemInfoOut.ErrorMessage Is Nothing Then
                                arrayList.Add(positionMessage & "SystemInfoOut.ErrorMessage = " & ConstValue.NPG_LOG_BASE_OUTPUT_NULL_STRING)
                            Else
                                arrayList.Add(positionMessage & "SystemInfoOut.ErrorMessage = " & systemInfoOut.ErrorMessage)
                            End If

                            ' エラーコード
                            If systemInfoOut.ErrorCode Is Nothing Then
                                arrayList.Add(positionMessage & "SystemInfoOut.ErrorCode = " & ConstValue.NPG_LOG_BASE_OUTPUT_NULL_STRING)
                            Else
                                arrayList.Add(positionMessage & "SystemInfoOut.ErrorCode = " & systemInfoOut.ErrorCode)
                            End If

                            ' 出力
                            WriteLogImplement(strMethodName, arrayList, String.Format(logHeader, "DEBUG"), LogLevel.Trace)

                            ' ArrayList格納用の変数を初期化
                            arrayList = Nothing
                        End If

                        If logLevelFlags.Info Then
                            ' The two counts are passed as a String array, which String.Format
                            ' takes as its parameter array, so {0} receives HitCount and {1}
                            ' receives TotalCount.
                            Dim arrayList As New ArrayList()

                            ' ヒット件数と総件数
                            arrayList.Add(positionMessage & String.Format("SystemInfoOut.HC = {0} : TC = {1}", New String() {systemInfoOut.HitCount.ToString(), systemInfoOut.TotalCount.ToString()}))

                            ' 出力
                            WriteLogImplement(strMethodName, arrayList, String.Format(logHeader, "INFO "), LogLevel.Trace)
                            ' ArrayList格納用の変数を初期化
                            arrayList = Nothing
                        End If

                        ' デバッグ情報の場合
                        If logLevelFlags.Debug Then
                            Dim arrayList As New ArrayList

                            ' Extend1
                            If systemInfoOut.Extend1 Is Nothing Then
                                arrayList.Add(positionMessage & "SystemInfoOut.Extend1 = " & ConstValue.NPG_LOG_BASE_OUTPUT_NULL_STRING)
                            Else
                                arrayList.Add(positionMessage & "SystemInfoOut.Extend1 = " & systemInfoOut.Extend1.ToString())
                            End If

                            ' Extend2
                            If systemInfoOut.Extend2 Is Nothing Then
                                arrayList.Add(positionMessage & "SystemInfoOut.Extend2 = " & ConstValue.NPG_LOG_BASE_OUTPUT_NULL_STRING)
                            Else
                                arrayList.Add(positionMessage & "SystemInfoOut.Extend2 = " & systemInfoOut.Extend2.ToString())
                            End If

                            ' 出力
                            WriteLogImplement(strMethodName, arrayList, String.Format(logHeader, "DEBUG"), LogLevel.Trace)

                            ' ArrayList格納用の変数を初期化
                            arrayList = Nothing
                        End If
                    End If


                Catch ex As PgException
                    Throw
                Catch ex As Exception
                    Throw HandleExceptionWithoutLog(ex)
                End Try

            End SyncLock ''排他制御終了

        End Sub


        ''' <summary>
        ''' 処理開始時のログを出力する。
        ''' </summary>
        ''' <remarks></remarks>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        Protected Sub WriteStartLog()
            '' 処理名
            Const strMethodName As String = "WriteStartLog"

            ' No level flag is checked here, so the start record always goes to the logger. The
            ' current time is saved on this instance for WriteEndLog. The header labels this Trace
            ' record INFO because of the method name.
            Util.SystemInfoInNullCheck(systemInfoIn)

            SyncLock systemInfoIn ''排他制御開始

                Try
                    Me.startDateTime = DateTime.Now
                    WriteLogImplement(strMethodName, ConstValue.NPG_LOG_BASE_START_MESSAGE, LogLevel.Trace)

                Catch ex As PgException
                    Throw
                Catch ex As Exception
                    Throw HandleExceptionWithoutLog(ex)
                End Try

            End SyncLock ''排他制御終了

        End Sub

        ''' <summary>
        ''' 処理終了時のログを出力する。
        ''' </summary>
        ''' <remarks></remarks>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        Protected Sub WriteEndLog()
            '' 処理名
            Const strMethodName As String = "WriteEndLog"

            '' ミリ秒単位に換算した時のmod計算用
            Dim dwMod As Long = 0

            ' Like WriteStartLog, this is not gated by a level flag, and CreateLogHeader labels it
            ' INFO.
            Util.SystemInfoInNullCheck(systemInfoIn)

            SyncLock systemInfoIn ''排他制御開始

                Try
                    Me.endDateTime = DateTime.Now '現在時刻を取得

                    ' Ticks of 0 means startDateTime still holds its default value, because
                    ' WriteStartLog has not run on this instance. In that case the end message
                    ' without an elapsed time is used.
                    If Me.startDateTime.Ticks = 0 Then
                        WriteLogImplement(strMethodName, ConstValue.NPG_LOG_BASE_END_MESSAGE_WITHOUT_TIME, LogLevel.Trace)

                    Else


                        ' A tick is 100 ns, so dividing the elapsed ticks by 10000 gives whole
                        ' milliseconds, and DivRem leaves the remainder in dwMod, which is not
                        ' used. Example: 25,004,000 ticks gives 2500 ms with a remainder of 4000.
                        ' startDateTime is never reset, so calling this again measures from the
                        ' same start.
                        Dim lTimeTicks As Long = Me.endDateTime.Ticks - Me.startDateTime.Ticks
                        WriteLogImplement(strMethodName, String.Format(ConstValue.NPG_LOG_BASE_END_MESSAGE, Math.DivRem(lTimeTicks, 10000, dwMod).ToString()), LogLevel.Trace)

                    End If

                Catch ex As PgException
                    Throw
                Catch ex As Exception
                    Throw HandleExceptionWithoutLog(ex)
                End Try

            End SyncLock ''排他制御終了
        End Sub

        ''' <summary>
        ''' デバック用ログ書込関数(DEBUG)<br/>
        ''' 開発者が任意に設定する情報を記録する。<br/>
        ''' </summary>
        ''' <param name="message">書込文字列</param>
        ''' <remarks>
        ''' 出力するメッセージはリテラル文字列(例：「"メソッドに入ったよ"」）で設定すること。<br/>
        ''' （出力するメソッド名は「処理名」として一意に定まるものでなければならないため）<br/>
        ''' <br/>
        ''' 変数の内容を詳細に出力したい場合、<paramref name="message"/>への設定内容は<br/>
        '''   "变量の内容：" &amp; sTestValue<br/>
        ''' を使用すること。<br/>
        ''' 何を出力するか一目で分かるように(自己文書化を徹底する様に)すること。<br/>
        ''' <br/>
        ''' この関数は、パフォーマンスを考慮し開発環境のlogConfigurationFile設定でログ出力が行われている場合でも、<br/>
        ''' 本番環境のlogConfigurationFile設定ではDEBUGは出力を行わない設定にするのが一般的です。<br/>
        ''' そのためログ出力が行われるかどうかは、利用するコンフィグレーションファイルの設定次第です。<br/>
        ''' <br/>
        ''' 共通的なデバッグ用ログ（例：メソッド開始、終了など）は、<see cref="WriteStartLog"/>および<see cref="WriteEndLog"/>で出力します。<br/>
        ''' </remarks>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)>
        Protected Sub WriteUserDebugLog(message As String)

            ' 処理名
            Const strMethodName As String = "WriteDebugLog"

            ' ログレベルチェック
            If logLevelFlags.Debug Then

                ' The Debug flag is checked before anything else, so nothing is validated or
                ' locked when Debug is off. Unlike WriteDebugLog, this passes LogLevel.Debug to
                ' the logger, but both show DEBUG in the header.
                Try

                    Util.SystemInfoInNullCheck(systemInfoIn)

                    SyncLock systemInfoIn ''排他制御開始

                        WriteLogImplement(strMethodName, message, LogLevel.Debug)

                    End SyncLock ''排他制御終了

                Catch ex As PgException
                    Throw
                Catch ex As Exception
                    Throw HandleExceptionWithoutLog(ex)
                End Try

            End If

        End Sub

        ''' <summary>
        ''' デバック用ログ書込関数(TRACE)<br/>
        ''' 開発者が任意に設定する情報を記録する。<br/>
        ''' </summary>
        ''' <param name="message">書込文字列</param>
        ''' <remarks>
        ''' 出力するメッセージはリテラル文字列(例：「"メソッドに入ったよ"」）で設定すること。<br/>
        ''' （出力するメソッド名は「処理名」として一意に定まるものでなければならないため）<br/>
        ''' <br/>
        ''' 変数の内容を詳細に出力したい場合、<paramref name="message"/>への設定内容は<br/>
        '''   "变量の内容：" &amp; sTestValue<br/>
        ''' を使用すること。<br/>
        ''' 何を出力するか一目で分かるように(自己文書化を徹底する様に)すること。<br/>
        ''' <br/>
        ''' この関数は、パフォーマンスを考慮し開発環境のlogConfigurationFile設定でログ出力が行われている場合でも、<br/>
        ''' 本番環境のlogConfigurationFile設定ではDEBUGは出力を行わない設定にするのが一般的です。<br/>
        ''' そのためログ出力が行われるかどうかは、利用するコンフィグレーションファイルの設定次第です。<br/>
        ''' <br/>
        ''' 共通的なデバッグ用ログ（例：メソッド開始、終了など）は、<see cref="WriteStartLog"/>および<see cref="WriteEndLog"/>で出力します。<br/>
        ''' </remarks>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)>
        Protected Sub WriteDebugLog(message As String)

            ' 処理名
            Const strMethodName As String = "WriteDebugLog"

            ' ログレベルチェック
            If logLevelFlags.Debug Then

                ' Same gate and header label as WriteUserDebugLog, but the logger receives
                ' LogLevel.Trace. The header still reads DEBUG because CreateLogHeader relabels
                ' Trace for the method name WriteDebugLog.
                Try

                    Util.SystemInfoInNullCheck(systemInfoIn)

                    SyncLock systemInfoIn ''排他制御開始

                        WriteLogImplement(strMethodName, message, LogLevel.Trace)

                    End SyncLock ''排他制御終了

                Catch ex As PgException
                    Throw
                Catch ex As Exception
                    Throw HandleExceptionWithoutLog(ex)
                End Try

            End If

        End Sub

        ''' <summary>
        ''' デバック用ログ書込関数<br/>
        ''' 開発者が任意に設定する情報をメッセージIDを指定して記録する。<br/>
        ''' </summary>
        ''' <param name="messageCode">メッセージコード</param>
        ''' <param name="embeddingStrings">置換文字列</param>
        ''' <remarks>
        ''' メッセージマスターの出力内容に埋め込み文字列がある場合に使用してください。
        ''' </remarks>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)>
        Protected Sub WriteDebugLog(messageCode As String, embeddingStrings As String())

            ' 処理名
            Const strMethodName As String = "WriteDebugLog"

            ' ログ出力メッセージ格納エリア
            Dim message As String = Nothing

            ' ログレベルチェック
            If logLevelFlags.Debug Then

                ' In this overload the null check and the lock come before the Try, so an
                ' exception from SystemInfoInNullCheck is not wrapped by
                ' HandleExceptionWithoutLog.
                Util.SystemInfoInNullCheck(systemInfoIn)

                SyncLock systemInfoIn ''排他制御開始

                    Try
                        ' messageCode must not be Nothing. The text is then looked up with
                        ' embeddingStrings filled in and logged as the code, a colon and the text.
                        Util.ArgNullCheck(systemInfoIn, strMethodName, messageCode, "messageCode")

                        MessageManager.GetMessageByMessageCode(messageCode, message, embeddingStrings)

                        WriteLogImplement(strMethodName, messageCode + ":" + message, LogLevel.Trace)

                    Catch ex As PgException
                        Throw
                    Catch ex As Exception
                        Throw HandleExceptionWithoutLog(ex)
                    End Try

                End SyncLock ''排他制御終了

            End If

        End Sub

        ''' <summary>
        ''' エラーログ書込関数<PRE/>
        ''' エラーが発生し、機能が継続できない場合に記録する。<PRE/>
        ''' </summary>
        ''' <param name="message">書込文字列</param>
        ''' <remarks>
        ''' 出力するメッセージはリテラル文字列(例：「"メソッドに入ったよ"」）で設定すること。<br/>
        ''' （出力するメソッド名は「処理名」として一意に定まるものでなければならないため）<br/>
        ''' <br/>
        ''' 変数の内容を詳細に出力したい場合、<paramref name="message"/>への設定内容は<br/>
        '''   "变量の内容：" &amp; sTestValue<br/>
        ''' を使用すること。<br/>
        ''' 何を出力するか一目で分かるように(自己文書化を徹底する様に)すること。<br/>
        ''' </remarks>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)>
        Protected Sub WriteErrorLog(message As String)

            ' 処理名
            Const strMethodName As String = "WriteErrorLog"

            ' ログレベルチェック
            If logLevelFlags.Error Then

                ' Gated by the Error flag and logged at LogLevel.Error, so the header label is
                ' ERROR, with no relabelling by method name.
                Util.SystemInfoInNullCheck(systemInfoIn)

                SyncLock systemInfoIn ''排他制御開始

                    Try

                        WriteLogImplement(strMethodName, message, LogLevel.Error)

                    Catch ex As PgException
                        Throw
                    Catch ex As Exception
                        Throw HandleExceptionWithoutLog(ex)
                    End Try

                End SyncLock ''排他制御終了

            End If

        End Sub

        ''' <summary>
        ''' エラーログ書込関数<PRE/>
        ''' メッセージコードに対応した文字列を<paramref name="embeddingStrings"/>を用いて組み立て、<br/>
        ''' エラーが発生し、機能が継続できない場合に記録する。<PRE/>
        ''' </summary>
        ''' <param name="messageCode">メッセージマスタへのキー</param>
        ''' <param name="embeddingStrings">メッセージマスタの中の書式設定<BR/></param>
        ''' <remarks>
        ''' メッセージマスターの出力内容に埋め込み文字列がある場合に使用してください。
        ''' </remarks>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)>
        Protected Sub WriteErrorLog(messageCode As String, embeddingStrings As String())

            ' 処理名
            Const strMethodName As String = "WriteErrorLog"

            ' ログ出力メッセージ格納エリア
            Dim message As String = Nothing

            ' ログレベルチェック
            If logLevelFlags.Error Then

                Util.SystemInfoInNullCheck(systemInfoIn)

                SyncLock systemInfoIn ''排他制御開始

                    Try

                        ' Same lookup as the message-code WriteDebugLog: the record is the code, a
                        ' colon and the looked-up text, logged at Error level.
                        Util.ArgNullCheck(systemInfoIn, strMethodName, messageCode, "messageCode")

                        MessageManager.GetMessageByMessageCode(messageCode, message, embeddingStrings)

                        WriteLogImplement(strMethodName, messageCode + ":" + message, LogLevel.Error)

                    Catch ex As PgException
                        Throw
                    Catch ex As Exception
                        Throw HandleExceptionWithoutLog(ex)
                    End Try

                End SyncLock ''排他制御終了

            End If

        End Sub

        ''' <summary>
        ''' 致命的なエラーログ書込関数<PRE/>
        ''' 共通基盤全体に影響を及ぼす様なエラー発生時のログ出力で使用する。<PRE/>
        ''' </summary>
        ''' <param name="message">書込文字列</param>
        ''' <remarks>
        ''' 出力するメッセージはリテラル文字列(例：「"メソッドに入ったよ"」）で設定すること。<br/>
        ''' （出力するメソッド名は「処理名」として一意に定まるものでなければならないため）<br/>
        ''' <br/>
        ''' 変数の内容を詳細に出力したい場合、<paramref name="message"/>への設定内容は<br/>
        '''   "变量の内容：" &amp; sTestValue<br/>
        ''' を使用すること。<br/>
        ''' 何を出力するか一目で分かるように(自己文書化を徹底する様に)すること。<br/>
        ''' </remarks>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)>
        Protected Overrides Sub WriteFatalLog(message As String)

            ' 処理名
            Const strMethodName As String = "WriteFatalLog"

            ' ログレベルチェック
            If logLevelFlags.Fatal Then

                ' Overrides the base WriteFatalLog. It is gated by the Fatal flag and logs at
                ' LogLevel.Fatal, so the header reads FATAL.
                Util.SystemInfoInNullCheck(systemInfoIn)

                SyncLock systemInfoIn ''排他制御開始

                    Try

                        WriteLogImplement(strMethodName, message, LogLevel.Fatal)

                    Catch ex As PgException
                        Throw
                    Catch ex As Exception
                        Throw HandleExceptionWithoutLog(ex)
                    End Try

                End SyncLock ''排他制御終了

            End If

        End Sub

        ''' <summary>
        ''' 致命的なエラーログ書込関数<PRE/>
        ''' メッセージコードに対応した文字列を<paramref name="embeddingStrings"/>を用いて組み立て、<br/>
        ''' 共通基盤全体に影響を及ぼす様なエラー発生時のログ出力で使用する。<PRE/>
        ''' </summary>
        ''' <param name="messageCode">メッセージマスタへのキー</param>
        ''' <param name="embeddingStrings">メッセージマスタの中の書式設定<BR/></param>
        ''' <remarks>
        ''' メッセージマスターの出力内容に埋め込み文字列がある場合に使用してください。
        ''' </remarks>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)>
        Protected Overloads Sub WriteFatalLog(messageCode As String, embeddingStrings As String())

            ' 処理名
            Const strMethodName As String = "WriteFatalLog"

            ' ログ出力メッセージ格納エリア
            Dim message As String = Nothing

            ' ログレベルチェック
            If logLevelFlags.Fatal Then

                Util.SystemInfoInNullCheck(systemInfoIn)

                SyncLock systemInfoIn ''排他制御開始

                    Try

                        ' messageCode is checked for Nothing before the lookup, and the record is
                        ' the code, a colon and the looked-up text.
                        Util.ArgNullCheck(systemInfoIn, strMethodName, messageCode, "messageCode")

                        MessageManager.GetMessageByMessageCode(messageCode, message, embeddingStrings)

                        WriteLogImplement(strMethodName, messageCode + ":" + message, LogLevel.Fatal)

                    Catch ex As PgException
                        Throw
                    Catch ex As Exception
                        Throw HandleExceptionWithoutLog(ex)
                    End Try

                End SyncLock ''排他制御終了

            End If

        End Sub

        ''' <summary>
        ''' 動作記録書込関数(INFO)<PRE/>
        ''' ユーザの設定する情報を記録する。<br/>
        ''' </summary>
        ''' <param name="message">書込文字列</param>
        ''' <remarks>
        ''' <br/>
        ''' 出力するメッセージはリテラル文字列(例：「"メソッドに入ったよ"」）で設定すること。<br/>
        ''' （出力するメソッド名は「処理名」として一意に定まるものでなければならないため）<br/>
        ''' <br/>
        ''' 変数の内容を詳細に出力したい場合、<paramref name="message"/>への設定内容は<br/>
        '''   "变量の内容：" &amp; sTestValue<br/>
        ''' を使用すること。<br/>
        ''' 何を出力するか一目で分かるように(自己文書化を徹底する様に)すること。<br/>
        ''' <br/>
        ''' この関数は、開発環境のlogConfigurationFile設定でログ出力が行われている場合でも、<br/>
        ''' 本番環境のlogConfigurationFile設定ではINFOは出力を行わない設定にするのが一般的です。<br/>
        ''' そのためログ出力が行われるかどうかは、利用するコンフィグレーションファイルの設定次第です。<br/>
        ''' <br/>
        ''' 共通的なデバッグ用ログ（例：メソッド開始、終了など）は、<see cref="WriteStartLog"/>および<see cref="WriteEndLog"/>で出力します。<br/>
        ''' </remarks>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)>
        Protected Sub WriteUserInfoLog(message As String)

            ' 処理名
            Const strMethodName As String = "WriteInfoLog"

            ' ログレベルチェック
            If logLevelFlags.Info Then

                ' Passes LogLevel.Info, while WriteInfoLog passes Trace under the same method
                ' name. The header reads INFO in both cases.
                Util.SystemInfoInNullCheck(systemInfoIn)

                SyncLock systemInfoIn ''排他制御開始

                    Try

                        WriteLogImplement(strMethodName, message, LogLevel.Info)

                    Catch ex As PgException
                        Throw
                    Catch ex As Exception
                        Throw HandleExceptionWithoutLog(ex)
                    End Try

                End SyncLock ''排他制御終了

            End If

        End Sub

        ''' <summary>
        ''' 動作記録書込関数(TRACE)<PRE/>
        ''' ユーザの設定する情報を記録する。<br/>
        ''' </summary>
        ''' <param name="message">書込文字列</param>
        ''' <remarks>
        ''' <br/>
        ''' 出力するメッセージはリテラル文字列(例：「"メソッドに入ったよ"」）で設定すること。<br/>
        ''' （出力するメソッド名は「処理名」として一意に定まるものでなければならないため）<br/>
        ''' <br/>
        ''' 変数の内容を詳細に出力したい場合、<paramref name="message"/>への設定内容は<br/>
        '''   "变量の内容：" &amp; sTestValue<br/>
        ''' を使用すること。<br/>
        ''' 何を出力するか一目で分かるように(自己文書化を徹底する様に)すること。<br/>
        ''' <br/>
        ''' この関数は、開発環境のlogConfigurationFile設定でログ出力が行われている場合でも、<br/>
        ''' 本番環境のlogConfigurationFile設定ではINFOは出力を行わない設定にするのが一般的です。<br/>
        ''' そのためログ出力が行われるかどうかは、利用するコンフィグレーションファイルの設定次第です。<br/>
        ''' <br/>
        ''' 共通的なデバッグ用ログ（例：メソッド開始、終了など）は、<see cref="WriteStartLog"/>および<see cref="WriteEndLog"/>で出力します。<br/>
        ''' </remarks>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)>
        Protected Sub WriteInfoLog(message As String)

            ' 処理名
            Const strMethodName As String = "WriteInfoLog"

            ' ログレベルチェック
            If logLevelFlags.Info Then

                ' Gated by the Info flag but logged at Trace. The header shows INFO because
                ' CreateLogHeader maps Trace with the name "WriteInfoLog" to INFO.
                Util.SystemInfoInNullCheck(systemInfoIn)

                SyncLock systemInfoIn ''排他制御開始

                    Try

                        WriteLogImplement(strMethodName, message, LogLevel.Trace)

                    Catch ex As PgException
                        Throw
                    Catch ex As Exception
                        Throw HandleExceptionWithoutLog(ex)
                    End Try

                End SyncLock ''排他制御終了

            End If

        End Sub


        ''' <summary>
        ''' 動作記録書込関数(TRACE)<PRE/>
        ''' ユーザの設定する情報を記録する。<br/>
        ''' </summary>
        ''' <param name="messageCode">メッセージコード</param>
        ''' <param name="embeddingStrings">置換文字列</param>
        ''' <remarks>
        ''' メッセージマスターの出力内容に埋め込み文字列がある場合に使用してください。<br/>
        ''' <br/>
        ''' 詳しい使い方については、各関数使用時に使用方法を参照してください。<br/>
        ''' </remarks>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)>
        Protected Sub WriteInfoLog(messageCode As String, embeddingStrings As String())

            ' 処理名
            Const strMethodName As String = "WriteInfoLog"

            ' ログ出力メッセージ格納エリア
            Dim message As String = Nothing

            ' ログレベルチェック
            If logLevelFlags.Info Then

                Util.SystemInfoInNullCheck(systemInfoIn)

                SyncLock systemInfoIn ''排他制御開始

                    Try

                        ' The record is the message code, a colon and the text built from the
                        ' message master with embeddingStrings, gated by Info and logged at Trace.
                        Util.ArgNullCheck(systemInfoIn, strMethodName, messageCode, "messageCode")

                        MessageManager.GetMessageByMessageCode(messageCode, message, embeddingStrings)

                        WriteLogImplement(strMethodName, messageCode + ":" + message, LogLevel.Trace)

                    Catch ex As PgException
                        Throw
                    Catch ex As Exception
                        Throw HandleExceptionWithoutLog(ex)
                    End Try

                End SyncLock ''排他制御終了

            End If

        End Sub

        ''' <summary>
        ''' ログ書込（パブリック関数に当てはまらない場合）<PRE/>
        ''' </summary>
        ''' <param name="logMethodName">処理名(呼び出し元の関数名)</param>
        ''' <param name="message">書込文字列</param>
        ''' <param name="logLevel">ログレベル</param>
        ''' <remarks></remarks>
        Friend Sub WriteLogImplement(logMethodName As String, message As String, logLevel As LogLevel)
            '' 書込文字列に特定文字を追加後、最終的な出力対象をセットする為のパラメータ
            Dim output As New StringBuilder()

            '' 共通ヘッダ書込

            Dim logHeader As String = CreateLogHeader(logMethodName, systemInfoIn, logLevel)

            ' The level column comes from logLevel and, for Trace, from logMethodName as mapped in
            ' CreateLogHeader, so the method name passed here decides the label.
            output.Append(logHeader)

            '' ログ出力文字列を囲む”“を設定、メッセージマスタからの出力文字設定値のエスケープ文字”"はすでに”へ変換済み

            '' 先頭”設定
            output.Append(logQuotCharacter)

            If message Is Nothing Then

                output.Append(ConstValue.NPG_LOG_BASE_OUTPUT_NULL_STRING)
            Else

                ' CR and LF are removed so one message stays on one record line. For example, "a"
                ' & vbCrLf & "b" is written as "ab". A Nothing message becomes the null-string
                ' constant.
                output.Append(message.Replace(vbCr, "").Replace(vbLf, ""))
            End If

            '' 末尾”設定
            output.Append(logQuotCharacter)

            ' The logger is fetched from LoggerFactory on each call, using systemInfoIn and the
            ' method name, and receives the finished record together with the level.
            LoggerFactory.GetILogger(systemInfoIn, logMethodName).LogCall(output.ToString(), systemInfoIn, logLevel)

        End Sub


        ''' <summary>
        ''' ログ書込（パブリック関数に当てはまらない場合）<PRE/>
        ''' </summary>
        ''' <param name="logMethodName">処理名(呼び出し元の関数名)</param>
        ''' <param name="messageList">書込文字列リスト</param>
        ''' <param name="logHeader">ログヘッダー文字列</param>
        ''' <param name="logLevel">ログレベル</param>
        ''' <remarks></remarks>
        Private Sub WriteLogImplement(logMethodName As String, messageList As ArrayList, logHeader As String, logLevel As LogLevel)

            '' 書込文字列に特定文字を追加後、最終的な出力対象をセットする為のパラメータ
            Dim output As New StringBuilder()
            '' 最大文字数を超えた次回文字列を書き込む為の開始位置スタート
            Dim startPosition As Integer
            '' 最大文字数を超えた分の全体文字列から取り除く文字数
            Dim overMaxLength As Integer
            '' 繰り返しカウント
            Dim loopCount As Integer

            ' ArrayListに値が格納されているか確認
            If messageList Is Nothing Then

                ' With a Nothing list, the builder is thrown away at the Return and no record
                ' reaches the logger.
                output.Append(ConstValue.NPG_LOG_BASE_OUTPUT_NULL_STRING)
                Return
            End If

            ' Each element becomes one record: header, quote, text or the null-string constant,
            ' and quote. Records are joined with vbCrLf and sent in batches. Unlike the
            ' single-message overload, CR and LF inside an element are kept.
            For loopCount = 0 To messageList.Count - 1
                ' 書き込み開始位置を取得
                startPosition = output.Length

                '共通ヘッダ書込
                output.Append(logHeader)

                '' ログ出力文字列を囲む”“を設定、メッセージマスタからの出力文字設定値のエスケープ文字”"はすでに”へ変換済み
                '' 先頭”設定
                output.Append(logQuotCharacter)

                If messageList(loopCount) Is Nothing Then

                    output.Append(ConstValue.NPG_LOG_BASE_OUTPUT_NULL_STRING)
                Else

                    output.Append(CType(messageList(loopCount), String))
                End If

                '' 末尾”設定
                output.Append(logQuotCharacter)

                ' 今回出力した文字列の文字数が出力上限を超えていれば出力上限数から取り除く文字数を追加
                overMaxLength = output.Length - startPosition

                ' A record, header included, that is longer than the maximum is cut to exactly the
                ' maximum, measured from its own start. Example, if the maximum were 100: a
                ' 130-character record starting at position 250 loses 30 characters starting at
                ' index 350.
                If overMaxLength > ConstValue.NPG_LOG_BASE_RECORD_MAX_LENGTH Then
                    overMaxLength = overMaxLength - ConstValue.NPG_LOG_BASE_RECORD_MAX_LENGTH
                    Dim removeIndex As Integer = startPosition + ConstValue.NPG_LOG_BASE_RECORD_MAX_LENGTH

                    output.Remove(removeIndex, overMaxLength)

                End If

                ' A batch goes to the logger after every NPG_LOG_BASE_APPEND_LOG_COUNT records and
                ' after the last record. Example with a count of 3 and 5 messages: indices 0 to 2
                ' are sent in one call and indices 3 and 4 in a second, with no trailing vbCrLf on
                ' either.
                If loopCount = messageList.Count - 1 OrElse ((loopCount + 1) Mod ConstValue.NPG_LOG_BASE_APPEND_LOG_COUNT = 0) Then

                    ' Writes the records collected so far as one batch.
                    LoggerFactory.GetILogger(systemInfoIn, logMethodName).LogCall(output.ToString(), systemInfoIn, logLevel)

                    '一行追加もしくは出力開始とほぼ同じタイミングで処理終了した
                    If loopCount <> messageList.Count - 1 Then

                        ' A new builder starts the next batch, so startPosition is 0 for its first
                        ' record and the length check stays per record.
                        output = New StringBuilder()
                    End If
                Else

                    'ArrayList内に出力する要素が続いていて、改行対象なら改行処理
                    output.Append(vbCrLf)
                End If


            Next loopCount


        End Sub

        ''' <summary>
        ''' ログ出力の為利用する値を設定する為の関数
        ''' </summary>
        ''' <param name="className">クラス名</param>
        ''' <param name="methodName">メソッド名</param>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        Protected Sub SetLogInfo(ByVal systemInfoIn As SystemInfoIn, ByVal className As String, ByVal methodName As String)

            Const METHOD_NAME As String = "SetLogInfo"

            ' systemInfoIn must not be Nothing. It is both the value checked and the object passed
            ' as context to ArgNullCheck.
            Util.ArgNullCheck(systemInfoIn, METHOD_NAME, systemInfoIn, "systemInfoIn")

            '' ログ出力の為の読取は作成時に完結する為実質排他処理は不要だが
            '' ここでは代入中に読み込めないよう制御する
            SyncLock systemInfoIn ''排他制御開始

                ' The names are written into the SystemInfoIn object itself, so every holder of
                ' that same instance sees them in its next header. Within this class, only this
                ' method assigns Me.systemInfoIn, which every writer checks before logging.
                systemInfoIn.CurrentClassName = className
                systemInfoIn.CurrentMethodName = methodName

                Me.systemInfoIn = systemInfoIn

            End SyncLock ''排他制御終了

        End Sub


    End Class

End Namespace
