Imports System.Configuration
Imports System.Text
Imports Cylelix.BRA.BRABox.Common


Namespace Util
''' <summary>
''' BRALogger class implements methods of log output.
''' </summary>
Public Class BRALogger

    ''' <summary>
    ''' LogConfig list with LogConfigName as the key.
    ''' </summary>
    Friend Shared logConfigList As New Dictionary(Of String, LogConfig)

    ''' <summary>
    '''  Flag of reading configuration file.
    ''' </summary>
    Private Shared readConfiguration As Boolean = False

    ''' <summary>
    ''' In this class this object serves as the lock for the one-time configuration read in the
    ''' constructor.
    ''' </summary>
    Friend Shared _SingletonObject As New StringBuilder(0)

    ''' <summary>
    ''' Log configuration object on which BRALogger instance uses.
    ''' </summary>
    Friend _LogConfig As LogConfig

    ''' <summary>
    ''' Login user ID
    ''' </summary>
    Public Property UserID As String = ""

    ''' <summary>
    ''' Session ID
    ''' </summary>
    Public Property SessionID As String = ""

    ''' <summary>
    ''' IP address of the client which accesses the server
    ''' </summary>
    Public Property ClientIPAddress As String = ""

    ''' <summary>
    ''' Controller name or class name which calls logger method
    ''' </summary>
    Public Property CurrentClassName As String = ""

    ''' <summary>
    ''' Action name or Method name which calls logger method
    ''' </summary>
    Public Property CurrentMethodName As String = ""

    Friend Shared _logConfigFilePath As String

    ''' <summary>
    ''' Log configuration file path. If it is Nothing, log configuration file path is specified in App.Config.
    ''' </summary>
    Public Shared Property LogConfigFilePath As String
        Get
            Return _logConfigFilePath
        End Get
        Set(ByVal value As String)
            _logConfigFilePath = value
        End Set
    End Property

    ''' <summary>
    ''' A value that specifies whether debug log informations were output.
    ''' If it is set to False, logging process which calls the WriteDebugLog method is skipped.
    ''' </summary>
    ''' <value>False: logging process is skipped. True: logging process is done.</value>
    ''' <returns>False: logging process is skipped. True: logging process is done.</returns>
    Public ReadOnly Property IsDebugEnabled As Boolean
        Get
            ' These flags let callers skip building a costly message. Each Write method tests the
            ' same flag itself, so checking first is optional.
            Return _LogConfig.LogLevelValue.Debug
        End Get
    End Property

    ''' <summary>
    ''' A value that specifies whether infomation log informations were output.
    ''' If it is set to False, logging process which calls the WriteInfoLog method is skipped.
    ''' </summary>
    ''' <value>False: logging process is skipped. True: logging process is done.</value>
    ''' <returns>False: logging process is skipped. True: logging process is done.</returns>
    Public ReadOnly Property IsInfoEnabled As Boolean
        Get
            Return _LogConfig.LogLevelValue.Info
        End Get
    End Property

    ''' <summary>
    ''' A value that specifies whether warn log informations were output.
    ''' If it is set to False, logging process which calls the WriteWarnLog method is skipped.
    ''' </summary>
    ''' <value>False: logging process is skipped. True: logging process is done.</value>
    ''' <returns>False: logging process is skipped. True: logging process is done.</returns>
    Public ReadOnly Property IsWarnEnabled As Boolean
        Get
            Return _LogConfig.LogLevelValue.Warn
        End Get
    End Property

    ''' <summary>
    ''' A value that specifies whether error log informations were output.
    ''' If it is set to False, logging process which calls the WriteErrorLog method is skipped.
    ''' </summary>
    ''' <value>False: logging process is skipped. True: logging process is done.</value>
    ''' <returns>False: logging process is skipped. True: logging process is done.</returns>
    Public ReadOnly Property IsErrorEnabled As Boolean
        Get
            Return _LogConfig.LogLevelValue.Error
        End Get
    End Property

    ''' <summary>
    ''' A value that specifies whether fatal log informations were output.
    ''' If it is set to False, logging process which calls the WriteFatalLog method is skipped.
    ''' </summary>
    ''' <value>False: logging process is skipped. True: logging process is done.</value>
    ''' <returns>False: logging process is skipped. True: logging process is done.</returns>
    Public ReadOnly Property IsFatalEnabled As Boolean
        Get
            Return _LogConfig.LogLevelValue.Fatal
        End Get
    End Property


#Region "Constructor"

    ''' <summary>
    ''' The constructor that invokes the constructor which specifies the logConfigName argument with
    ''' the ConstValue.APP_CONFIG_CONFIGURATION_NAME constant.
    ''' </summary>
    Public Sub New()
        ' With no name given, the configuration registered under the default constant name is
        ' used.
        Me.New(ConstValue.APP_CONFIG_CONFIGURATION_NAME)
    End Sub

    ''' <summary>
    ''' The constructor that invokes the initializing process with a key which perform the initailization process is added to the Dictionary object kept in memory.
    ''' A instance of LogConfig class is set to the class field with the specified LogConfigName.
    ''' </summary>
    ''' <param name="LogConfigName">The value of LogConfigName</param>
    Public Sub New(ByVal logConfigName As String)
        Try
            ' The lock keeps concurrent first constructors from reading the configuration twice.
            ' readConfiguration is set only after Initialize returns, so a failed read leaves it
            ' False and the next constructor tries again. After a successful read, the
            ' configuration is not read again in this application domain.
            SyncLock _SingletonObject
                If Not readConfiguration Then
                    LogConfigReader.Initialize()
                End If
                readConfiguration = True
            End SyncLock

        Catch ex As BRAException
            ' A BRAException passes through; any other failure during the read is wrapped as error
            ' 1.
            Throw ex
        Catch ex As Exception
            Throw ExceptionManager.GetException(1, Nothing, ex)
        End Try

        ' An unknown name, whether the configuration did not define it or AddLogConfig never added
        ' it, throws error 13. The LogConfig found here is the same object for every logger
        ' created with this name.
        If logConfigList.ContainsKey(logConfigName) Then
            _LogConfig = logConfigList.Item(logConfigName)
        Else
            Throw ExceptionManager.GetException(13, {logConfigName}, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' The constructor that invokes the constructor which specifies the LogConfigName argument with
    ''' the ConstValue.APP_CONFIG_CONFIGURATION_NAME constant.
    ''' Assigns the arguments to the class field.
    ''' </summary>
    ''' <param name="userID">Login user ID</param>
    ''' <param name="sessionID">Session ID</param>
    ''' <param name="clientIPAddress">Client IP address of the client which accesses the server</param>
    ''' <param name="currentClassName">Current class name</param>
    ''' <param name="currentMethodName">Current method name</param>
    Public Sub New(ByVal userID As String, _
                   ByVal sessionID As String, _
                   ByVal clientIPAddress As String, _
                   ByVal currentClassName As String, _
                   ByVal currentMethodName As String)
        Me.New(userID, sessionID, clientIPAddress, currentClassName, currentMethodName, ConstValue.APP_CONFIG_CONFIGURATION_NAME)
    End Sub

    ''' <summary>
    ''' The constructor that invokes the constructor which specifies the LogConfigName argument with
    ''' the ConstValue.APP_CONFIG_CONFIGURATION_NAME constant.
    ''' Assigns the arguments to the class field.
    ''' </summary>
    ''' <param name="userID">Login user ID</param>
    ''' <param name="sessionID">Session ID</param>
    ''' <param name="clientIPAddress">Client IP address of the client which accesses the server</param>
    ''' <param name="currentClassName">Current class name</param>
    ''' <param name="currentMethodName">Current method name</param>
    ''' <param name="logConfigName">The value of LogConfigName</param>
    Public Sub New(ByVal userID As String, _
                   ByVal sessionID As String, _
                   ByVal clientIPAddress As String, _
                   ByVal currentClassName As String, _
                   ByVal currentMethodName As String, _
                   ByVal logConfigName As String)
        Me.New(logConfigName)
        ' These are the hidden backing fields of the auto-implemented properties above; Visual
        ' Basic gives them a leading underscore and ignores case in names. They are set after
        ' Me.New, so an unknown config name throws before any of them is assigned.
        Me._userID = userID
        Me._sessionID = sessionID
        Me._clientIPAddress = clientIPAddress
        Me._currentClassName = currentClassName
        Me._currentMethodName = currentMethodName
    End Sub

