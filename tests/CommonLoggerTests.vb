Imports CommonLogger = Cylelix.BRA.Common.Common.BRALogger

' 006 logging wrapper as the program uses it: a configuration added by name, logging to
' %PUBLIC%\BlueReturnA\LOG, and made the default of every logger built after it.
Public Class CommonLoggerTests
    Implements IDisposable

    ''' <summary>
    ''' Each instance gets a fresh folder. xUnit builds a new instance for every test, so runs never
    ''' share log files.
    ''' </summary>
    Private ReadOnly _dir As String = Path.Combine(Path.GetTempPath(), "CommonLoggerTests" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(_dir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(_dir, True)
    End Sub

    Private Shared Sub LogLikeTheProgram()
        ' Both variables point at the same folder inside the test directory. The BlueReturnA\LOG
        ' path therefore lands there whichever of the two the logger resolves.
        Environment.SetEnvironmentVariable("PUBLIC", LoggerTests.InDir("pub"))
        Environment.SetEnvironmentVariable("ALLUSERSPROFILE", LoggerTests.InDir("pub"))
        CommonLogger.AddLogConfig("BRATjr", "\TjrDebugInfoLog.csv", "\TjrWarnErrorFatalLog.csv")
        CommonLogger.InitializeDefaultConfigName("BRATjr")
        Dim logger As New CommonLogger("KS02TjRkModule")
        logger.WriteInfoLog("Main", CommonLogger.METHOD_START)
        logger.WriteOperaLog("Save", "保存", "KS05")
        logger.WriteErrorLog("Main", "失敗")
        ' The test's last assertion expects the outcome to begin with InvalidOperationException.
        ' So changing the default after BRATjr has been set is expected to be refused, and the
        ' call goes through LoggerTests.Record.
        LoggerTests.Record(Sub() CommonLogger.InitializeDefaultConfigName("other"))
    End Sub

    <Fact>
    Public Sub ProgramLogsToItsOwnFilesUnderPublic()
        Dim result As String = LoggerTests.RunInDomain(_dir, LoggerTests.AppSettings(_dir), AddressOf LogLikeTheProgram)

        Dim logDir As String = Path.Combine(_dir, "pub", "BlueReturnA", "LOG")
        Dim info As String = File.ReadAllText(Path.Combine(logDir, "TjrDebugInfoLog.csv"), LoggerTests.Sjis)
        Assert.Contains(",KS02TjRkModule,Main,メソッド処理開始", info)
        ' The operation log puts the screen ID and a trailing comma on one line, and the operation
        ' text on the next.
        Assert.Contains(",KS02TjRkModule,Save,KS05," & vbCrLf & "保存", info)
        Assert.Contains(",KS02TjRkModule,Main,失敗", File.ReadAllText(Path.Combine(logDir, "TjrWarnErrorFatalLog.csv"), LoggerTests.Sjis))
        ' No log may go to a debug.csv at the root of the test folder. The entries must appear
        ' only in the configured files.
        Assert.False(File.Exists(Path.Combine(_dir, "debug.csv")))
        Assert.StartsWith("InvalidOperationException", result)
    End Sub

End Class
