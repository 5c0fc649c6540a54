Imports System.Reflection
Imports System.Runtime.Hosting
Imports System.Threading
Imports System.Windows.Forms
Imports Cylelix.BRA.BRABox.Manage
Imports Cylelix.BRA.TjrMain.Player

' 007+011 linkage program: its start from the activation text (as the ClickOnce launcher stand-in gives
' it), the version refusal and the reading of the return data by taxKbn from the sample database.
' Each run happens in a new domain with the program's own config; a watcher records every dialog the
' program shows (message ID, the status window's stage then and its thread's apartment) and closes it.
Public Class ProgramTests
    Implements IDisposable

    Private ReadOnly _dir As String = Path.Combine(Path.GetTempPath(), "ProgramTests" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(_dir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(_dir, True)
    End Sub

    <Theory>
    <InlineData("1234567890123456,100001,0000000001,2,2024,/data/user.db,secret", True, "2", "2024", "/data/user.db", "secret")>
    <InlineData("1234567890123456,100001,0000000001,1,2024,/data/user.db,", True, "1", "2024", "/data/user.db", "")>
    <InlineData("1234567890123456,100001,0000000001,1,2024,/data/user.db", False, Nothing, Nothing, Nothing, Nothing)>
    <InlineData("", False, Nothing, Nothing, Nothing, Nothing)>
    Public Sub ActivationTextNeedsSevenFields(text As String, ok As Boolean, taxKbn As String, version As String, db As String, password As String)
        Dim parse As MethodInfo = GetType(KS02TjRkModule).GetMethod("ParseArgsText", BindingFlags.NonPublic Or BindingFlags.Static)
        Assert.Equal(ok, CBool(parse.Invoke(Nothing, New Object() {New String() {text}, 0})))
        If ok Then
            Assert.Equal(taxKbn, Field("_shohzKbn"))
            Assert.Equal(version, Field("braVersion"))
            Assert.Equal(db, Field("sdfFilePath"))
            Assert.Equal(password, Field("_Password"))
        End If
    End Sub

    <Fact>
    Public Sub AnotherVersionIsRefusedBeforeTheDatabaseIsOpened()
        Dim db As String = Path.Combine(_dir, "user.db")
        Dim dialogs As String() = Run("1234567890123456,100001,0000000001,1,2023," & db & ",", "")
        Assert.Equal({"KSM011E@連携プログラムの更新確認中@STA"}, dialogs)
        Assert.False(File.Exists(db))
        Assert.Contains("KS02TjRkModule,Main,メソッド処理終了", ReadLog())
    End Sub

    ' The host writes a space in the database path as "?" (a Windows path holds none).
    <Theory>
    <InlineData("1", "sample", "_t305ipnsnk", "_t302knisnk")>
    <InlineData("2", "user data", "_t302knisnk", "_t305ipnsnk")>
    Public Sub ReturnDataIsReadForTheTaxKbn(taxKbn As String, folder As String, read As String, notRead As String)
        Dim db As String = SampleDb(folder).Replace(" ", "?")
        Dim dialogs As String() = Run("1234567890123456,100001,0000000001," & taxKbn & ",2024," & db & ",", read & "," & notRead & ",_t000khnjh,_t200snkb1")
        Assert.Equal("KSM031I@申告書データ取得中@STA", dialogs(0))
        Assert.Equal({"True", "False", "True", "True"}, dialogs(dialogs.Length - 1).Split(","c))
        Assert.Contains("KS02TjRkModule,GetKsSkData,メソッド処理終了", ReadLog())
    End Sub

    <Fact>
    Public Sub WithoutAnOldRateRowTheCurrentFormsAreRead()
        Dim db As String = SampleDb("sample")
        Using connection As New System.Data.SQLite.SQLiteConnection("Data Source=" & db)
            connection.Open()
            Using command = connection.CreateCommand()
                command.CommandText = "DELETE FROM T362_shohizei_oldtaxrate_transaction_existence"
                command.ExecuteNonQuery()
            End Using
        End Using
        Dim dialogs As String() = Run("1234567890123456,100001,0000000001,1,2024," & db & ",", "_t374_shohizei_ippan_fuhyo1_3,_t353_shohizei_ippan_fuhyo1_1")
        Assert.Equal("KSM031I@申告書データ取得中@STA", dialogs(0))
        Assert.Equal("True,False", dialogs(dialogs.Length - 1))
    End Sub

    Private Function SampleDb(folder As String) As String
        Directory.CreateDirectory(Path.Combine(_dir, folder))
        Dim db As String = Path.Combine(_dir, folder, "user.db")
        HostApp.SampleDatabase.Create(db)
        Return db
    End Function

    ' The program's debug log (Shift_JIS CSV).
    Private Function ReadLog() As String
        Return File.ReadAllText(Path.Combine(_dir, "public", "BlueReturnA", "LOG", "TjrDebugInfoLog.csv"), System.Text.Encoding.GetEncoding(932))
    End Function

    Private Shared Function Field(name As String) As Object
        Return GetType(KS02TjRkModule).GetField(name, BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
    End Function

    ' Runs the program's Main in a new domain activated with the text, as the launcher does. Returns the
    ' dialogs shown ("ID@stage@status window thread's apartment"), then whether each named module field
    ' was loaded ("True,False,...").
    Private Function Run(activationText As String, fields As String) As String()
        Dim base As String = AppDomain.CurrentDomain.BaseDirectory
        Dim domain As AppDomain = AppDomain.CreateDomain("program", Nothing,
            New AppDomainSetup With {.ApplicationBase = base, .ConfigurationFile = Path.Combine(base, "Cylelix.BRA.TjrMain.Player.exe.config")})
        Try
            ' The program logs under %PUBLIC% (%ALLUSERSPROFILE% where the OS version is below 6).
            Environment.SetEnvironmentVariable("PUBLIC", Path.Combine(_dir, "public"))
            Environment.SetEnvironmentVariable("ALLUSERSPROFILE", Path.Combine(_dir, "public"))
            domain.SetData("dir", _dir)
            domain.SetData("text", activationText)
            domain.SetData("fields", fields)
            domain.DoCallBack(AddressOf RunInDomain)
            Return CStr(domain.GetData("result")).Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        Finally
            AppDomain.Unload(domain)
        End Try
    End Function

    Private Shared Sub RunInDomain()
        Dim domain As AppDomain = AppDomain.CurrentDomain
        Dim setup = DirectCast(GetType(AppDomain).GetProperty("SetupInformationNoCopy", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(domain, Nothing), AppDomainSetup)
        setup.ActivationArguments = New ActivationArguments(New ApplicationIdentity("Cylelix.BRA.TjrMain.Player.application, Version=2024.0.0.0, Culture=neutral, processorArchitecture=msil"),
                                                            New String() {CStr(domain.GetData("text"))})
        ' The runs end at the linkage file: without TmpRenkeiFile.xml in the working folder EditRenkeiFile
        ' stops with KSM017E, after the return data is read.
        Environment.CurrentDirectory = CStr(domain.GetData("dir"))
        ' Mono's X11 driver is set up once here, before the program's two UI threads start together.
        Dim workingArea As Drawing.Rectangle = SystemInformation.WorkingArea

        Dim seen As New List(Of String)
        Dim done As Boolean = False
        Dim watcher As New Thread(
            Sub()
                While Not done
                    Thread.Sleep(100)
                    Dim forms(Application.OpenForms.Count - 1) As Form
                    Try
                        CType(Application.OpenForms, ICollection).CopyTo(forms, 0)
                    Catch ex As ArgumentException
                        Continue While
                    End Try
                    Dim status As KS05Form = forms.OfType(Of KS05Form)().FirstOrDefault()
                    Dim stage As String = ""
                    If status IsNot Nothing Then
                        stage = CStr(GetType(KS05Form).GetField("_statusText", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)) &
                            "@" & CType(status.Invoke(Function() Thread.CurrentThread.GetApartmentState()), ApartmentState).ToString()
                    End If
                    For Each dialog As Form In forms.Where(Function(f) f IsNot Nothing AndAlso Not TypeOf f Is KS05Form AndAlso f.Visible)
                        Dim text As FieldInfo = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                        Dim message As String = If(text Is Nothing, dialog.Text, CStr(text.GetValue(dialog)))
                        Dim id As String = {"KSM009E", "KSM011E", "KSM017E", "KSM031I", "KSM032E", "KSM033E", "ZZM499E"}.FirstOrDefault(
                            Function(m) BRAMessage.GetInstance().GetMessageInfo(m).GetMessage() = message)
                        SyncLock seen
                            seen.Add(If(id, message) & "@" & stage)
                        End SyncLock
                        dialog.Invoke(Sub()
                                          Try
                                              dialog.Close()
                                          Catch ex As InvalidOperationException
                                              ' Closing, Mono repaints the status window from this thread while the
                                              ' window's own thread may paint it too; the clash throws once it is closed.
                                          End Try
                                      End Sub)
                    Next
                End While
            End Sub)
        watcher.IsBackground = True
        watcher.Start()

        Dim main As New Thread(AddressOf KS02TjRkModule.Main)
        main.SetApartmentState(ApartmentState.STA)
        main.Start()
        main.Join(TimeSpan.FromMinutes(1))
        ' Mono's WinForms does not survive a domain unloaded with a window still open or undisposed.
        SpinWait.SpinUntil(Function() Application.OpenForms.Count = 0, TimeSpan.FromSeconds(10))
        done = True
        GC.Collect()
        GC.WaitForPendingFinalizers()

        Dim loaded As String = String.Join(",", CStr(domain.GetData("fields")).Split({","c}, StringSplitOptions.RemoveEmptyEntries).
            Select(Function(f) (Field(f) IsNot Nothing).ToString()))
        SyncLock seen
            domain.SetData("result", String.Join(vbLf, seen) & vbLf & loaded)
        End SyncLock
    End Sub

End Class