#End Region


#Region "Public method"

    ''' <summary>
    ''' Add a LogConfig instance to the Dictionary object kept in memory.
    ''' </summary>
    ''' <param name="logConfig">LogConfig instance</param>
    Public Shared Sub AddLogConfig(ByVal logConfig As LogConfig)
        UtilFunction.ArgNullCheck(logConfig, "logConfig")

        ' Names are unique. Adding a name that already exists throws error 18 and leaves the
        ' registered entry as it was.
        If logConfigList.ContainsKey(logConfig.LogConfigName) Then
            Throw ExceptionManager.GetException(18, {logConfig.LogConfigName}, Nothing)
        End If

        ' The stored entry is a new LogConfig built from the argument's values, so the caller's
        ' own instance is not the one that loggers share.
        Dim _logConfig As New LogConfig( _
                logConfig.LogConfigName, _
                logConfig.LogLevel, _
                logConfig.LogSeparateFileNameKey, _
                logConfig.LogSeparateFilePath, _
                logConfig.LogFileSize, _
                logConfig.LogBackupFileCount, _
                logConfig.CocktailBasePath, _
                logConfig.LogCommonDebugInfoFileName, _
                logConfig.LogCommonWarnErrorFatalFileName, _
                logConfig.LogThrowException, _
                logConfig.LogLeaveOpen, _
                logConfig.LogBackupMode, _
                logConfig.LogEncoding, _
                logConfig.LogQuotCharacter, _
                logConfig.LogNullToString, _
                logConfig.LogMessageCodeDelimiter, _
                logConfig.LogFlushRate, _
                logConfig.LogOutputFormat, _
                logConfig.LogFormatServerName, _
                logConfig.LogFormatLogLevel, _
                logConfig.LogFormatProcessID, _
                logConfig.LogFormatThreadID, _
                logConfig.LogFormatUserID, _
                logConfig.LogFormatSessionID, _
                logConfig.LogFormatIPAddress, _
                logConfig.LogFormatClassName, _
                logConfig.LogFormatMethodName, _
                logConfig.LogFormatCode, _
                logConfig.LogFormatMessage)
        logConfigList.Add(_logConfig.LogConfigName, _logConfig)
    End Sub

    ''' <summary>
    ''' Return LogConfigName list kept as a logConfigList instance in memory as a List object.
    ''' </summary>
    Public Shared Function GetLogConfigNames() As List(Of String)
        ' A new list is returned, so changing it does not add or remove configurations.
        Return New List(Of String)(logConfigList.Keys)
    End Function

    ''' <summary>
    ''' Return a copied LogConfig instance that has the input LogConfigName as the key.
    ''' </summary>
    ''' <param name="logConfigName">LogConfig name</param>
    Public Shared Function GetLogConfigCopy(ByVal logConfigName As String) As LogConfig
        UtilFunction.ArgNullCheck(logConfigName, "logConfigName")

        If Not logConfigList.ContainsKey(logConfigName) Then
            Throw ExceptionManager.GetException(13, {logConfigName}, Nothing)
        End If

        Dim _logConfig As LogConfig = logConfigList.Item(logConfigName)

        ' Callers get a separate instance. The registered one, which live loggers share, is never
        ' handed out.
        Return New LogConfig( _
                _logConfig.LogConfigName, _
                _logConfig.LogLevel, _
                _logConfig.LogSeparateFileNameKey, _
                _logConfig.LogSeparateFilePath, _
                _logConfig.LogFileSize, _
                _logConfig.LogBackupFileCount, _
                _logConfig.CocktailBasePath, _
                _logConfig.LogCommonDebugInfoFileName, _
                _logConfig.LogCommonWarnErrorFatalFileName, _
                _logConfig.LogThrowException, _
                _logConfig.LogLeaveOpen, _
                _logConfig.LogBackupMode, _
                _logConfig.LogEncoding, _
                _logConfig.LogQuotCharacter, _
                _logConfig.LogNullToString, _
                _logConfig.LogMessageCodeDelimiter, _
                _logConfig.LogFlushRate, _
                _logConfig.LogOutputFormat, _
                _logConfig.LogFormatServerName, _
                _logConfig.LogFormatLogLevel, _
                _logConfig.LogFormatProcessID, _
                _logConfig.LogFormatThreadID, _
                _logConfig.LogFormatUserID, _
                _logConfig.LogFormatSessionID, _
                _logConfig.LogFormatIPAddress, _
                _logConfig.LogFormatClassName, _
                _logConfig.LogFormatMethodName, _
                _logConfig.LogFormatCode, _
                _logConfig.LogFormatMessage)
    End Function

#End Region

#Region "Logger method"


#Region "Private"

    ''' <summary>
    ''' Return the level name in correspondence with the Enum LogLevel type value.
    ''' DEBUG: Enum LogLevel.Debug
    ''' INFO: Enum LogLevel.Info
    ''' WARN: Enum LogLevel.Warn
    ''' ERROR: Enum LogLevel.Error
    ''' FATAL: Enum LogLevel.Fatal
    ''' </summary>
    ''' <param name="logLevel">Enum LogLevel type</param>
    Private Function GetLogLevelString(ByVal logLevel As EnumLogLevel) As String
        Select Case logLevel
            Case EnumLogLevel.Debug
                Return "DEBUG"
            Case EnumLogLevel.Error
                Return "ERROR"
            Case EnumLogLevel.Fatal
                Return "FATAL"
            Case EnumLogLevel.Info
                Return "INFO"
            Case EnumLogLevel.Warn
                Return "WARN"
        End Select
        ' A value outside the five levels gives an empty level text.
        Return ""
    End Function

    ''' <summary>
    ''' Return the string that adjust the input arguments to the fixed-length field.
    ''' Return the substring that starts from zero-length to the end of the specified field,
    ''' if the length of the argument is more than the field length.
    ''' </summary>
    ''' <param name="logMember">Log member which comprise the header and message of log</param>
    ''' <param name="formatValue">Format length of LogMember</param>
    Private Function FormatLogMember(ByVal logMember As Object, ByVal formatValue As Integer) As String
        ' Widths are counted in text elements, not Char values, so a surrogate pair or a letter
        ' with combining marks counts as one position. A formatValue of 0 leaves the value
        ' unchanged. A positive value pads on the right to at least that width and never shortens.
        ' A negative value pads to the absolute width or cuts the value down to it. Examples: 5
        ' with "INFO" gives "INFO "; -3 with "ERROR" gives "ERR"; -6 with "WARN" gives "WARN  ".
        Dim logMemberString As String
        Dim logMemberStringInfo As Globalization.StringInfo

        ' A Nothing member is written as the configured null text, which is then padded or cut
        ' like any other value.
        logMemberString = If(logMember IsNot Nothing, logMember.ToString(), _LogConfig.LogNullToStringValue)

        logMemberStringInfo = New Globalization.StringInfo(logMemberString)

        If formatValue = 0 Then
            Return logMemberString
        End If

        Dim padChar As Integer

        If formatValue >= 0 Then
            padChar = formatValue - logMemberStringInfo.LengthInTextElements
            ' A positive width is only a minimum, so longer values pass through whole.
            If padChar >= 1 Then
                Dim resultString As New StringBuilder()
                resultString.Append(logMemberString)
                For i As Integer = 0 To padChar - 1
                    resultString.Append(" ")
                Next
                Return resultString.ToString()
            Else
                Return logMemberString
            End If
        Else
            ' formatValue < 0
            padChar = Math.Abs(formatValue) - logMemberStringInfo.LengthInTextElements
            If padChar >= 1 Then
                Dim resultString As New StringBuilder()
                resultString.Append(logMemberString)
                For i As Integer = 0 To padChar - 1
                    resultString.Append(" ")
                Next
                Return resultString.ToString()
            Else
                ' Reached when the value is at least as long as the width. At exactly the width,
                ' the whole value comes back unchanged.
                Return logMemberStringInfo.SubstringByTextElements(0, Math.Abs(formatValue))
            End If
        End If
    End Function

    ''' <summary>
    ''' Return the string that all of values were concatenated with tabs
    ''' </summary>
    ''' <param name="logLevel">Enum LogLevel type</param>
    ''' <param name="code">Message code</param>
    ''' <param name="message">Log message</param>
    ''' <param name="stackTraceException">The exception whose stack trace should be analyzed,
    '''                  otherwise, this method outputs only the exception name in the log.</param>
    ''' <param name="logQuotCharacter">The quote of the character of a sentence.</param>
    Private Function CreateLogMessage( _
            ByVal logLevel As EnumLogLevel, _
            ByVal code As String, _
            ByVal message As Object, _
            ByVal stackTraceException As Exception, _
            ByVal logQuotCharacter As String) As String

        Dim logHeaderPart As String = CreateLogHeaderPart(logLevel)
        Dim logMessagePart As String = CreateLogMessagePart(code, message, stackTraceException)
        Dim resultLogMessage As New StringBuilder()

        resultLogMessage.Append(logHeaderPart)
        ' Only the message part is quoted, never the header. Quote characters inside it are
        ' doubled, so with " as the quote, the message a"b becomes "a""b". Any other setting,
        ' including an empty or missing one, writes the message part as it is, embedded newlines
        ' included.
        Select Case logQuotCharacter
            ' In VB, *.vb files contain only [Unicode, UTF-8 with sign, UTF-8 signless]. - "New System.Text.UTF8Encoding(True, True)"
            ' Therefore we don't need to consider about ‘ ＇.
            Case "'", """"
                resultLogMessage.Append(logQuotCharacter)
                resultLogMessage.Append(logMessagePart.Replace(logQuotCharacter, logQuotCharacter + logQuotCharacter))
                resultLogMessage.Append(logQuotCharacter)
            Case Else '　Blank or Null
                resultLogMessage.Append(logMessagePart)
        End Select
        Return resultLogMessage.ToString()
    End Function

    ''' <summary>
    ''' Return the string that all of values were concatenated with tabs
    ''' </summary>
    ''' <param name="logLevel">Enum LogLevel type</param>
    ''' <param name="messageList">Log message List</param>
    ''' <param name="logFlushRate">The number of messages that we commonly output in one below method
    '''            WriteLog(ByVal logMessage As String, ByVal LogConfigValues As LogConfigValues)</param>
    ''' <param name="logQuotCharacter">The quote of the character of a sentence.</param>
    Private Function CreateLogMessageList( _
            ByVal logLevel As EnumLogLevel, _
            ByVal messageList() As Object, _
            ByVal logFlushRate As Integer, _
            ByVal logQuotCharacter As String) As String()

        ' The header, timestamp included, is built once and repeated on every message of the call,
        ' so all lines of one batch show the same time. An empty array gives an empty result and
        ' nothing is written. Messages on this path never carry a code or an exception.
        Dim logHeaderPart As String = CreateLogHeaderPart(logLevel)
        Dim resultLogMessageList As New List(Of String)
        Dim resultLogMessage As New StringBuilder()

        For i As Integer = 0 To messageList.Length - 1

            Dim message As Object = messageList(i)
            Dim logMessagePart As String = CreateLogMessagePart(Nothing, message, Nothing)

            resultLogMessage.Append(logHeaderPart)

            ' Each message is quoted on its own, so a block of several messages holds several
            ' quoted values separated by newlines.
            Select Case logQuotCharacter
                ' In VB, *.vb files contain only [Unicode, UTF-8 with sign, UTF-8 signless]. - "New System.Text.UTF8Encoding(True, True)"
                ' Therefore we don't need to consider about ‘ ＇.
                Case "'", """"
                    resultLogMessage.Append(logQuotCharacter)
                    resultLogMessage.Append(logMessagePart.Replace(logQuotCharacter, logQuotCharacter + logQuotCharacter))
                    resultLogMessage.Append(logQuotCharacter)
                Case Else '　Blank or Null
                    resultLogMessage.Append(logMessagePart)
            End Select

            ' The last-message check comes before the Mod test. This way a partial final block is
            ' still added and no block ends with a newline. With exactly 4 messages and a rate of
            ' 2, the fourth message is added here rather than by the Mod branch, so no empty block
            ' follows.
            If i = messageList.Length - 1 Then
                ' end of the loop
                resultLogMessageList.Add(resultLogMessage.ToString())
                Exit For
            End If

            ' Messages are grouped into blocks of logFlushRate lines joined by newlines, and each
            ' block is written by one LogWrite call. For example, 5 messages with a rate of 2 give
            ' three writes: messages 1-2, 3-4 and 5. A rate of 0 makes Mod throw
            ' DivideByZeroException once there are two or more messages.
            Select Case (i + 1) Mod logFlushRate
                Case 0
                    resultLogMessageList.Add(resultLogMessage.ToString())
                    resultLogMessage = New StringBuilder()

                Case Else
                    resultLogMessage.Append(ControlChars.NewLine)

            End Select
        Next

        Return resultLogMessageList.ToArray()
    End Function

    ''' <summary>
    ''' Return the specified 32 bit value as a hexadecimal string prefixed with "0x".
    ''' The result string will be filled with zeros when the input value is less than 8 digit.
    ''' </summary>
    ''' <param name="int32Value">Process ID or Thread ID</param>
    Private Function GetHexString(ByVal int32Value As Integer) As String
        Dim convertedValue As String
        convertedValue = Convert.ToString(int32Value, 16)

        ' Convert.ToString(value, 16) gives lowercase digits with no padding. A negative value
        ' comes back as all eight two's-complement digits, so the Substring start never exceeds 8.
        ' For example, 4660 gives "1234", which is returned as "0x00001234".
        Return "0x" + "00000000".Substring(convertedValue.Length) + convertedValue
    End Function

    ''' <summary>
    ''' Return the string containing informations in the log header part.
    ''' </summary>
    ''' <param name="logLevel">Enum LogLevel type</param>
    Private Function CreateLogHeaderPart(ByVal logLevel As EnumLogLevel) As String
        Dim _logMember As New LogMember()
        ' DateTime.Now is read once so the date and time fields come from the same instant. Two
        ' separate reads could straddle midnight and pair one day's date with the next day's time.
        ' Both fields use local time.
        Dim _localDateTime As Date = DateTime.Now
        _logMember.DateTime = _localDateTime.ToString("yyyy/MM/dd")
        ' The Default format adds milliseconds and the server, process, thread, user, session,
        ' address, class and method fields. Any other format writes only the date, the time to the
        ' second, and the level.
        If (_LogConfig.LogOutputFormatValue = EnumLogOutputFormat.Default) Then
            _logMember.Time = _localDateTime.ToString("HH:mm:ss.fff")
        Else
            _logMember.Time = _localDateTime.ToString("HH:mm:ss")
        End If

        If (_LogConfig.LogOutputFormatValue = EnumLogOutputFormat.Default) Then
            Try
                ' Operation is failed if no permission to access confidential informations('Local System' right).
                _logMember.ServerName = System.Environment.MachineName
            Catch
                ' If the machine name cannot be read, the field is left empty rather than failing
                ' the log call.
                _logMember.ServerName = ""
            End Try
        End If

        _logMember.LogLevel = GetLogLevelString(logLevel)
        If (_LogConfig.LogOutputFormatValue = EnumLogOutputFormat.Default) Then
            ' Process ID 4660 is written as 0x00001234 before the width rule is applied. The
            ' thread value is the managed thread ID, not the operating system thread ID.
            _logMember.ProcessID = GetHexString(Process.GetCurrentProcess().Id)
            _logMember.ThreadID = GetHexString(Threading.Thread.CurrentThread.ManagedThreadId)
            _logMember.UserID = Me._userID
            _logMember.SessionID = Me._sessionID
            _logMember.IPAddress = Me._clientIPAddress
            _logMember.ClassName = Me._currentClassName
            _logMember.MethodName = Me._currentMethodName
        End If

        If (_LogConfig.LogOutputFormatValue = EnumLogOutputFormat.Default) Then
            _logMember.ServerName = FormatLogMember(_logMember.ServerName, _LogConfig.LogFormatServerNameValue)
        End If
        _logMember.LogLevel = FormatLogMember(_logMember.LogLevel, _LogConfig.LogFormatLogLevelValue)
        If (_LogConfig.LogOutputFormatValue = EnumLogOutputFormat.Default) Then
            _logMember.ProcessID = FormatLogMember(_logMember.ProcessID, _LogConfig.LogFormatProcessIDValue)
            _logMember.ThreadID = FormatLogMember(_logMember.ThreadID, _LogConfig.LogFormatThreadIDValue)
            _logMember.UserID = FormatLogMember(_logMember.UserID, _LogConfig.LogFormatUserIDValue)
            _logMember.SessionID = FormatLogMember(_logMember.SessionID, _LogConfig.LogFormatSessionIDValue)
            _logMember.IPAddress = FormatLogMember(_logMember.IPAddress, _LogConfig.LogFormatIPAddressValue)
            _logMember.ClassName = FormatLogMember(_logMember.ClassName, _LogConfig.LogFormatClassNameValue)
            _logMember.MethodName = FormatLogMember(_logMember.MethodName, _LogConfig.LogFormatMethodNameValue)
        End If

        ' Every field, including the last, is followed by the split character. The header
        ' therefore always ends with it, and the message part is appended directly.
        Dim _resultLogString As New StringBuilder()
        _resultLogString.Append(_logMember.DateTime)
        _resultLogString.Append(ConstValue.NPG_LOG_BASE_SPLIT_CHARACTER)
        _resultLogString.Append(_logMember.Time)
        _resultLogString.Append(ConstValue.NPG_LOG_BASE_SPLIT_CHARACTER)
        If (_LogConfig.LogOutputFormatValue = EnumLogOutputFormat.Default) Then
            _resultLogString.Append(_logMember.ServerName)
            _resultLogString.Append(ConstValue.NPG_LOG_BASE_SPLIT_CHARACTER)
        End If
        _resultLogString.Append(_logMember.LogLevel)
        _resultLogString.Append(ConstValue.NPG_LOG_BASE_SPLIT_CHARACTER)
        If (_LogConfig.LogOutputFormatValue = EnumLogOutputFormat.Default) Then
            _resultLogString.Append(_logMember.ProcessID)
            _resultLogString.Append(ConstValue.NPG_LOG_BASE_SPLIT_CHARACTER)
            _resultLogString.Append(_logMember.ThreadID)
            _resultLogString.Append(ConstValue.NPG_LOG_BASE_SPLIT_CHARACTER)
            _resultLogString.Append(_logMember.UserID)
            _resultLogString.Append(ConstValue.NPG_LOG_BASE_SPLIT_CHARACTER)
            _resultLogString.Append(_logMember.SessionID)
            _resultLogString.Append(ConstValue.NPG_LOG_BASE_SPLIT_CHARACTER)
            _resultLogString.Append(_logMember.IPAddress)
            _resultLogString.Append(ConstValue.NPG_LOG_BASE_SPLIT_CHARACTER)
            _resultLogString.Append(_logMember.ClassName)
            _resultLogString.Append(ConstValue.NPG_LOG_BASE_SPLIT_CHARACTER)
            _resultLogString.Append(_logMember.MethodName)
            _resultLogString.Append(ConstValue.NPG_LOG_BASE_SPLIT_CHARACTER)
        End If

        Return _resultLogString.ToString()
    End Function

    ''' <summary>
    ''' Return the string containing informations in the log message part.
    ''' </summary>
    ''' <param name="code">Message code</param>
    ''' <param name="message">Any object type</param>
    ''' <param name="stackTraceException">The exception whose stack trace should be analyzed,
    '''                  otherwise, this method outputs only the exception name in the log.</param>
    Private Function CreateLogMessagePart(ByVal code As String, _
                                          ByVal message As Object, _
                                          ByVal stackTraceException As Exception) As String
        Dim _resultLogString As New StringBuilder()
        ' In the Default format, a Nothing code means no delimiter at all. An empty-string code
        ' still gets one, giving "[]message" or ":message".
        If (_LogConfig.LogOutputFormatValue = EnumLogOutputFormat.Default) Then
            Dim strLogFormatCode As String = FormatLogMember(code, _LogConfig.LogFormatCodeValue)
            Dim strLogFormatMessage As String = FormatLogMember(message, _LogConfig.LogFormatMessageValue)

            If (code Is Nothing) Then
                ' CodeMessage is empty. Therefore, MessageCodeDelimiter is not necessary.
                _resultLogString.Append(strLogFormatMessage)
            Else
                Dim _messageCode As New StringBuilder()
                ' Any delimiter setting other than Brakets gives "code:message".
                If (_LogConfig.LogMessageCodeDelimiterValue = EnumLogMessageCodeDelimiter.Brakets) Then
                    _messageCode.Append("[")
                    _messageCode.Append(strLogFormatCode)
                    _messageCode.Append("]")
                Else
                    _messageCode.Append(strLogFormatCode)
                    _messageCode.Append(":")
                End If
                _messageCode.Append(strLogFormatMessage)
                ' The combined code and message are formatted again with the message width, so
                ' that width limits the whole "[code]message" text and not only the message. For
                ' example, code "E01" and message "fail" with brackets give "[E01]fail" before the
                ' width is applied.
                _resultLogString.Append(FormatLogMember(_messageCode.ToString(), _LogConfig.LogFormatMessageValue))
            End If

            ' Exception.ToString includes the type, message, inner exceptions and stack trace. It
            ' is placed on its own line after the message.
            If stackTraceException IsNot Nothing Then
                _resultLogString.Append(ControlChars.NewLine)
                _resultLogString.Append(stackTraceException.ToString())
            End If
        Else
            ' Outside the Default format the code column is always present. A Nothing code is
            ' shown as an empty string padded to the code width, and the exception argument is not
            ' written at all.
            Dim strLogFormatCode As String = If(code Is Nothing, _
                                                FormatLogMember("", _LogConfig.LogFormatCodeValue), _
                                                FormatLogMember(code, _LogConfig.LogFormatCodeValue))
            Dim strLogFormatMessage As String = FormatLogMember(message, _LogConfig.LogFormatMessageValue)
            _resultLogString.Append(strLogFormatCode)
            _resultLogString.Append(ConstValue.NPG_LOG_BASE_SPLIT_CHARACTER)
            _resultLogString.Append(strLogFormatMessage)

        End If
        Return _resultLogString.ToString()
    End Function

