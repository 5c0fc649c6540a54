Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.MyNumber

' My Number check and mask, the items handed on the command line, the dependants listed for a
' return, and the small helpers around them (length units, edition information, print margins).
Public Class MyNumberTests

    ''' <summary>
    ''' Each case differs from a valid number in one way: a different final digit, one digit short,
    ''' a letter in the last place, or Nothing, which gives False rather than an exception.
    ''' </summary>
    <Theory>
    <InlineData("123456789018", True)>
    <InlineData("987654321093", True)>
    <InlineData("123456789010", False)>
    <InlineData("12345678901", False)>
    <InlineData("12345678901a", False)>
    <InlineData(Nothing, False)>
    Public Sub CheckDigitDecidesValidity(text As String, valid As Boolean)
        Assert.Equal(valid, MyNumberUtil.IsValid(text))
    End Sub

    <Fact>
    Public Sub NumberSplitsIntoGroupsAndMasksEveryDigit()
        ' Parse returns Nothing instead of throwing for a length other than twelve, as the
        ' thirteen-digit case at the end expects.
        Dim number = MyNumber.Parse("123456789018")
        Assert.True(number.ValidateCheckDigit())
        Assert.Equal(8, number.CheckDigit)
        Assert.Equal("1234-5678-9018", number.ToString("-"))
        ' The mask hides every digit but keeps the separator and the four-digit grouping.
        Assert.Equal("****-****-****", number.ToMaskedString(separator:="-"))
        Assert.Null(MyNumber.Parse("1234567890123"))
    End Sub

    <Fact>
    Public Sub CommandLineTextRoundTripsValidNumbersOnly()
        ' Only entries whose number passes the check digit survive: 2-4-123456789010 and "bad" are
        ' dropped, so writing the items back gives just the two valid entries in their original
        ' order.
        Dim items = MyNumberItems.FromCommandlineParamText("user,1,0-0-123456789018,2-3-987654321093,2-4-123456789010,bad", 2)
        Assert.Equal("0-0-123456789018,2-3-987654321093", items.ToCommandlineParamText())
        Assert.Equal("123456789018", items.Get本人マイナンバー())
        ' The test expects the 2-3 entry to be found under Kisairan.扶養控除 with index 3. A spouse
        ' with no entry gives an empty string, not Nothing.
        Assert.Equal("987654321093", items.Getマイナンバー(MyNumberItems.Kisairan.扶養控除, 3))
        Assert.Equal(String.Empty, items.Get配偶者マイナンバー())
    End Sub

    <Fact>
    Public Sub DependantsOver15WithSeparateIncomeAdjustmentAreLeftOut()
        ' GetInstance takes numbers from UserInfo.PrintMyNumberItems (see the spouse test), so it
        ' is cleared to keep numbers from another test out.
        UserInfo.PrintMyNumberItems = Nothing
        ' Both dependants have the same two flags, so only the birth date separates them. With the
        ' day-before rule, the one born 2009-01-01 reaches 16 on 2024-12-31, and the other does
        ' not.
        Dim under16 As New T213_sytkj2fysms With {.Shme_mei = "子", .Birth_date = New Date(2010, 1, 2), .Tigk_gnzi_hgito_flg = True, .Chsi_kjo_flg = False}
        Dim turned16 As New T213_sytkj2fysms With {.Shme_mei = "兄", .Birth_date = New Date(2009, 1, 1), .Tigk_gnzi_hgito_flg = True, .Chsi_kjo_flg = False}
        Dim items = MyNumberItems.GetInstance(2024, New T200_snkb1 With {.Shme_mei = "本人"}, Nothing, Nothing,
                                              New List(Of T213_sytkj2fysms) From {under16, turned16},
                                              New T204_sytkj2 With {.Nencho_tekiyou_bunrui_kojo_gokei = 0D}, Nothing)
        ' The list starts with the taxpayer. Only the younger dependant follows, because the one
        ' who reached 16 is left out.
        Assert.Equal({"本人", "子"}, items.GetItemsFor全件一覧表示().Select(Function(i) i.氏名))
        ' True because the remaining dependant has no number yet.
        Assert.True(items.ContainsEmptyMyNumber(MyNumberItems.Kisairan.扶養控除))
    End Sub

    <Fact>
    Public Sub SpouseAndRetirementRelativeOfAnotherNameDoNotTakeTheEarlierNumbers()
        UserInfo.PrintMyNumberItems = Nothing
        ' The earlier list has a spouse and a retirement-income relative under other names. Every
        ' entry after the first is given a valid number.
        Dim old = MyNumberItems.GetInstance(2024, Nothing, New T201_snkb2 With {.Higush_shme_mei = "花子", .Higush_jumnze_other_chosei_flg = False,
                                                                               .Tishkshtk_ar_shnzk_shmi = "一郎"}, Nothing, Nothing, Nothing, Nothing)
        For Each item In old.GetItemsFor全件一覧表示().Skip(1)
            item.マイナンバー = "123456789018"
        Next
        ' Set as the earlier list so GetInstance could copy from it. The differing names must stop
        ' that, and the value is cleared again afterwards.
        UserInfo.PrintMyNumberItems = old
        Dim items = MyNumberItems.GetInstance(2024, Nothing, New T201_snkb2 With {.Higush_shme_mei = "良子", .Higush_jumnze_other_chosei_flg = False,
                                                                                 .Tishkshtk_ar_shnzk_shmi = "二郎"}, Nothing, Nothing, Nothing, Nothing)
        UserInfo.PrintMyNumberItems = Nothing
        Assert.Equal({"", ""}, {items.Get配偶者マイナンバー(), items.Get退職所得親族マイナンバー()})
    End Sub

    <Fact>
    Public Sub AgeCountsUpOnTheDayBeforeTheBirthday()
        ' Born 2002-01-01, the person turns 23 on 2024-12-31 and is no longer under 23. Born a day
        ' later, they turn 23 only on 2025-01-01.
        Assert.True(New Age(New Date(2002, 1, 2)).IsUnder23(2024))
        Assert.False(New Age(New Date(2002, 1, 1)).IsUnder23(2024))
    End Sub

    <Fact>
    Public Sub LengthUnitsConvertBetweenMillimetresDipsTwipsAndHundredthInches()
        ' 25.4 mm is one inch: 96 DIPs, 1440 twips or 100 hundredths of an inch.
        Assert.Equal(96.0, LengthUtils.ConvertMillimetersToDIPs(25.4), 6)
        Assert.Equal(1440.0, LengthUtils.ConvertMillimetersToTwips(25.4), 6)
        Assert.Equal(25.4, LengthUtils.ConvertTwipsToMillimeters(1440), 6)
        Assert.Equal(100.0, LengthUtils.ConvertMillimetersToCentiInch(25.4), 6)
    End Sub

    <Fact>
    Public Sub EditionIsTheProductWithItsTitleAndVersion()
        Assert.Same(PackageEnv.ProductEdition, PackageEnv.CurrentEdition)
        Assert.Equal("25.A0.01.001", PackageEnv.CurrentEdition.BuildVersion)
        Assert.Equal(PackageEnv.ProductEdition.Title, Cylelix.BRA.Common.Player.BRACommonPlayer.GetFormText())
        Assert.Equal(2024, PackageEnv.PreviousPackageYearNumber)
    End Sub

