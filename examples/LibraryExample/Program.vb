Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Player
Imports Cylelix.BRA.Common.Player.BaseForm

' Library example: the account lookup dialog of 006 on sample accounts, then a business screen with
' its function-key buttons (F5 shows the loading overlay, Esc closes). Picks and presses are printed.
Module Program

    ''' <summary>
    ''' Builds one sample account row. Every row shares Kmk_main_cd "1", and umu is nullable so a
    ''' row can leave Hj_kmk_umu_kbn unset.
    ''' </summary>
    Private Function Account(cd As String, hj As String, subCd As String, name As String, kana As String, roman As String, umu As Byte?) As T002_knjkmk
        Return New T002_knjkmk With {.Kmk_main_cd = "1", .Kmk_cd = cd, .Hj_kmk_cd = hj, .Kmk_sub_cd = subCd, .Kmk_mei = name,
                                     .Kwd_kana_mei = kana, .Kwd_roman_mei = roman, .Hj_kmk_umu_kbn = umu}
    End Function

    Sub Main()
        ' Blank codes are three spaces, not empty strings. Two rows share Kmk_cd "113", one of
        ' them with Hj_kmk_cd "001", and the "112" row passes Nothing for umu.
        Dim accounts As New List(Of T002_knjkmk) From {
            Account("100", "   ", "   ", "資産", "ｼｻﾝ", "sisan", 0),
            Account("111", "   ", "001", "現金", "ｹﾞﾝｷﾝ", "genkin", 0),
            Account("112", "   ", "002", "普通預金", "ﾌﾂｳﾖｷﾝ", "futuuyokin", Nothing),
            Account("113", "   ", "003", "売掛金", "ｳﾘｶｹｷﾝ", "urikakekin", 1),
            Account("113", "001", "003", "青色商店", "ｱｵｲﾛｼｮｳﾃﾝ", "aoiro", 0),
            Account("114", "   ", "004", "売上高", "ｳﾘｱｹﾞﾀﾞｶ", "uriagedaka", 0)}

        Using lookup As New KeyWordKmkDialogForm With {.KnjKmkList = accounts, .InputValue = ""}
            lookup.ShowDialog()
            ' This is read after ShowDialog returns, and Nothing is reported as a cancelled
            ' lookup.
            Dim picked = lookup.SelectedKnjKmkInfo
            Console.WriteLine(If(picked Is Nothing, "lookup: cancelled",
                                 "lookup: " & picked.KnjKmkCd & " " & picked.KnjKmkMei & " " & picked.HjkmkCd & " " & picked.HjkmkMei))
        End Using

        ' The header values and the code rows are handed to the shared player before any screen is
        ' constructed.
        BusinessCommonPLayer.SetKhnjhViewArea(
            New T000_khnjh With {.Jgynusi_mei = "青色太郎", .Gysh_kbn = 1, .Kaik_nend = 2025, .Jgysho_mei = "青色商店", .Tndshhiz_flg = True, .Tndshhiz_kbn = 1},
            New List(Of T006_cd) From {New T006_cd With {.Code_kbn = "001", .Hj_jun_no = 1, .In_cd = "1    ", .Out_cd = "01"}})

        Dim screen As New BRABusinessBaseForm()
        screen.LblTitle.Text = "ライブラリの例"
        ' The fourteen names go by position: indexes 0 to 11 are F1 to F12, 12 is Ctrl+Enter and
        ' 13 is Esc, which is how the handlers below index them.
        Dim names = {"ヘルプ", "", "", "", "読込", "", "", "", "", "", "", "印刷", "確定", "閉じる"}
        screen.SetBtnNameList(names)
        AddHandler screen.ClickBtnF1, Sub(s, e) Console.WriteLine("pressed: F1 " & names(0))
        AddHandler screen.ClickBtnF12, Sub(s, e) Console.WriteLine("pressed: F12 " & names(11))
        AddHandler screen.ClickBtnEnter, Sub(s, e) Console.WriteLine("pressed: Ctrl+Enter " & names(12))
        AddHandler screen.ClickBtnF5,
            Sub(s, e)
                Console.WriteLine("pressed: F5 " & names(4))
                screen.showLoadingScreen()
                ' The handler runs on the UI thread. This two-second wait therefore pumps messages
                ' with DoEvents so the overlay can paint, and it sleeps 20 ms on each pass instead
                ' of spinning.
                Dim watch = Diagnostics.Stopwatch.StartNew()
                While watch.ElapsedMilliseconds < 2000
                    Application.DoEvents()
                    Threading.Thread.Sleep(20)
                End While
                screen.closeLoadingScreen()
            End Sub
        AddHandler screen.ClickBtnEsc,
            Sub(s, e)
                Console.WriteLine("pressed: Esc " & names(13))
                ' Closing the screen ends Application.Run below, so Main returns.
                screen.Close()
            End Sub
        Application.Run(screen)
    End Sub

End Module