#End Region

#Region "WriteDebugLog"

    ''' <summary>
    ''' Output the debug logs.
    ''' </summary>
    ''' <param name="message">Log message</param>
    Public Sub WriteDebugLog(ByVal message As String)

        ' The cast to Object is required. Without it, overload resolution picks this same String
        ' overload again and the call recurses until the stack overflows. The Object overloads are
        ' the ones that test the level and write.
        WriteDebugLog(CType(message, Object))
    End Sub

    ''' <summary>
    ''' Output the debug logs.
    ''' </summary>
    ''' <param name="code">Message code</param>
    ''' <param name="message">Log message</param>
    Public Sub WriteDebugLog(ByVal code As String,
                             ByVal message As String)

        WriteDebugLog(code, CType(message, Object))
    End Sub

    ''' <summary>
    ''' Output the debug logs.
    ''' </summary>
    ''' <param name="message">Log message</param>
    ''' <param name="exception">The exception whose stack trace should be analyzed,
    '''                  otherwise, this method outputs only the exception name in the log.</param>
    Public Sub WriteDebugLog(ByVal message As String, _
                             ByVal exception As Exception)

        WriteDebugLog(CType(message, Object), exception)
    End Sub

    ''' <summary>
    ''' Output the debug logs.
    ''' </summary>
    ''' <param name="code">Message code</param>
    ''' <param name="message">Log message</param>
    ''' <param name="exception">The exception whose stack trace should be analyzed,
    '''                  otherwise, this method outputs only the exception name in the log.</param>
    Public Sub WriteDebugLog(ByVal code As String, _
                             ByVal message As String, _
                             ByVal exception As Exception)

        WriteDebugLog(code, CType(message, Object), exception)
    End Sub

    ''' <summary>
    ''' Output the debug logs with multi-messages
    ''' </summary>
    ''' <param name="messageList">Log message list</param>
    Public Sub WriteDebugLog(ByVal messageList() As String)

        ' Casting the String array to Object() sends the call to the Object() overload; without
        ' the cast this overload would call itself. A String() converts to Object() through array
        ' covariance, so the elements are not copied.
        WriteDebugLog(CType(messageList, Object()))
    End Sub

    ''' <summary>
    ''' Output the debug logs.
    ''' </summary>
    ''' <param name="message">Any object type</param>
    Public Sub WriteDebugLog(ByVal message As Object)

        Const logMethodName As String = "WriteDebugLog"

        ' The level is tested before WriteLogImplement, so a disabled level never calls ToString
        ' on the message or builds a header.
        If _LogConfig.LogLevelValue.Debug Then
            WriteLogImplement(logMethodName, Nothing, message, Nothing, EnumLogLevel.Debug)
        End If
    End Sub

    ''' <summary>
    ''' Output the debug logs.
    ''' </summary>
    ''' <param name="code">Message code</param>
    ''' <param name="message">Any object type</param>
    Public Sub WriteDebugLog(ByVal code As String, _
                             ByVal message As Object)

        Const logMethodName As String = "WriteDebugLog"

        If _LogConfig.LogLevelValue.Debug Then
            WriteLogImplement(logMethodName, code, message, Nothing, EnumLogLevel.Debug)
        End If
    End Sub

    ''' <summary>
    ''' Output the debug logs.
    ''' </summary>
    ''' <param name="message">Any object type</param>
    ''' <param name="exception">The exception whose stack trace should be analyzed,
    '''                  otherwise, this method outputs only the exception name in the log.</param>
    Public Sub WriteDebugLog(ByVal message As Object, _
                             ByVal exception As Exception)

        Const logMethodName As String = "WriteDebugLog"

        If _LogConfig.LogLevelValue.Debug Then
            WriteLogImplement(logMethodName, Nothing, message, exception, EnumLogLevel.Debug)
        End If
    End Sub

    ''' <summary>
    ''' Output the debug logs.
    ''' </summary>
    ''' <param name="code">Message code</param>
    ''' <param name="message">Any object type</param>
    ''' <param name="exception">The exception whose stack trace should be analyzed,
    '''                  otherwise, this method outputs only the exception name in the log.</param>
    Public Sub WriteDebugLog(ByVal code As String, _
                             ByVal message As Object, _
                             ByVal exception As Exception)

        Const logMethodName As String = "WriteDebugLog"

        If _LogConfig.LogLevelValue.Debug Then
            WriteLogImplement(logMethodName, code, message, exception, EnumLogLevel.Debug)
        End If
    End Sub

    ''' <summary>
    ''' Output the debug logs with multi-messages.
    ''' </summary>
    ''' <param name="messageList">Any object type array</param>
    Public Sub WriteDebugLog(ByVal messageList() As Object)

        Const logMethodName As String = "WriteDebugLog"

        ' The null check runs before the level test, so a Nothing array throws even when Debug
        ' output is off.
        UtilFunction.ArgNullCheck(messageList, "messageList")

        If _LogConfig.LogLevelValue.Debug Then
            WriteLogImplement(logMethodName, messageList, EnumLogLevel.Debug)
        End If
    End Sub
