''' <summary>
''' フレームワーク共通の定数。構成ファイル(appSettings)のキー名、既定値、ログ書式の固定値を保持する。
''' キー名は構成ファイル上でそのまま検索されるため、値を変えると読み込まれる設定が変わる。
''' </summary>
Friend NotInheritable Class ConstValue

    ''' <summary>
    ''' The private constructor prevents instances, because the class holds only constants.
    ''' </summary>
    Private Sub New()
    End Sub

#Region "構成ファイルのキー(ログ)"
    Friend Const CONFIGURATION_LOG_LEVEL As String = "Log_Level"
    Friend Const CONFIGURATION_LOG_FILE_SIZE As String = "Log_FileSize"
    Friend Const CONFIGURATION_LOG_BACKUP_FILE_COUNT As String = "Log_BackupFileCount"
    Friend Const CONFIGURATION_LOG_SEPARATE_FILE_NAME_KEY As String = "Log_Separate_FileNameKey"
    Friend Const CONFIGURATION_LOG_SEPARATE_FILE_PATH As String = "Log_Separate_FilePath"
    Friend Const CONFIGURATION_LOG_COMMON_WARNERRORFATAL_FILENAME As String = "Log_Common_WarnErrorFatal_FileName"
    Friend Const CONFIGURATION_LOG_COMMON_DEBUGINFO_FILE_NAME As String = "Log_Common_DebugInfo_FileName"
    ''' <summary>
    ''' "Log_Trace" and "Log_Common_Trace_FileName" are separate keys, so renaming one does not
    ''' affect the other.
    ''' </summary>
    Friend Const CONFIGURATION_LOG_TRACE As String = "Log_Trace"
    Friend Const CONFIGURATION_LOG_TRACE_FILENAME As String = "Log_Common_Trace_FileName"
    Friend Const CONFIGURATION_LOG_QUOTCHARACTER As String = "Log_QuotCharacter"
    Friend Const CONFIGURATION_LOGGER_ASSEMBLY_PATH As String = "Log_LoggerAssemblyPath"
    Friend Const CONFIGURATION_LOGGER_ASSEMBLY_NAME As String = "Log_LoggerAssemblyName"
    Friend Const CONFIGURATION_LOGGER_LOGGER_CLASS_PATH As String = "Log_LoggerClassPath"
    Friend Const CONFIGURATION_LOG_THROW_EXCEPTION As String = "Log_ThrowException"
    Friend Const CONFIGURATION_LOG_LEAVE_OPEN As String = "Log_LeaveOpen"
    Friend Const CONFIGURATION_SQL_LOG_LEVEL As String = "Log_SqlLogLevel"
#End Region

#Region "構成ファイルのキー(メッセージ・DB)"
    Friend Const CONFIGURATION_MESSAGE_FILE_PATH As String = "Message_FilePath"
    ''' <summary>DB接続キーが既定値以外の場合は、キー名の後ろに "_" と接続キーが付く。</summary>
    Friend Const CONFIGURATION_DB_TYPE_DEFAULT_KEY As String = "DB_Type"
    Friend Const CONFIGURATION_DB_CONNECTIONSTRING_DEFAULT_KEY As String = "DB_ConnectionString"
    Friend Const CONFIGURATION_CONNECTOR_ASSEMBLY_PATH As String = "DB_ConnectorAssemblyPath"
    Friend Const CONFIGURATION_CONNECTOR_ASSEMBLY_NAME As String = "DB_ConnectorAssemblyName"
    Friend Const CONFIGURATION_CONNECTOR_PROVIDER_FACTORY_CLASS_PATH As String = "DB_ProviderFactoryClassPath"
    Friend Const CONFIGURATION_CONNECTOR_CONNECTOR_CLASS_PATH As String = "DB_ConnectorClassPath"
#End Region

#Region "既定値"
    ''' <summary>既定のDB接続キー。空の接続キーはこの値に補正される。</summary>
    Friend Const NPG_DB_BASE_DEFAULT_CONNECTION_KEY As String = "default"
    ''' <summary>1 MiB</summary>
    Friend Const NPG_LOG_BASE_FILESIZE_DEFAULT_VALUE As Integer = &H100000
    ''' <summary>
    ''' A backup count of 0 makes PgFileLogger.Rotate delete a full log file instead of keeping it
    ''' as name.1.
    ''' </summary>
    Friend Const NPG_LOG_BASE_BACKUPFILECOUNT_DEFAULT_VALUE As Integer = 0
    ''' <summary>
    ''' Rotate performs one rename per backup below the count, so a count at this limit means up to
    ''' 999 moves during a single rotation.
    ''' </summary>
    Friend Const NPG_LOG_BASE_BACKUPFILECOUNT_MAX_VALUE As Integer = 1000
#End Region

#Region "ログ書式"
    ''' <summary>
    ''' This is the separator placed between the items of a log record.
    ''' </summary>
    Friend Const NPG_LOG_BASE_SPLIT_CHARACTER As String = ","
    Friend Const NPG_LOG_BASE_OUTPUT_NULL_STRING As String = "null"
    ''' <summary>
    ''' The text is padded with trailing spaces, so the padding is part of the value written.
    ''' </summary>
    Friend Const NPG_LOG_BASE_SERVER_NAME As String = "unknown        "
    Friend Const NPG_LOG_BASE_PROCESS_ID As String = "-"
    Friend Const NPG_LOG_BASE_THREAD_ID As String = "-"
    Friend Const NPG_LOG_BASE_START_MESSAGE As String = "処理開始"
    ''' <summary>
    ''' {0} is a String.Format placeholder for the elapsed milliseconds. The WITHOUT_TIME variant
    ''' has no placeholder.
    ''' </summary>
    Friend Const NPG_LOG_BASE_END_MESSAGE As String = "処理終了 処理時間:{0}ms"
    Friend Const NPG_LOG_BASE_END_MESSAGE_WITHOUT_TIME As String = "処理終了"
    ''' <summary>1レコード(ヘッダ込み)の最大文字数。超えた分は切り捨てる。</summary>
    Friend Const NPG_LOG_BASE_RECORD_MAX_LENGTH As Integer = 4000
    ''' <summary>複数レコードをまとめて書き込む件数。</summary>
    Friend Const NPG_LOG_BASE_APPEND_LOG_COUNT As Integer = 100
#End Region

End Class
