Imports Cylelix.BRA.BRABox.Util

' 010 BRAStringUtil: trimming and character classes.
Public Class StringUtilTests

    <Fact>
    Public Sub TrimRemovesFullWidthAndHalfWidthSpaces()
        ' Both the full-width and the ASCII space are stripped at the ends, while the space
        ' between words is kept.
        Assert.Equal("青色 申告", BRAStringUtil.Trim("　 青色 申告 　"))
        Assert.Equal("青色　", BRAStringUtil.TrimLeft("　 青色　"))
        Assert.Equal("　青色", BRAStringUtil.TrimRight("　青色 　"))
    End Sub

    <Fact>
    Public Sub HalfWidthCheckSeesFullWidthCharacters()
        ' Half-width katakana pass the check, and full-width digits make it fail.
        Assert.True(BRAStringUtil.IsHalfWidthCharacter("ABC123ｶﾅ"))
        Assert.False(BRAStringUtil.IsHalfWidthCharacter("ABC１２３"))
    End Sub

    <Theory>
    <InlineData("漢字", BRAStringUtil.F_KJGJ, True)>
    <InlineData("漢字a", BRAStringUtil.F_KJGJ, False)>
    <InlineData("漢字ab", BRAStringUtil.F_KJGJ Or BRAStringUtil.H_ALP, True)>
    <InlineData("ＡＢ12", BRAStringUtil.F_ALP Or BRAStringUtil.F_NUM, False)>
    <InlineData("ｱｲｳ", BRAStringUtil.H_KTKN Or &H400, False)>
    Public Sub ConsistAcceptsOnlyTheChosenKinds(text As String, kind As Integer, expected As Boolean)
        ' Consist needs every character within the chosen kinds: the half-width a fails F_KJGJ
        ' alone until H_ALP is added, and the half-width digits fail F_ALP Or F_NUM.
        Assert.Equal(expected, BRAStringUtil.Consist(text, kind))
    End Sub

    <Theory>
    <InlineData("山田 太郎", BRAStringUtil.F_KJGJ, True)>
    <InlineData("やまだ たろう", BRAStringUtil.F_KJGJ, False)>
    <InlineData("やまだ たろう", BRAStringUtil.F_KJGJ Or BRAStringUtil.H_SPACE, True)>
    Public Sub ContainFindsAnyCharacterOfTheChosenKinds(text As String, kind As Integer, expected As Boolean)
        ' Contain needs only one matching character, so the hiragana text matches once H_SPACE
        ' lets its half-width space count.
        Assert.Equal(expected, BRAStringUtil.Contain(text, kind))
    End Sub

End Class