#End Region

#Region "WriteErrorLog"

    ''' <summary>
    ''' Output the error logs.
    ''' </summary>
    ''' <param name="message">Log message</param>
    Public Sub WriteErrorLog(ByVal message As String)

        ' As with the other levels, the Object cast routes the call to the overload that tests the
        ' level; leaving it out makes this overload call itself.
        WriteErrorLog(CType(message, Object))
    End Sub

    ''' <summary>
    ''' Output the error logs.
    ''' </summary>
    ''' <param name="code">Message code</param>
    ''' <param name="message">Log message</param>
    Public Sub WriteErrorLog(ByVal code As String, _
                             ByVal message As String)

        WriteErrorLog(code, CType(message, Object))
    End Sub

    ''' <summary>
    ''' Output the error logs.
    ''' </summary>
    ''' <param name="message">Log message</param>
    ''' <param name="exception">The exception whose stack trace should be analyzed,
    '''                  otherwise, this method outputs only the exception name in the log.</param>
    Public Sub WriteErrorLog(ByVal message As String, _
                             ByVal exception As Exception)

        WriteErrorLog(CType(message, Object), exception)
    End Sub

    ''' <summary>
    ''' Output the error logs.
    ''' </summary>
    ''' <param name="code">Message code</param>
    ''' <param name="message">Log message</param>
    ''' <param name="exception">The exception whose stack trace should be analyzed,
    '''                  otherwise, this method outputs only the exception name in the log.</param>
    Public Sub WriteErrorLog(ByVal code As String, _
                             ByVal message As String, _
                             ByVal exception As Exception)

        WriteErrorLog(code, CType(message, Object), exception)
    End Sub

    ''' <summary>
    ''' Output the error logs.
    ''' </summary>
    ''' <param name="message">Any object type</param>
    Public Sub WriteErrorLog(ByVal message As Object)

        Const logMethodName As String = "WriteErrorLog"

        If _LogConfig.LogLevelValue.Error Then
            WriteLogImplement(logMethodName, Nothing, message, Nothing, EnumLogLevel.Error)
        End If
    End Sub

    ''' <summary>
    ''' Output the error logs.
    ''' </summary>
    ''' <param name="code">Message code</param>
    ''' <param name="message">Any object type</param>
    Public Sub WriteErrorLog(ByVal code As String, _
                             ByVal message As Object)

        Const logMethodName As String = "WriteErrorLog"

        If _LogConfig.LogLevelValue.Error Then
            WriteLogImplement(logMethodName, code, message, Nothing, EnumLogLevel.Error)
        End If
    End Sub

    ''' <summary>
    ''' Output the error logs.
    ''' </summary>
    ''' <param name="message">Any object type</param>
    ''' <param name="exception">The exception whose stack trace should be analyzed,
    '''                  otherwise, this method outputs only the exception name in the log.</param>
    Public Sub WriteErrorLog(ByVal message As Object, _
                             ByVal exception As Exception)

        Const logMethodName As String = "WriteErrorLog"

        If _LogConfig.LogLevelValue.Error Then
            WriteLogImplement(logMethodName, Nothing, message, exception, EnumLogLevel.Error)
        End If
    End Sub

    ''' <summary>
    ''' Output the error logs.
    ''' </summary>
    ''' <param name="code">Message code</param>
    ''' <param name="message">Any object type</param>
    ''' <param name="exception">The exception whose stack trace should be analyzed,
    '''                  otherwise, this method outputs only the exception name in the log.</param>
    Public Sub WriteErrorLog(ByVal code As String, _
                             ByVal message As Object, _
                             ByVal exception As Exception)

        Const logMethodName As String = "WriteErrorLog"

        If _LogConfig.LogLevelValue.Error Then
            WriteLogImplement(logMethodName, code, message, exception, EnumLogLevel.Error)
        End If
    End Sub

