Imports System.Text
Imports Cylelix.BRA.BRABox.Common
Imports Cylelix.BRA.BRABox.Util

' 002 BRABox logger: log lines at five levels in rolling CSV files, set up by appSettings, by the
' *.config files in Log_ConfigFilePath or by AddLogConfig. The logger reads its settings once per
' application domain, so each case runs in a new domain with its own App.config.
Public Class LoggerTests
    Implements IDisposable

    ''' <summary>
    ''' Code page 932 is Shift JIS, matching Log_Encoding "shift_jis", so Japanese text in the logs
    ''' reads back intact. It is Friend so other test classes can read these logs with it.
    ''' </summary>
    Friend Shared ReadOnly Sjis As Encoding = Encoding.GetEncoding(932)
    Private ReadOnly _dir As String = Path.Combine(Path.GetTempPath(), "LoggerTests" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(_dir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(_dir, True)
    End Sub

    ' The appSettings of a program that logs info and error lines to two CSV files in dir.
    Friend Shared Function AppSettings(dir As String) As Dictionary(Of String, String)
        ' With Log_Level "Info,Error", debug, warn and fatal lines are dropped. Callers change
        ' single keys in the returned dictionary before passing it to RunInDomain.
        Return New Dictionary(Of String, String) From {
            {"Log_Level", "Info,Error"},
            {"Log_Common_DebugInfo_FileName", Path.Combine(dir, "debug.csv")},
            {"Log_Common_WarnErrorFatal_FileName", Path.Combine(dir, "error.csv")},
            {"Log_Encoding", "shift_jis"},
            {"Log_QuotCharacter", "double"}}
    End Function

    ' Runs body in a new domain whose App.config holds the settings; returns the error it recorded.
    Friend Shared Function RunInDomain(dir As String, settings As Dictionary(Of String, String), body As CrossAppDomainDelegate) As String
        ' The config is written under dir, so Dispose removes it together with the logs.
        Dim appConfig As String = Path.Combine(dir, "app", "test.config")
        Directory.CreateDirectory(Path.GetDirectoryName(appConfig))
        ' SecurityElement.Escape turns &, <, > and quotes in values such as paths into XML
        ' entities, so the generated App.config stays well-formed.
        File.WriteAllText(appConfig, "<configuration><appSettings>" &
            String.Concat(settings.Select(Function(s) $"<add key=""{s.Key}"" value=""{Security.SecurityElement.Escape(s.Value)}"" />")) &
            "</appSettings></configuration>")
        ' The new domain shares the test's base directory so it loads the same assemblies, but it
        ' reads its settings from the generated file instead of the test runner's config.
        Dim domain As AppDomain = AppDomain.CreateDomain("logger", Nothing,
            New AppDomainSetup With {.ApplicationBase = AppDomain.CurrentDomain.BaseDirectory, .ConfigurationFile = appConfig})
        Try
            ' Set before DoCallBack so that InDir, running inside the domain, can build paths in
            ' the test folder.
            domain.SetData("dir", dir)
            ' The body runs inside the new domain. Every body passed here is a Shared Sub, so the
            ' delegate needs no instance to cross the boundary. An exception the body does not
            ' catch propagates out of RunInDomain.
            domain.DoCallBack(body)
            ' Returns Nothing when the body recorded no error, which is what the Assert.Null
            ' checks rely on.
            Return CStr(domain.GetData("error"))
        Finally
            ' Unloading in Finally discards the logger's once-read settings and state even when
            ' the body throws, so the next case starts fresh.
            AppDomain.Unload(domain)
        End Try
    End Function

    ' In the new domain: the test folder, and the library error a step raised.
    Friend Shared Function InDir(name As String) As String
        Return Path.Combine(CStr(AppDomain.CurrentDomain.GetData("dir")), name)
    End Function

    Friend Shared Sub Record(body As Action)
        Try
            body()
        Catch ex As Exception
            ' Records the exception type name with the OptionalMessage of a BRAException when that
            ' is not Nothing, otherwise with Message. For example, a repeated config name gives
            ' "BRAConfigurationException: コンフィグ [ BRATjr ] は既に存在します。".
            AppDomain.CurrentDomain.SetData("error", ex.GetType().Name & ": " & If(TryCast(ex, BRAException)?.OptionalMessage, ex.Message))
        End Try
    End Sub

    Private Shared Sub WriteEveryLevel()
        ' "user1", "KS02" and "Main" reappear as CSV fields 6, 9 and 10, with the user ID padded
        ' to 15 characters.
        Dim logger As New BRALogger("user1", "", "", "KS02", "Main")
        logger.WriteDebugLog("debug")
        logger.WriteInfoLog("開始")
        logger.WriteWarnLog("warn")
        ' In error.csv this becomes the code padded to six characters and a colon before the text,
        ' then a CRLF and the exception's type and message: "E01   :失敗" followed by
        ' "System.InvalidOperationException: 不正".
        logger.WriteErrorLog("E01", "失敗", New InvalidOperationException("不正"))
        logger.WriteFatalLog("fatal")
    End Sub

    Private Shared Sub CreateDefaultLogger()
        ' Only construction runs here, so a configuration error raised while the settings are read
        ' is what the domain returns.
        Record(Sub()
                   Dim logger As New BRALogger()
               End Sub)
    End Sub

    Private Shared Sub AddTjrConfig()
        Dim logger As New BRALogger()
        Dim d As LogConfig = BRALogger.GetLogConfigCopy("default")
        ' Copies every setting of the "default" config except the name and the two file names,
        ' which are pointed into the test folder.
        Dim tjr As New LogConfig("BRATjr", d.LogLevel, d.LogSeparateFileNameKey, d.LogSeparateFilePath, d.LogFileSize,
            d.LogBackupFileCount, d.CocktailBasePath, InDir("tjr-debug.csv"), InDir("tjr-error.csv"), d.LogThrowException,
            d.LogLeaveOpen, d.LogBackupMode, d.LogEncoding, d.LogQuotCharacter, d.LogNullToString, d.LogMessageCodeDelimiter,
            d.LogFlushRate, d.LogOutputFormat, d.LogFormatServerName, d.LogFormatLogLevel, d.LogFormatProcessID,
            d.LogFormatThreadID, d.LogFormatUserID, d.LogFormatSessionID, d.LogFormatIPAddress, d.LogFormatClassName,
            d.LogFormatMethodName, d.LogFormatCode, d.LogFormatMessage)
        BRALogger.AddLogConfig(tjr)
        ' Writes through the added BRATjr config, so "own" lands in tjr-debug.csv and not in
        ' debug.csv.
        Call New BRALogger("BRATjr").WriteInfoLog("own")
        ' The logger created before the addition still writes to the default files.
        logger.WriteInfoLog("shared")
        ' Adding the same name a second time raises the error that
        ' ConfigAddedByNameWritesToItsOwnFiles expects. It runs last so the writes above have
        ' already happened.
        Record(Sub() BRALogger.AddLogConfig(tjr))
    End Sub

    Private Shared Sub WriteManyLines()
        Dim logger As New BRALogger()
        ' Forty lines of 150 characters make 6,000 characters of message text alone, several times
        ' the 1 KB size range the rolling test checks, so the file rolls more than once.
        For i As Integer = 1 To 40
            logger.WriteInfoLog(New String("x"c, 150))
        Next
    End Sub

    Private Shared Sub WriteVerUpLog()
        ' "NXVerUpLog" names a config read from the shipped Config folder; its files land in the
        ' base directory, not the test folder.
        Dim logger As New BRALogger("NXVerUpLog")
        logger.WriteInfoLog("移行開始")
        logger.WriteErrorLog("移行失敗")
    End Sub

    Private Shared Sub WriteBatchLog()
        ' "batch" selects the config read from batch.config in the folder that Log_ConfigFilePath
        ' names.
        Call New BRALogger("batch").WriteInfoLog("一括")
    End Sub

    <Fact>
    Public Sub AppSettingsLoggerWritesInfoAndErrorLinesToTheirFiles()
        Assert.Null(RunInDomain(_dir, AppSettings(_dir), AddressOf WriteEveryLevel))

        Dim info As String() = File.ReadAllLines(Path.Combine(_dir, "debug.csv"), Sjis)
        Dim fields As String() = Assert.Single(info).Split(","c)
        ' Field 0 is the date as yyyy/MM/dd and field 1 is the time with milliseconds; field 4 is
        ' an eight-digit lowercase hex value with a 0x prefix.
        Assert.Matches("^\d{4}/\d{2}/\d{2}$", fields(0))
        Assert.Matches("^\d{2}:\d{2}:\d{2}\.\d{3}$", fields(1))
        Assert.Matches("^0x[0-9a-f]{8}$", fields(4))
        ' The level is padded to five characters ("INFO "), and Log_QuotCharacter "double" wraps
        ' the message field in double quotes.
        Assert.Equal({"INFO ", "user1".PadRight(15), "KS02", "Main", """開始"""}, {fields(3), fields(6), fields(9), fields(10), fields(11)})

        Dim errors As String = File.ReadAllText(Path.Combine(_dir, "error.csv"), Sjis)
        Assert.Contains(",ERROR,", errors)
        Assert.Contains(",KS02,Main,""E01   :失敗" & vbCrLf & "System.InvalidOperationException: 不正", errors)
        ' Neither warn nor fatal lines reach error.csv, because Log_Level names only Info and
        ' Error.
        Assert.DoesNotContain("WARN", errors)
        Assert.DoesNotContain("FATAL", errors)
    End Sub

    <Fact>
    Public Sub ConfigAddedByNameWritesToItsOwnFiles()
        Dim result As String = RunInDomain(_dir, AppSettings(_dir), AddressOf AddTjrConfig)

        ' Read without an encoding argument, since only ASCII text is searched for.
        Assert.Contains("""own""", File.ReadAllText(Path.Combine(_dir, "tjr-debug.csv")))
        Dim defaultLog As String = File.ReadAllText(Path.Combine(_dir, "debug.csv"))
        Assert.Contains("""shared""", defaultLog)
        Assert.DoesNotContain("own", defaultLog)
        Assert.Equal("BRAConfigurationException: コンフィグ [ BRATjr ] は既に存在します。", result)
    End Sub

    <Fact>
    Public Sub ConfigFileSetsItsOwnQuoteCharacter()
        Dim configFile As String = Path.Combine(_dir, "conf", "batch.config")
        Directory.CreateDirectory(Path.GetDirectoryName(configFile))
        ' This file sets only four keys, and its quote character "single" takes effect for the
        ' "batch" logger even though the App.config says "double".
        File.WriteAllText(configFile, "<configuration><appSettings><add key=""Log_Level"" value=""Info"" />" &
            $"<add key=""Log_Common_DebugInfo_FileName"" value=""{Path.Combine(_dir, "batch.csv")}"" />" &
            $"<add key=""Log_Common_WarnErrorFatal_FileName"" value=""{Path.Combine(_dir, "batch-error.csv")}"" />" &
            "<add key=""Log_QuotCharacter"" value=""single"" /></appSettings></configuration>")
        Dim settings As Dictionary(Of String, String) = AppSettings(_dir)
        settings("Log_ConfigFilePath") = Path.GetDirectoryName(configFile)

        Assert.Null(RunInDomain(_dir, settings, AddressOf WriteBatchLog))

        ' TrimEnd drops the trailing line break, so EndsWith sees the quoted message as the end of
        ' the line.
        Assert.EndsWith(",'一括'", File.ReadAllText(Path.Combine(_dir, "batch.csv"), Sjis).TrimEnd())
    End Sub

    <Fact>
    Public Sub ShippedVerUpConfigIsReadFromTheConfigFolder()
        Dim settings As Dictionary(Of String, String) = AppSettings(_dir)
        Dim root As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(root, "007_CylelixBRATjrMainPlayer"))
            ' The trailing separator is trimmed first, because GetDirectoryName of a path ending
            ' in a separator returns the same folder and the loop would never climb.
            root = Path.GetDirectoryName(root.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        settings("Log_ConfigFilePath") = Path.Combine(root, "007_CylelixBRATjrMainPlayer", "src", "Config")
        Dim debugFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "NXVerUpDebugInfoLog.csv")
        Dim errorFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "NXVerUpWarnErrorFatalLog.csv")
        ' Deleted before the run because the base directory outlives each test's temp folder, and
        ' files from an earlier run would otherwise satisfy the assertions.
        File.Delete(debugFile)
        File.Delete(errorFile)

        Assert.Null(RunInDomain(_dir, settings, AddressOf WriteVerUpLog))

        Assert.Contains(",INFO ,", File.ReadAllText(debugFile, Sjis))
        Assert.Contains("移行開始", File.ReadAllText(debugFile, Sjis))
        Assert.Contains("移行失敗", File.ReadAllText(errorFile, Sjis))
        File.Delete(debugFile)
        File.Delete(errorFile)
    End Sub

    ''' <summary>
    ''' Rename with two backups leaves debug.csv plus two numbered files, and with zero backups only
    ''' debug.csv. Swap with two backups leaves three numbered files and no debug.csv.
    ''' </summary>
    <Theory>
    <InlineData("Rename", 2, 2, True)>
    <InlineData("Rename", 0, 0, True)>
    <InlineData("Swap", 2, 3, False)>
    Public Sub RollingBySizeKeepsTheBackupCount(mode As String, backups As Integer, numberedFiles As Integer, baseFile As Boolean)
        Dim settings As Dictionary(Of String, String) = AppSettings(_dir)
        settings("Log_FileSize") = "1"
        settings("Log_BackupFileCount") = backups.ToString()
        settings("Log_BackupMode") = mode

        ' The returned error is not checked; only the files left behind count.
        RunInDomain(_dir, settings, AddressOf WriteManyLines)

        Dim numbered As String() = Directory.GetFiles(_dir).Where(Function(f) Path.GetFileName(f).StartsWith("debug.csv.")).ToArray()
        Assert.Equal(numberedFiles, numbered.Length)
        Assert.Equal(baseFile, File.Exists(Path.Combine(_dir, "debug.csv")))
        ' Every rolled file must lie between 1024 and 1400 bytes, so it rolled within a line or so
        ' of passing the size limit.
        Assert.All(numbered, Sub(f) Assert.InRange(New FileInfo(f).Length, 1024, 1400))
    End Sub

    <Theory>
    <InlineData("Log_Level", Nothing, "コンフィグレーションキー [ Log_Level ] が定義されていません。")>
    <InlineData("Log_Common_DebugInfo_FileName", Nothing, "コンフィグレーションキー [ Log_Common_DebugInfo_FileName ] が定義されていません。")>
    <InlineData("Log_Common_WarnErrorFatal_FileName", Nothing, "コンフィグレーションキー [ Log_Common_WarnErrorFatal_FileName ] が定義されていません。")>
    <InlineData("Log_Level", "Info,Trace", "コンフィグレーションキー [ Log_Level ] に不適切な値 [ Trace ] が定義されています。")>
    <InlineData("Log_BackupFileCount", "1001", "コンフィグレーションキー [ Log_BackupFileCount ] に不適切な値 [ 1001 ] が定義されています。")>
    Public Sub MissingOrWrongSettingIsRefused(key As String, value As String, expected As String)
        Dim settings As Dictionary(Of String, String) = AppSettings(_dir)
        ' Nothing in the InlineData row means the key is removed; any other value replaces it,
        ' e.g. a backup count of "1001" or an unknown level "Trace".
        If value Is Nothing Then settings.Remove(key) Else settings(key) = value

        Assert.Equal("BRAConfigurationException: " & expected, RunInDomain(_dir, settings, AddressOf CreateDefaultLogger))
    End Sub

    <Theory>
    <InlineData("<add key=""Log_Level"" value=""Info"" /><add key=""Log_Level"" value=""Error"" />", "コンフィグファイル [ {0} ] のコンフィグ [ Log_Level ] が重複しています。")>
    <InlineData("<add key=""Log_Level"" />", "コンフィグファイル [ {0} ] に [ value ] 属性値が定義されていないコンフィグが存在します。")>
    Public Sub BrokenConfigFileIsRefused(entries As String, expected As String)
        Dim configFile As String = Path.Combine(_dir, "conf", "batch.config")
        Directory.CreateDirectory(Path.GetDirectoryName(configFile))
        File.WriteAllText(configFile, "<configuration><appSettings>" & entries & "</appSettings></configuration>")
        Dim settings As Dictionary(Of String, String) = AppSettings(_dir)
        settings("Log_ConfigFilePath") = Path.GetDirectoryName(configFile)

        ' The message names the config file by its full path, so the expected text gets that path
        ' through String.Format.
        Assert.Equal("BRAConfigurationException: " & String.Format(expected, configFile), RunInDomain(_dir, settings, AddressOf CreateDefaultLogger))
    End Sub

    <Fact>
    Public Sub ConfigWithoutNameIsAConfigurationError()
        ' Runs in the test's own domain: the constructor refuses a Nothing name even though both
        ' file names are given.
        Assert.Throws(Of BRAConfigurationException)(
            Function() New LogConfig(Nothing, "Info", Nothing, Nothing, Nothing, Nothing, Nothing, "d.csv", "e.csv", Nothing,
                Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing,
                Nothing, Nothing, Nothing))
    End Sub

End Class