End Class

' Print margins kept as XML under the user's SYS\CONF folder; last year's file is carried over.
Public Class MarginSettingTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own folder, so margin files never pass from one test to another.
    ''' </summary>
    Private ReadOnly _dir As String = Path.Combine(Path.GetTempPath(), "MarginSettingTests" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(_dir, "now", "SYS", "CONF"))
        Directory.CreateDirectory(Path.Combine(_dir, "old", "SYS", "CONF"))
        ' UserDirPath is this year's user folder and KnUserDirPath last year's. GetMarginSetting
        ' falls back to the second.
        UserInfo.UserDirPath = Path.Combine(_dir, "now")
        UserInfo.KnUserDirPath = Path.Combine(_dir, "old")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(_dir, True)
    End Sub

    <Fact>
    Public Sub SavedMarginsReadBackAndLastYearsFileIsCarriedOverUntilThen()
        ' With no file in either folder, the defaults are returned, so the top margin is 0.
        Assert.Equal(0D, BRAMarginSetting.GetMarginSetting().LAB01MarginTop)
        BRAMarginSetting.SetMarginSetting(New MarginSettings With {.LAB01MarginTop = 1.5D, .OCRPrintType = "A"})
        ' Moving this year's file under last year's name leaves only the previous year's file,
        ' which imitates a new year's first run.
        File.Move(Path.Combine(_dir, "now", "SYS", "CONF", "marginsetting_2025.xml"),
                  Path.Combine(_dir, "old", "SYS", "CONF", "marginsetting_2024.xml"))
        Dim carried = BRAMarginSetting.GetMarginSetting()
        Assert.Equal(1.5D, carried.LAB01MarginTop)
        carried.LAB01MarginTop = 2D
        ' Saving writes this year's file. Later reads take it, and OCRPrintType from the
        ' carried-over file is still there.
        BRAMarginSetting.SetMarginSetting(carried)
        Assert.Equal(2D, BRAMarginSetting.GetMarginSetting().LAB01MarginTop)
        Assert.Equal("A", BRAMarginSetting.GetMarginSetting().OCRPrintType)
    End Sub

End Class

