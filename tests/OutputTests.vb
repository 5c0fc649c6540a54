Imports System.Reflection
Imports System.Runtime.Hosting
Imports System.Threading
Imports System.Windows.Forms
Imports System.Xml.Linq
Imports Cylelix.BRA.BRABox.Manage
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.TjrMain
Imports Cylelix.BRA.TjrMain.Player

' 007+011 linkage program's output: the linkage XML built from TmpRenkeiFile.xml, the save dialog's file
' name and the .tjd written through the TjCryptLib stand-in (default key or password), read back through
' the stand-in's decrypt entry point; the My Number output log line.
Public Class OutputTests
    Implements IDisposable

    Private ReadOnly _dir As String = Path.Combine(Path.GetTempPath(), "OutputTests" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(_dir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(_dir, True)
    End Sub

    <Theory>
    <InlineData("1", "", "", "SHA010", "SHA020", "AAJ00050", "616909", 0)>
    <InlineData("2", "secret", ",1-0-123456789018", "SHA020", "SHA010", "ABI00050", "680721", 7)>
    Public Sub TheTjdHoldsTheReturnForTheTaxKbn(taxKbn As String, password As String, myNumbers As String, form As String, otherForm As String, taxTag As String, tax As String, otherPasswordCode As Integer)
        Dim db As String = TjrRun.SampleDb(_dir)
        Dim log As String = TjrRun.MyNumberLog()
        Try
            Dim dialogs As String() = TjrRun.Run(_dir, TjrRun.Text(taxKbn, db, password) & myNumbers)

            Assert.Equal({"KSM031I", "save:00012345_青空　太郎_01_R06.tjd"}, dialogs)
            Assert.Equal(myNumbers <> "", File.Exists(log) AndAlso File.ReadAllLines(log).Single().EndsWith(",電子申告データファイル出力,00012345,青空　太郎"))
        Finally
            If File.Exists(log) Then File.Delete(log)
        End Try
        Dim tjd As String = Path.Combine(_dir, "00012345_青空　太郎_01_R06.tjd")
        Assert.Equal(otherPasswordCode, TjrRun.Decrypt(tjd, "other", Path.Combine(_dir, "other.xml")))
        Dim xml As XDocument = TjrRun.Read(tjd, password)

        Dim head As XElement = xml.Root.Element("SYSTEM")
        Assert.Equal("TR36", head.Element("PREFIX").Value)
        Assert.Equal({"CYLELIX", "1"}, head.Element("ADDINFO").Elements("PARAM").Where(Function(p) p.Attribute("NAME").Value <> "DATA_IDKEY").Select(Function(p) p.Value))
        Dim keyInfo As XElement = TjrRun.Inner(xml, "KEYINFO")
        Assert.Equal({"SYOTOKU", "SYOHI"}, keyInfo.Elements("DATA").Select(Function(d) d.Attribute("DATA_ID").Value))
        Assert.All(keyInfo.Elements("DATA"), Sub(d) Assert.Equal("青空　太郎", d.Element("NOZEISHA_NM").Value))

        ' Settlement statement sales in KOA210, the consumption tax return of the taxKbn, no empty form.
        Dim paper As XElement = TjrRun.Inner(xml, "XML").Element("DATA").Element("PAPER")
        Assert.Equal("12000000", paper.Element("KOA210").Element("KOA210-1").Element("AMF00100").Value)
        Assert.Equal(tax, paper.Element(form).Descendants(taxTag).Single().Value)
        Assert.Null(paper.Element(otherForm))
        Assert.All(paper.Descendants().Where(Function(e) System.Text.RegularExpressions.Regex.IsMatch(e.Name.LocalName, "^[A-Z]{3}[0-9]{3}(-[0-9])?$")),
                   Sub(e) Assert.True(e.HasElements, e.Name.LocalName))
    End Sub

    <Fact>
    Public Sub AFileNotWrittenShowsKSM033EAndLogsNoMyNumber()
        Dim db As String = TjrRun.SampleDb(_dir)
        Dim log As String = TjrRun.MyNumberLog()
        ' A file name longer than the file system takes: the stand-in cannot write it.
        Assert.Equal({"KSM031I", "save:00012345_青空　太郎_01_R06.tjd", "KSM033E"},
                     TjrRun.Run(_dir, TjrRun.Text("1", db, "") & ",1-0-123456789018", saveAs:=New String("a"c, 300) & ".tjd"))
        Assert.False(File.Exists(log))
    End Sub

    <Fact>
    Public Sub SystemValuesGoToTheParamNamed()
        Dim system As XElement = XElement.Parse("<SYSTEM><FILEVERSION/><PREFIX/><ADDINFO><PARAM NAME=""FILETYPE""/><PARAM NAME=""DATA_IDKEY""/><PARAM NAME=""RENDO_IDKEY""/></ADDINFO></SYSTEM>")
        TjrRun.Prepare(_dir)
        TjrRun.SetField("_t000khnjh", New T000_khnjh With {.Gysh_kbn = 1})
        TjrRun.SetField("_t006cd", New List(Of T006_cd) From {New T006_cd With {.Code_kbn = "001", .In_cd = "1", .Out_cd = "01"}})
        TjrRun.Invoke("SetEleSystemValue", system)

        Dim params = system.Element("ADDINFO").Elements("PARAM").ToList()
        Assert.Equal({"1", "CYLELIX"}, {params(0).Value, params(2).Value})
        Assert.Matches("^[0-9A-F]{16,}$", params(1).Value)
    End Sub

    <Fact>
    Public Sub IncomeTaxKeyInfoGoesToTheSyotokuData()
        Dim keyInfo As XElement = XElement.Parse("<KEYINFO><USER_CATEGORY_CODE/><USER_CODE/><SAVEDATE/>" &
            "<DATA DATA_ID=""SYOHI""><STATUS/><NOZEISHA_ID/><NOZEISHA_NM/><NOZEISHA_NM_KN/><NOZEISHA_ADR/><ZEIMUSHO_NM/></DATA>" &
            "<DATA DATA_ID=""SYOTOKU""><STATUS/><NOZEISHA_ID/><NOZEISHA_NM/><NOZEISHA_NM_KN/><NOZEISHA_ADR/><ZEIMUSHO_NM/></DATA></KEYINFO>")
        TjrRun.Prepare(_dir)
        TjrRun.SetField("_t000khnjh", New T000_khnjh With {.Kain_no = "00012345", .Kssnsh_ver_no = "2024", .Jgynusi_mei = "青空　太郎", .Jgynusi_kana = "アオゾラ　タロウ"})
        TjrRun.SetField("_shohzKbn", "1")
        TjrRun.SetField("_braUserno", "100001")
        TjrRun.SetField("_sinkokuNo", Nothing)
        TjrRun.SetField("_t200snkb1", Nothing)
        TjrRun.SetField("_userIdentify", "1234567890123456")
        TjrRun.Invoke("SetEleKeyInfoValue", keyInfo)

        Assert.Equal("1_1_100001_", keyInfo.Element("USER_CATEGORY_CODE").Value)
        For Each data As XElement In keyInfo.Elements("DATA")
            Assert.Equal({"0", "1234567890123456", "青空　太郎", "アオゾラ　タロウ"}, data.Elements().Select(Function(e) e.Value))
        Next
    End Sub

    <Fact>
    Public Sub AnAssetBoughtInASingleDigitEraYearAfterTheCutoffKeepsItsUsefulLife()
        ' 令和3年4月 is after the 平成19年4月 cutoff, so the nearly written-off row keeps its useful life.
        UserInfo.SdfFilePath = TjrRun.SampleDb(_dir)
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Try
            Dim asset As New T114_gnkssn With {.Gngo_cd = 5, .Ssn_shtk_yy = "3", .Ssn_shtk_mm = "4", .Shkyk_hoh_flg = 1,
                                               .Shhnkn_sists_sntk_flg = False, .Shtk_kngk = 1000000, .Ksh_mishkyak_kngk = 1}
            Dim codes As New List(Of T006_cd) From {New T006_cd With {.Code_kbn = "102", .In_cd = "5", .Out_cd = "R"}}
            Dim khnjh As New T000_khnjh With {.Kaikkknstr_date = New Date(2024, 1, 1), .Kaikkknend_date = New Date(2024, 12, 31)}
            Assert.True(New KS02CommonPLayer().EditGnKssnMeisai(asset, codes, khnjh, False))
        Finally
            DBConnection.CloseDB()
        End Try
    End Sub

End Class

''' <summary>
''' Runs the linkage program's Main in a new domain activated with a text, as the launcher does, and
''' answers its dialogs: Yes/OK to message boxes, the given file to the open dialog, and a file under the
''' run's folder to the save dialog. Returns what each dialog showed: a message ID (or the text of a
''' question), "open:" and the initial folder, "save:" and the proposed file name.
''' </summary>
Friend Module TjrRun

    Private ReadOnly MessageIds As String() = {"KSM022E", "KSM023E", "KSM024E", "KSM025E", "KSM026E", "KSM027E", "KSM028E",
                                               "KSM029E", "KSM030W", "KSM031I", "KSM033E", "KSM017E", "ZZM499E"}

    Friend Function Text(taxKbn As String, db As String, password As String) As String
        Return "1234567890123456,100001,0000000001," & taxKbn & ",2024," & db & "," & password
    End Function

    Friend Function SampleDb(dir As String, ParamArray updates As String()) As String
        Dim db As String = Path.Combine(dir, "sample.db")
        HostApp.SampleDatabase.Create(db)
        Using connection As New System.Data.SQLite.SQLiteConnection("Data Source=" & db)
            connection.Open()
            For Each sql As String In updates
                Using command = connection.CreateCommand()
                    command.CommandText = sql
                    command.ExecuteNonQuery()
                End Using
            Next
        End Using
        Return db
    End Function

    Friend Function Run(dir As String, activationText As String, Optional import As String = Nothing, Optional saveAs As String = Nothing) As String()
        Dim base As String = AppDomain.CurrentDomain.BaseDirectory
        Dim domain As AppDomain = AppDomain.CreateDomain("program", Nothing,
            New AppDomainSetup With {.ApplicationBase = base, .ConfigurationFile = Path.Combine(base, "Cylelix.BRA.TjrMain.Player.exe.config")})
        Try
            Environment.SetEnvironmentVariable("PUBLIC", Path.Combine(dir, "public"))
            Environment.SetEnvironmentVariable("ALLUSERSPROFILE", Path.Combine(dir, "public"))
            domain.SetData("text", activationText)
            domain.SetData("dir", dir)
            domain.SetData("import", import)
            domain.SetData("saveAs", saveAs)
            domain.DoCallBack(AddressOf RunInDomain)
            Return CStr(domain.GetData("result")).Split({ChrW(30)}, StringSplitOptions.RemoveEmptyEntries)
        Finally
            AppDomain.Unload(domain)
        End Try
    End Function

    Private Sub RunInDomain()
        Dim domain As AppDomain = AppDomain.CurrentDomain
        Dim setup = DirectCast(GetType(AppDomain).GetProperty("SetupInformationNoCopy", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(domain, Nothing), AppDomainSetup)
        setup.ActivationArguments = New ActivationArguments(New ApplicationIdentity("Cylelix.BRA.TjrMain.Player.application, Version=2024.0.0.0, Culture=neutral, processorArchitecture=msil"),
                                                            New String() {CStr(domain.GetData("text"))})
        Environment.CurrentDirectory = domain.BaseDirectory

        ' Mono's X11 driver is set up once here, before the program's two UI threads start together.
        Dim screen As Drawing.Rectangle = SystemInformation.WorkingArea
        Dim seen As New List(Of String)
        Dim answered As New HashSet(Of Form)
        Dim done As Boolean = False
        Dim watcher As New Thread(
            Sub()
                While Not done
                    Thread.Sleep(20)
                    Dim forms(Application.OpenForms.Count - 1) As Form
                    Try
                        CType(Application.OpenForms, ICollection).CopyTo(forms, 0)
                    Catch ex As ArgumentException
                        Continue While
                    End Try
                    ' A dialog is answered until it closes (an answer given before its modal loop starts is
                    ' lost) and recorded once.
                    For Each dialog As Form In forms.Where(Function(f) f IsNot Nothing AndAlso Not TypeOf f Is KS05Form AndAlso f.Visible)
                        Dim shown As String = Answer(dialog, CStr(domain.GetData("dir")), CStr(domain.GetData("import")), CStr(domain.GetData("saveAs")))
                        If answered.Add(dialog) Then
                            SyncLock seen
                                seen.Add(shown)
                            End SyncLock
                        End If
                    Next
                End While
            End Sub)
        watcher.IsBackground = True
        watcher.Start()

        Dim main As New Thread(AddressOf KS02TjRkModule.Main)
        main.SetApartmentState(ApartmentState.STA)
        main.Start()
        main.Join(TimeSpan.FromMinutes(2))
        ' Main closes the status window from its own thread; the window's thread is let finish that close
        ' before the domain goes (otherwise Mono may run it from the finalizer and fail).
        Dim wait As Stopwatch = Stopwatch.StartNew()
        While Application.OpenForms.Count > 0 AndAlso wait.Elapsed < TimeSpan.FromSeconds(10)
            Thread.Sleep(20)
        End While
        done = True
        SyncLock seen
            domain.SetData("result", String.Join(ChrW(30), seen))
        End SyncLock
    End Sub

    Private Function Answer(dialog As Form, dir As String, import As String, saveAs As String) As String
        Dim flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        Dim owner As FieldInfo = dialog.GetType().GetField("owner", flags)
        If owner IsNot Nothing AndAlso TypeOf owner.GetValue(dialog) Is FileDialog Then
            Dim fileDialog As FileDialog = DirectCast(owner.GetValue(dialog), FileDialog)
            Dim name As ComboBox = DirectCast(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(fileDialog), ComboBox)
            Dim ok As Button = DirectCast(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(fileDialog), Button)
            Dim shown As String = Nothing
            dialog.Invoke(Sub()
                              ' A path wider than the box makes Mono scroll it, which under Xvfb can wait for
                              ' ever on the events the other UI thread takes.
                              name.Width = 20000
                              If TypeOf fileDialog Is SaveFileDialog Then
                                  shown = "save:" & name.Text
                                  name.Text = Path.Combine(dir, If(saveAs, name.Text))
                              Else
                                  shown = "open:" & fileDialog.InitialDirectory
                                  name.Text = import
                              End If
                              ' The box gives up the caret first: Mono's X11 caret left on a closed dialog is drawn
                              ' by the status window's next repaint on its own thread and crashes.
                              ok.Focus()
                              Try
                                  ok.PerformClick()
                              Catch ex As InvalidOperationException
                                  ' Closing, Mono re-enables and repaints the status window from this thread while
                                  ' the window's own thread may paint it too; the clash throws once the box is closed.
                              End Try
                          End Sub)
            Return shown
        End If
        Dim message As String = CStr(dialog.GetType().GetField("msgbox_text", flags).GetValue(dialog))
        Dim yesNo As Boolean = CType(dialog.GetType().GetField("msgbox_buttons", flags).GetValue(dialog), MessageBoxButtons) = MessageBoxButtons.YesNo
        dialog.Invoke(Sub()
                          Try
                              dialog.DialogResult = If(yesNo, DialogResult.Yes, DialogResult.OK)
                          Catch ex As InvalidOperationException
                              ' The same clash as on the file dialog's close above.
                          End Try
                      End Sub)
        Return If(MessageIds.FirstOrDefault(Function(m) BRAMessage.GetInstance().GetMessageInfo(m).GetMessage() = message), message)
    End Function

    ''' <summary>Decrypts through the stand-in's decrypt entry point; returns its error code.</summary>
    Friend Function Decrypt(tjd As String, password As String, output As String) As Integer
        Dim crypt As Type = GetType(IryouhiMeisai_KOB560Model).Assembly.GetType("Cylelix.BRA.TjrMain.Common.TjCryptLib")
        Return CInt(crypt.GetMethod("TjCryptDecryptFileToFile", BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, New Object() {tjd, output, password}))
    End Function

    Friend Function Read(tjd As String, password As String) As XDocument
        Dim output As String = tjd & ".xml"
        Assert.Equal(0, Decrypt(tjd, password, output))
        Return XDocument.Load(output)
    End Function

    ''' <summary>The document carried as CDATA in TAXRETURN/DATA/name.</summary>
    Friend Function Inner(xml As XDocument, name As String) As XElement
        Return XDocument.Parse(xml.Root.Element("DATA").Element(name).Value).Root
    End Function

    ''' <summary>
    ''' The My Number output log as MyNumberLogUtil finds it from the program's folder (the current
    ''' directory of a run), deleted beforehand.
    ''' </summary>
    Friend Function MyNumberLog() As String
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Dim log As String = Path.Combine(CStr(GetType(MyNumber.MyNumberLogUtil).GetProperty("LogDir", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)), "MyNumberOutoutLog.csv")
        If File.Exists(log) Then File.Delete(log)
        Return log
    End Function

    ''' <summary>Module state for calling the module's pieces directly in this domain.</summary>
    Friend Sub Prepare(dir As String)
        Environment.SetEnvironmentVariable("PUBLIC", dir)
        Environment.SetEnvironmentVariable("ALLUSERSPROFILE", dir)
        SetField("_logger", New BRALogger("KS02TjRkModule"))
    End Sub

    Friend Sub SetField(name As String, value As Object)
        GetType(KS02TjRkModule).GetField(name, BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, value)
    End Sub

    Friend Function GetField(name As String) As Object
        Return GetType(KS02TjRkModule).GetField(name, BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
    End Function

    Friend Function Invoke(name As String, ParamArray args As Object()) As Object
        Try
            Return GetType(KS02TjRkModule).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, args)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

End Module
