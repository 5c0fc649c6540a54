Imports Cylelix.BRA.BRABox.Util

' 010 BRAStringUtil: trimming and character classes.
Public Class StringUtilTests

    <Fact>
    Public Sub TrimRemovesFullWidthAndHalfWidthSpaces()
        Assert.Equal("青色 申告", BRAStringUtil.Trim("　 青色 申告 　"))
        Assert.Equal("青色　", BRAStringUtil.TrimLeft("　 青色　"))
        Assert.Equal("　青色", BRAStringUtil.TrimRight("　青色 　"))
    End Sub

    <Fact>
    Public Sub HalfWidthCheckSeesFullWidthCharacters()
        Assert.True(BRAStringUtil.IsHalfWidthCharacter("ABC123ｶﾅ"))
        Assert.False(BRAStringUtil.IsHalfWidthCharacter("ABC１２３"))
    End Sub

End Class