#End Region

#Region "WriteFatalLog"

    ''' <summary>
    ''' Output the fatal logs.
    ''' </summary>
    ''' <param name="message">Log message</param>
    Public Sub WriteFatalLog(ByVal message As String)

        ' The Object cast routes the call to the level-checking overload rather than back into
        ' this one.
        WriteFatalLog(CType(message, Object))
    End Sub

    ''' <summary>
    ''' Output the fatal logs.
    ''' </summary>
    ''' <param name="code">Message code</param>
    ''' <param name="message">Log message</param>
    Public Sub WriteFatalLog(ByVal code As String, _
                             ByVal message As String)

        WriteFatalLog(code, CType(message, Object))
    End Sub

    ''' <summary>
    ''' Output the fatal logs.
    ''' </summary>
    ''' <param name="message">Log message</param>
    ''' <param name="exception">The exception whose stack trace should be analyzed,
    '''                  otherwise, this method outputs only the exception name in the log.</param>
    Public Sub WriteFatalLog(ByVal message As String, _
                             ByVal exception As Exception)

        WriteFatalLog(CType(message, Object), exception)
    End Sub

    ''' <summary>
    ''' Output the fatal logs.
    ''' </summary>
    ''' <param name="code">Message code</param>
    ''' <param name="message">Log message</param>
    ''' <param name="exception">The exception whose stack trace should be analyzed,
    '''                  otherwise, this method outputs only the exception name in the log.</param>
    Public Sub WriteFatalLog(ByVal code As String, _
                             ByVal message As String, _
                             ByVal exception As Exception)

        WriteFatalLog(code, CType(message, Object), exception)
    End Sub

    ''' <summary>
    ''' Output the fatal logs.
    ''' </summary>
    ''' <param name="message">Any object type</param>
    Public Sub WriteFatalLog(ByVal message As Object)

        Const logMethodName As String = "WriteFatalLog"

        If _LogConfig.LogLevelValue.Fatal Then
            WriteLogImplement(logMethodName, Nothing, message, Nothing, EnumLogLevel.Fatal)
        End If
    End Sub

    ''' <summary>
    ''' Output the fatal logs.
    ''' </summary>
    ''' <param name="code">Message code</param>
    ''' <param name="message">Any object type</param>
    Public Sub WriteFatalLog(ByVal code As String, _
                             ByVal message As Object)

        Const logMethodName As String = "WriteFatalLog"

        If _LogConfig.LogLevelValue.Fatal Then
            WriteLogImplement(logMethodName, code, message, Nothing, EnumLogLevel.Fatal)
        End If
    End Sub

    ''' <summary>
    ''' Output the fatal logs.
    ''' </summary>
    ''' <param name="message">Any object type</param>
    ''' <param name="exception">The exception whose stack trace should be analyzed,
    '''                  otherwise, this method outputs only the exception name in the log.</param>
    Public Sub WriteFatalLog(ByVal message As Object, _
                             ByVal exception As Exception)

        Const logMethodName As String = "WriteFatalLog"

        If _LogConfig.LogLevelValue.Fatal Then
            WriteLogImplement(logMethodName, Nothing, message, exception, EnumLogLevel.Fatal)
        End If
    End Sub

    ''' <summary>
    ''' Output the fatal logs.
    ''' </summary>
    ''' <param name="code">Message code</param>
    ''' <param name="message">Any object type</param>
    ''' <param name="exception">The exception whose stack trace should be analyzed,
    '''                  otherwise, this method outputs only the exception name in the log.</param>
    Public Sub WriteFatalLog(ByVal code As String, _
                             ByVal message As Object, _
                             ByVal exception As Exception)

        Const logMethodName As String = "WriteFatalLog"

        If _LogConfig.LogLevelValue.Fatal Then
            WriteLogImplement(logMethodName, code, message, exception, EnumLogLevel.Fatal)
        End If
    End Sub

