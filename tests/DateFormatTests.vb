Imports Cylelix.BRA.BRABox.Common
Imports Cylelix.BRA.BRABox.Util

' 001 BRADateFormat: era date format, parse and check (era table from BRADateFormat.xml through
' appSettings BRADateFormat_DateConfigPath).
Public Class DateFormatTests

    ''' <summary>
    ''' Last day of a leap year; in Reiwa it is year 6, so era patterns render it with 06.
    ''' </summary>
    Private Shared ReadOnly D20241231 As New DateTime(2024, 12, 31)

    <Theory>
    <InlineData("gjj年MM月dd日", "R06年12月31日")>
    <InlineData("ggggjj年MM月dd日", "令和06年12月31日")>
    <InlineData("yyyy/MM/dd", "2024/12/31")>
    Public Sub FormatsAndParsesBack(pattern As String, text As String)
        ' Formatting and parsing must round-trip: g writes the one-letter era symbol, gggg the
        ' full era name, and jj the two-digit era year.
        Assert.Equal(text, BRADateFormat.Format(pattern, D20241231, BRADateFormatAttribute.DEFAULT))
        Assert.Equal(D20241231, BRADateFormat.Parse(pattern, text, BRADateFormatAttribute.DEFAULT))
    End Sub

    <Theory>
    <InlineData("ggggjj年MM月dd日", "令和06年12月31日", True)>
    <InlineData("ggggjj年MM月dd日", "令和06年02月30日", False)>
    <InlineData("ggggjj年MM月dd日", "令和01年04月30日", False)>
    <InlineData("yyyy/MM/dd", "2024-12-31", False)>
    <InlineData("yyyy/MM/dd", "2024/12/31x", False)>
    Public Sub CheckRejectsDatesThatDoNotExist(pattern As String, text As String, expected As Boolean)
        ' Check answers False rather than throwing in four cases: February 30, Reiwa 1 April 30 (a
        ' day still in the previous era), a wrong separator, and trailing characters.
        Assert.Equal(expected, BRADateFormat.Check(pattern, text, BRADateFormatAttribute.DEFAULT))
    End Sub

    <Theory>
    <InlineData(2019, 4, 30, "平成31年4月30日", "431")>
    <InlineData(2019, 5, 1, "令和元年5月1日", "501")>
    <InlineData(1989, 1, 7, "昭和64年1月7日", "364")>
    Public Sub EraChangesOnItsFirstDay(y As Integer, m As Integer, d As Integer, text As String, codeYear As String)
        ' Each row sits beside an era change: 2019-04-30 is still Heisei 31 and 1989-01-07 is
        ' Showa 64.
        Dim value As New DateTime(y, m, d)
        ' J writes an era's first year as 元, and M and d carry no leading zero.
        Assert.Equal(text, BRADateFormat.Format("ggggJ年M月d日", value, BRADateFormatAttribute.DEFAULT))
        Assert.Equal(value, BRADateFormat.Parse("ggggJ年M月d日", text, BRADateFormatAttribute.DEFAULT))
        ' 006 BRADateUtil.GetEra reads the era code as the first character of "ggjj".
        Assert.Equal(codeYear, BRADateFormat.Format("ggjj", value, BRADateFormatAttribute.DEFAULT))
    End Sub

    ''' <summary>
    ''' H1904 is Heisei 19, month 04: 1988 + 19 gives 2007, and the absent day becomes 1.
    ''' </summary>
    <Fact>
    Public Sub MissingDayIsComplementedWithTheFirst()
        ' The form 006 uses for year/month codes such as "H1904".
        Assert.Equal(New DateTime(2007, 4, 1), BRADateFormat.Parse("gjjMM", "H1904", BRADateFormatAttribute.DEFAULT))
    End Sub

    <Fact>
    Public Sub FiscalYearCountsFromTheFirstMonth()
        ' With the fiscal year starting in April, 2025-03-31 belongs to fiscal 2024, and parsing
        ' 2024/03/31 adds the year back because March comes before April.
        Dim attr As New BRADateFormatAttribute()
        attr.FirstMonthOfFiscalYear = 4
        Assert.Equal("2024", BRADateFormat.Format("yyyy", New DateTime(2025, 3, 31), attr))
        Assert.Equal(New DateTime(2025, 3, 31), BRADateFormat.Parse("yyyy/MM/dd", "2024/03/31", attr))
    End Sub

    <Fact>
    Public Sub FormatRejectsABadPattern()
        ' A pattern with an unpaired quote makes Format throw with code 520 instead of writing
        ' text.
        Dim ex = Assert.Throws(Of BRAIllegalArgumentException)(Function() BRADateFormat.Format("yyyy'MM", D20241231, BRADateFormatAttribute.DEFAULT))
        Assert.Equal(520, ex.Code)
        ' An empty pattern throws even from Check, which otherwise answers with a Boolean.
        Assert.Throws(Of BRAIllegalArgumentException)(Function() BRADateFormat.Check("", "2024", BRADateFormatAttribute.DEFAULT))
    End Sub

    <Fact>
    Public Sub ParseRejectsTextThatDoesNotFit()
        Dim ex = Assert.Throws(Of BRAIllegalArgumentException)(Function() BRADateFormat.Parse("ggggjj年MM月dd日", "令和06年02月30日", BRADateFormatAttribute.DEFAULT))
        Assert.Equal(522, ex.Code)
        ' A text too short for the pattern gives 521, while a fitting text that names no real day
        ' gives 522.
        ex = Assert.Throws(Of BRAIllegalArgumentException)(Function() BRADateFormat.Parse("yyyy/MM/dd", "2024/1", BRADateFormatAttribute.DEFAULT))
        Assert.Equal(521, ex.Code)
    End Sub

    <Fact>
    Public Sub MissingEraFileIsResourceError102()
        ' A fresh GUID names a file that does not exist.
        Dim missing As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".xml")
        Dim ex = Assert.Throws(Of BRAResourceException)(Sub() EraManager.GetEraManager().ValidationDtdXml(missing))
        Assert.Equal(102, ex.Code)
    End Sub

    <Fact>
    Public Sub SharedDefaultAttributeCannotBeChanged()
        ' DEFAULT is shared by every call above, so its setters throw rather than let one caller
        ' change it for all.
        Assert.Throws(Of BRAIllegalArgumentException)(Sub() BRADateFormatAttribute.DEFAULT.Gengou = "平成")
    End Sub

End Class
