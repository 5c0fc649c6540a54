Imports System.Data.SQLite
Imports Cylelix.BRA.BRABox.BRAfw.Common
Imports Cylelix.BRA.BRABox.Common
Imports Cylelix.BRA.BRABox.Manage

' 008 message catalogue: messages from CSV files, or from a database table through 004's framework
' and the SQLite connector (DB_Type=Custom). Both read their settings once per application domain,
' so each case runs in a new domain with its own App.config.
Public Class MessageTests
    Implements IDisposable

    ' Every ID the program shows through BRAMsgBox or looks up for its logs.
    Private Shared ReadOnly ProgramIds As String() = {"KSM009E", "KSM010I", "KSM011E", "KSM017E", "KSM020I", "KSM022E", "KSM023E",
        "KSM024E", "KSM025E", "KSM026E", "KSM027E", "KSM028E", "KSM029E", "KSM030W", "KSM031I", "KSM032E", "KSM033E",
        "ZZM001W", "ZZM499E", "METHOD_START", "METHOD_END"}

    Private ReadOnly _dir As String = Path.Combine(Path.GetTempPath(), "MessageTests" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(_dir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(_dir, True)
    End Sub

    ' The message CSV shipped with the program's config.
    Private Shared Function ShippedCsv() As String
        Dim dir As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Dim relative As String = Path.Combine("007_CylelixBRATjrMainPlayer", "src", "Config", "BRAMessage.csv")
        ' Stops at the first ancestor holding the shipped CSV. If none does, dir becomes Nothing
        ' and the loop throws NullReferenceException.
        While Not File.Exists(Path.Combine(dir.FullName, relative))
            dir = dir.Parent
        End While
        Return Path.Combine(dir.FullName, relative)
    End Function

    Private Function WriteCsv(ParamArray lines As String()) As String
        ' A new GUID name per call lets one test write several CSVs without overwriting any of
        ' them.
        Dim csv As String = Path.Combine(_dir, Guid.NewGuid().ToString("N") & ".csv")
        ' The header comes first, so the lines passed in start at the CSV's second line; their
        ' first column is a row number or "#".
        File.WriteAllLines(csv, {"#,ID,Category,Message,Button,DefaultButton,Caption"}.Concat(lines))
        Return csv
    End Function

    Private Shared Function CsvSettings(csv As String) As Dictionary(Of String, String)
        Return New Dictionary(Of String, String) From {
            {"BRAMessage_Type", "CSV"}, {"BRAMessage_File_Path", csv}, {"BRAMessage_File_Encoding", "utf-8"}}
    End Function

    ' Table BRA_MESSAGE in a SQLite file, read through the framework's Custom connector path.
    Private Function DbSettings(type As String) As Dictionary(Of String, String)
        ' type is "DB" or "BOTH". The Log_ keys are included because the framework logs the read,
        ' and its own errors go to fw-error.log.
        Return New Dictionary(Of String, String) From {
            {"BRAMessage_Type", type}, {"BRAMessage_File_Encoding", "utf-8"},
            {"BRAMessage_Table_Name", "BRA_MESSAGE"}, {"BRAMessage_Id_Column", "MSG_ID"},
            {"BRAMessage_Category_Column", "MSG_CATEGORY"}, {"BRAMessage_Message_Column", "MSG_TEXT"},
            {"BRAMessage_AdditionalItem_Column1", "BUTTON"}, {"BRAMessage_AdditionalItem_Column2", "DEFAULT_BUTTON"},
            {"BRAMessage_AdditionalItem_Column3", "CAPTION"},
            {"DB_Type", "Custom"}, {"DB_ConnectionString", "Data Source=" & Path.Combine(_dir, "message.db")},
            {"DB_ConnectorAssemblyPath", AppDomain.CurrentDomain.BaseDirectory}, {"DB_ConnectorAssemblyName", "BRAfw.SQLiteConnector.dll"},
            {"DB_ProviderFactoryClassPath", "BRAfw.SQLiteConnector.SQLiteProviderFactory"},
            {"DB_ConnectorClassPath", "BRAfw.SQLiteConnector.SQLiteConnector"},
            {"Log_Level", "Info,Error,Fatal"}, {"Log_Common_DebugInfo_FileName", Path.Combine(_dir, "fw-debug.log")},
            {"Log_Common_WarnErrorFatal_FileName", Path.Combine(_dir, "fw-error.log")}}
    End Function

    ' Rows of ID, category, text, button, default button, caption.
    Private Sub CreateTable(rows As IEnumerable(Of String()))
        ' Opens the same file that DbSettings names as Data Source; the table must exist before a
        ' domain starts reading.
        Using conn As New SQLiteConnection("Data Source=" & Path.Combine(_dir, "message.db"))
            conn.Open()
            Using cmd As SQLiteCommand = conn.CreateCommand()
                cmd.CommandText = "CREATE TABLE BRA_MESSAGE (MSG_ID TEXT, MSG_CATEGORY TEXT, MSG_TEXT TEXT, BUTTON TEXT, DEFAULT_BUTTON TEXT, CAPTION TEXT)"
                cmd.ExecuteNonQuery()
                cmd.CommandText = "INSERT INTO BRA_MESSAGE VALUES (@p0, @p1, @p2, @p3, @p4, @p5)"
                For Each row As String() In rows
                    ' Parameters are cleared for each row so the six @p names are bound afresh;
                    ' each row needs at least six items.
                    cmd.Parameters.Clear()
                    For i As Integer = 0 To 5
                        cmd.Parameters.AddWithValue("@p" & i, row(i))
                    Next
                    cmd.ExecuteNonQuery()
                Next
            End Using
        End Using
    End Sub

    ' Runs body in a new domain whose App.config holds the settings; returns what the body recorded.
    Private Function RunInDomain(settings As Dictionary(Of String, String), body As CrossAppDomainDelegate, Optional lookup As String = Nothing) As String
        ' A new name per call, because DatabaseTableGivesTheSameMessagesAsTheCsv runs two domains
        ' within one test.
        Dim appConfig As String = Path.Combine(_dir, Guid.NewGuid().ToString("N") & ".config")
        File.WriteAllText(appConfig, "<configuration><appSettings>" &
            String.Concat(settings.Select(Function(s) $"<add key=""{s.Key}"" value=""{Security.SecurityElement.Escape(s.Value)}"" />")) &
            "</appSettings></configuration>")
        Dim domain As AppDomain = AppDomain.CreateDomain("message", Nothing,
            New AppDomainSetup With {.ApplicationBase = AppDomain.CurrentDomain.BaseDirectory, .ConfigurationFile = appConfig})
        Try
            ' Set even when Nothing, in which case Dump skips the extra lookup.
            domain.SetData("lookup", lookup)
            domain.DoCallBack(body)
            Return CStr(domain.GetData("result"))
        Finally
            AppDomain.Unload(domain)
        End Try
    End Function

    ' In the domain: each message as "ID|category|text with arguments A, B|extra items", then the error
    ' and comment counts, then the ID looked up; or the exception raised as "type code [inner code]".
    Private Shared Sub Dump()
        Dim result As New Text.StringBuilder
        Try
            Dim catalogue As New BRAMessage()
            ' Lines follow MessageIDList's own order, which the shipped-CSV test expects to be
            ' ordinal ID order.
            For Each id As String In catalogue.MessageIDList
                Dim info As BRAMessageInfo = catalogue.GetMessageInfo(id)
                ' Every message is formatted with "A" and "B", so the output shows which argument
                ' fills {0} and which fills {1}; extra items are joined with commas.
                result.Append(String.Join("|", id, info.Category, info.GetMessage(New Object() {"A", "B"}),
                                          String.Join(",", info.GetAdditionalItems()))).Append(vbLf)
            Next
            result.Append("errors " & catalogue.ErrorCount & " comments " & catalogue.CommentCount)
            Dim lookup As String = CStr(AppDomain.CurrentDomain.GetData("lookup"))
            If lookup IsNot Nothing Then
                ' Appended after the counts, so the looked-up text, or the error it raises, is
                ' always the last line.
                result.Append(vbLf & catalogue.GetMessageInfo(lookup).GetMessage())
            End If
        Catch ex As BRAException
            ' The ?. operator yields Nothing when the inner exception is missing or is not a
            ' PgException, leaving a trailing space that the callers trim. An exception that is
            ' not a BRAException escapes DoCallBack and fails the test.
            result.Append(vbLf & ex.GetType().Name & " " & ex.Code & " " & TryCast(ex.InnerException, PgException)?.MessageCode)
        End Try
        ' Trimmed so that a missing inner code does not leave trailing whitespace in the result.
        AppDomain.CurrentDomain.SetData("result", result.ToString().TrimEnd())
    End Sub

    <Fact>
    Public Sub ShippedCsvHoldsEveryProgramMessageWithItsDialogItems()
        ' Splits on line feeds, treating each line as one message, with the counts as the last
        ' line.
        Dim lines As String() = RunInDomain(CsvSettings(ShippedCsv()), AddressOf Dump).Split(CChar(vbLf))

        Assert.Equal("errors 0 comments 0", lines.Last())
        ' The IDs must equal ProgramIds sorted ordinally, with none missing and none extra.
        Assert.Equal(ProgramIds.OrderBy(Function(id) id, StringComparer.Ordinal), lines.Take(lines.Length - 1).Select(Function(l) l.Split("|"c)(0)))
        ' KSM010I's placeholder becomes A, and its extra items are 3, 1 and the caption.
        Assert.Contains("KSM010I|I|最新版への更新ができませんでした。現在のバージョン（A）で処理を続けますか？|3,1,連携プログラム", lines)
        Assert.Contains("ZZM499E|E|システムエラーが発生しました。処理を終了します。|1,1,ブルーリターンＡ", lines)
    End Sub

    <Fact>
    Public Sub DatabaseTableGivesTheSameMessagesAsTheCsv()
        Dim csv As String = ShippedCsv()
        ' Drops the header and the leading number column, splitting on plain commas, so this only
        ' gives matching rows while the shipped lines hold no quoted commas.
        CreateTable(File.ReadAllLines(csv).Skip(1).Select(Function(l) l.Split(","c).Skip(1).ToArray()))

        Dim fromDb As String = RunInDomain(DbSettings("DB"), AddressOf Dump)

        ' Equal dump text means the table and the CSV give the same IDs, texts, extra items and
        ' counts.
        Assert.Equal(RunInDomain(CsvSettings(csv), AddressOf Dump), fromDb)
        ' The framework logged the read's start and end.
        Dim log As String = File.ReadAllText(Path.Combine(_dir, "fw-debug.log"))
        Assert.Contains("BRAMessageD,getList,処理開始", log)
        Assert.Contains("BRAMessageD,getList,処理終了", log)
    End Sub

    <Fact>
    Public Sub BothReadsTheCsvFirstAndCountsDatabaseDuplicatesAsErrors()
        CreateTable({({"A001I", "I", "表の文", "1", "1", "T"}), ({"B001E", "E", "表だけの{0}", "1", "1", "T"})})
        Dim settings As Dictionary(Of String, String) = DbSettings("BOTH")
        settings("BRAMessage_File_Path") = WriteCsv("1,A001I,I,CSVの文,2,2,C")

        ' With BOTH, the CSV text for A001I wins, and the table's copy of it counts as one error.
        ' B001E still comes from the table, with {0} filled as A.
        Assert.Equal("A001I|I|CSVの文|2,2,C" & vbLf & "B001E|E|表だけのA|1,1,T" & vbLf & "errors 1 comments 0",
                     RunInDomain(settings, AddressOf Dump))
    End Sub

    <Fact>
    Public Sub CsvRowsFollowTheHeaderCommentAndDuplicateRules()
        ' Row 1's quoted field keeps its comma and un-doubles its quotes. The "#" line counts as
        ' one comment. The empty ID, the second A001I and the five-item row make the three errors.
        ' Row 6's quoted text runs over the next two lines.
        Dim csv As String = WriteCsv(
            "1,A001I,I,""引用符 """"A"""" と, カンマ"",1,1,T",
            "#,コメント",
            "2,,E,IDがない,1,1,T",
            "3,A001I,E,重複,1,1,T",
            "4,A002E,E,項目が足りない,1,1",
            "5,A003W,W,{1}と{0},3,2,T",
            "6,A004I,I,""",
            "",
            "3行目"",1,1,T")

        ' Row 6's message comes out as two line feeds followed by 3行目.
        Assert.Equal("A001I|I|引用符 ""A"" と, カンマ|1,1,T" & vbLf & "A003W|W|BとA|3,2,T" & vbLf & "A004I|I|" & vbLf & vbLf & "3行目|1,1,T" & vbLf & "errors 3 comments 1",
                     RunInDomain(CsvSettings(csv), AddressOf Dump))
    End Sub

    <Theory>
    <InlineData("CSV", Nothing, "XXX999E", "BRAIllegalArgumentException 500")>
    <InlineData("CSV", "BRAMessage_File_Path", Nothing, "BRAInitializerException 505")>
    <InlineData("DB", "BRAMessage_Table_Name", Nothing, "BRAInitializerException 505")>
    <InlineData("DB", "Log_Level", Nothing, "BRAInitializerException 505 EP0900")>
    <InlineData("DB", "DB_Type", Nothing, "BRAInitializerException 510")>
    Public Sub UnknownIdAndMissingSettingsTakeTheErrorPaths(mode As String, missingKey As String, lookup As String, expected As String)
        ' The table exists in every case, so the DB rows fail only because of the removed key.
        CreateTable({({"A001I", "I", "表の文", "1", "1", "T"})})
        Dim settings As Dictionary(Of String, String) = If(mode = "CSV", CsvSettings(ShippedCsv()), DbSettings(mode))
        If missingKey IsNot Nothing Then settings.Remove(missingKey)

        ' Only the last line is compared, because the error is appended after any listing.
        Assert.Equal(expected, RunInDomain(settings, AddressOf Dump, lookup).Split(CChar(vbLf)).Last().TrimEnd())
    End Sub

    <Fact>
    Public Sub MissingDbTypeIsLoggedByTheFramework()
        Dim settings As Dictionary(Of String, String) = DbSettings("DB")
        settings.Remove("DB_Type")

        RunInDomain(settings, AddressOf Dump)

        ' The framework writes its own message about the missing key to fw-error.log, while Dump
        ' records only the exception code.
        Assert.Contains("構成ファイルにキー[DB_Type]が定義されていません。", File.ReadAllText(Path.Combine(_dir, "fw-error.log")))
    End Sub

    ' In the domain: KSM033E through SearchMessageInfo, before and after the file changes and after RefreshAll.
    Private Shared Sub Refresh()
        ' The "lookup" slot is reused here to carry the CSV path into the domain.
        Dim texts As New List(Of String) From {BRAMessage.SearchMessageInfo("KSM033E").GetMessage()}
        Dim csv As String = CStr(AppDomain.CurrentDomain.GetData("lookup"))
        File.WriteAllText(csv, File.ReadAllText(csv).Replace("失敗", "変更"))
        ' Read after the file changed, yet the expected result still has the old text.
        texts.Add(BRAMessage.SearchMessageInfo("KSM033E").GetMessage())
        BRAMessage.RefreshAll()
        ' After RefreshAll, GetInstance returns a catalogue that gives the changed text.
        texts.Add(BRAMessage.GetInstance().GetMessageInfo("KSM033E").GetMessage())
        AppDomain.CurrentDomain.SetData("result", String.Join("|", texts))
    End Sub

    <Fact>
    Public Sub RefreshAllRereadsTheCatalogue()
        Dim csv As String = WriteCsv("1,KSM033E,E,出力に失敗しました。,1,1,T")

        Assert.Equal("出力に失敗しました。|出力に失敗しました。|出力に変更しました。", RunInDomain(CsvSettings(csv), AddressOf Refresh, csv))
    End Sub

End Class
