Imports System.Data.SQLite
Imports Cylelix.BRA
Imports Cylelix.BRA.Common.Common

' 006 era dates: BRADateUtil reads the eras from BRADateConfig.xml (working directory) and their
' names and symbols from T006_cd, and picks its route by the fiscal year in T000_khnjh.
<Collection("DataLayer")>
Public Class DateUtilTests
    Implements IDisposable

    ''' <summary>
    ''' Each instance gets its own database file, named by a fresh GUID; Dispose deletes it.
    ''' </summary>
    Private ReadOnly _db As String = Path.Combine(Path.GetTempPath(), "DateUtilTests" & Guid.NewGuid().ToString("N") & ".db")

    Public Sub New()
        ' The era file is read from the working directory, so that is set to the test output
        ' folder; the setting is process-wide, and the DataLayer collection keeps these tests from
        ' running side by side.
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        DBConnection.CloseDB()
        UserInfo.SdfFilePath = _db
        Execute(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Schema", "BRASchema.sql")))
        Dim eras = {"明治", "大正", "昭和", "平成", "令和"}
        Dim symbols = {"M", "T", "S", "H", "R"}
        ' Eras 1 to 5 are stored twice, names under code_kbn 101 and symbols under 102, keyed by
        ' in_cd padded to five characters: i = 3 gives "4    " with 平成 and H.
        For i = 0 To 4
            Execute("INSERT INTO T006_cd (code_kbn, in_cd, out_cd, hj_jun_no) VALUES ('101', @in, @out, @no)", (i + 1).ToString().PadRight(5), eras(i), i)
            Execute("INSERT INTO T006_cd (code_kbn, in_cd, out_cd, hj_jun_no) VALUES ('102', @in, @out, @no)", (i + 1).ToString().PadRight(5), symbols(i), i)
        Next
        SetFiscalYear(2025)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        DBConnection.CloseDB()
        File.Delete(_db)
    End Sub

    Private Shared Sub Execute(sql As String, ParamArray values As Object())
        Using cmd As New SQLiteCommand(sql, DBConnection.GetConnection())
            For Each name In {"@in", "@out", "@no"}.Take(values.Length).Select(Function(n, i) Tuple.Create(n, values(i)))
                cmd.Parameters.AddWithValue(name.Item1, name.Item2)
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Shared Sub SetFiscalYear(year As Integer)
        ' Deleting first leaves a single fiscal-year row.
        Execute("DELETE FROM T000_khnjh")
        Execute("INSERT INTO T000_khnjh (kain_no, jgynusi_mei, kaik_nend) VALUES ('0001', @in, @out)", "青色太郎", year)
    End Sub

    <Fact>
    Public Sub FormatsParsesAndChecksEraDates()
        Assert.Equal("R010501", BRADateUtil.Format("gjjMMdd", New Date(2019, 5, 1)))
        Assert.Equal("H310430", BRADateUtil.Format("gjjMMdd", New Date(2019, 4, 30)))
        Assert.Equal(New Date(2025, 3, 1), BRADateUtil.Parse("ggggjj/MM/dd", "令和07/03/01"))
        ' Year-only text resolves here to the first day of Heisei 1, which is 8 January 1989, not
        ' 1 January.
        Assert.Equal(New Date(1989, 1, 8), BRADateUtil.Parse("gjj", "H01"))
        ' H310501 falls after Heisei ended, and R010431 names April 31.
        Assert.False(BRADateUtil.Check("gjjMMdd", "H310501"))
        Assert.False(BRADateUtil.Check("gjjMMdd", "R010431"))
        Assert.Equal("R0703", BRADateUtil.ChangeFormat("yyyy/M/d", "2025/3/1", "gjjMM"))
        ' GetEra returns the seeded in_cd number, 5 for Reiwa; ToDateTime takes era year, month,
        ' day, hour, minute, second, millisecond and era, so era 5 year 7 is 2025.
        Assert.Equal(5, BRADateUtil.GetEra(New Date(2025, 3, 1)))
        Assert.Equal(New Date(2025, 3, 1, 9, 30, 0), BRADateUtil.ToDateTime(7, 3, 1, 9, 30, 0, 0, 5))
    End Sub

    <Fact>
    Public Sub ToDateTimeKeepsMillisecondsBelow100()
        Assert.Equal(New Date(2025, 3, 1, 9, 30, 0, 5), BRADateUtil.ToDateTime(7, 3, 1, 9, 30, 0, 5, 5))
    End Sub

    <Fact>
    Public Sub CheckRefusesAShortFixedWidthWesternDate()
        ' Seven characters cannot fill the eight-digit yyyyMMdd.
        Assert.False(BRADateUtil.Check("yyyyMMdd", "2025031"))
    End Sub

    <Fact>
    Public Sub TwoDigitFormatsArePaddedAndYearMonthDayWithSlashesIsServed()
        Dim d As New Date(2025, 3, 7)
        Assert.Equal({"3", "03", "7", "07"}, {BRADateUtil.Format("M", d), BRADateUtil.Format("MM", d), BRADateUtil.Format("d", d), BRADateUtil.Format("dd", d)})
        Assert.Equal("2007/04/01", BRADateUtil.ChangeFormat("gjjMM", "H1904", "yyyy/MM/dd"))
    End Sub

    <Theory>
    <InlineData(2018, "ZZM008E")>
    <InlineData(2019, "ZZM007E")>
    Public Sub FiscalYearBefore2019TakesTheOlderRoute(year As Integer, messageId As String)
        ' Only the fiscal-year row differs between the cases, so the message ID shows which route
        ' ran.
        SetFiscalYear(year)
        Assert.Equal(messageId, BRADateUtil.GetDateErrorMessageID())
    End Sub

    <Fact>
    Public Sub DateTimeUtilsChecksDaysAndFiltersEraChoices()
        Assert.True(DateTimeUtils.IsValidDate(2024, 2, 29))
        Assert.False(DateTimeUtils.IsValidDate(2023, 2, 29))
        Assert.True(DateTimeUtils.CheckDateExist("2025", "3", "1"))
        Assert.False(DateTimeUtils.CheckDateExist("2025", "2", "30"))
        ' In_cd is padded like the seeded rows; setCurrentEraComboBoxData removes from the list,
        ' in place, each era not offered for 2018, leaving only 4, Heisei.
        Dim codes = Enumerable.Range(1, 5).Select(Function(i) New T006_cd With {.In_cd = i.ToString().PadRight(5)}).ToList()
        DateTimeUtils.setCurrentEraComboBoxData(codes, 2018)
        Assert.Equal({"4"}, codes.Select(Function(c) c.In_cd.Trim()))
    End Sub

End Class