#End Region

#Region "WriteInfoLog"

    ''' <summary>
    ''' Output the info logs.
    ''' </summary>
    ''' <param name="message">Log message</param>
    Public Sub WriteInfoLog(ByVal message As String)

        ' The Object cast routes the call to the level-checking overload rather than back into
        ' this one.
        WriteInfoLog(CType(message, Object))
    End Sub

    ''' <summary>
    ''' Output the info logs.
    ''' </summary>
    ''' <param name="code">Message code</param>
    ''' <param name="message">Log message</param>
    Public Sub WriteInfoLog(ByVal code As String, _
                            ByVal message As String)

        WriteInfoLog(code, CType(message, Object))
    End Sub

    ''' <summary>
    ''' Output the info logs.
    ''' </summary>
    ''' <param name="message">Log message</param>
    ''' <param name="exception">The exception whose stack trace should be analyzed,
    '''                  otherwise, this method outputs only the exception name in the log.</param>
    Public Sub WriteInfoLog(ByVal message As String, _
                            ByVal exception As Exception)

        WriteInfoLog(CType(message, Object), exception)
    End Sub

    ''' <summary>
    ''' Output the info logs.
    ''' </summary>
    ''' <param name="code">Message code</param>
    ''' <param name="message">Log message</param>
    ''' <param name="exception">The exception whose stack trace should be analyzed,
    '''                  otherwise, this method outputs only the exception name in the log.</param>
    Public Sub WriteInfoLog(ByVal code As String, _
                            ByVal message As String, _
                            ByVal exception As Exception)

        WriteInfoLog(code, CType(message, Object), exception)
    End Sub

    ''' <summary>
    ''' Output the info logs with multi-messages.
    ''' </summary>
    ''' <param name="messageList">Log message list</param>
    Public Sub WriteInfoLog(ByVal messageList() As String)

        ' Casting the array to Object() reaches the overload that checks for Nothing and tests the
        ' level, instead of recursing into this one.
        WriteInfoLog(CType(messageList, Object()))
    End Sub

    ''' <summary>
    ''' Output the info logs.
    ''' </summary>
    ''' <param name="message">Any object type</param>
    Public Sub WriteInfoLog(ByVal message As Object)

        Const logMethodName As String = "WriteInfoLog"

        If _LogConfig.LogLevelValue.Info Then
            WriteLogImplement(logMethodName, Nothing, message, Nothing, EnumLogLevel.Info)
        End If
    End Sub

    ''' <summary>
    ''' Output the info logs.
    ''' </summary>
    ''' <param name="code">Message code</param>
    ''' <param name="message">Any object type</param>
    Public Sub WriteInfoLog(ByVal code As String, _
                            ByVal message As Object)

        Const logMethodName As String = "WriteInfoLog"

        If _LogConfig.LogLevelValue.Info Then
            WriteLogImplement(logMethodName, code, message, Nothing, EnumLogLevel.Info)
        End If
    End Sub

    ''' <summary>
    ''' Output the info logs.
    ''' </summary>
    ''' <param name="message">Any object type</param>
    ''' <param name="exception">The exception whose stack trace should be analyzed,
    '''                  otherwise, this method outputs only the exception name in the log.</param>
    Public Sub WriteInfoLog(ByVal message As Object, _
                            ByVal exception As Exception)

        Const logMethodName As String = "WriteInfoLog"

        If _LogConfig.LogLevelValue.Info Then
            WriteLogImplement(logMethodName, Nothing, message, exception, EnumLogLevel.Info)
        End If
    End Sub

    ''' <summary>
    ''' Output the info logs.
    ''' </summary>
    ''' <param name="code">Message code</param>
    ''' <param name="message">Any object type</param>
    ''' <param name="exception">The exception whose stack trace should be analyzed,
    '''                  otherwise, this method outputs only the exception name in the log.</param>
    Public Sub WriteInfoLog(ByVal code As String, _
                            ByVal message As Object, _
                            ByVal exception As Exception)

        Const logMethodName As String = "WriteInfoLog"

        If _LogConfig.LogLevelValue.Info Then
            WriteLogImplement(logMethodName, code, message, exception, EnumLogLevel.Info)
        End If
    End Sub

    ''' <summary>
    ''' Output the info logs with multi-messages.
    ''' </summary>
    ''' <param name="messageList">Any object type array</param>
    Public Sub WriteInfoLog(ByVal messageList() As Object)

        Const logMethodName As String = "WriteInfoLog"

        ' The null check runs before the level test, so a Nothing array throws even when Info
        ' output is off.
        UtilFunction.ArgNullCheck(messageList, "messageList")

        If _LogConfig.LogLevelValue.Info Then
            WriteLogImplement(logMethodName, messageList, EnumLogLevel.Info)
        End If
    End Sub

