' Reads the logging settings from environment variables and turns them into checked values for the
' logging setup. LoggerFactory.GetILogger calls these readers under a lock the first time a logger
' is requested, passes the results to PgFileLogger.SetParameters, and keeps that one logger in a
' shared field for all later calls. A required setting that is missing raises an exception built
' from LogMessageDefine.EP0900, and a value that cannot be accepted raises one built from EP0901.
' File and directory settings are resolved against the application base directory and returned as
' full paths.
Imports System.IO

Namespace Log
    ''' <summary>
    ''' Has no state of its own; most of its Shared functions read one setting through
    ''' Util.GetEnvironmentVariable, treat a Nothing result as "not set", and either return a
    ''' default or Nothing, or raise EP0900. Text values are matched after Trim and ToLower unless
    ''' noted.
    ''' </summary>
    Public Class LogConfigurationReader

        ''' <summary>
        ''' Returns the same fixed name whatever logMethodName is passed; no environment variable is
        ''' read.
        ''' </summary>
        Friend Shared Function GetLogTypeConfiguration(logMethodName As String) As String
            Return "pregologger"
        End Function

        ''' <summary>
        ''' Returns the split character from ConstValue; unlike the other readers it cannot be
        ''' changed through the environment.
        ''' </summary>
        Friend Shared Function GetLogSplitCharacterConfiguration() As String

            Dim logLevel As String = ConstValue.NPG_LOG_BASE_SPLIT_CHARACTER

            Return logLevel

        End Function

        ''' <summary>
        ''' Fills the caller's LogLevelFlags object in place rather than returning a value, so the
        ''' caller sees the result through that same object.
        ''' </summary>
        Friend Shared Sub GetLogLevelConfiguration(logMethodName As String, logLevelFlags As LogLevelFlags)
            Dim configurationKey As String = ConstValue.CONFIGURATION_LOG_LEVEL

            ' All flags are cleared first, so only the levels named in the setting end up on, even
            ' if the object was filled before.
            logLevelFlags.Info = False
            logLevelFlags.Debug = False
            logLevelFlags.Warn = False
            logLevelFlags.Error = False
            logLevelFlags.Fatal = False
            Dim logLevelString As String = Util.GetEnvironmentVariable(configurationKey)

            ' An unset variable is an error, while an empty or blank value (handled next) is
            ' accepted and means no level is logged.
            If logLevelString Is Nothing Then
                ' :Info, debug, warn, error, fatal
                Throw Util.CreatePgSystemException(
                                                LogMessageDefine.EP0900,
                                                configurationKey)
            End If

            ' A whitespace-only value returns with all five flags still False.
            If logLevelString.Trim = "" Then
                Return
            End If

            ' Levels are comma separated and matched case-insensitively; for example "Info, WARN"
            ' gives the tokens "info" and "warn", so Info and Warn become True and the rest stay
            ' False.
            Dim logLevelArray() As String = logLevelString.Split(","c)
            For i As Integer = 0 To logLevelArray.Length - 1
                Dim logLevel As String = logLevelArray(i).Trim.ToLower
                If logLevel = "info" Then
                    logLevelFlags.Info = True
                ElseIf logLevel = "debug" Then
                    logLevelFlags.Debug = True
                ElseIf logLevel = "warn" Then
                    logLevelFlags.Warn = True
                ElseIf logLevel = "error" Then
                    logLevelFlags.Error = True
                ElseIf logLevel = "fatal" Then
                    logLevelFlags.Fatal = True
                ElseIf logLevel = "no" Then
                    logLevelFlags.Info = False
                    logLevelFlags.Debug = False
                    logLevelFlags.Warn = False
                    logLevelFlags.Error = False
                    logLevelFlags.Fatal = False
                    Return
                Else
                    ' Any other token throws, including the empty token produced by "info,,debug".
                    ' Flags set by earlier tokens stay set on the caller's object when this
                    ' happens.
                    Throw Util.CreatePgSystemException(
                            LogMessageDefine.EP0901,
                            configurationKey,
                            logLevelArray(i))
                End If
            Next
        End Sub


        ''' <summary>
        ''' The file size setting is optional; when unset the ConstValue default is returned without
        ''' any range check.
        ''' </summary>
        Friend Shared Function GetLogFileSizeConfiguration(logMethodName As String) As Integer
            Dim configurationKey As String = ConstValue.CONFIGURATION_LOG_FILE_SIZE

            Dim logFileSizeString As String =
                    Util.GetEnvironmentVariable(configurationKey)

            If logFileSizeString Is Nothing Then
                Return ConstValue.NPG_LOG_BASE_FILESIZE_DEFAULT_VALUE
            End If

            Dim logFileSize As Integer
            Try
                ' Convert.ToInt32 throws on an empty string, non-numeric text or a value beyond
                ' Int32. The original exception is passed on as the inner exception of the EP0901
                ' error.
                logFileSize = Convert.ToInt32(logFileSizeString.Trim)
            Catch ex As Exception
                Throw Util.CreatePgSystemException(
                        LogMessageDefine.EP0901,
                        configurationKey,
                        logFileSizeString,
                        ex)
            End Try

            ' Only positive sizes are accepted: " 1024 " becomes 1024, while "0" or "-5" are
            ' rejected.
            If logFileSize <= 0 Then
                Throw Util.CreatePgSystemException(
                        LogMessageDefine.EP0901,
                        ConstValue.CONFIGURATION_LOG_FILE_SIZE,
                        logFileSizeString)
            End If

            Return logFileSize

        End Function


        ''' <summary>
        ''' Reads the number of backup files to keep, falling back to the ConstValue default when
        ''' unset.
        ''' </summary>
        Friend Shared Function GetLogBackupFileCountConfiguration(logMethodName As String) As Integer
            Dim configurationKey As String = ConstValue.CONFIGURATION_LOG_BACKUP_FILE_COUNT


            Dim logBackupFileCountString As String =
                    Util.GetEnvironmentVariable(configurationKey)

            If logBackupFileCountString Is Nothing Then
                Return ConstValue.NPG_LOG_BASE_BACKUPFILECOUNT_DEFAULT_VALUE
            End If


            Dim logBackupFileCount As Integer
            Try
                logBackupFileCount = Convert.ToInt32(logBackupFileCountString.Trim)
            Catch ex As Exception
                Throw Util.CreatePgSystemException(
                        LogMessageDefine.EP0901,
                        configurationKey,
                        logBackupFileCountString,
                        ex)
            End Try

            ' The accepted range is 0 up to NPG_LOG_BASE_BACKUPFILECOUNT_MAX_VALUE, both ends
            ' included, so 0 is valid.
            If logBackupFileCount > ConstValue.NPG_LOG_BASE_BACKUPFILECOUNT_MAX_VALUE _
                    OrElse logBackupFileCount < 0 Then
                Throw Util.CreatePgSystemException(
                            LogMessageDefine.EP0901,
                            configurationKey,
                            logBackupFileCountString)
            End If

            Return logBackupFileCount
        End Function

        ''' <summary>
        ''' Chooses which value separates log files. The result is one of three fixed spellings, or
        ''' Nothing when the setting is unset.
        ''' </summary>
        Friend Shared Function GetLogSeparateFileNameKeyConfiguration(logMethodName As String) As String
            Dim configurationKey As String = ConstValue.CONFIGURATION_LOG_SEPARATE_FILE_NAME_KEY

            Dim logSeparateFileNameKey As String =
                    Util.GetEnvironmentVariable(configurationKey)

            'configurationKey:SessionID, UserID, IPAddress
            If logSeparateFileNameKey Is Nothing Then
                Return Nothing
            End If

            ' Matching ignores case and surrounding spaces but the returned text has fixed casing:
            ' " USERID " returns "UserID".
            Dim key As String = logSeparateFileNameKey.Trim.ToLower

            If key = "sessionid" Then
                Return "SessionID"
            End If
            If key = "userid" Then
                Return "UserID"
            End If
            If key = "ipaddress" Then
                Return "IPAddress"
            End If
            ' Any other value, an empty string included, is rejected.
            Throw Util.CreatePgSystemException(
                                        LogMessageDefine.EP0901,
                                        configurationKey,
                                        logSeparateFileNameKey)

        End Function

        ''' <summary>
        ''' Optional; Nothing is returned when unset, otherwise the trimmed value resolved to a full
        ''' file path.
        ''' </summary>
        Friend Shared Function GetLogCommonWarnErrorFatalFileNameConfiguration(logMethodName As String) As String
            Dim configurationKey As String = ConstValue.CONFIGURATION_LOG_COMMON_WARNERRORFATAL_FILENAME

            Dim logCommonWarnErrorFatalFileName As String =
                    Util.GetEnvironmentVariable(configurationKey)

            If logCommonWarnErrorFatalFileName Is Nothing Then
                Return Nothing
            End If

            Return ChangeToFullFilePath(
                                    logMethodName,
                                    logCommonWarnErrorFatalFileName.Trim,
                                    configurationKey)
        End Function

        ''' <summary>
        ''' Required, unlike the warn/error/fatal file name; an unset value raises EP0900 instead of
        ''' returning Nothing.
        ''' </summary>
        Friend Shared Function GetLogCommonDebugInfoFileNameConfiguration(logMethodName As String) As String
            Dim configurationKey As String = ConstValue.CONFIGURATION_LOG_COMMON_DEBUGINFO_FILE_NAME

            Dim logCommonDebugInfoFileName As String =
                    Util.GetEnvironmentVariable(configurationKey)

            If logCommonDebugInfoFileName Is Nothing Then
                Throw Util.CreatePgSystemException(
                                            LogMessageDefine.EP0900,
                                            configurationKey)
            End If

            Return ChangeToFullFilePath(
                                    logMethodName,
                                    logCommonDebugInfoFileName.Trim,
                                    configurationKey)
        End Function

        ''' <summary>
        ''' Decides whether tracing is on. Only the literal texts "true" and "false" are accepted,
        ''' ignoring case and surrounding spaces.
        ''' </summary>
        Friend Shared Function GetLogTraceConfiguration() As Boolean
            Dim logTrace As Boolean
            Dim logTraceString As String = Util.GetEnvironmentVariable(ConstValue.CONFIGURATION_LOG_TRACE)

            ' true, false
            If logTraceString Is Nothing Then
                ' When unset, tracing is on but no trace file name is demanded here;
                ' GetLogCommonTraceFileNameConfiguration then returns Nothing if that name is
                ' unset as well.
                logTrace = True
            Else
                Dim traceString As String = logTraceString.Trim.ToLower
                If traceString = "true" Then
                    logTrace = True
                    ' An explicit "true" requires the trace file name setting to be present and
                    ' non-empty, so the problem is reported here rather than when writing.
                    Dim logTraceFilePath As String = Util.GetEnvironmentVariable(ConstValue.CONFIGURATION_LOG_TRACE_FILENAME)
                    If logTraceFilePath Is Nothing OrElse logTraceFilePath = "" Then
                        Throw Util.CreatePgSystemException(
                            LogMessageDefine.EP0900,
                            ConstValue.CONFIGURATION_LOG_TRACE_FILENAME)
                    End If
                ElseIf traceString = "false" Then
                    logTrace = False
                Else
                    Throw Util.CreatePgSystemException(
                            LogMessageDefine.EP0901,
                            ConstValue.CONFIGURATION_LOG_TRACE,
                            logTraceString)
                End If
            End If

            Return logTrace
        End Function

        ''' <summary>
        ''' Returns Nothing when unset; GetILogger only calls this when GetLogTraceConfiguration
        ''' returned True.
        ''' </summary>
        Friend Shared Function GetLogCommonTraceFileNameConfiguration(logMethodName As String) As String
            Dim configurationKey As String = ConstValue.CONFIGURATION_LOG_TRACE_FILENAME
            Dim logTraceFilePath As String = Util.GetEnvironmentVariable(configurationKey)

            If logTraceFilePath Is Nothing Then
                Return Nothing
            End If

            Return ChangeToFullFilePath(
                                logMethodName,
                                logTraceFilePath.Trim,
                                configurationKey)
        End Function

        ' 該当なし
        Friend Shared Function GetLogSeparateFilePathConfiguration(logMethodName As String) As String
            ' Optional; returns Nothing when unset, otherwise a full directory path without
            ' trailing backslashes.
            Dim configurationKey As String = ConstValue.CONFIGURATION_LOG_SEPARATE_FILE_PATH

            Dim logSeparateFilePath As String = Util.GetEnvironmentVariable(configurationKey)

            If logSeparateFilePath Is Nothing Then
                Return Nothing
            End If

            Dim fullpath As String
            fullpath = ChangeToFullDirectoryPath(
                                            logMethodName,
                                            logSeparateFilePath,
                                            configurationKey)
            ' DirectoryInfo keeps a trailing separator from its input, so it is removed here:
            ' "logs\" resolves to the base directory plus "\logs".
            fullpath = fullpath.TrimEnd("\".ToCharArray())
            Return fullpath
        End Function

        ''' <summary>
        ''' Resolves a directory setting against the application base directory. logMethodName is
        ''' accepted but not used in the body.
        ''' </summary>
        Friend Shared Function ChangeToFullDirectoryPath(logMethodName As String,
                                      directoryName As String,
                                      configurationKey As String) As String
            Dim fullPath As String
            Try
                ' Path.Combine keeps a relative value under the base directory, while a rooted
                ' value such as one with a drive letter replaces the base entirely.
                Dim fullPathToDirectoryName As String =
                        Path.Combine(AppDomain.CurrentDomain.BaseDirectory,
                                                  directoryName)
                ' FullName gives the normalized absolute path, resolving "." and ".." segments;
                ' the directory does not have to exist.
                Dim dir As New DirectoryInfo(fullPathToDirectoryName)
                fullPath = dir.FullName
            Catch ex As Exception
                ' Errors such as invalid path characters or an over-long path are reported as
                ' EP0901 with the raw setting and the original exception.
                Throw Util.CreatePgSystemException(
                        LogMessageDefine.EP0901,
                        configurationKey,
                        directoryName,
                        ex)
            End Try

            Return fullPath
        End Function

        ''' <summary>
        ''' Same resolution as ChangeToFullDirectoryPath but through FileInfo, for settings that
        ''' name a file; the file does not have to exist.
        ''' </summary>
        Friend Shared Function ChangeToFullFilePath(logMethodName As String,
                                      filePath As String,
                                      configurationKey As String) As String
            Dim fullPath As String
            Try
                Dim fullPathToFileName As String =
                                            Path.Combine(AppDomain.CurrentDomain.BaseDirectory,
                                                  filePath)
                Dim file As New FileInfo(fullPathToFileName)
                fullPath = file.FullName
            Catch ex As Exception
                Throw Util.CreatePgSystemException(
                        LogMessageDefine.EP0901,
                        configurationKey,
                        filePath,
                        ex)
            End Try

            Return fullPath
        End Function

        ''' <summary>
        ''' Maps the quote setting to the character placed around values; when unset, an empty
        ''' string is returned.
        ''' </summary>
        Friend Shared Function GetLogQuotCharacterConfiguration(logMethodName As String) As String
            Dim configurationKey As String = ConstValue.CONFIGURATION_LOG_QUOTCHARACTER


            Dim logQuotCharacterString As String =
                    Util.GetEnvironmentVariable(configurationKey)

            If logQuotCharacterString Is Nothing Then
                Return ""
            End If

            ' Matching ignores case, so "Double" gives a double quote; values are not trimmed
            ' here, so surrounding spaces make the value invalid.
            Dim logQuotCharacter As String = logQuotCharacterString.ToLower
            If logQuotCharacter = "single" Then
                Return "'"
            ElseIf logQuotCharacter = "double" Then
                Return """"
            Else
                Throw Util.CreatePgSystemException(
                            LogMessageDefine.EP0901,
                            configurationKey,
                            logQuotCharacterString)
            End If

        End Function

        ' :ロガーアセンブリパス
        Friend Shared Function GetLoggerAssemblyPathConfiguration(logMethodName As String) As String
            ' Required; the directory is resolved against the base directory like the separate log
            ' path, but trailing backslashes are kept.
            Dim configurationKey As String = ConstValue.CONFIGURATION_LOGGER_ASSEMBLY_PATH

            ' 該当なし
            Dim loggerAssemblyPath As String =
                    Util.GetEnvironmentVariable(configurationKey)

            If loggerAssemblyPath Is Nothing Then
                Throw Util.CreatePgSystemException(
                        LogMessageDefine.EP0900,
                        configurationKey)
            End If

            Return ChangeToFullDirectoryPath(
                                    logMethodName,
                                    loggerAssemblyPath,
                                    configurationKey)
        End Function

        ''' <summary>
        ''' Rejects both an unset name (EP0900) and an empty one (EP0901); the value is returned
        ''' without trimming.
        ''' </summary>
        Friend Shared Function GetLoggerAssemblyNameConfiguration() As String
            Dim configurationKey As String = ConstValue.CONFIGURATION_LOGGER_ASSEMBLY_NAME

            Dim loggerAssemblyName As String =
                    Util.GetEnvironmentVariable(configurationKey)

            If loggerAssemblyName Is Nothing Then
                Throw Util.CreatePgSystemException(
                                    LogMessageDefine.EP0900,
                                    configurationKey)
            End If

            If loggerAssemblyName = "" Then
                Throw Util.CreatePgSystemException(
                                    LogMessageDefine.EP0901,
                                    configurationKey,
                                    loggerAssemblyName)
            End If

            Return loggerAssemblyName
        End Function

        ''' <summary>
        ''' Required; the value is returned exactly as set, with no trimming or format check.
        ''' </summary>
        Friend Shared Function GetLoggerLoggerClassPathConfiguration() As String
            Dim configurationKey As String = ConstValue.CONFIGURATION_LOGGER_LOGGER_CLASS_PATH

            ' 該当なし(.NET Frameworkの名前空間)   例：System.IO.MemoryStream
            Dim loggerLoggerClassPath As String =
                    Util.GetEnvironmentVariable(configurationKey)

            If loggerLoggerClassPath Is Nothing Then
                Throw Util.CreatePgSystemException(
                                LogMessageDefine.EP0900,
                                configurationKey)
            End If

            Return loggerLoggerClassPath
        End Function

        ''' <summary>
        ''' Defaults to True when unset; any text other than "true" or "false" is rejected.
        ''' </summary>
        Friend Shared Function GetLogThrowExceptionConfiguration(logMethodName As String) As Boolean
            Dim logThrowExceptionString As String =
                    Util.GetEnvironmentVariable(ConstValue.CONFIGURATION_LOG_THROW_EXCEPTION)

            If logThrowExceptionString Is Nothing Then
                Return True
            End If

            Select Case logThrowExceptionString.Trim.ToLower
                Case "true"
                    Return True
                Case "false"
                    Return False
                Case Else
                    Throw Util.CreatePgSystemException(
                                    LogMessageDefine.EP0901,
                                    ConstValue.CONFIGURATION_LOG_THROW_EXCEPTION,
                                    logThrowExceptionString)
            End Select
        End Function

        ''' <summary>
        ''' Same rules as the throw-exception setting: True when unset, otherwise only "true" or
        ''' "false".
        ''' </summary>
        Friend Shared Function GetlogLeaveOpenConfiguration(logMethodName As String) As Boolean
            Dim logLeaveOpenString As String =
                    Util.GetEnvironmentVariable(ConstValue.CONFIGURATION_LOG_LEAVE_OPEN)

            If logLeaveOpenString Is Nothing Then
                Return True
            End If

            Select Case logLeaveOpenString.Trim.ToLower
                Case "true"
                    Return True
                Case "false"
                    Return False
                Case Else
                    Throw Util.CreatePgSystemException(
                                    LogMessageDefine.EP0901,
                                    ConstValue.CONFIGURATION_LOG_LEAVE_OPEN,
                                    logLeaveOpenString)
            End Select
        End Function

        ' SQLログ出力レベル取得
        Friend Shared Function GetSqlLogLevelConfiguration(logMethodName As String,
                                                      systemInfoIn As SystemInfoIn) As LogLevel?
            ' Returns a nullable LogLevel; Nothing means the setting is unset or blank, and only
            ' Info or Debug can be chosen.
            Dim configurationKey As String = ConstValue.CONFIGURATION_SQL_LOG_LEVEL

            Dim sqlLogLevelString As String = Util.GetEnvironmentVariable(configurationKey)

            If sqlLogLevelString Is Nothing OrElse
                sqlLogLevelString.Trim = "" Then
                Return Nothing
            End If

            Select Case sqlLogLevelString.Trim.ToLower
                Case "info"
                    Return LogLevel.Info
                Case "debug"
                    Return LogLevel.Debug
            End Select

            ' Unlike the other readers, this error is built with CreatePgSystemExceptionWithLog,
            ' which is also given systemInfoIn and logMethodName.
            Throw Util.CreatePgSystemExceptionWithLog(
                        systemInfoIn,
                        logMethodName,
                        LogMessageDefine.EP0901,
                        configurationKey,
                       sqlLogLevelString)
        End Function

    End Class

    ''' <summary>
    ''' Holds the single shared logger for the process and builds it on demand from
    ''' LogConfigurationReader.
    ''' </summary>
    Friend Class LoggerFactory
        ''' <summary>
        ''' Stays Nothing until a configuration has been read without error.
        ''' </summary>
        Private Shared logger As ILogger
        ''' <summary>
        ''' Private lock object, so only GetILogger can take this lock.
        ''' </summary>
        Private Shared ReadOnly lockObject As New Object

        ' ロガーインスタンスの取得
        ' The standard file logger is set up from the configuration on first use and shared by
        ' every caller afterwards.
        Friend Shared Function GetILogger(systemInfoIn As SystemInfoIn,
                                           logMethodName As String) As ILogger
            ' The lock makes the check and the creation one step, so concurrent first calls cannot
            ' each build and configure a logger.
            SyncLock lockObject
                If logger Is Nothing Then
                    Dim newLogger As ILogger = New PgFileLogger
                    ' Arguments are evaluated left to right, so the first invalid setting in this
                    ' order throws. The trace file name is read only when tracing is on, because
                    ' If evaluates just the branch it selects.
                    newLogger.SetParameters(
                        LogConfigurationReader.GetLogFileSizeConfiguration(logMethodName),
                        LogConfigurationReader.GetLogBackupFileCountConfiguration(logMethodName),
                        LogConfigurationReader.GetLogSeparateFilePathConfiguration(logMethodName),
                        LogConfigurationReader.GetLogSeparateFileNameKeyConfiguration(logMethodName),
                        LogConfigurationReader.GetLogCommonWarnErrorFatalFileNameConfiguration(logMethodName),
                        LogConfigurationReader.GetLogCommonDebugInfoFileNameConfiguration(logMethodName),
                        If(LogConfigurationReader.GetLogTraceConfiguration(),
                           LogConfigurationReader.GetLogCommonTraceFileNameConfiguration(logMethodName), Nothing))
                    ' The shared field is set only after SetParameters returns, so if reading the
                    ' settings throws, the field stays Nothing and the next call tries again.
                    logger = newLogger
                End If
                Return logger
            End SyncLock
        End Function
    End Class

    ''' <summary>
    ''' Mutable holder for the five level switches. A new instance has all of them False, and
    ''' GetLogLevelConfiguration overwrites them in place.
    ''' </summary>
    Friend Class LogLevelFlags
        Friend Property [Debug] As Boolean
        Friend Property [Info] As Boolean
        Friend Property [Error] As Boolean
        Friend Property [Fatal] As Boolean
        Friend Property [Warn] As Boolean

        Friend Sub New()
        End Sub
    End Class
End Namespace
