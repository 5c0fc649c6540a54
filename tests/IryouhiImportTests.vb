Imports System.Xml.Linq
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.TjrMain

' 007+011 linkage program's import of the medical-expense tool's XML (medical expenses, self-medication,
' transfer income): checkIryouhiXml's result codes, the models SetModel_* fill from the sample files in
' 007_CylelixBRATjrMainPlayer/src/Samples, and the run from the question to the sections in the .tjd.
Public Class IryouhiImportTests
    Implements IDisposable

    ''' <summary>
    ''' Must match the second dialog text character for character, including the Environment.NewLine
    ''' break, because TheImportedStatementGoesIntoTheTjd compares the two with Equal.
    ''' </summary>
    Private Shared ReadOnly Question As String = "医療費控除が適用されているため、" & Environment.NewLine & "ＢＲＡ医療費等明細ツールで作成した明細書データを取り込みますか？"
    ''' <summary>
    ''' xUnit creates a new instance of the class for each test. Each test therefore gets its own
    ''' GUID-named temp folder, which the constructor creates and Dispose deletes along with
    ''' everything in it.
    ''' </summary>
    Private ReadOnly _dir As String = Path.Combine(Path.GetTempPath(), "IryouhiImportTests" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(_dir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(_dir, True)
    End Sub

    <Theory>
    <InlineData("IryouhiMeisai.xml", True, False, Nothing, "00")>
    <InlineData("<IRYOUHI_MEISAI><YEAR>2024</YEAR><SELF_MEDICATION><SELF_KOUJOGAKU>220000</SELF_KOUJOGAKU></SELF_MEDICATION></IRYOUHI_MEISAI>", True, False, 1, "00")>
    <InlineData("IRYOUHI_MEISAI", True, False, Nothing, "01")>
    <InlineData("<MEISAI><YEAR>2024</YEAR></MEISAI>", True, False, Nothing, "02")>
    <InlineData("IryouhiMeisai_WrongYear.xml", True, False, Nothing, "03")>
    <InlineData("<IRYOUHI_MEISAI><YEAR>2024</YEAR><IRYOUHI /></IRYOUHI_MEISAI>", True, False, Nothing, "04")>
    <InlineData("IryouhiMeisai_OtherAmount.xml", True, False, Nothing, "05")>
    <InlineData("<IRYOUHI_MEISAI><YEAR>2024</YEAR><IRYOUHI><IRYOUHI_KOUJOGAKU>22万</IRYOUHI_KOUJOGAKU></IRYOUHI></IRYOUHI_MEISAI>", True, False, Nothing, "05")>
    <InlineData("IryouhiMeisai.xml", True, False, 1, "06")>
    <InlineData("<IRYOUHI_MEISAI><YEAR>2024</YEAR><JOUTO_SOUGOU><KOC020-1 /></JOUTO_SOUGOU></IRYOUHI_MEISAI>", False, True, Nothing, "07")>
    Public Sub CheckGivesTheCodeForTheFile(source As String, medical As Boolean, transfer As Boolean, kind As Object, expected As String)
        ' InlineData holds kind as a boxed Integer or Nothing, because an attribute argument
        ' cannot be Byte?. Nothing stays an empty Byte?, and 1 becomes CByte 1. The rows map input
        ' to code: plain text without tags gives "01", a root other than IRYOUHI_MEISAI gives
        ' "02", an empty IRYOUHI gives "04", a non-numeric IRYOUHI_KOUJOGAKU gives "05", and the
        ' medical sample with kind 1 gives "06".
        Assert.Equal(expected, Check(source, medical, transfer, If(kind Is Nothing, Nothing, CType(CByte(kind), Byte?))))
    End Sub

    <Fact>
    Public Sub SampleFillsTheMedicalExpenseModels()
        ' The same sample returns "00" here with only the medical flag set and in the next test
        ' with only the transfer flag set. Each test then reads the models that its flag's path
        ' fills.
        Assert.Equal("00", Check("IryouhiMeisai.xml", True, False, Nothing))

        Dim kob560 = DirectCast(TjrRun.GetField("_iryouhimeisai_kob560model"), IryouhiMeisai_KOB560Model)
        ' A row is compared as one array, so item order matters: four text items, three Nothing
        ' entries, then the Long amounts 230000 and 30000.
        Assert.Equal({"青色　太郎", "中央総合病院", "1", Nothing, Nothing, Nothing, 230000L, 30000L}, kob560.医療費の明細_明細(0))
        Assert.Equal(3, kob560.医療費の明細_明細.Count)
        Assert.Equal(4000000L, kob560.控除額の計算_所得金額の合計額)
        Assert.Equal(100000L, kob560.控除額の計算_Eと10万円のいずれか少ない方の金額)
        ' The continuation model must hold exactly one row, because Single throws otherwise; that
        ' row's item 6 is 30000.
        Assert.Equal(30000L, DirectCast(TjrRun.GetField("_iryouhimeisai_kob565model"), IryouhiMeisai_KOB565Model).医療費の明細つづき_明細.Single()(6))
    End Sub

    <Fact>
    Public Sub SampleFillsTheTransferIncomeModels()
        Assert.Equal("00", Check("IryouhiMeisai.xml", False, True, Nothing))

        Dim koc020_1 = DirectCast(TjrRun.GetField("_iryouhimeisai_koc020_1model"), IryouhiMeisai_KOC020_1Model)
        Assert.Equal("乗用車", koc020_1.譲渡_売却された資産_譲渡された資産_名称)
        Assert.Equal(600000L, koc020_1.譲渡_売却された資産_譲渡価額)
        Assert.Equal(300000L, koc020_1.譲渡所得金額の計算_長期_譲渡所得金額_特別控除額_本書き)
        Assert.Empty(koc020_1.譲渡_売却するために支払った費用_譲渡に要した費用)
        Dim koc020_2 = DirectCast(TjrRun.GetField("_iryouhimeisai_koc020_2model"), IryouhiMeisai_KOC020_2Model)
        Assert.Equal("機械装置", koc020_2.買換_交換_代替資産_取得資産_買換資産等_買換資産等.Single()(0))
        Assert.Equal(800000L, koc020_2.買換_交換_代替資産_取得資産_購入代金_買換_交換取得_代替資産の取得価額の合計額)
        Assert.Equal(500000L, koc020_2.譲渡所得金額の計算_固定資産の交換_収用代替の場合_収入金額)
        Assert.Equal(300000L, koc020_2.譲渡所得金額の計算_固定資産の交換_収用代替の場合_譲渡所得金額)
    End Sub

    <Fact>
    Public Sub ANonNumericRowAmountIsAFormatError()
        ' A non-numeric amount inside a statement row surfaces as a FormatException from
        ' checkIryouhiXml. A non-numeric IRYOUHI_KOUJOGAKU instead comes back as code "05". The
        ' Replace only changes the input if the sample holds exactly this element text.
        Dim xml As String = File.ReadAllText(Sample("IryouhiMeisai.xml")).Replace("<DHC00080>70000</DHC00080>", "<DHC00080>七万</DHC00080>")
        Assert.Throws(Of FormatException)(Function() Check(xml, True, False, Nothing))
    End Sub

    <Fact>
    Public Sub TheImportedStatementGoesIntoTheTjd()
        ' The UPDATE gives the sample return a medical deduction of 220,000 yen, which is what
        ' brings up the import question.
        Dim db As String = TjrRun.SampleDb(_dir, "UPDATE T200_snkb1 SET iryh_koj_kngk = 220000")
        Dim dialogs As String() = TjrRun.Run(_dir, TjrRun.Text("1", db, ""), import:=Sample("IryouhiMeisai.xml"))

        ' Dialogs come back in the order they were shown: the KSM031I message with its question,
        ' then the open dialog, then the save dialog naming the .tjd.
        Assert.Equal({"KSM031I", Question}, dialogs.Take(2))
        Assert.StartsWith("open:", dialogs(2))
        Assert.Equal("save:00012345_青空　太郎_01_R06.tjd", dialogs(3))
        Dim paper As XElement = TjrRun.Inner(TjrRun.Read(Path.Combine(_dir, "00012345_青空　太郎_01_R06.tjd"), ""), "XML").Element("DATA").Element("PAPER")
        ' The three DHC00080 values follow the sample's rows in order; 230000 is the same amount
        ' checked in SampleFillsTheMedicalExpenseModels.
        Assert.Equal({"230000", "70000", "20000"}, paper.Element("KOB560").Element("DHC00010").Elements("REPEAT").Select(Function(r) r.Element("DHC00080").Value))
        Assert.Equal("100000", paper.Element("KOB560").Element("DHD00060").Value)
        Assert.Equal("東町整骨院", paper.Element("KOB565").Descendants("KLC00030").Single().Value)
        ' No KOC020 section is written in this run, even though the sample holds transfer data.
        Assert.Null(paper.Element("KOC020"))
    End Sub

    ''' <summary>checkIryouhiXml on a sample file or XML text, the return's medical deduction being 220,000 yen.</summary>
    Private Shared Function Check(source As String, medical As Boolean, transfer As Boolean, kind As Byte?) As String
        ' checkIryouhiXml reads the return through the _t200snkb1 field, so the field is replaced
        ' before every call; kind goes into Iryh_koj_kngk_kbn.
        TjrRun.SetField("_t200snkb1", New T200_snkb1 With {.Iryh_koj_kngk = 220000, .Iryh_koj_kngk_kbn = kind})
        ' A source ending in ".xml" is taken as a sample file name; anything else is used as XML
        ' text as it stands, even text that is not XML at all.
        Dim text As String = If(source.EndsWith(".xml"), File.ReadAllText(Sample(source)), source)
        ' The text is passed as UTF-8 bytes in a MemoryStream, which the Using block disposes once
        ' the call returns.
        Using stream As Stream = New MemoryStream(System.Text.Encoding.UTF8.GetBytes(text))
            Return CStr(TjrRun.Invoke("checkIryouhiXml", stream, medical, transfer))
        End Using
    End Function

    Private Shared Function Sample(name As String) As String
        Dim dir As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        ' Climbs from the test output folder until a parent holds 007_CylelixBRATjrMainPlayer. If
        ' no ancestor does, dir becomes Nothing and the loop throws NullReferenceException.
        While Not Directory.Exists(Path.Combine(dir.FullName, "007_CylelixBRATjrMainPlayer"))
            dir = dir.Parent
        End While
        Return Path.Combine(dir.FullName, "007_CylelixBRATjrMainPlayer", "src", "Samples", name)
    End Function

End Class
