Namespace Log
Public Interface ILogger
#Region "メソッド定義"
    ''' <summary>
    ''' Loggerをコールするメソッド
    ''' </summary>
    ''' <param name="message"></param>
    ''' <param name="systemInfoIn"></param>
    ''' <param name="logLevel"></param>
    ''' <remarks></remarks>
    Sub LogCall(ByVal message As String, ByVal systemInfoIn As SystemInfoIn, ByVal logLevel As LogLevel)

    ''' <summary>
    ''' Loggerを指定されたパラメーターで初期化します。
    ''' </summary>
    ''' <param name="logfileSize">ログファイルサイズ</param>
    ''' <param name="logBackupfileCount">ログ退避ファイル件数</param>
    ''' <param name="logSeparateFilePath">ログ個別出力時のファイル出力先</param>
    ''' <param name="logSeparateFileNameKey">ログ個別出力時のファイル名キー</param>
    ''' <param name="logCommonWarnErrorFatalFileName">ログ個別出力時、Warn,Fatal,Errorとの共通出力ファイル名</param>
    ''' <param name="logCommonDebugInfoFileName">ログ個別出力時、Debug,Infoとの共通出力ファイル名</param>
    ''' <param name="logCommonTraceFileName">ログ個別出力時、ログ出力で共通出力ファイル名</param>
    ''' <remarks></remarks>
    Sub SetParameters(ByVal logfileSize As Integer, ByVal logBackupfileCount As Integer, _
        ByVal logSeparateFilePath As String, ByVal logSeparateFileNameKey As String, ByVal logCommonWarnErrorFatalFileName As String, ByVal logCommonDebugInfoFileName As String, ByVal logCommonTraceFileName As String)

#End Region

End Interface
End Namespace
