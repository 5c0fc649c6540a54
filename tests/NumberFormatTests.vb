Imports Cylelix.BRA.BRABox.Common
Imports Cylelix.BRA.BRABox.Util

' 003 BRANumberFormat and BRANumberRound: format, parse, check, change format, rounding.
Public Class NumberFormatTests

    ' The amount pattern of 011 KS02CommonPLayer.
    Private Const AMOUNT As String = "-###,###,###,###,##0"

    <Theory>
    <InlineData(1234567, "1,234,567")>
    <InlineData(-1234567, "-1,234,567")>
    Public Sub FormatsAmountsWithTheProgramPattern(value As Integer, expected As String)
        ' The Integer from InlineData is converted to Decimal for Format. The leading '-' in
        ' AMOUNT renders the sign only for negatives.
        Assert.Equal(expected, BRANumberFormat.Format(AMOUNT, CDec(value)))
    End Sub

    <Fact>
    Public Sub ParseCheckAndChangeFormatReadFormattedText()
        Assert.Equal(-1234567D, BRANumberFormat.Parse(AMOUNT, "-1,234,567"))
        Assert.True(BRANumberFormat.Check("#,##0.00", "1,234.50"))
        ' The text is read with the first pattern, giving 1234.5, then written with the second.
        ' That second pattern has no grouping and always shows two decimals, giving "1234.50".
        Assert.Equal("1234.50", BRANumberFormat.ChangeFormat("#,##0.0#", "1,234.5", "###0.00"))
    End Sub

    <Fact>
    Public Sub FractionIsRoundedByTheChosenMode()
        ' The default mode rounds 1.235 half up to 1.24. ROUND_DOWN cuts it to 1.23, and ROUND_UP
        ' lifts even 1.231 to 1.24. The optional '#' drops a trailing zero, so 1.5 stays "1.5".
        Assert.Equal("1.24", BRANumberFormat.Format("0.00", 1.235D))
        Assert.Equal("1.23", BRANumberFormat.Format("0.00", 1.235D, BRANumberFormat.ROUND_DOWN))
        Assert.Equal("1.24", BRANumberFormat.Format("0.00", 1.231D, BRANumberFormat.ROUND_UP))
        Assert.Equal("1.5", BRANumberFormat.Format("0.0#", 1.5D))
    End Sub

    <Fact>
    Public Sub UnitsShiftTheDecimalPoint()
        ' A trailing 'k' divides by 1000: 1234.567 is rounded to 1,235. Parsing multiplies back to
        ' 1235000, so the rounding is lost. '%' multiplies by 100 instead.
        Assert.Equal("1,235k", BRANumberFormat.Format("#,##0k", 1234567D))
        Assert.Equal(1235000D, BRANumberFormat.Parse("#,##0k", "1,235k"))
        Assert.Equal("12.5%", BRANumberFormat.Format("#0.0%", 0.125D))
        Assert.Equal(0.125D, BRANumberFormat.Parse("#0.0%", "12.5%"))
    End Sub

    <Fact>
    Public Sub FractionDigitsAreGroupedFromTheLeft()
        ' After the point, the comma groups digits in threes from the left: 1.23456 becomes
        ' "1.234,56".
        Assert.Equal("1.234,56", BRANumberFormat.Format("0.000,00", 1.23456D))
        Assert.Equal(1.23456D, BRANumberFormat.Parse("0.000,00", "1.234,56"))
    End Sub

    <Fact>
    Public Sub MinusSubSignClosesTheParenthesis()
        Dim symbols As String = BRANumberFormat.MINUS_PARENTHESIS_SYMBOLS
        ' With these symbols, the leading '-' is written as "(" and the trailing one as ")". Text
        ' lacking the closing ")" is rejected with 541.
        Assert.Equal("(1,234)", BRANumberFormat.Format("-#,##0-", symbols, -1234D))
        Assert.Equal(-1234D, BRANumberFormat.Parse("-#,##0-", symbols, "(1,234)"))
        Dim ex = Assert.Throws(Of BRAIllegalArgumentException)(Sub() BRANumberFormat.Parse("-#,##0-", symbols, "(1,234"))
        Assert.Equal(541, ex.Code)
    End Sub

    <Fact>
    Public Sub PlainAffixTextIsMatchedLiterally()
        ' The backslash is plain prefix text that must appear in the input. The NC variant parses
        ' it the same way.
        Assert.Equal(1234D, BRANumberFormat.Parse("\#,##0", "\1,234"))
        Assert.Equal(1234D, BRANumberFormatNC.Parse("\#,##0", "\1,234"))
    End Sub

    <Theory>
    <InlineData("#,##0.#0")>
    <InlineData("$#,##0$")>
    Public Sub InvalidFormatPatternIsRefused(pattern As String)
        ' CheckFormat only reports False, while Format throws 540 for the same pattern.
        Assert.False(BRANumberFormat.CheckFormat(pattern))
        Dim ex = Assert.Throws(Of BRAIllegalArgumentException)(Sub() BRANumberFormat.Format(pattern, 1D))
        Assert.Equal(540, ex.Code)
    End Sub

    <Theory>
    <InlineData("12a")>
    <InlineData("1.5")>
    Public Sub NonNumberIsRefused(text As String)
        ' "1.5" fails because AMOUNT has no fraction digits.
        Assert.False(BRANumberFormat.Check(AMOUNT, text))
        Dim ex = Assert.Throws(Of BRAIllegalArgumentException)(Sub() BRANumberFormat.Parse(AMOUNT, text))
        Assert.Equal(541, ex.Code)
    End Sub

    <Fact>
    Public Sub OutOfRangeValuesAndModesAreRefused()
        ' 12345 needs five integer digits, and "#,##0" has four positions, so the code is 542. A
        ' rounding-mode value of 2 gives 545, and Nothing text gives 544.
        Assert.Equal(542, Assert.Throws(Of BRAIllegalArgumentException)(Sub() BRANumberFormat.Format("#,##0", 12345D)).Code)
        Assert.Equal(545, Assert.Throws(Of BRAIllegalArgumentException)(Sub() BRANumberFormat.Format(AMOUNT, 1D, 2)).Code)
        Assert.Equal(544, Assert.Throws(Of BRAIllegalArgumentException)(Sub() BRANumberFormat.Parse(AMOUNT, Nothing)).Code)
    End Sub

    <Fact>
    Public Sub RoundsNinePointNineFiveToOnePlaceBothWays()
        ' RoundUp goes away from zero and RoundDown toward zero for both signs. The result keeps
        ' the requested scale, so "10.0" rather than "10".
        Assert.Equal("10.0", BRANumberRound.RoundUp(9.95D, 1).ToString())
        Assert.Equal("9.9", BRANumberRound.RoundDown(9.95D, 1).ToString())
        Assert.Equal("-10.0", BRANumberRound.RoundUp(-9.95D, 1).ToString())
        Assert.Equal("-9.9", BRANumberRound.RoundDown(-9.95D, 1).ToString())
    End Sub

    <Fact>
    Public Sub HalfUpAndHalfEvenDifferAtAnEvenMidpoint()
        ' 2.45 lies midway: half up gives 2.5, while half even takes the even neighbour 2.4.
        Assert.Equal("2.5", BRANumberRound.RoundHalfUp(2.45D, 1).ToString())
        Assert.Equal("2.4", BRANumberRound.RoundHalfEven(2.45D, 1).ToString())
    End Sub

    <Fact>
    Public Sub RoundingKeepsScaleAndRefusesBadScale()
        ' Scale 3 pads 1.5 to 1.500. Scales outside 0 to 28, the range Decimal supports, are
        ' refused with 801.
        Assert.Equal("1.500", BRANumberRound.RoundUp(1.5D, 3).ToString())
        Assert.Equal(801, Assert.Throws(Of BRAIllegalArgumentException)(Sub() BRANumberRound.RoundDown(1D, -1)).Code)
        Assert.Equal(801, Assert.Throws(Of BRAIllegalArgumentException)(Sub() BRANumberRound.RoundUp(1D, 29)).Code)
    End Sub

End Class
