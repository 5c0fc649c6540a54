' Holds the configuration key names used by the logging and configuration code, along with default
' and limit values for those settings. Keys are plain strings. Defaults are typed values
' (Encoding, Integer, Long, String and an enum from Common) declared next to the keys they match
' by name. Const members are copied into calling code at compile time, while Shared ReadOnly
' members are read from this class at run time.
Imports System.Text
Imports Cylelix.BRA.BRABox.Common

Namespace Util
    ''' <summary>
    ''' Declares only shared members and constants, so it has no per-instance state.
    ''' </summary>
    Friend Class ConstValue

        Friend Const CONFIGURATION_LOG_LEVEL As String = "Log_Level"
        Friend Const CONFIGURATION_LOG_COMMON_WARN_ERROR_FATAL_FILE_NAME As String = "Log_Common_WarnErrorFatal_FileName"
        Friend Const CONFIGURATION_LOG_COMMON_DEBUG_INFO_FILE_NAME As String = "Log_Common_DebugInfo_FileName"
        Friend Const CONFIGURATION_LOG_FILE_SIZE As String = "Log_FileSize"
        Friend Const CONFIGURATION_LOG_BACKUP_FILE_COUNT As String = "Log_BackupFileCount"
        Friend Const CONFIGURATION_LOG_SEPARATE_FILE_NAME_KEY As String = "Log_Separate_FileNameKey"
        Friend Const CONFIGURATION_LOG_SEPARATE_FILE_PATH As String = "Log_Separate_FilePath"
        ''' <summary>
        ''' These three logger-loading key names are Shared ReadOnly rather than Const, so they are
        ''' read at run time and cannot appear where a constant expression is required, such as an
        ''' attribute argument.
        ''' </summary>
        Friend Shared ReadOnly CONFIGURATION_LOGGER_ASSEMBLY_PATH As String = "Log_LoggerAssemblyPath"
        Friend Shared ReadOnly CONFIGURATION_LOGGER_ASSEMBLY_NAME As String = "Log_LoggerAssemblyName"
        Friend Shared ReadOnly CONFIGURATION_LOGGER_LOGGER_CLASS_PATH As String = "Log_LoggerClassPath"
        Friend Const CONFIGURATION_LOG_THROW_EXCEPTION As String = "Log_ThrowException"
        Friend Const CONFIGURATION_LOG_LEAVE_OPEN As String = "Log_LeaveOpen"
        Friend Const CONFIGURATION_LOG_BACKUP_MODE As String = "Log_BackupMode"
        ''' <summary>
        ''' This field is Public and not ReadOnly, so any code can replace the shared Encoding and
        ''' every later reader sees the replacement. GetEncoding(932) runs once, when the type is
        ''' first initialised. If it throws, the first access to any non-Const member of this class
        ''' fails with a TypeInitializationException.
        ''' </summary>
        Public Shared LOG_ENCODING_DEFAULT As Encoding = Encoding.GetEncoding(932)
        Friend Const CONFIGURATION_LOG_ENCODING As String = "Log_Encoding"
        Friend Const CONFIGURATION_LOG_FORMAT_SERVER_NAME As String = "Log_Format_ServerName"
        Friend Const CONFIGURATION_LOG_FORMAT_LOG_LEVEL As String = "Log_Format_LogLevel"
        Friend Const CONFIGURATION_LOG_FORMAT_PROCESS_ID As String = "Log_Format_ProcessID"
        Friend Const CONFIGURATION_LOG_FORMAT_THREAD_ID As String = "Log_Format_ThreadID"
        Friend Const CONFIGURATION_LOG_FORMAT_USER_ID As String = "Log_Format_UserID"
        Friend Const CONFIGURATION_LOG_FORMAT_SESSION_ID As String = "Log_Format_SessionID"
        Friend Const CONFIGURATION_LOG_FORMAT_IP_ADDRESS As String = "Log_Format_IPAddress"
        Friend Const CONFIGURATION_LOG_FORMAT_CLASS_NAME As String = "Log_Format_ClassName"
        Friend Const CONFIGURATION_LOG_FORMAT_METHOD_NAME As String = "Log_Format_MethodName"
        Friend Const CONFIGURATION_LOG_FORMAT_CODE As String = "Log_Format_Code"
        Friend Const CONFIGURATION_LOG_FORMAT_MESSAGE As String = "Log_Format_Message"
        Friend Shared ReadOnly CONFIGURATION_LOG_CONFIG_FILE_NAME As String = "Log_ConfigFileName"
        Friend Const CONFIGURATION_LOG_OUTPUT_FORMAT As String = "Log_OutputFormat"

        ''' <summary>
        ''' Both null and DBNull render as the same text "null", so the two cannot be told apart in
        ''' output. This differs from LOG_NULL_TO_STRING_DEFAULT_VALUE below, which is "[null]".
        ''' </summary>
        Friend Shared ReadOnly NPG_LOG_BASE_OUTPUT_NULL_STRING As String = "null"
        Friend Shared ReadOnly NPG_LOG_BASE_OUTPUT_DBNULL_STRING As String = "null"
        ''' <summary>
        ''' A single comma, held as a String rather than a Char.
        ''' </summary>
        Friend Shared ReadOnly NPG_LOG_BASE_SPLIT_CHARACTER As String = ","

        ''' <summary>
        ''' Numeric defaults paired by name with the Log_Format_* keys above. Class name, method
        ''' name and message default to 0, unlike the other fields.
        ''' </summary>
        Friend Shared ReadOnly LOG_FORMAT_SERVERNAME_DEFAULT As Integer = 15
        Friend Shared ReadOnly LOG_FORMAT_LOGLEVEL_DEFAULT As Integer = 5
        Friend Shared ReadOnly LOG_FORMAT_PROCESSID_DEFAULT As Integer = 10
        Friend Shared ReadOnly LOG_FORMAT_THREADID_DEFAULT As Integer = 10

        Friend Shared ReadOnly LOG_FORMAT_USERID_DEFAULT As Integer = 15
        Friend Shared ReadOnly LOG_FORMAT_SESSIONID_DEFAULT As Integer = 32
        Friend Shared ReadOnly LOG_FORMAT_IPADDRESS_DEFAULT As Integer = 15
        Friend Shared ReadOnly LOG_FORMAT_CLASSNAME_DEFAULT As Integer = 0
        Friend Shared ReadOnly LOG_FORMAT_METHODNAME_DEFAULT As Integer = 0
        Friend Shared ReadOnly LOG_FORMAT_CODE_DEFAULT As Integer = 6
        Friend Shared ReadOnly LOG_FORMAT_MESSAGE_DEFAULT As Integer = 0

        ''' <summary>
        ''' &amp;H100000L is 1,048,576 (2^20), typed Long, while the other numeric defaults are
        ''' Integer.
        ''' </summary>
        Friend Shared ReadOnly NPG_LOG_BASE_FILESIZE_DEFAULT_VALUE As Long = &H100000L
        ''' <summary>
        ''' &amp;H0 is simply 0. The paired maximum on the next line is 1000.
        ''' </summary>
        Friend Shared ReadOnly NPG_LOG_BASE_BACKUPFILECOUNT_DEFAULT_VALUE As Integer = &H0
        Friend Shared ReadOnly NPG_LOG_BASE_BACKUPFILECOUNT_MAX_VALUE As Integer = 1000

        Friend Const CONFIGURATION_COCKTAIL_BASE_PATH As String = "Cocktail_Base_Path"
        Friend Shared ReadOnly CONFIGURATION_LOG_CONFIG_FILE_PATH As String = "Log_ConfigFilePath"
        Friend Const CONFIGURATION_LOG_FLUSH_RATE As String = "Log_FlushRate"
        ''' <summary>
        ''' The default paired with the Log_FlushRate key is 100.
        ''' </summary>
        Friend Shared ReadOnly NPG_LOG_BASE_FLUSH_RATE_DEFAULT_VALUE As Integer = 100
        ''' <summary>
        ''' The configuration name "default" is used as the name of the application-configuration
        ''' entry.
        ''' </summary>
        Friend Shared ReadOnly APP_CONFIG_CONFIGURATION_NAME As String = "default"

        Friend Const CONFIGURATION_LOG_QUOT_CHARACTER As String = "Log_QuotCharacter"
        Friend Shared ReadOnly CONFIGURATION_LOG_NULL_TO_STRING As String = "Log_NullToString"
        Friend Const CONFIGURATION_LOG_MESSAGE_CODE_DELIMITER As String = "Log_MessageCodeDelimiter"

        ''' <summary>
        ''' ControlChars.NullChar yields a one-character string holding U+0000, not an empty string.
        ''' </summary>
        Friend Shared ReadOnly LOG_QUOT_CHARACTER_DEFAULT_VALUE As String = ControlChars.NullChar
        Friend Shared ReadOnly LOG_NULL_TO_STRING_DEFAULT_VALUE As String = "[null]"
        ''' <summary>
        ''' The default delimiter is the Colon member of the EnumLogMessageCodeDelimiter enum
        ''' declared in Common.
        ''' </summary>
        Friend Shared ReadOnly LOG_MESSAGE_CODE_DELIMITER_DEFAULT_VALUE As EnumLogMessageCodeDelimiter = EnumLogMessageCodeDelimiter.Colon
    End Class
End Namespace
