Imports Cylelix.BRA.BRABox.Common
Imports Cylelix.BRA.BRABox.Util

' 005 BRAString: full-width / half-width conversions as 007 and 011 run them on names and addresses.
Public Class StringConversionTests

    <Fact>
    Public Sub ZenkakuToHankakuConvertsAlphanumericsSymbolsAndKana()
        Dim s As New BRAString("ＡＢＣ１２３（カナ）")
        ' The return value counts converted characters: all ten here, the full-width parentheses
        ' and katakana included.
        Assert.Equal(10, s.ConvertZenkakuToHankaku())
        Assert.Equal("ABC123(ｶﾅ)", s.ToString())
    End Sub

    <Fact>
    Public Sub KatakanaHankakuToZenkakuJoinsSoundMarks()
        Dim s As New BRAString("ｶﾀｶﾅ")
        Assert.Equal(4, s.ConvertKatakanaHankakuToZenkaku())
        Assert.Equal("カタカナ", s.ToString())

        Dim voiced As New BRAString("ｶﾞｯｺｳ ﾎﾟｲﾝﾄA")
        ' 10 counts the input characters consumed: eight kana plus the two sound marks merged into
        ' ガ and ポ, while the space and A stay unchanged and uncounted.
        Assert.Equal(10, voiced.ConvertKatakanaHankakuToZenkaku())
        Assert.Equal("ガッコウ ポイントA", voiced.ToString())
    End Sub

    <Fact>
    Public Sub HankakuToZenkakuConvertsEveryKind()
        Dim s As New BRAString("Ab1-(ﾊﾞｽ)ｰ")
        ' Ten input characters give nine output ones, since ﾊ and its sound mark become the single
        ' バ, yet the count is still 10.
        Assert.Equal(10, s.ConvertHankakuToZenkaku())
        Assert.Equal("Ａｂ１－（バス）ー", s.ToString())
    End Sub

    <Fact>
    Public Sub JapaneseSymbolsConvertBothWays()
        ' “ and ” are written with ChrW: VB reads them as quote marks inside a literal.
        Dim toHan As New BRAString("［￥１００］「。、」‘’" & ChrW(&H201C) & ChrW(&H201D))
        toHan.ConvertZenkakuToHankaku()
        ' Both curly double quotes collapse to one straight quote, so converting back below yields
        ' ” only; ￥ and the backslash map to each other.
        Assert.Equal("[\100]｢｡､｣`'""""", toHan.ToString())

        Dim toZen As New BRAString("""'`[\]｢｡､｣")
        toZen.ConvertHankakuToZenkaku()
        Assert.Equal(ChrW(&H201D) & "’‘［￥］「。、」", toZen.ToString())
    End Sub

    <Fact>
    Public Sub HankakuKatakanaToHiraganaAndAlphabetOnly()
        Dim kana As New BRAString("ｶﾞｯｺｳﾎﾟ")
        ' Seven half-width characters yield five hiragana, and the count includes both sound
        ' marks.
        Assert.Equal(7, kana.ConvertHankakuKatakanaToHiragana())
        Assert.Equal("がっこうぽ", kana.ToString())

        Dim alpha As New BRAString("ＡＢＣ１")
        ' Only letters change, so the full-width digit １ stays and is not counted.
        Assert.Equal(3, alpha.ConvertAlphabetZenkakuToHankaku())
        Assert.Equal("ABC１", alpha.ToString())
    End Sub

    <Fact>
    Public Sub NothingIsRefused()
        Assert.Equal(442, Assert.Throws(Of BRAIllegalArgumentException)(Function() New BRAString(Nothing)).Code)
    End Sub

End Class
