' Turns the raw text settings of a file logger into checked, typed values and keeps both forms
' side by side. Each setting has a public string property whose assembly-only setter first hands
' the text to a private converter. The converter returns a default for Nothing, parses or maps the
' text, or throws a configuration error built by ExceptionManager; only after that are the parsed
' value and the raw text stored. File names and directories are resolved against the directory
' parsed from CocktailBasePath, and the separate-file directory is parsed only when a
' separate-file key is already present, so the constructors must assign those settings in a fixed
' order. The two constructors differ only in whether the quote character, the null text and the
' message code delimiter come from the caller or are fixed.
Imports Cylelix.BRA.BRABox.Common
Imports System.IO
Imports Cylelix.BRA.BRABox.Util

Namespace Util
    ''' <summary>
    ''' Every setting pairs a public string property, which returns the text exactly as it was
    ''' passed in, with a public but editor-hidden ...Value property that holds the parsed result.
    ''' Outside the assembly both can be read but neither can be set, so an instance keeps the
    ''' values its constructor gave it unless code inside the assembly assigns again.
    ''' </summary>
    Public Class LogConfig

        '----------------------------------------------------------------------------------------------------------------------------------------
        'LogConfigName

        Private _LogConfigNameString As String
        ''' <summary>
        ''' Parsed copy of the configuration name. The converter passes any non-null text through
        ''' unchanged, so once set it equals the raw string.
        ''' </summary>
        Private _LogConfigNameValue As String

        ''' <summary>
        ''' Raw configuration name exactly as supplied; reading it never triggers validation.
        ''' </summary>
        Public Property LogConfigName As String
            Get
                Return _LogConfigNameString
            End Get
            Friend Set(value As String)
                ' The converter runs before either field is written, so if it throws, both the raw
                ' field and the parsed field keep what they held before. Every setter in this
                ' class uses the same order, which keeps each pair consistent even after a failed
                ' assignment.
                _LogConfigNameValue = GetLogConfigNameValue(value)

                _LogConfigNameString = value
            End Set
        End Property

        ''' <summary>
        ''' EditorBrowsable Never only hides the member from editor completion lists; the property
        ''' stays public and callable.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public ReadOnly Property LogConfigNameValue As String
            Get
                Return _LogConfigNameValue
            End Get
        End Property

        ''' <summary>
        ''' The name is required. Nothing throws LibraryConfigurationError_0011 with no message
        ''' arguments, while an empty or blank string is accepted and returned unchanged.
        ''' </summary>
        Private Function GetLogConfigNameValue(ByVal logConfigNameString As String) As String
            If logConfigNameString Is Nothing Then Throw ExceptionManager.GetException(MessageCode.LibraryConfigurationError_0011, Nothing, Nothing)

            Return logConfigNameString
        End Function

        'LogConfigName END
        '----------------------------------------------------------------------------------------------------------------------------------------

        '----------------------------------------------------------------------------------------------------------------------------------------
        'CocktailBasePath

        Private _CocktailBasePathString As String
        ''' <summary>
        ''' Directory against which the relative file and directory settings are resolved. The
        ''' file-name setters and the separate-path setter read it through CocktailBasePathValue at
        ''' the moment they run, so it must be assigned before any of them.
        ''' </summary>
        Private _CocktailBasePathValue As DirectoryInfo

        ''' <summary>
        ''' Raw base path text. It may be Nothing, in which case the parsed directory falls back to
        ''' the application domain's base directory.
        ''' </summary>
        Public Property CocktailBasePath As String
            Get
                Return _CocktailBasePathString
            End Get
            Friend Set(ByVal value As String)
                ' If GetCocktailBasePathValue throws, neither field is changed; inside a
                ' constructor that exception ends construction.
                _CocktailBasePathValue = GetCocktailBasePathValue(value)

                _CocktailBasePathString = value
            End Set
        End Property

        <System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public ReadOnly Property CocktailBasePathValue As DirectoryInfo
            Get
                Return _CocktailBasePathValue
            End Get
        End Property

        ''' <summary>
        ''' Builds a DirectoryInfo from the AppDomain base directory, either on its own or combined
        ''' with the configured text. Creating a DirectoryInfo does not check that the directory
        ''' exists, so only building the path itself can fail here.
        ''' </summary>
        Private Function GetCocktailBasePathValue(ByVal cocktailBasePathString As String) As DirectoryInfo
            ' Configuration key name, used only as the first argument of the error message.
            Const ConfigurationCocktailBasePath As String = ConstValue.CONFIGURATION_COCKTAIL_BASE_PATH

            Try
                ' An absent setting means the AppDomain base directory itself, with nothing
                ' appended.
                If cocktailBasePathString Is Nothing Then Return New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)

                ' Path.Combine returns its second argument unchanged when that argument is rooted,
                ' so an absolute setting replaces the base. With a base of C:\App\, "logs" gives
                ' C:\App\logs, while "D:\logs" gives D:\logs.
                Return New DirectoryInfo(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, cocktailBasePathString))
            Catch ex As Exception
                ' Any failure while building the path, such as characters that are illegal in a
                ' path, is rethrown as LibraryConfigurationError_0009 with the key and the raw
                ' text. The original exception is kept as the inner exception.
                Throw ExceptionManager.GetException(MessageCode.LibraryConfigurationError_0009, New String() {ConfigurationCocktailBasePath, cocktailBasePathString}, ex)
            End Try
        End Function

        'CocktailBasePath END
        '----------------------------------------------------------------------------------------------------------------------------------------

        Private _LogBackupFileCountString As String


        ''' <summary>
        ''' Parsed backup count, limited to the range 0 through
        ''' ConstValue.NPG_LOG_BASE_BACKUPFILECOUNT_MAX_VALUE inclusive for configured text.
        ''' </summary>
        Private _LogBackupFileCountValue As Integer

        ''' <summary>
        ''' Raw backup count text; it stays Nothing when the setting was absent, even though the
        ''' parsed value then holds the default.
        ''' </summary>
        Public Property LogBackupFileCount As String
            Get
                Return _LogBackupFileCountString
            End Get
            Friend Set(ByVal value As String)
                ' For Nothing this stores the library default count, while the raw property goes
                ' on returning Nothing.
                _LogBackupFileCountValue = GetLogBackupFileCountValue(value)

                _LogBackupFileCountString = value
            End Set
        End Property

        <System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public ReadOnly Property LogBackupFileCountValue As Integer
            Get
                Return _LogBackupFileCountValue
            End Get
        End Property

        ''' <summary>
        ''' Parses in two stages. Text that is not a number and a number outside the allowed range
        ''' both end up as error 0009, but only the parse failure carries an inner exception.
        ''' </summary>
        Private Function GetLogBackupFileCountValue(ByVal logBackupFileCountString As String) As Integer
            Const ConfigurationLogBackupFileCount As String = ConstValue.CONFIGURATION_LOG_BACKUP_FILE_COUNT

            ' An absent setting returns the default constant directly, without the range check
            ' below.
            If logBackupFileCountString Is Nothing Then Return ConstValue.NPG_LOG_BASE_BACKUPFILECOUNT_DEFAULT_VALUE

            Dim logBackupFileCountInteger As Integer
            Try
                ' The trimmed text must be a whole number that fits in Int32. "5" gives 5, while
                ' "5.0", "five" or a value beyond Int32 throws and is rewrapped by the Catch.
                logBackupFileCountInteger = Convert.ToInt32(logBackupFileCountString.Trim())
            Catch ex As Exception
                Throw ExceptionManager.GetException(MessageCode.LibraryConfigurationError_0009, New String() {ConfigurationLogBackupFileCount, logBackupFileCountString}, ex)
            End Try

            ' Zero is allowed. A negative count such as "-1", or one above the maximum constant,
            ' throws 0009 with the original, untrimmed text.
            If logBackupFileCountInteger > ConstValue.NPG_LOG_BASE_BACKUPFILECOUNT_MAX_VALUE _
            OrElse logBackupFileCountInteger < 0 Then Throw ExceptionManager.GetException(MessageCode.LibraryConfigurationError_0009, New String() {ConfigurationLogBackupFileCount, logBackupFileCountString})

            ' Returns a count that has passed both the parse and the range check.
            Return logBackupFileCountInteger
        End Function
        'LogBackupFileCount END
        '----------------------------------------------------------------------------------------------------------------------------------------

        '----------------------------------------------------------------------------------------------------------------------------------------
        'LogBackupMode

        Private _LogBackupModeString As String
        ''' <summary>
        ''' Parsed backup mode; it is Rename when the setting is absent.
        ''' </summary>
        Private _LogBackupModeValue As EnumLogBackupMode

        ''' <summary>
        ''' Raw backup mode text as configured, kept with its original case and spacing.
        ''' </summary>
        Public Property LogBackupMode As String
            Get
                Return _LogBackupModeString
            End Get
            Friend Set(ByVal value As String)
                _LogBackupModeValue = GetLogBackupModeValue(value)

                _LogBackupModeString = value
            End Set
        End Property

        <System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public ReadOnly Property LogBackupModeValue As EnumLogBackupMode
            Get
                Return _LogBackupModeValue
            End Get
        End Property

        ''' <summary>
        ''' Maps the text to one of two backup modes, ignoring case and surrounding spaces.
        ''' </summary>
        Private Function GetLogBackupModeValue(ByVal logBackupModeString As String) As EnumLogBackupMode
            Const ConfigurationLogBackupMode As String = ConstValue.CONFIGURATION_LOG_BACKUP_MODE

            ' A missing mode falls back to Rename.
            If logBackupModeString Is Nothing Then Return EnumLogBackupMode.Rename

            ' Trim and ToLower make the match lenient: " Swap " maps to Swap and "RENAME" maps to
            ' Rename.
            Dim logBackupMode As String = logBackupModeString.Trim().ToLower()
            If logBackupMode = "rename" Then
                Return EnumLogBackupMode.Rename
            ElseIf logBackupMode = "swap" Then
                Return EnumLogBackupMode.Swap
            End If

            ' Reached only when neither keyword matched, which includes the empty string. The
            ' message quotes the original text, not the normalized form.
            Throw ExceptionManager.GetException(MessageCode.LibraryConfigurationError_0009, New String() {ConfigurationLogBackupMode, logBackupModeString})
        End Function

        'LogBackupMode END
        '----------------------------------------------------------------------------------------------------------------------------------------

        '----------------------------------------------------------------------------------------------------------------------------------------
        'LogCommonDebugInfoFileName

        Private _LogCommonDebugInfoFileNameString As String
        ''' <summary>
        ''' FileInfo resolved for the common debug/info log file name. There is no default, so
        ''' construction fails when this setting is missing.
        ''' </summary>
        Private _LogCommonDebugInfoFileNameValue As FileInfo

        ''' <summary>
        ''' Raw debug/info file name text as passed to the constructor.
        ''' </summary>
        Public Property LogCommonDebugInfoFileName As String
            Get
                Return _LogCommonDebugInfoFileNameString
            End Get
            Friend Set(ByVal value As String)
                ' Reads CocktailBasePathValue when the assignment happens. If this setter ran
                ' before CocktailBasePath had been set, the base directory passed on would be
                ' Nothing.
                _LogCommonDebugInfoFileNameValue = GetLogCommonDebugInfoFileNameValue(value, CocktailBasePathValue)

                _LogCommonDebugInfoFileNameString = value
            End Set
        End Property

        <System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public ReadOnly Property LogCommonDebugInfoFileNameValue As FileInfo
            Get
                Return _LogCommonDebugInfoFileNameValue
            End Get
        End Property

        ''' <summary>
        ''' The file name is mandatory. Nothing throws 0008 naming only the key, which is how this
        ''' class reports a missing required value; unusable values get 0009 with both the key and
        ''' the text.
        ''' </summary>
        Private Function GetLogCommonDebugInfoFileNameValue(ByVal logCommonDebugInfoFileNameString As String, ByVal cocktailBasePath As DirectoryInfo) As FileInfo
            Const ConfigurationLogCommonDebugInfoFileName As String = ConstValue.CONFIGURATION_LOG_COMMON_DEBUG_INFO_FILE_NAME

            If logCommonDebugInfoFileNameString Is Nothing Then Throw ExceptionManager.GetException(MessageCode.LibraryConfigurationError_0008, New String() {ConfigurationLogCommonDebugInfoFileName})

            ' The text is passed on as given, without trimming, together with the resolved base
            ' directory and the key name.
            Return UtilFunction.ChangeToFullFilePath(logCommonDebugInfoFileNameString, cocktailBasePath, ConfigurationLogCommonDebugInfoFileName)
        End Function

        'LogCommonDebugInfoFileName END
        '----------------------------------------------------------------------------------------------------------------------------------------

        '----------------------------------------------------------------------------------------------------------------------------------------
        'LogCommonWarnErrorFatalFileName

        Private _LogCommonWarnErrorFatalFileNameString As String
        ''' <summary>
        ''' FileInfo resolved for the common warn/error/fatal log file name; like the debug/info
        ''' file it has no default.
        ''' </summary>
        Private _LogCommonWarnErrorFatalFileNameValue As FileInfo

        Public Property LogCommonWarnErrorFatalFileName As String
            Get
                Return _LogCommonWarnErrorFatalFileNameString
            End Get
            Friend Set(ByVal value As String)
                ' Has the same dependency on the base directory: CocktailBasePath must already
                ' have been assigned.
                _LogCommonWarnErrorFatalFileNameValue = GetLogCommonWarnErrorFatalFileNameValue(value, CocktailBasePathValue)

                _LogCommonWarnErrorFatalFileNameString = value
            End Set
        End Property

        <System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public ReadOnly Property LogCommonWarnErrorFatalFileNameValue As FileInfo
            Get
                Return _LogCommonWarnErrorFatalFileNameValue
            End Get
        End Property

        ''' <summary>
        ''' Mandatory file name, resolved the same way as the debug/info file name except that the
        ''' text is trimmed first.
        ''' </summary>
        Private Function GetLogCommonWarnErrorFatalFileNameValue(ByVal logCommonWarnErrorFatalFileNameString As String, ByVal cocktailBasePath As DirectoryInfo) As FileInfo
            Const ConfigurationLogCommonWarnErrorFatalFileName As String = ConstValue.CONFIGURATION_LOG_COMMON_WARN_ERROR_FATAL_FILE_NAME

            ' Only Nothing is rejected here; an empty string goes on to
            ' UtilFunction.ChangeToFullFilePath.
            If logCommonWarnErrorFatalFileNameString Is Nothing Then Throw ExceptionManager.GetException(MessageCode.LibraryConfigurationError_0008, New String() {ConfigurationLogCommonWarnErrorFatalFileName})

            ' The text is trimmed before it is handed on, so "  warn.log " reaches
            ' UtilFunction.ChangeToFullFilePath as "warn.log".
            Return UtilFunction.ChangeToFullFilePath(logCommonWarnErrorFatalFileNameString.Trim(), cocktailBasePath, ConfigurationLogCommonWarnErrorFatalFileName)
        End Function

        'LogCommonWarnErrorFatalFileName END
        '----------------------------------------------------------------------------------------------------------------------------------------

        '----------------------------------------------------------------------------------------------------------------------------------------
        'LogEncoding

        Private _LogEncodingString As String
        ''' <summary>
        ''' Encoding object for the log text. It is ConstValue.LOG_ENCODING_DEFAULT when the setting
        ''' is absent.
        ''' </summary>
        Private _LogEncodingValue As System.Text.Encoding

        ''' <summary>
        ''' Raw encoding name, kept as written.
        ''' </summary>
        Public Property LogEncoding As String
            Get
                Return _LogEncodingString
            End Get
            Friend Set(ByVal value As String)
                _LogEncodingValue = GetLogEncodingValue(value)

                _LogEncodingString = value
            End Set
        End Property

        <System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public ReadOnly Property LogEncodingValue As System.Text.Encoding
            Get
                Return _LogEncodingValue
            End Get
        End Property

        ''' <summary>
        ''' Looks the text up as an encoding name through System.Text.Encoding.GetEncoding.
        ''' </summary>
        Private Function GetLogEncodingValue(ByVal logEncodingString As String) As System.Text.Encoding
            Const ConfigurationLogEncoding As String = ConstValue.CONFIGURATION_LOG_ENCODING

            ' Nothing selects the library's default encoding, returned as is.
            If logEncodingString Is Nothing Then Return ConstValue.LOG_ENCODING_DEFAULT

            Try
                ' GetEncoding matches registered names such as "utf-8" or "us-ascii" without
                ' regard to case. The text is not trimmed first, and an unknown name raises an
                ' ArgumentException.
                Return System.Text.Encoding.GetEncoding(logEncodingString)
            Catch ex As Exception
                ' The lookup failure is rewrapped as 0009 with the key and the name, and the
                ' ArgumentException is kept as the inner exception.
                Throw ExceptionManager.GetException(MessageCode.LibraryConfigurationError_0009, New String() {ConfigurationLogEncoding, logEncodingString}, ex)
            End Try
        End Function

        'LogEncoding END
        '----------------------------------------------------------------------------------------------------------------------------------------

        '----------------------------------------------------------------------------------------------------------------------------------------
        'LogFileSize

        Private _LogFileSizeString As String

        ''' <summary>
        ''' Maximum log file size in bytes, derived from a configured number that counts units of
        ''' 1024 bytes.
        ''' </summary>
        Private _LogFileSizeValue As Long

        ''' <summary>
        ''' Raw size text in the configured unit, before it is multiplied by 1024.
        ''' </summary>
        Public Property LogFileSize As String
            Get
                Return _LogFileSizeString
            End Get
            Friend Set(ByVal value As String)
                _LogFileSizeValue = GetLogFileSizeValue(value)

                _LogFileSizeString = value
            End Set
        End Property

        <System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public ReadOnly Property LogFileSizeValue As Long
            Get
                Return _LogFileSizeValue
            End Get
        End Property

        ''' <summary>
        ''' Checks that the size is a positive whole number no larger than Integer.MaxValue, then
        ''' returns it multiplied by 1024.
        ''' </summary>
        Private Function GetLogFileSizeValue(ByVal logFileSizeString As String) As Long
            Const ConfigurationLogFileSize As String = ConstValue.CONFIGURATION_LOG_FILE_SIZE

            ' The default constant is returned directly and is not multiplied by 1024 as
            ' configured values are.
            If logFileSizeString Is Nothing Then Return ConstValue.NPG_LOG_BASE_FILESIZE_DEFAULT_VALUE

            Dim logFileSizeLong As Long
            Try
                ' The trimmed text is parsed as Int64, so numbers beyond Int32 still parse and
                ' reach the explicit range checks instead of failing here.
                logFileSizeLong = Convert.ToInt64(logFileSizeString.Trim())
            Catch ex As Exception
                Throw ExceptionManager.GetException(MessageCode.LibraryConfigurationError_0009, New String() {ConfigurationLogFileSize, logFileSizeString}, ex)
            End Try

            ' Zero and negative sizes are rejected with 0009.
            If logFileSizeLong <= 0 Then Throw ExceptionManager.GetException(MessageCode.LibraryConfigurationError_0009, New String() {ConstValue.CONFIGURATION_LOG_FILE_SIZE, logFileSizeString})
            ' The upper bound is Integer.MaxValue units. Comparing after widening to Long keeps
            ' the test exact.
            If logFileSizeLong > Convert.ToInt64(Integer.MaxValue) Then Throw ExceptionManager.GetException(MessageCode.LibraryConfigurationError_0009, New String() {ConstValue.CONFIGURATION_LOG_FILE_SIZE, logFileSizeString})

            ' The multiplication happens only after both checks, so the largest accepted input,
            ' 2147483647, gives 2199023254528 bytes, well within Long. For example, "100" gives
            ' 102400.
            Return logFileSizeLong * 1024
        End Function
        'LogFileSize END
        '----------------------------------------------------------------------------------------------------------------------------------------

        '----------------------------------------------------------------------------------------------------------------------------------------
        'LogFormatClassName

        Private _LogFormatClassNameString As String
        ''' <summary>
        ''' Parsed class-name format setting, an Int32 with no range enforced in this class.
        ''' </summary>
        Private _LogFormatClassNameValue As Integer

        ''' <summary>
        ''' Raw class-name format text.
        ''' </summary>
        Public Property LogFormatClassName As String
            Get
                Return _LogFormatClassNameString
            End Get
            Friend Set(ByVal value As String)
                _LogFormatClassNameValue = GetLogFormatClassNameValue(value)

                _LogFormatClassNameString = value
            End Set
        End Property

        <System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public ReadOnly Property LogFormatClassNameValue As Integer
            Get
                Return _LogFormatClassNameValue
            End Get
        End Property

        ''' <summary>
        ''' Integer format settings all follow this scheme: Nothing gives a library constant, and
        ''' any other text must parse as Int32.
        ''' </summary>
        Private Function GetLogFormatClassNameValue(ByVal logFormatClassNameString As String) As Integer
            Const ConfigurationLogFormatClassName As String = ConstValue.CONFIGURATION_LOG_FORMAT_CLASS_NAME

            ' The default applies only to Nothing. An empty string is not treated as absent; it
            ' fails the parse and throws.
            If logFormatClassNameString Is Nothing Then Return ConstValue.LOG_FORMAT_CLASSNAME_DEFAULT

            Try
                ' Convert.ToInt32 parses with integer number styles, so surrounding white space
                ' and a leading sign are accepted even without Trim: " 1 " gives 1 and "-3" gives
                ' -3.
                Return Convert.ToInt32(logFormatClassNameString)
            Catch ex As Exception
                ' Format and overflow failures alike, for example "yes" or "9999999999", become
                ' 0009 with the key and the raw text.
                Throw ExceptionManager.GetException(MessageCode.LibraryConfigurationError_0009, New String() {ConfigurationLogFormatClassName, logFormatClassNameString}, ex)
            End Try
        End Function

        'LogFormatClassName END
        '----------------------------------------------------------------------------------------------------------------------------------------

        '----------------------------------------------------------------------------------------------------------------------------------------
        'LogFormatIPAddress

        Private _LogFormatIPAddressString As String
        ''' <summary>
        ''' Parsed IP address format setting; Nothing gives ConstValue.LOG_FORMAT_IPADDRESS_DEFAULT.
        ''' </summary>
        Private _LogFormatIPAddressValue As Integer

        ''' <summary>
        ''' Raw IP address format text, returned with whatever spacing it had.
        ''' </summary>
        Public Property LogFormatIPAddress As String
            Get
                Return _LogFormatIPAddressString
            End Get
            Friend Set(ByVal value As String)
                _LogFormatIPAddressValue = GetLogFormatIPAddressValue(value)

                _LogFormatIPAddressString = value
            End Set
        End Property

        <System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public ReadOnly Property LogFormatIPAddressValue As Integer
            Get
                Return _LogFormatIPAddressValue
            End Get
        End Property

        ''' <summary>
        ''' Uses the same parse-or-default rule as the class-name setting. An empty string counts as
        ''' present, fails the parse and throws 0009.
        ''' </summary>
        Private Function GetLogFormatIPAddressValue(ByVal logFormatIPAddressString As String) As Integer
            Const ConfigurationLogFormatIPAddress As String = ConstValue.CONFIGURATION_LOG_FORMAT_IP_ADDRESS

            If logFormatIPAddressString Is Nothing Then Return ConstValue.LOG_FORMAT_IPADDRESS_DEFAULT

            Try
                ' Any Int32 is accepted here, including zero and negative numbers.
                Return Convert.ToInt32(logFormatIPAddressString)
            Catch ex As Exception
                Throw ExceptionManager.GetException(MessageCode.LibraryConfigurationError_0009, New String() {ConfigurationLogFormatIPAddress, logFormatIPAddressString}, ex)
            End Try
        End Function

        'LogFormatIPAddress END
        '----------------------------------------------------------------------------------------------------------------------------------------

        '----------------------------------------------------------------------------------------------------------------------------------------
        'LogFormatLogLevel

        Private _LogFormatLogLevelString As String
        ''' <summary>
        ''' This is a single integer from the line-format group. It is separate from LogLevel
        ''' further down, which holds the set of enabled levels.
        ''' </summary>
        Private _LogFormatLogLevelValue As Integer

        ''' <summary>
        ''' Raw text of the log-level format item.
        ''' </summary>
        Public Property LogFormatLogLevel As String
            Get
                Return _LogFormatLogLevelString
            End Get
            Friend Set(ByVal value As String)
                _LogFormatLogLevelValue = GetLogFormatLogLevelValue(value)

                _LogFormatLogLevelString = value
            End Set
        End Property

        <System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public ReadOnly Property LogFormatLogLevelValue As Integer
            Get
                Return _LogFormatLogLevelValue
            End Get
        End Property

        ''' <summary>
        ''' Converts the log-level format text to an Int32, or supplies its constant default for
        ''' Nothing.
        ''' </summary>
        Private Function GetLogFormatLogLevelValue(ByVal logFormatLogLevelString As String) As Integer
            Const ConfigurationLogFormatLogLevel As String = ConstValue.CONFIGURATION_LOG_FORMAT_LOG_LEVEL

            If logFormatLogLevelString Is Nothing Then Return ConstValue.LOG_FORMAT_LOGLEVEL_DEFAULT

            Try
                ' "+2" parses to 2. "2,0" does not, because integer styles reject group
                ' separators, so it throws.
                Return Convert.ToInt32(logFormatLogLevelString)
            Catch ex As Exception
                Throw ExceptionManager.GetException(MessageCode.LibraryConfigurationError_0009, New String() {ConfigurationLogFormatLogLevel, logFormatLogLevelString}, ex)
            End Try
        End Function

        'LogFormatLogLevel END
        '----------------------------------------------------------------------------------------------------------------------------------------

        '----------------------------------------------------------------------------------------------------------------------------------------
        'LogFormatMessage

        Private _LogFormatMessageString As String
        ''' <summary>
        ''' Parsed message format setting; Nothing gives ConstValue.LOG_FORMAT_MESSAGE_DEFAULT.
        ''' </summary>
        Private _LogFormatMessageValue As Integer

        ''' <summary>
        ''' Raw message format text as configured.
        ''' </summary>
        Public Property LogFormatMessage As String
            Get
                Return _LogFormatMessageString
            End Get
            Friend Set(ByVal value As String)
                _LogFormatMessageValue = GetLogFormatMessageValue(value)

                _LogFormatMessageString = value
            End Set
        End Property

        <System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public ReadOnly Property LogFormatMessageValue As Integer
            Get
                Return _LogFormatMessageValue
            End Get
        End Property

        ''' <summary>
        ''' Converts the message format text to an Int32 in the same way as the other format items.
        ''' </summary>
        Private Function GetLogFormatMessageValue(ByVal logFormatMessageString As String) As Integer
            Const ConfigurationLogFormatMessage As String = ConstValue.CONFIGURATION_LOG_FORMAT_MESSAGE

            If logFormatMessageString Is Nothing Then Return ConstValue.LOG_FORMAT_MESSAGE_DEFAULT

            Try
                ' Only decimal digits are parsed, so hexadecimal text such as "0x1" is rejected
                ' and rewrapped below.
                Return Convert.ToInt32(logFormatMessageString)
            Catch ex As Exception
                Throw ExceptionManager.GetException(MessageCode.LibraryConfigurationError_0009, New String() {ConfigurationLogFormatMessage, logFormatMessageString}, ex)
            End Try
        End Function

        'LogFormatMessage END
        '----------------------------------------------------------------------------------------------------------------------------------------

        '----------------------------------------------------------------------------------------------------------------------------------------
        'LogFormatMethodName

        Private _LogFormatMethodNameString As String
        ''' <summary>
        ''' Parsed method-name format setting, any Int32 value.
        ''' </summary>
        Private _LogFormatMethodNameValue As Integer

        ''' <summary>
        ''' Raw method-name format text.
        ''' </summary>
        Public Property LogFormatMethodName As String
            Get
                Return _LogFormatMethodNameString
            End Get
            Friend Set(ByVal value As String)
                _LogFormatMethodNameValue = GetLogFormatMethodNameValue(value)

                _LogFormatMethodNameString = value
            End Set
        End Property

        <System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public ReadOnly Property LogFormatMethodNameValue As Integer
            Get
                Return _LogFormatMethodNameValue
            End Get
        End Property

        ''' <summary>
        ''' Converts the method-name format text, with its constant default for Nothing.
        ''' </summary>
        Private Function GetLogFormatMethodNameValue(ByVal logFormatMethodNameString As String) As Integer
            Const ConfigurationLogFormatMethodName As String = ConstValue.CONFIGURATION_LOG_FORMAT_METHOD_NAME

            If logFormatMethodNameString Is Nothing Then Return ConstValue.LOG_FORMAT_METHODNAME_DEFAULT

            Try
                ' Accepts values from Integer.MinValue to Integer.MaxValue; "2147483648" overflows
                ' and ends in 0009.
                Return Convert.ToInt32(logFormatMethodNameString)
            Catch ex As Exception
                Throw ExceptionManager.GetException(MessageCode.LibraryConfigurationError_0009, New String() {ConfigurationLogFormatMethodName, logFormatMethodNameString}, ex)
            End Try
        End Function

        'LogFormatMethodName END
        '----------------------------------------------------------------------------------------------------------------------------------------

        '----------------------------------------------------------------------------------------------------------------------------------------
        'LogFormatProcessID

        Private _LogFormatProcessIDString As String
        ''' <summary>
        ''' Parsed process ID format setting.
        ''' </summary>
        Private _LogFormatProcessIDValue As Integer

        ''' <summary>
        ''' Raw process ID format text. It stays Nothing when the default was used.
        ''' </summary>
        Public Property LogFormatProcessID As String
            Get
                Return _LogFormatProcessIDString
            End Get
            Friend Set(ByVal value As String)
                _LogFormatProcessIDValue = GetLogFormatProcessIDValue(value)

                _LogFormatProcessIDString = value
            End Set
        End Property

        <System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public ReadOnly Property LogFormatProcessIDValue As Integer
            Get
                Return _LogFormatProcessIDValue
            End Get
        End Property

        ''' <summary>
        ''' The default comes from ConstValue.LOG_FORMAT_PROCESSID_DEFAULT only when the argument is
        ''' Nothing. Passing the default's number as text gives the same parsed value but a non-null
        ''' raw string.
        ''' </summary>
        Private Function GetLogFormatProcessIDValue(ByVal logFormatProcessIDString As String) As Integer
            Const ConfigurationLogFormatProcessID As String = ConstValue.CONFIGURATION_LOG_FORMAT_PROCESS_ID

            If logFormatProcessIDString Is Nothing Then Return ConstValue.LOG_FORMAT_PROCESSID_DEFAULT

            Try
                ' Parsed without trimming, which the parse tolerates for surrounding white space
                ' only.
                Return Convert.ToInt32(logFormatProcessIDString)
            Catch ex As Exception
                Throw ExceptionManager.GetException(MessageCode.LibraryConfigurationError_0009, New String() {ConfigurationLogFormatProcessID, logFormatProcessIDString}, ex)
            End Try
        End Function

        'LogFormatProcessID END
        '----------------------------------------------------------------------------------------------------------------------------------------

        '----------------------------------------------------------------------------------------------------------------------------------------
        'LogFormatServerName

        Private _LogFormatServerNameString As String
        ''' <summary>
        ''' Parsed server-name format setting.
        ''' </summary>
        Private _LogFormatServerNameValue As Integer

        ''' <summary>
        ''' The raw property keeps the original text, so " 1" reads back with its space while the
        ''' parsed value is 1.
        ''' </summary>
        Public Property LogFormatServerName As String
            Get
                Return _LogFormatServerNameString
            End Get
            Friend Set(ByVal value As String)
                _LogFormatServerNameValue = GetLogFormatServerNameValue(value)

                _LogFormatServerNameString = value
            End Set
        End Property

        <System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public ReadOnly Property LogFormatServerNameValue As Integer
            Get
                Return _LogFormatServerNameValue
            End Get
        End Property

        ''' <summary>
        ''' Converts the server-name format text, supplying ConstValue.LOG_FORMAT_SERVERNAME_DEFAULT
        ''' for Nothing.
        ''' </summary>
        Private Function GetLogFormatServerNameValue(ByVal logFormatServerNameString As String) As Integer
            Const ConfigurationLogFormatServerName As String = ConstValue.CONFIGURATION_LOG_FORMAT_SERVER_NAME

            If logFormatServerNameString Is Nothing Then Return ConstValue.LOG_FORMAT_SERVERNAME_DEFAULT

            Try
                Return Convert.ToInt32(logFormatServerNameString)
            Catch ex As Exception
                ' As elsewhere, the message arguments are the key constant first and the untrimmed
                ' text second.
                Throw ExceptionManager.GetException(MessageCode.LibraryConfigurationError_0009, New String() {ConfigurationLogFormatServerName, logFormatServerNameString}, ex)
            End Try
        End Function

        'LogFormatServerName END
        '----------------------------------------------------------------------------------------------------------------------------------------

        '----------------------------------------------------------------------------------------------------------------------------------------
        'LogFormatSessionID

        Private _LogFormatSessionIDString As String
        ''' <summary>
        ''' Parsed session ID format setting.
        ''' </summary>
        Private _LogFormatSessionIDValue As Integer

        ''' <summary>
        ''' Raw session ID format text.
        ''' </summary>
        Public Property LogFormatSessionID As String
            Get
                Return _LogFormatSessionIDString
            End Get
            Friend Set(ByVal value As String)
                _LogFormatSessionIDValue = GetLogFormatSessionIDValue(value)

                _LogFormatSessionIDString = value
            End Set
        End Property

        <System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public ReadOnly Property LogFormatSessionIDValue As Integer
            Get
                Return _LogFormatSessionIDValue
            End Get
        End Property

        ''' <summary>
        ''' Converts the session ID format text to an Int32, or uses the constant default for
        ''' Nothing.
        ''' </summary>
        Private Function GetLogFormatSessionIDValue(ByVal logFormatSessionIDString As String) As Integer
            Const ConfigurationLogFormatSessionID As String = ConstValue.CONFIGURATION_LOG_FORMAT_SESSION_ID

            If logFormatSessionIDString Is Nothing Then Return ConstValue.LOG_FORMAT_SESSIONID_DEFAULT

            Try
                Return Convert.ToInt32(logFormatSessionIDString)
            Catch ex As Exception
                ' The caught exception is kept as the inner exception, so the original
                ' FormatException or OverflowException can still be reached.
                Throw ExceptionManager.GetException(MessageCode.LibraryConfigurationError_0009, New String() {ConfigurationLogFormatSessionID, logFormatSessionIDString}, ex)
            End Try
        End Function

        'LogFormatSessionID END
        '----------------------------------------------------------------------------------------------------------------------------------------

        '----------------------------------------------------------------------------------------------------------------------------------------
        'LogFormatThreadID

        Private _LogFormatThreadIDString As String
        ''' <summary>
        ''' Parsed thread ID format setting.
        ''' </summary>
        Private _LogFormatThreadIDValue As Integer

        ''' <summary>
        ''' Raw thread ID format text.
        ''' </summary>
        Public Property LogFormatThreadID As String
            Get
                Return _LogFormatThreadIDString
            End Get
            Friend Set(ByVal value As String)
                _LogFormatThreadIDValue = GetLogFormatThreadIDValue(value)

                _LogFormatThreadIDString = value
            End Set
        End Property

        <System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public ReadOnly Property LogFormatThreadIDValue As Integer
            Get
                Return _LogFormatThreadIDValue
            End Get
        End Property

        ''' <summary>
        ''' Converts the thread ID format text by the same rule as the other format items.
        ''' </summary>
        Private Function GetLogFormatThreadIDValue(ByVal logFormatThreadIDString As String) As Integer
            Const ConfigurationLogFormatThreadID As String = ConstValue.CONFIGURATION_LOG_FORMAT_THREAD_ID

            If logFormatThreadIDString Is Nothing Then Return ConstValue.LOG_FORMAT_THREADID_DEFAULT

            Try
                Return Convert.ToInt32(logFormatThreadIDString)
            Catch ex As Exception
                Throw ExceptionManager.GetException(MessageCode.LibraryConfigurationError_0009, New String() {ConfigurationLogFormatThreadID, logFormatThreadIDString}, ex)
            End Try
        End Function

        'LogFormatThreadID END
        '----------------------------------------------------------------------------------------------------------------------------------------

        '----------------------------------------------------------------------------------------------------------------------------------------
        'LogFormatUserID

        Private _LogFormatUserIDString As String
        ''' <summary>
        ''' Parsed user ID format setting.
        ''' </summary>
        Private _LogFormatUserIDValue As Integer

        ''' <summary>
        ''' Raw user ID format text.
        ''' </summary>
        Public Property LogFormatUserID As String
            Get
                Return _LogFormatUserIDString
            End Get
            Friend Set(ByVal value As String)
                _LogFormatUserIDValue = GetLogFormatUserIDValue(value)

                _LogFormatUserIDString = value
            End Set
        End Property

        <System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public ReadOnly Property LogFormatUserIDValue As Integer
            Get
                Return _LogFormatUserIDValue
            End Get
        End Property

        ''' <summary>
        ''' Converts the user ID format text; Nothing yields ConstValue.LOG_FORMAT_USERID_DEFAULT,
        ''' and unparsable text throws.
        ''' </summary>
        Private Function GetLogFormatUserIDValue(ByVal logFormatUserIDString As String) As Integer
            Const ConfigurationLogFormatUserID As String = ConstValue.CONFIGURATION_LOG_FORMAT_USER_ID

            If logFormatUserIDString Is Nothing Then Return ConstValue.LOG_FORMAT_USERID_DEFAULT

            Try
                Return Convert.ToInt32(logFormatUserIDString)
            Catch ex As Exception
                Throw ExceptionManager.GetException(MessageCode.LibraryConfigurationError_0009, New String() {ConfigurationLogFormatUserID, logFormatUserIDString}, ex)
            End Try
        End Function

        'LogFormatUserID END
        '----------------------------------------------------------------------------------------------------------------------------------------

        '----------------------------------------------------------------------------------------------------------------------------------------
        'LogFormatCode

        Private _LogFormatCodeString As String
        ''' <summary>
        ''' Parsed code format setting.
        ''' </summary>
        Private _LogFormatCodeValue As Integer

        ''' <summary>
        ''' Raw code format text.
        ''' </summary>
        Public Property LogFormatCode As String
            Get
                Return _LogFormatCodeString
            End Get
            Friend Set(ByVal value As String)
                _LogFormatCodeValue = GetLogFormatCodeValue(value)

                _LogFormatCodeString = value
            End Set
        End Property

        <System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public ReadOnly Property LogFormatCodeValue As Integer
            Get
                Return _LogFormatCodeValue
            End Get
        End Property

        ''' <summary>
        ''' The last of the integer format items. The key reported in its errors is
        ''' ConstValue.CONFIGURATION_LOG_FORMAT_CODE.
        ''' </summary>
        Private Function GetLogFormatCodeValue(ByVal logFormatCodeString As String) As Integer
            Const ConfigurationLogFormatCodeID As String = ConstValue.CONFIGURATION_LOG_FORMAT_CODE

            If logFormatCodeString Is Nothing Then Return ConstValue.LOG_FORMAT_CODE_DEFAULT

            Try
                Return Convert.ToInt32(logFormatCodeString)
            Catch ex As Exception
                Throw ExceptionManager.GetException(MessageCode.LibraryConfigurationError_0009, New String() {ConfigurationLogFormatCodeID, logFormatCodeString}, ex)
            End Try
        End Function

        'LogFormatCode END
        '----------------------------------------------------------------------------------------------------------------------------------------


        '----------------------------------------------------------------------------------------------------------------------------------------
        'LogLeaveOpen

        Private _LogLeaveOpenString As String
        ''' <summary>
        ''' Parsed leave-open flag; it is True when the setting is absent.
        ''' </summary>
        Private _LogLeaveOpenValue As Boolean

        ''' <summary>
        ''' Raw leave-open text, for example "False" or " true ".
        ''' </summary>
        Public Property LogLeaveOpen As String
            Get
                Return _LogLeaveOpenString
            End Get
            Friend Set(ByVal value As String)
                _LogLeaveOpenValue = GetLogLeaveOpenValue(value)

                _LogLeaveOpenString = value
            End Set
        End Property

        <System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public ReadOnly Property LogLeaveOpenValue As Boolean
            Get
                Return _LogLeaveOpenValue
            End Get
        End Property

        ''' <summary>
        ''' Reads a boolean from the two keywords only, ignoring case and surrounding spaces.
        ''' </summary>
        Private Function GetLogLeaveOpenValue(ByVal logLeaveOpenString As String) As Boolean
            Const ConfigurationLogLeaveOpen As String = ConstValue.CONFIGURATION_LOG_LEAVE_OPEN

            ' An absent setting turns the flag on.
            If logLeaveOpenString Is Nothing Then Return True

            ' After normalizing, "True" and " FALSE " are accepted, while "1", "yes" or an empty
            ' string fall through to the throw.
            Dim logLeaveOpenBoolean As String = logLeaveOpenString.Trim().ToLower()
            If logLeaveOpenBoolean = "true" Then
                Return True
            ElseIf logLeaveOpenBoolean = "false" Then
                Return False
            End If

            ' Anything other than the two keywords throws 0009 quoting the text as supplied.
            Throw ExceptionManager.GetException(MessageCode.LibraryConfigurationError_0009, New String() {ConfigurationLogLeaveOpen, logLeaveOpenString})
        End Function

        'LogLeaveOpen END
        '----------------------------------------------------------------------------------------------------------------------------------------

        '----------------------------------------------------------------------------------------------------------------------------------------
        'LogLevel

        Private _LogLevelString As String
        ''' <summary>
        ''' Set of enabled levels built from a comma-separated list of level names.
        ''' </summary>
        Private _LogLevelValue As LogLevelFlags

        ''' <summary>
        ''' Raw level list, for example "info,warn,error".
        ''' </summary>
        Public Property LogLevel As String
            Get
                Return _LogLevelString
            End Get
            Friend Set(ByVal value As String)
                _LogLevelValue = GetLogLevelValue(value)

                _LogLevelString = value
            End Set
        End Property

        <System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public ReadOnly Property LogLevelValue As LogLevelFlags
            Get
                Return _LogLevelValue
            End Get
        End Property

        ''' <summary>
        ''' Builds the enabled-level flags from the list, rejecting unknown names.
        ''' </summary>
        Private Function GetLogLevelValue(ByVal logLevelString As String) As LogLevelFlags
            Const ConfigurationLogLevel As String = ConstValue.CONFIGURATION_LOG_LEVEL

            ' A new flags object is created on each call, so no flags carry over from an earlier
            ' assignment.
            Dim logLevel As New LogLevelFlags
            ' All five flags are cleared explicitly, so only the names listed in the setting end
            ' up enabled.
            logLevel.Info = False
            logLevel.Debug = False
            logLevel.Warn = False
            logLevel.Error = False
            logLevel.Fatal = False

            ' The list is required, so Nothing throws 0008. A blank string is allowed and returns
            ' at once with every flag False.
            If logLevelString Is Nothing Then Throw ExceptionManager.GetException(MessageCode.LibraryConfigurationError_0008, New String() {ConfigurationLogLevel})
            If logLevelString.Trim() = "" Then Return logLevel

            ' Splits on commas without dropping empty entries, so "a,,b" yields three tokens.
            Dim logLevels As String() = logLevelString.Split(","c)
            For i As Integer = 0 To logLevels.Length - 1
                ' Each token is trimmed and lower-cased. "Info, WARN ,error" enables Info, Warn
                ' and Error and leaves Debug and Fatal False; naming the same level twice simply
                ' sets its flag again.
                Dim logLevelVal As String = logLevels(i).Trim().ToLower()

                If logLevelVal = "info" Then
                    logLevel.Info = True
                ElseIf logLevelVal = "debug" Then
                    logLevel.Debug = True
                ElseIf logLevelVal = "warn" Then
                    logLevel.Warn = True
                ElseIf logLevelVal = "error" Then
                    logLevel.Error = True
                ElseIf logLevelVal = "fatal" Then
                    logLevel.Fatal = True
                Else
                    ' Any other token, including the empty token produced by "info,,warn" or by a
                    ' trailing comma, throws 0009 with that token untrimmed. Flags set by earlier
                    ' tokens are discarded along with the local object.
                    Throw ExceptionManager.GetException(MessageCode.LibraryConfigurationError_0009, New String() {ConfigurationLogLevel, logLevels(i)})
                End If
            Next i

            ' Returns the flags for the names that were listed.
            Return logLevel
        End Function

        'LogLevel END
        '----------------------------------------------------------------------------------------------------------------------------------------

        '----------------------------------------------------------------------------------------------------------------------------------------
        'LogSeparateFileNameKey

        Private _LogSeparateFileNameKeyString As String
        ''' <summary>
        ''' Nullable. No value means the setting was absent, and LogSeparateFilePath checks HasValue
        ''' to decide whether to parse its own path.
        ''' </summary>
        Private _LogSeparateFileNameKeyValue As EnumLogSeparateFileNameKey?

        ''' <summary>
        ''' Raw separate-file key text.
        ''' </summary>
        Public Property LogSeparateFileNameKey As String
            Get
                Return _LogSeparateFileNameKeyString
            End Get
            Friend Set(ByVal value As String)
                ' Must run before LogSeparateFilePath is assigned, because that setter reads this
                ' field.
                _LogSeparateFileNameKeyValue = GetLogSeparateFileNameKeyValue(value)

                _LogSeparateFileNameKeyString = value
            End Set
        End Property

        <System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public ReadOnly Property LogSeparateFileNameKeyValue As EnumLogSeparateFileNameKey?
            Get
                Return _LogSeparateFileNameKeyValue
            End Get
        End Property

        ''' <summary>
        ''' Maps the key text to one of three enum members, or to an empty nullable when the setting
        ''' is absent.
        ''' </summary>
        Private Function GetLogSeparateFileNameKeyValue(ByVal logSeparateFileNameKeyString As String) As EnumLogSeparateFileNameKey?
            Const ConfigurationLogSeparateFileNameKey As String = ConstValue.CONFIGURATION_LOG_SEPARATE_FILE_NAME_KEY

            ' For the nullable return type, Nothing produces an empty value, not the enum's zero
            ' member.
            If logSeparateFileNameKeyString Is Nothing Then Return Nothing

            ' Trim and ToLower make "SessionID", "userid" and " IPAddress " all valid.
            Dim logSeparateFileNameKey As String = logSeparateFileNameKeyString.Trim().ToLower()
            If logSeparateFileNameKey = "sessionid" Then
                Return EnumLogSeparateFileNameKey.SessionID
            ElseIf logSeparateFileNameKey = "userid" Then
                Return EnumLogSeparateFileNameKey.UserID
            ElseIf logSeparateFileNameKey = "ipaddress" Then
                Return EnumLogSeparateFileNameKey.IPAddress
            End If

            ' Any other text, including an empty string, throws 0009 with the original text.
            Throw ExceptionManager.GetException(MessageCode.LibraryConfigurationError_0009, New String() {ConfigurationLogSeparateFileNameKey, logSeparateFileNameKeyString})
        End Function

        'LogSeparateFileNameKey END
        '----------------------------------------------------------------------------------------------------------------------------------------

        '----------------------------------------------------------------------------------------------------------------------------------------
        'LogSeparateFilePath

        Private _LogSeparateFilePathString As String
        ''' <summary>
        ''' Stays Nothing unless a separate-file key was set before this property was assigned.
        ''' </summary>
        Private _LogSeparateFilePathValue As DirectoryInfo

        ''' <summary>
        ''' Raw separate-file directory text. It is stored even when no key is configured.
        ''' </summary>
        Public Property LogSeparateFilePath As String
            Get
                Return _LogSeparateFilePathString
            End Get
            Friend Set(ByVal value As String)
                ' The path is parsed only when a key is present. Without a key, the text is stored
                ' but neither checked nor resolved, and the parsed field keeps its earlier value,
                ' which in a new instance is Nothing.
                If _LogSeparateFileNameKeyValue.HasValue = True Then
                    ' Also depends on CocktailBasePathValue already holding the base directory.
                    _LogSeparateFilePathValue = GetLogSeparateFilePathValue(value, CocktailBasePathValue)
                End If

                _LogSeparateFilePathString = value
            End Set
        End Property

        <System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public ReadOnly Property LogSeparateFilePathValue As DirectoryInfo
            Get
                Return _LogSeparateFilePathValue
            End Get
        End Property

        ''' <summary>
        ''' Resolves the separate-file directory against the base directory, treating a missing path
        ''' as no directory.
        ''' </summary>
        Private Function GetLogSeparateFilePathValue(ByVal logSeparateFilePathString As String, ByVal cocktailBasePath As DirectoryInfo) As DirectoryInfo
            Const ConfigurationLogSeparateFilePath As String = ConstValue.CONFIGURATION_LOG_SEPARATE_FILE_PATH

            ' A key given without a path yields Nothing rather than an error.
            If logSeparateFilePathString Is Nothing Then
                Return Nothing
            Else
                ' Non-null text, even an empty string, goes to
                ' UtilFunction.ChangeToFullDirectoryPath together with the base directory and the
                ' key name.
                Return UtilFunction.ChangeToFullDirectoryPath(logSeparateFilePathString, cocktailBasePath, ConfigurationLogSeparateFilePath)
            End If
        End Function

        'LogSeparateFilePath END
        '----------------------------------------------------------------------------------------------------------------------------------------

        '----------------------------------------------------------------------------------------------------------------------------------------
        'LogThrowException

        Private _LogThrowExceptionString As String
        ''' <summary>
        ''' Parsed throw-exception flag; it is True when the setting is absent.
        ''' </summary>
        Private _LogThrowExceptionValue As Boolean

        ''' <summary>
        ''' Raw throw-exception text.
        ''' </summary>
        Public Property LogThrowException As String
            Get
                Return _LogThrowExceptionString
            End Get
            Friend Set(ByVal value As String)
                _LogThrowExceptionValue = GetLogThrowExceptionValue(value)

                _LogThrowExceptionString = value
            End Set
        End Property

        <System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public ReadOnly Property LogThrowExceptionValue As Boolean
            Get
                Return _LogThrowExceptionValue
            End Get
        End Property

        ''' <summary>
        ''' Uses the same keyword rule as the leave-open flag: only "true" or "false", in any case
        ''' and with optional surrounding spaces.
        ''' </summary>
        Private Function GetLogThrowExceptionValue(ByVal logThrowExceptionString As String) As Boolean
            Const ConfigurationLogThrowException As String = ConstValue.CONFIGURATION_LOG_THROW_EXCEPTION

            ' The flag is on by default when the setting is missing.
            If logThrowExceptionString Is Nothing Then Return True

            Dim logThrowException As String = logThrowExceptionString.Trim().ToLower()
            If logThrowException = "true" Then
                Return True
            ElseIf logThrowException = "false" Then
                Return False
            End If

            ' Any other text throws 0009 with the key and the text as supplied.
            Throw ExceptionManager.GetException(MessageCode.LibraryConfigurationError_0009, New String() {ConfigurationLogThrowException, logThrowExceptionString})
        End Function

        'LogThrowException END
        '----------------------------------------------------------------------------------------------------------------------------------------

        '----------------------------------------------------------------------------------------------------------------------------------------
        'LogOutputFormat

        Private _LogOutputFormatString As String
        ''' <summary>
        ''' Parsed output format; it is EnumLogOutputFormat.Default when the setting is absent.
        ''' </summary>
        Private _LogOutputFormatValue As EnumLogOutputFormat

        ''' <summary>
        ''' Raw output format text.
        ''' </summary>
        Public Property LogOutputFormat As String
            Get
                Return _LogOutputFormatString
            End Get
            Friend Set(ByVal value As String)
                _LogOutputFormatValue = GetLogOutputFormatValue(value)

                _LogOutputFormatString = value
            End Set
        End Property

        <System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public ReadOnly Property LogOutputFormatValue As EnumLogOutputFormat
            Get
                Return _LogOutputFormatValue
            End Get
        End Property

        ''' <summary>
        ''' Maps the text to Default or User, ignoring case and surrounding spaces.
        ''' </summary>
        Private Function GetLogOutputFormatValue(ByVal logOutputFormatString As String) As EnumLogOutputFormat
            Const ConfigurationLogOutputFormat As String = ConstValue.CONFIGURATION_LOG_OUTPUT_FORMAT

            If logOutputFormatString Is Nothing Then Return EnumLogOutputFormat.Default

            ' "Default" and " USER " map to the two members; an empty or unknown string reaches
            ' the throw.
            Dim logOutputFormat As String = logOutputFormatString.Trim().ToLower()
            If logOutputFormat = "default" Then
                Return EnumLogOutputFormat.Default
            ElseIf logOutputFormat = "user" Then
                Return EnumLogOutputFormat.User
            End If

            Throw ExceptionManager.GetException(MessageCode.LibraryConfigurationError_0009, New String() {ConfigurationLogOutputFormat, logOutputFormatString})
        End Function

        'LogOutputFormat  END
        '----------------------------------------------------------------------------------------------------------------------------------------

        '----------------------------------------------------------------------------------------------------------------------------------------
        'LogFlushRate

        Private _LogFlushRateString As String
        ''' <summary>
        ''' Parsed flush rate. Configured values lie between 1 and 1000 inclusive, and the default
        ''' constant is used unchecked when the setting is absent.
        ''' </summary>
        Private _LogFlushRateValue As Integer

        ''' <summary>
        ''' Raw flush rate text.
        ''' </summary>
        Public Property LogFlushRate As String
            Get
                Return _LogFlushRateString
            End Get
            Friend Set(ByVal value As String)
                _LogFlushRateValue = GetLogFlushRateValue(value)

                _LogFlushRateString = value
            End Set
        End Property

        <System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public ReadOnly Property LogFlushRateValue As Integer
            Get
                Return _LogFlushRateValue
            End Get
        End Property

        ''' <summary>
        ''' Parses the flush rate and checks it against a fixed range of 1 to 1000.
        ''' </summary>
        Private Function GetLogFlushRateValue(ByVal logFlushRateString As String) As Integer
            Const ConfigurationLogFlushRate As String = ConstValue.CONFIGURATION_LOG_FLUSH_RATE

            If logFlushRateString Is Nothing Then Return ConstValue.NPG_LOG_BASE_FLUSH_RATE_DEFAULT_VALUE

            Dim logFlushRateint As Integer
            Try
                ' The trimmed text must fit in Int32; non-numeric text throws and is rewrapped.
                logFlushRateint = Convert.ToInt32(logFlushRateString.Trim())
            Catch ex As Exception
                Throw ExceptionManager.GetException(MessageCode.LibraryConfigurationError_0009, New String() {ConfigurationLogFlushRate, logFlushRateString}, ex)
            End Try

            ' Zero, negative numbers and anything above 1000 throw 0009: "1000" passes, "1001"
            ' fails.
            If logFlushRateint <= 0 OrElse logFlushRateint > 1000 Then Throw ExceptionManager.GetException(MessageCode.LibraryConfigurationError_0009, New String() {ConstValue.CONFIGURATION_LOG_FLUSH_RATE, logFlushRateString})

            Return logFlushRateint
        End Function
        'LogFlushRate  END
        '----------------------------------------------------------------------------------------------------------------------------------------

        '----------------------------------------------------------------------------------------------------------------------------------------
        'LogQuotCharacter
        Private _LogQuotCharacterString As String
        ''' <summary>
        ''' Holds the quote text itself, a one-character string, rather than the keyword.
        ''' </summary>
        Private _LogQuotCharacterValue As String

        ''' <summary>
        ''' Raw quote keyword, "single" or "double".
        ''' </summary>
        Public Property LogQuotCharacter As String
            Get
                Return _LogQuotCharacterString
            End Get
            Friend Set(ByVal value As String)
                _LogQuotCharacterValue = GetLogQuotCharacterValue(value)

                _LogQuotCharacterString = value
            End Set
        End Property

        <System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public ReadOnly Property LogQuotCharacterValue As String
            Get
                Return _LogQuotCharacterValue
            End Get
        End Property

        ''' <summary>
        ''' Turns the quote keyword into the actual quote character.
        ''' </summary>
        Private Function GetLogQuotCharacterValue(ByVal logQuotCharacterString As String) As String
            Const ConfigurationLogQuotCharacter As String = ConstValue.CONFIGURATION_LOG_QUOT_CHARACTER

            ' Nothing selects ConstValue.LOG_QUOT_CHARACTER_DEFAULT_VALUE.
            If logQuotCharacterString Is Nothing Then Return ConstValue.LOG_QUOT_CHARACTER_DEFAULT_VALUE

            ' The text is lower-cased but not trimmed, so "Single" matches while " single" throws
            ' 0009.
            Dim logQuotCharacter As String = logQuotCharacterString.ToLower()
            If logQuotCharacter = "single" Then
                Return "'"
            ElseIf logQuotCharacter = "double" Then
                ' In Visual Basic, """" is a string holding one double-quote character.
                Return """"
            End If

            Throw ExceptionManager.GetException(MessageCode.LibraryConfigurationError_0009, New String() {ConfigurationLogQuotCharacter, logQuotCharacterString})
        End Function

        'LogQuotCharacter END
        '----------------------------------------------------------------------------------------------------------------------------------------

        '----------------------------------------------------------------------------------------------------------------------------------------
        'LogNullToString
        Private _LogNullToStringString As String
        ''' <summary>
        ''' Replacement text. Any non-null string, even an empty one, is kept exactly as given.
        ''' </summary>
        Private _LogNullToStringValue As String

        ''' <summary>
        ''' Raw null-replacement text.
        ''' </summary>
        Public Property LogNullToString As String
            Get
                Return _LogNullToStringString
            End Get
            Friend Set(ByVal value As String)
                _LogNullToStringValue = GetLogNullToStringValue(value)

                _LogNullToStringString = value
            End Set
        End Property

        <System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public ReadOnly Property LogNullToStringValue As String
            Get
                Return _LogNullToStringValue
            End Get
        End Property

        Private Function GetLogNullToStringValue(ByVal logNullToStringString As String) As String
            ' Only Nothing selects the default constant; "" is kept as an empty replacement.
            If logNullToStringString Is Nothing Then Return ConstValue.LOG_NULL_TO_STRING_DEFAULT_VALUE

            Return logNullToStringString
        End Function

        'LogNullToString END
        '----------------------------------------------------------------------------------------------------------------------------------------

        '----------------------------------------------------------------------------------------------------------------------------------------
        'LogMessageCodeDelimiter

        Private _LogMessageCodeDelimiterString As String
        ''' <summary>
        ''' Parsed message code delimiter, Colon or Brakets.
        ''' </summary>
        Private _LogMessageCodeDelimiterValue As EnumLogMessageCodeDelimiter

        ''' <summary>
        ''' Raw delimiter keyword.
        ''' </summary>
        Public Property LogMessageCodeDelimiter As String
            Get
                Return _LogMessageCodeDelimiterString
            End Get
            Friend Set(ByVal value As String)
                _LogMessageCodeDelimiterValue = GetLogMessageCodeDelimiterValue(value)

                _LogMessageCodeDelimiterString = value
            End Set
        End Property

        <System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public ReadOnly Property LogMessageCodeDelimiterValue As EnumLogMessageCodeDelimiter
            Get
                Return _LogMessageCodeDelimiterValue
            End Get
        End Property

        ''' <summary>
        ''' Maps the delimiter keyword to one of two enum members.
        ''' </summary>
        Private Function GetLogMessageCodeDelimiterValue(ByVal logMessageCodeDelimiterString As String) As EnumLogMessageCodeDelimiter
            Const ConfigurationLogMessageCodeDelimiter As String = ConstValue.CONFIGURATION_LOG_MESSAGE_CODE_DELIMITER

            ' The default comes from ConstValue.LOG_MESSAGE_CODE_DELIMITER_DEFAULT_VALUE and is
            ' returned as an EnumLogMessageCodeDelimiter.
            If logMessageCodeDelimiterString Is Nothing Then Return ConstValue.LOG_MESSAGE_CODE_DELIMITER_DEFAULT_VALUE

            ' The text is lower-cased without trimming: "Colon" and "BRAKETS" match, while spaced
            ' or other text throws 0009.
            Dim logMessageCodeDelimiter As String = logMessageCodeDelimiterString.ToLower()
            If logMessageCodeDelimiter = "colon" Then
                Return EnumLogMessageCodeDelimiter.Colon
            ElseIf logMessageCodeDelimiter = "brakets" Then
                Return EnumLogMessageCodeDelimiter.Brakets
            End If

            Throw ExceptionManager.GetException(MessageCode.LibraryConfigurationError_0009, New String() {ConfigurationLogMessageCodeDelimiter, logMessageCodeDelimiterString})
        End Function

        'LogMessageCodeDelimiter END
        '----------------------------------------------------------------------------------------------------------------------------------------

        Public Sub New(ByVal InlogConfigName As String,
                       ByVal InlogLevel As String,
                       ByVal InlogSeparateFileNameKey As String,
                       ByVal InlogSeparateFilePath As String,
                       ByVal InlogFileSize As String,
                       ByVal InlogBackupFileCount As String,
                       ByVal IncocktailBasePath As String,
                       ByVal InlogCommonDebugInfoFileName As String,
                       ByVal InlogCommonWarnErrorFatalFileName As String,
                       ByVal InlogThrowException As String,
                       ByVal InlogLeaveOpen As String,
                       ByVal InlogBackupMode As String,
                       ByVal InlogEncoding As String,
                       ByVal InlogFlushRate As String,
                       ByVal InlogOutputFormat As String,
                       ByVal InlogFormatServerName As String,
                       ByVal InlogFormatLogLevel As String,
                       ByVal InlogFormatProcessID As String,
                       ByVal InlogFormatThreadID As String,
                       ByVal InlogFormatUserID As String,
                       ByVal InlogFormatSessionID As String,
                       ByVal InlogFormatIPAddress As String,
                       ByVal InlogFormatClassName As String,
                       ByVal InlogFormatMethodName As String,
                       ByVal InlogFormatCode As String,
                       ByVal InlogFormatMessage As String)

            ' Shorter overload. The quote character, the null text and the delimiter are not
            ' parameters here. Every assignment goes through its Friend setter, so the first
            ' invalid argument throws and construction stops there.
            Me.LogConfigName = InlogConfigName
            ' The base path is set before any file or directory setting, because those setters
            ' read CocktailBasePathValue.
            Me.CocktailBasePath = IncocktailBasePath
            Me.LogLevel = InlogLevel
            ' The key is set before the path, because LogSeparateFilePath parses its text only
            ' when this key has a value.
            Me.LogSeparateFileNameKey = InlogSeparateFileNameKey
            Me.LogSeparateFilePath = InlogSeparateFilePath
            Me.LogFileSize = InlogFileSize
            Me.LogBackupFileCount = InlogBackupFileCount
            ' Both common file names are required, so Nothing for either one throws 0008 at this
            ' point.
            Me.LogCommonDebugInfoFileName = InlogCommonDebugInfoFileName
            Me.LogCommonWarnErrorFatalFileName = InlogCommonWarnErrorFatalFileName
            ' Nothing selects the default quote character.
            Me.LogQuotCharacter = Nothing
            Me.LogThrowException = InlogThrowException
            Me.LogLeaveOpen = InlogLeaveOpen
            Me.LogBackupMode = InlogBackupMode
            Me.LogEncoding = InlogEncoding
            Me.LogFlushRate = InlogFlushRate
            Me.LogOutputFormat = InlogOutputFormat
            Me.LogFormatServerName = InlogFormatServerName
            Me.LogFormatLogLevel = InlogFormatLogLevel
            Me.LogFormatProcessID = InlogFormatProcessID
            Me.LogFormatThreadID = InlogFormatThreadID
            Me.LogFormatUserID = InlogFormatUserID
            Me.LogFormatSessionID = InlogFormatSessionID
            Me.LogFormatIPAddress = InlogFormatIPAddress
            Me.LogFormatClassName = InlogFormatClassName
            Me.LogFormatMethodName = InlogFormatMethodName
            Me.LogFormatCode = InlogFormatCode
            Me.LogFormatMessage = InlogFormatMessage
            ' Assigned Nothing again, which gives the same default quote character as before.
            Me.LogQuotCharacter = Nothing
            ' The literal "null" is stored as both the raw and the parsed null text.
            Me.LogNullToString = "null"
            ' "Brakets" lower-cases to "brakets" and so parses to
            ' EnumLogMessageCodeDelimiter.Brakets.
            Me.LogMessageCodeDelimiter = "Brakets"
        End Sub

        ''' <summary>
        ''' Full overload taking all twenty-nine settings as text, including the three that the
        ''' shorter overload fixes; each goes through its setter in the order below.
        ''' </summary>
        Public Sub New(ByVal InlogConfigName As String,
                       ByVal InlogLevel As String,
                       ByVal InlogSeparateFileNameKey As String,
                       ByVal InlogSeparateFilePath As String,
                       ByVal InlogFileSize As String,
                       ByVal InlogBackupFileCount As String,
                       ByVal IncocktailBasePath As String,
                       ByVal InlogCommonDebugInfoFileName As String,
                       ByVal InlogCommonWarnErrorFatalFileName As String,
                       ByVal InlogThrowException As String,
                       ByVal InlogLeaveOpen As String,
                       ByVal InlogBackupMode As String,
                       ByVal InlogEncoding As String,
                       ByVal InlogQuotCharacter As String,
                       ByVal InlogNullToString As String,
                       ByVal InlogMessageCodeDelimiter As String,
                       ByVal InlogFlushRate As String,
                       ByVal InlogOutputFormat As String,
                       ByVal InlogFormatServerName As String,
                       ByVal InlogFormatLogLevel As String,
                       ByVal InlogFormatProcessID As String,
                       ByVal InlogFormatThreadID As String,
                       ByVal InlogFormatUserID As String,
                       ByVal InlogFormatSessionID As String,
                       ByVal InlogFormatIPAddress As String,
                       ByVal InlogFormatClassName As String,
                       ByVal InlogFormatMethodName As String,
                       ByVal InlogFormatCode As String,
                       ByVal InlogFormatMessage As String)

            ' The assignment order differs from the parameter order: the base path, the seventh
            ' parameter, is applied second.
            Me.LogConfigName = InlogConfigName
            Me.CocktailBasePath = IncocktailBasePath
            Me.LogLevel = InlogLevel
            ' The separate-file key again comes before its path, so the path setter can see
            ' whether a key is present.
            Me.LogSeparateFileNameKey = InlogSeparateFileNameKey
            Me.LogSeparateFilePath = InlogSeparateFilePath
            Me.LogFileSize = InlogFileSize
            Me.LogBackupFileCount = InlogBackupFileCount
            ' These setters resolve against the base directory assigned two steps earlier.
            Me.LogCommonDebugInfoFileName = InlogCommonDebugInfoFileName
            Me.LogCommonWarnErrorFatalFileName = InlogCommonWarnErrorFatalFileName
            Me.LogThrowException = InlogThrowException
            Me.LogLeaveOpen = InlogLeaveOpen
            Me.LogBackupMode = InlogBackupMode
            Me.LogEncoding = InlogEncoding
            ' Here the caller's text goes through the normal defaults: Nothing gives
            ' LOG_QUOT_CHARACTER_DEFAULT_VALUE.
            Me.LogQuotCharacter = InlogQuotCharacter
            ' Nothing here gives LOG_NULL_TO_STRING_DEFAULT_VALUE rather than the literal "null"
            ' that the shorter overload uses.
            Me.LogNullToString = InlogNullToString
            ' Nothing gives the delimiter default constant; otherwise only "colon" or "brakets",
            ' in any case, are accepted.
            Me.LogMessageCodeDelimiter = InlogMessageCodeDelimiter
            ' The remaining settings do not depend on one another, so their order does not affect
            ' the parsed results.
            Me.LogFlushRate = InlogFlushRate
            Me.LogOutputFormat = InlogOutputFormat
            Me.LogFormatServerName = InlogFormatServerName
            Me.LogFormatLogLevel = InlogFormatLogLevel
            Me.LogFormatProcessID = InlogFormatProcessID
            Me.LogFormatThreadID = InlogFormatThreadID
            Me.LogFormatUserID = InlogFormatUserID
            Me.LogFormatSessionID = InlogFormatSessionID
            Me.LogFormatIPAddress = InlogFormatIPAddress
            Me.LogFormatClassName = InlogFormatClassName
            Me.LogFormatMethodName = InlogFormatMethodName
            Me.LogFormatCode = InlogFormatCode
            Me.LogFormatMessage = InlogFormatMessage
        End Sub

    End Class
End Namespace