#End Region

#Region "WriteWarnLog"

    ''' <summary>
    ''' Output the warn logs.
    ''' </summary>
    ''' <param name="message">Log message</param>
    Public Sub WriteWarnLog(ByVal message As String)

        ' The Object cast routes the call to the level-checking overload rather than back into
        ' this one.
        WriteWarnLog(CType(message, Object))
    End Sub

    ''' <summary>
    ''' Output the warn logs.
    ''' </summary>
    ''' <param name="code">Message code</param>
    ''' <param name="message">Log message</param>
    Public Sub WriteWarnLog(ByVal code As String, _
                            ByVal message As String)

        WriteWarnLog(code, CType(message, Object))
    End Sub

    ''' <summary>
    ''' Output the warn logs.
    ''' </summary>
    ''' <param name="message">Log message</param>
    ''' <param name="exception">The exception whose stack trace should be analyzed,
    '''                  otherwise, this method outputs only the exception name in the log.</param>
    Public Sub WriteWarnLog(ByVal message As String, _
                            ByVal exception As Exception)

        WriteWarnLog(CType(message, Object), exception)
    End Sub

    ''' <summary>
    ''' Output the warn logs.
    ''' </summary>
    ''' <param name="code">Message code</param>
    ''' <param name="message">Log message</param>
    ''' <param name="exception">The exception whose stack trace should be analyzed,
    '''                  otherwise, this method outputs only the exception name in the log.</param>
    Public Sub WriteWarnLog(ByVal code As String, _
                            ByVal message As String, _
                            ByVal exception As Exception)

        WriteWarnLog(code, CType(message, Object), exception)
    End Sub

    ''' <summary>
    ''' Output the warn logs.
    ''' </summary>
    ''' <param name="message">Any object type</param>
    Public Sub WriteWarnLog(ByVal message As Object)

        Const logMethodName As String = "WriteWarnLog"

        If _LogConfig.LogLevelValue.Warn Then
            WriteLogImplement(logMethodName, Nothing, message, Nothing, EnumLogLevel.Warn)
        End If
    End Sub

    ''' <summary>
    ''' Output the warn logs.
    ''' </summary>
    ''' <param name="code">Message code</param>
    ''' <param name="message">Any object type</param>
    Public Sub WriteWarnLog(ByVal code As String, _
                            ByVal message As Object)

        Const logMethodName As String = "WriteWarnLog"

        If _LogConfig.LogLevelValue.Warn Then
            WriteLogImplement(logMethodName, code, message, Nothing, EnumLogLevel.Warn)
        End If
    End Sub

    ''' <summary>
    ''' Output the warn logs.
    ''' </summary>
    ''' <param name="message">Any object type</param>
    ''' <param name="exception">The exception whose stack trace should be analyzed,
    '''                  otherwise, this method outputs only the exception name in the log.</param>
    Public Sub WriteWarnLog(ByVal message As Object, _
                            ByVal exception As Exception)

        Const logMethodName As String = "WriteWarnLog"

        If _LogConfig.LogLevelValue.Warn Then
            WriteLogImplement(logMethodName, Nothing, message, exception, EnumLogLevel.Warn)
        End If
    End Sub

    ''' <summary>
    ''' Output the warn logs.
    ''' </summary>
    ''' <param name="code">Message code</param>
    ''' <param name="message">Any object type</param>
    ''' <param name="exception">The exception whose stack trace should be analyzed,
    '''                  otherwise, this method outputs only the exception name in the log.</param>
    Public Sub WriteWarnLog(ByVal code As String, _
                            ByVal message As Object, _
                            ByVal exception As Exception)

        Const logMethodName As String = "WriteWarnLog"

        If _LogConfig.LogLevelValue.Warn Then
            WriteLogImplement(logMethodName, code, message, exception, EnumLogLevel.Warn)
        End If
    End Sub

#End Region

