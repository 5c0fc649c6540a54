' Writes application logs through the BRABox.Util.BRALogger library, resolving message IDs to text
' through the BRAMessage catalog. At startup, InitializeDefaultConfigName sets the config name
' that the single-argument constructor uses. The first single-argument construction locks that
' name. AddLogConfig registers extra named configs copied from the library's "default" config,
' with their two log files placed under the machine-wide public profile. Each Write method first
' stores the method name on the wrapped logger, then formats and writes the entry. Any library
' configuration, message or runtime failure it catches is shown in an error dialog, and the
' process then ends with exit code 0.
Imports Cylelix.BRA.BRABox.Util
Imports Cylelix.BRA.BRABox.Manage
Imports Cylelix.BRA.BRABox.Common
Imports System.Text

Namespace Common
''' <summary>
''' ログ出力クラス(ブルーリターン共通)
''' </summary>
Public Class BRALogger

    ''' <summary>
    ''' メソッド開始ログ
    ''' </summary>
    Public Const METHOD_START As String = "METHOD_START"

    ''' <summary>
    ''' メソッド終了ログ
    ''' </summary>
    Public Const METHOD_END As String = "METHOD_END"

    ''' <summary>
    ''' DB操作失敗通知(MessageID.ZZM499E)
    ''' </summary>
    Public Const ZZM499E As String = MessageID.ZZM499E

    ''' <summary>デフォルト設定ファイル名</summary>
    Private Const CONFIG_FILENAME_DEFAULT As String = "default"

    ''' <summary>
    ''' The PUBLIC variable is used when the OS major version is 6 or higher; otherwise
    ''' ALLUSERSPROFILE is used.
    ''' </summary>
    Private Const NnxENVVAR_ALL_USERS_PROFILE As String = "ALLUSERSPROFILE"
    Private Const NnxENVVAR_PUBLIC As String = "PUBLIC"
    ''' <summary>
    ''' A log path is the environment variable's value, then this segment, then the file name. For
    ''' example, with PUBLIC set to C:\Users\Public, the file name app.log becomes C:\Users\Public
    ''' plus this segment plus app.log.
    ''' </summary>
    Private Const LOGPATHMIDDLE As String = "\BlueReturnA\LOG\"

    ''' <summary>ロガー</summary>
    Private _logger As BRABox.Util.BRALogger

    ''' <summary>デフォルトロギング設定ファイル名を設定する際に初期設定処理が行われているか否かを示します。</summary>
    Private Shared _canInitialize As Boolean = True

    ''' <summary>デフォルトロギング設定ファイル名</summary>
    Private Shared _defalutConfigName As String = Nothing

    ''' <summary>
    ''' デフォルトロギング設定ファイル名を設定します
    ''' </summary>
    ''' <param name="logConfigName">デフォルトロギング設定ファイル名</param>
    Public Shared Sub InitializeDefaultConfigName(ByVal logConfigName As String)
        ' The single-argument constructor clears _canInitialize, so this must run before any
        ' logger is created that way. Once it is cleared, this method throws
        ' InvalidOperationException. The two-argument constructor does not clear the flag.
        If Not _canInitialize Then
            Throw New InvalidOperationException
        End If
        ' A null or whitespace name here makes the single-argument constructor fall back to the
        ' library's parameterless logger.
        _defalutConfigName = logConfigName
    End Sub

    ''' <summary>
    ''' ログ設定内容を追加します。
    ''' </summary>
    ''' <param name="logConfigName">ログ設定ファイル名</param>
    ''' <param name="debugInfoLogFileName">デバッグ用ログファイル名</param>
    ''' <param name="warnErrorFatalLogFileName">エラー用ログファイル名</param>
    Public Shared Sub AddLogConfig(ByVal logConfigName As String, ByVal debugInfoLogFileName As String, _
                                   ByVal warnErrorFatalLogFileName As String)
        ' Any failure in this block ends the process after a dialog. That includes the directory
        ' creation and a missing "default" config.
        Try
            Dim debugInfoLogFile As String
            Dim warnErrorFatalLogFile As String
            ' Version 6 is the dividing line: at 6 or above, log files go under PUBLIC; below it,
            ' they go under ALLUSERSPROFILE.
            If Environment.OSVersion.Version.Major >= 6 Then
                Dim strPUBLIC As String = My.Application.GetEnvironmentVariable(NnxENVVAR_PUBLIC)
                debugInfoLogFile = strPUBLIC & LOGPATHMIDDLE & debugInfoLogFileName
                warnErrorFatalLogFile = strPUBLIC & LOGPATHMIDDLE & warnErrorFatalLogFileName
            Else
                Dim strALLUSERSPROFILE As String = My.Application.GetEnvironmentVariable(NnxENVVAR_ALL_USERS_PROFILE)
                debugInfoLogFile = strALLUSERSPROFILE & LOGPATHMIDDLE & debugInfoLogFileName
                warnErrorFatalLogFile = strALLUSERSPROFILE & LOGPATHMIDDLE & warnErrorFatalLogFileName
            End If
            ' Both paths share LOGPATHMIDDLE, so they normally resolve to the same folder; the
            ' second check then finds it already exists. CreateDirectory also creates any missing
            ' parent folders.
            If IO.Directory.Exists(IO.Path.GetDirectoryName(debugInfoLogFile)) = False Then
                'ログディレクトリがない場合、作成
                IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(debugInfoLogFile))
            End If
            If IO.Directory.Exists(IO.Path.GetDirectoryName(warnErrorFatalLogFile)) = False Then
                'ログディレクトリがない場合、作成
                IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(warnErrorFatalLogFile))
            End If
            Dim dummy As New BRABox.Util.BRALogger()
            ' The copy is taken from the config named "default". The new config keeps every one of
            ' its settings except the name and the two file paths.
            Dim defaultLogConfig As LogConfig = BRABox.Util.BRALogger.GetLogConfigCopy(CONFIG_FILENAME_DEFAULT)
            BRABox.Util.BRALogger.AddLogConfig(New LogConfig(logConfigName, defaultLogConfig.LogLevel, defaultLogConfig.LogSeparateFileNameKey, defaultLogConfig.LogSeparateFilePath, defaultLogConfig.LogFileSize, defaultLogConfig.LogBackupFileCount, defaultLogConfig.CocktailBasePath, debugInfoLogFile, warnErrorFatalLogFile, defaultLogConfig.LogThrowException, defaultLogConfig.LogLeaveOpen, defaultLogConfig.LogBackupMode _
            , defaultLogConfig.LogEncoding, defaultLogConfig.LogFlushRate, defaultLogConfig.LogOutputFormat, defaultLogConfig.LogFormatServerName, defaultLogConfig.LogFormatLogLevel, defaultLogConfig.LogFormatProcessID, defaultLogConfig.LogFormatThreadID, defaultLogConfig.LogFormatUserID, defaultLogConfig.LogFormatSessionID, defaultLogConfig.LogFormatIPAddress _
            , defaultLogConfig.LogFormatClassName, defaultLogConfig.LogFormatMethodName, defaultLogConfig.LogFormatCode, defaultLogConfig.LogFormatMessage))
        Catch ex As Exception
            ' Exit code 0 is used even though this is a failure path, so callers of the process
            ' cannot tell a failure from a normal exit by the code.
            System.Windows.Forms.MessageBox.Show(ex.Message, BRACommonConst.MSGTITLE, _
                                                 System.Windows.Forms.MessageBoxButtons.OK, _
                                                 System.Windows.Forms.MessageBoxIcon.Error)
            System.Environment.Exit(0)
        End Try
    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="currentClassName">ログを出力する処理が存在するクラス名</param>
    Public Sub New(ByVal currentClassName As String)
        Try
            ' The flag is cleared before the logger is built, so the default name is locked even
            ' if construction then fails.
            _canInitialize = False

            ' An empty, whitespace or unset default name selects the library's parameterless
            ' constructor. Any other value is passed through as the config name.
            If String.IsNullOrWhiteSpace(_defalutConfigName) Then
                _logger = New BRABox.Util.BRALogger()
            Else
                _logger = New BRABox.Util.BRALogger(_defalutConfigName)
            End If
            SetLogInfo(currentClassName)

        Catch ex As BRABox.Common.BRAConfigurationException
            ' Only BRAConfigurationException is caught here; other exceptions from the library or
            ' SetLogInfo reach the caller.
            System.Windows.Forms.MessageBox.Show(ex.Message, BRACommonConst.MSGTITLE, _
                                              System.Windows.Forms.MessageBoxButtons.OK, _
                                              System.Windows.Forms.MessageBoxIcon.Error)
            System.Environment.Exit(0)
        End Try
    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="logConFigName">ログ設定名(ログファイル名)</param>
    ''' <param name="currentClassName">ログを出力する処理が存在するクラス名</param>
    Public Sub New(ByVal logConFigName As String, ByVal currentClassName As String)
        Try
            ' The given config name is used as it is. This constructor neither reads
            ' _defalutConfigName nor clears _canInitialize.
            _logger = New BRABox.Util.BRALogger(logConFigName)
            SetLogInfo(currentClassName)
        Catch ex As BRABox.Common.BRAConfigurationException
            System.Windows.Forms.MessageBox.Show(ex.Message, BRACommonConst.MSGTITLE, _
                                              System.Windows.Forms.MessageBoxButtons.OK, _
                                              System.Windows.Forms.MessageBoxIcon.Error)
            System.Environment.Exit(0)
        End Try
    End Sub

    ''' <summary>
    ''' ログ情報を設定する
    ''' </summary>
    ''' <param name="currentClassName">現在クラス名称</param>
    Private Sub SetLogInfo(ByVal currentClassName As String)
        System.Net.Dns.GetHostName()
        ' The client IP address is left as Nothing. The user ID is the Windows logon name of the
        ' current user.
        _logger.ClientIPAddress = Nothing
        _logger.UserID = System.Windows.Forms.SystemInformation.UserName
        _logger.CurrentClassName = currentClassName
    End Sub

    ''' <summary>
    ''' エラーログを出力します。
    ''' </summary>
    ''' <param name="methodName">メソッド名</param>
    ''' <param name="exception">Throwable</param>
    ''' <param name="msgId">メッセージID</param>
    ''' <param name="args">メッセージ引数</param>
    Public Sub WriteErrorLog(ByVal methodName As String, ByVal exception As System.Exception, ByVal msgId As String, Optional ByVal args As String() = Nothing)
        Try
            ' The method name stays set on the wrapped logger until the next Write call on this
            ' instance, so it labels this entry.
            _logger.CurrentMethodName = methodName
            ' GetLogMessage ends the process itself if the catalog cannot resolve msgId, so this
            ' method never receives an unresolved message.
            Dim message As String = GetLogMessage(msgId, args)
            _logger.WriteErrorLog(message, exception)
        Catch ex As BRARuntimeException
            System.Windows.Forms.MessageBox.Show(ex.Message, BRACommonConst.MSGTITLE, _
                                       System.Windows.Forms.MessageBoxButtons.OK, _
                                       System.Windows.Forms.MessageBoxIcon.Error)
            System.Environment.Exit(0)
        End Try
    End Sub

    ''' <summary>
    ''' エラーログを出力します。
    ''' </summary>
    ''' <param name="methodName">メソッド名</param>
    ''' <param name="msg">ログメッセージ</param>
    Public Sub WriteErrorLog(ByVal methodName As String, ByVal msg As String)
        Try
            _logger.CurrentMethodName = methodName
            ' The text is written as given, with no catalog lookup.
            _logger.WriteErrorLog(msg)
        Catch ex As BRARuntimeException
            System.Windows.Forms.MessageBox.Show(ex.Message, BRACommonConst.MSGTITLE, _
                                       System.Windows.Forms.MessageBoxButtons.OK, _
                                       System.Windows.Forms.MessageBoxIcon.Error)
            System.Environment.Exit(0)
        End Try
    End Sub

    ''' <summary>
    ''' INFOログを出力します。
    ''' </summary>
    ''' <param name="methodName">メソッド名</param>
    ''' <param name="msgId">メッセージID</param>
    ''' <param name="args">メッセージ引数</param>
    Public Sub WriteInfoLog(ByVal methodName As String, ByVal msgId As String, Optional ByVal args As String() = Nothing, Optional ByVal exception As System.Exception = Nothing)
        Try
            _logger.CurrentMethodName = methodName
            Dim message As String = Nothing
            ' The exception branch comes before the marker check, so even METHOD_START is resolved
            ' through the catalog when an exception is passed.
            If exception IsNot Nothing Then
                message = GetLogMessage(msgId, args)
                _logger.WriteInfoLog(message, exception)
                Exit Sub
            End If

            ' METHOD_START and METHOD_END are markers that write fixed text without a catalog
            ' lookup, and args are ignored for them. For example, WriteInfoLog("Load",
            ' BRALogger.METHOD_START) writes LOGMETHODSTART.
            Select Case msgId
                Case METHOD_START
                    _logger.WriteInfoLog(BRACommonConst.LOGMETHODSTART)

                Case METHOD_END
                    _logger.WriteInfoLog(BRACommonConst.LOGMETHODEND)

                Case Else
                    message = GetLogMessage(msgId, args)
                    _logger.WriteInfoLog(message)
            End Select

        Catch ex As BRARuntimeException
            System.Windows.Forms.MessageBox.Show(ex.Message, BRACommonConst.MSGTITLE, _
                                 System.Windows.Forms.MessageBoxButtons.OK, _
                                 System.Windows.Forms.MessageBoxIcon.Error)
            System.Environment.Exit(0)
        End Try
    End Sub

    ''' <summary>
    ''' OPERAログを出力します。
    ''' </summary>
    ''' <param name="methodName">メソッド名</param>
    ''' <param name="message">メッセージ</param>
    ''' <param name="formId">フォームID</param>
    Public Sub WriteOperaLog(ByVal methodName As String, ByVal message As String, ByVal formId As String)
        Try
            _logger.CurrentMethodName = methodName
            Dim strBuff As New StringBuilder
            ' The entry is the form ID, a comma, a CR LF line break, then the message, written at
            ' INFO level. For example, formId "F01" and message "Save" give "F01," on one line and
            ' "Save" on the next.
            strBuff.Append(formId).Append(",").Append(vbNewLine).Append(message)
            _logger.WriteInfoLog(strBuff.ToString())
        Catch ex As BRARuntimeException
            System.Windows.Forms.MessageBox.Show(ex.Message, BRACommonConst.MSGTITLE, _
                               System.Windows.Forms.MessageBoxButtons.OK, _
                               System.Windows.Forms.MessageBoxIcon.Error)
            System.Environment.Exit(0)
        End Try
    End Sub

    ''' <summary>
    ''' WARNログを出力します。
    ''' </summary>
    ''' <param name="methodName">メソッド名</param>
    ''' <param name="msgId">メッセージID</param>
    ''' <param name="args">メッセージ引数</param>
    Public Sub WriteWarnLog(ByVal methodName As String, ByVal msgId As String, Optional ByVal args As String() = Nothing, Optional ByVal exception As System.Exception = Nothing)
        Try
            _logger.CurrentMethodName = methodName
            ' The message is resolved before the exception check, so both branches write the same
            ' text. There are no start or end markers here, so every ID goes to the catalog.
            Dim message As String = GetLogMessage(msgId, args)
            If exception IsNot Nothing Then
                _logger.WriteWarnLog(message, exception)
                Exit Sub
            End If
            _logger.WriteWarnLog(message)
        Catch ex As BRARuntimeException
            System.Windows.Forms.MessageBox.Show(ex.Message, BRACommonConst.MSGTITLE, _
                       System.Windows.Forms.MessageBoxButtons.OK, _
                       System.Windows.Forms.MessageBoxIcon.Error)
            System.Environment.Exit(0)
        End Try
    End Sub


    ''' <summary>
    ''' FATALログを出力します。
    ''' </summary>
    ''' <param name="methodName">メソッド名</param>
    ''' <param name="exception">Throwable</param>
    ''' <param name="msgId">メッセージID</param>
    ''' <param name="args">メッセージ引数</param>
    Public Sub WriteFatalLog(ByVal methodName As String, ByVal exception As System.Exception, ByVal msgId As String, Optional ByVal args As String() = Nothing)
        Try
            _logger.CurrentMethodName = methodName
            Dim message As String = GetLogMessage(msgId, args)
            ' The exception is passed to the library as given, and this overload has no path
            ' without one.
            _logger.WriteFatalLog(message, exception)
        Catch ex As BRARuntimeException
            System.Windows.Forms.MessageBox.Show(ex.Message, BRACommonConst.MSGTITLE, _
                      System.Windows.Forms.MessageBoxButtons.OK, _
                      System.Windows.Forms.MessageBoxIcon.Error)
            System.Environment.Exit(0)
        End Try
    End Sub

    ''' <summary>
    ''' ログメッセージを取得します。
    ''' </summary>
    ''' <param name="msgId">メッセージID</param>
    ''' <param name="args">メッセージ引数</param>
    ''' <returns>ログメッセージ</returns>
    Private Function GetLogMessage(ByVal msgId As String, Optional ByVal args As String() = Nothing) As String
        Dim message As String = Nothing
        Try
            ' GetMessageInfo is called on the catalog's shared instance for each entry.
            Dim msgInfo As BRAMessageInfo = BRAMessage.GetInstance().GetMessageInfo(msgId)
            ' The argument form of GetMessage is used only when args is not Nothing. An empty
            ' array still takes the argument form.
            If args Is Nothing Then
                message = msgInfo.GetMessage()
            Else
                message = msgInfo.GetMessage(args)
            End If
        Catch ex As BRAInitializerException
            System.Windows.Forms.MessageBox.Show(ex.Message, BRACommonConst.MSGTITLE, _
                                                System.Windows.Forms.MessageBoxButtons.OK, _
                                                System.Windows.Forms.MessageBoxIcon.Error)
            System.Environment.Exit(0)
        Catch ex As BRAIllegalArgumentException
            System.Windows.Forms.MessageBox.Show(ex.Message, BRACommonConst.MSGTITLE, _
                               System.Windows.Forms.MessageBoxButtons.OK, _
                               System.Windows.Forms.MessageBoxIcon.Error)
            System.Environment.Exit(0)
        End Try
        Return message
    End Function

End Class
End Namespace