#Region "WriteLogImplement"
    ''' <summary>
    ''' Output the logs.
    ''' </summary>
    ''' <param name="logMethodName">Log method name</param>
    ''' <param name="code">Message code</param>
    ''' <param name="message">Any object type</param>
    ''' <param name="stackTraceException">The exception whose stack trace should be analyzed,
    '''                  otherwise, this method outputs only the exception name in the log.</param>
    ''' <param name="logLevel">Enum LogLevel type</param>
    Friend Sub WriteLogImplement(ByVal logMethodName As String, _
                                 ByVal code As String, _
                                 ByVal message As Object, _
                                 ByVal stackTraceException As Exception, _
                                 ByVal logLevel As EnumLogLevel)

        ' Warn, Error and Fatal entries require the common warn/error/fatal file; without it the
        ' call throws error 8, naming that setting, before any text is built. Debug and Info have
        ' no such check, and CommonLogWrite skips them silently when their file is not set.
        Select Case logLevel
            Case EnumLogLevel.Warn, EnumLogLevel.Error, EnumLogLevel.Fatal
                If _LogConfig.LogCommonWarnErrorFatalFileNameValue Is Nothing Then
                    Throw ExceptionManager.GetException(8, _
                                                        {ConstValue.CONFIGURATION_LOG_COMMON_WARN_ERROR_FATAL_FILE_NAME}, _
                                                        Nothing)
                End If
        End Select

        Dim _logMessage As String

        Try
            _logMessage = CreateLogMessage(logLevel, code, message, stackTraceException, _LogConfig.LogQuotCharacterValue)
            LogWrite(_logMessage, logLevel)

        Catch ex As BRAException
            ' A BRAException is rethrown unchanged with its stack. Anything else, such as a
            ' failure while formatting or writing, is wrapped as error 1.
            Throw
        Catch ex As Exception
            Throw ExceptionManager.GetException(1, Nothing, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Output multiple logs.
    ''' </summary>
    ''' <param name="logMethodName">Log method name</param>
    ''' <param name="messageList">Any object type list</param>
    ''' <param name="logLevel">Enum LogLevel type</param>
    Friend Sub WriteLogImplement(ByVal logMethodName As String, _
                                 ByVal messageList() As Object, _
                                 ByVal logLevel As EnumLogLevel)

        Try
            Dim _logMessageList() As String = CreateLogMessageList(logLevel, messageList, _LogConfig.LogFlushRateValue, _LogConfig.LogQuotCharacterValue)

            ' Each block is written in its own LogWrite call. A failure stops the loop, so earlier
            ' blocks stay written and later ones are not written.
            For Each logMessage As String In _logMessageList
                LogWrite(logMessage, logLevel)
            Next
        Catch ex As BRAException
            Throw
        Catch ex As Exception
            Throw ExceptionManager.GetException(1, Nothing, ex)
        End Try
    End Sub
#End Region


#Region "LogWrite"

    ''' <summary>
    ''' Output the logs.
    ''' </summary>
    ''' <param name="logMessage">Log message</param>
    ''' <param name="logLevel">Enum LogLevel type</param>
    Friend Sub LogWrite(ByVal logMessage As String, _
                        ByVal logLevel As EnumLogLevel)

        ' The common file is written first. If that write throws, the separate file does not
        ' receive this entry.
        CommonLogWrite(logMessage, logLevel)
        SeparateLogWrite(logMessage)
    End Sub

    ''' <summary>
    ''' Output common log.
    ''' </summary>
    ''' <param name="logMessage">Log message</param>
    ''' <param name="logLevel">EnumLogLevel</param>
    Private Sub CommonLogWrite(ByVal logMessage As String, _
                               ByVal logLevel As EnumLogLevel)

        ' Warn, Error and Fatal share one file, and Debug and Info share the other. A level whose
        ' file is not configured writes nothing to the common log.
        Dim _logFileName As String = Nothing
        Select Case logLevel
            Case EnumLogLevel.Warn, EnumLogLevel.Error, EnumLogLevel.Fatal
                If _LogConfig.LogCommonWarnErrorFatalFileNameValue IsNot Nothing Then
                    _logFileName = _LogConfig.LogCommonWarnErrorFatalFileNameValue.FullName
                End If

            Case EnumLogLevel.Debug, EnumLogLevel.Info
                If _LogConfig.LogCommonDebugInfoFileNameValue IsNot Nothing Then
                    _logFileName = _LogConfig.LogCommonDebugInfoFileNameValue.FullName
                End If

            Case Else
                _logFileName = Nothing

        End Select

        If _logFileName IsNot Nothing Then
            Dim _writer As New LogWriter()
            _writer.Write(logMessage, _LogConfig, _logFileName)
        End If
    End Sub

    ''' <summary>
    ''' Output separate log.
    ''' </summary>
    ''' <param name="logMessage">Log message</param>
    Private Sub SeparateLogWrite(ByVal logMessage As String)

        ' Separate files need both a key and a folder. If either is missing, only the common file
        ' is written.
        If _LogConfig.LogSeparateFileNameKeyValue IsNot Nothing AndAlso Not (_LogConfig.LogSeparateFilePathValue Is Nothing) Then
            Dim _logFileName As String
            Dim _logFilePath As String
            Dim _writer As LogWriter

            ' The file name is this logger's own session ID, user ID or client address, so loggers
            ' for different sessions, users or addresses write to different files in the same
            ' folder.
            Select Case _LogConfig.LogSeparateFileNameKeyValue
                Case EnumLogSeparateFileNameKey.SessionID
                    _logFileName = Me._sessionID

                Case EnumLogSeparateFileNameKey.UserID
                    _logFileName = Me._userID

                Case EnumLogSeparateFileNameKey.IPAddress
                    _logFileName = Me._clientIPAddress

                Case Else
                    _logFileName = Nothing

            End Select

            ' A Nothing name skips the separate file for this entry.
            If Not (_logFileName Is Nothing) Then
                _logFilePath = _LogConfig.LogSeparateFilePathValue.FullName + "\" + _logFileName
                ' The name comes from caller-supplied values, so a value such as "..\other" or a
                ' rooted path could resolve outside the folder. Such entries are dropped without
                ' an error. Characters that are invalid in a path can make GetFullPath throw,
                ' which WriteLogImplement reports as error 1.
                If IsInsideFolder(_logFilePath, _LogConfig.LogSeparateFilePathValue.FullName) Then
                    _writer = New LogWriter()
                    _writer.Write(logMessage, _LogConfig, _logFilePath)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Return True if the specified file path resolves to a location inside the specified folder.
    ''' </summary>
    ''' <param name="filePath">File path</param>
    ''' <param name="folderPath">Folder path</param>
    Private Shared Function IsInsideFolder(ByVal filePath As String, ByVal folderPath As String) As Boolean
        ' The trailing separator is added after trimming, so the folder ends with exactly one
        ' separator. Without it, C:\logs2\a would count as inside C:\logs. GetFullPath resolves
        ' "." and ".." segments before the comparison.
        Dim fullFolder As String = IO.Path.GetFullPath(folderPath).TrimEnd(IO.Path.DirectorySeparatorChar, IO.Path.AltDirectorySeparatorChar) + IO.Path.DirectorySeparatorChar
        Dim fullFile As String = IO.Path.GetFullPath(filePath)
        ' The comparison ignores case, matching how Windows compares paths.
        Return fullFile.StartsWith(fullFolder, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' Call the LogWriter.Shutdown method to flush buffer of writer and close streams that is associated with LogConfigName specified argument.
    ''' (Release the resource that the value in a streamWriters list instance variable and a logConfigList instance variable have by closing the stream.)
    ''' </summary>
    Public Sub Shutdown()
        ' _LogConfig is the object shared by every logger created with the same name, not a
        ' per-instance copy.
        LogWriter.Shutdown(_LogConfig)
    End Sub

#End Region

#End Region

End Class
End Namespace
