Imports System.Reflection
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean
Imports Cylelix.BRA.Common.Player
Imports Cylelix.BRA.Common.Player.BaseForm
Imports Cylelix.BRA.Common.Player.UserContorl
Imports GrapeCity.Win.MultiRow

' 006 dialogs, base forms, controls and grid helpers, driven the way a user drives them: keys go
' through the form's own key handling, clicks through the controls. Run under Xvfb.
<Collection("WinForms")>
Public Class FormsTests

    ''' <summary>
    ''' Several DoEvents rounds let messages posted while earlier ones were handled, such as Load
    ''' and focus changes, run before the test goes on.
    ''' </summary>
    Private Shared Sub Pump()
        For i = 1 To 5
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>
    ''' OnKeyDown is protected, so it is called through reflection; the form's own KeyDown handling
    ''' then sees the key as if typed, and the queue is drained afterwards.
    ''' </summary>
    Private Shared Sub Press(target As Control, key As Keys)
        Dim onKeyDown = GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance)
        onKeyDown.Invoke(target, New Object() {New KeyEventArgs(key)})
        Pump()
    End Sub

    Private Shared Function Find(Of T As Control)(parent As Control, name As String) As T
        ' Controls.Find searches all descendants; Single fails the test when the name is missing
        ' or matches more than one control.
        Return DirectCast(parent.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>
    ''' umu is nullable so a row can carry NULL in Hj_kmk_umu_kbn, as the deposit sample does.
    ''' </summary>
    Private Shared Function Account(main As String, cd As String, hj As String, subCd As String, name As String,
                                    kana As String, roman As String, umu As Byte?) As T002_knjkmk
        Return New T002_knjkmk With {.Kmk_main_cd = main, .Kmk_cd = cd, .Hj_kmk_cd = hj, .Kmk_sub_cd = subCd,
            .Kmk_mei = name, .Kwd_kana_mei = kana, .Kwd_roman_mei = roman, .Hj_kmk_umu_kbn = umu}
    End Function

    ''' <summary>A heading, cash, a deposit with no sub-account flag (NULL), receivables with one sub-account.</summary>
    Private Shared Function SampleAccounts() As List(Of T002_knjkmk)
        ' Three spaces mark an empty code; only 113 has umu 1, and the last row is its sub-account
        ' 001 under the same Kmk_cd.
        Return New List(Of T002_knjkmk) From {
            Account("1", "100", "   ", "   ", "資産", "ｼｻﾝ", "sisan", 0),
            Account("1", "111", "   ", "001", "現金", "ｹﾞﾝｷﾝ", "genkin", 0),
            Account("1", "112", "   ", "002", "普通預金", "ﾌﾂｳﾖｷﾝ", "futuuyokin", Nothing),
            Account("1", "113", "   ", "003", "売掛金", "ｳﾘｶｹｷﾝ", "urikakekin", 1),
            Account("1", "113", "001", "003", "山田商店", "ﾔﾏﾀﾞｼｮｳﾃﾝ", "yamada", 0)}
    End Function

    Private Shared Function OpenLookup(keyword As String) As KeyWordKmkDialogForm
        ' The list and keyword are set before Show, so the grid is already filtered when the
        ' dialog appears, which the yamada test relies on.
        Dim dialog As New KeyWordKmkDialogForm With {.KnjKmkList = SampleAccounts(), .InputValue = keyword}
        dialog.Show()
        Pump()
        Return dialog
    End Function

    Private Shared Function GridCaptions(dialog As Form) As List(Of String)
        ' Column 0 holds the caption each row shows, and that caption is what the assertions
        ' compare.
        Return Find(Of DataGridView)(dialog, "DgvKmk").Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)).ToList()
    End Function

    <Fact>
    Public Sub KeywordLookupFiltersByKanaAndEnterReturnsTheAccount()
        Dim dialog = OpenLookup("")
        ' Hiragana typed into the box matches the half-width kana keyword ｹﾞﾝｷﾝ, and only that
        ' account remains.
        Find(Of TextBox)(dialog, "TxtKmk").Text = "げん"
        Pump()
        Assert.Equal({"　111 現金"}, GridCaptions(dialog))
        Press(dialog, Keys.Enter)
        Assert.False(dialog.Visible)
        Assert.Equal("111", dialog.SelectedKnjKmkInfo.KnjKmkCd)
        Assert.Equal("現金", dialog.SelectedKnjKmkInfo.KnjKmkMei)
        ' The three-space hj code of an account without a sub-account comes back as an empty
        ' string.
        Assert.Equal(String.Empty, dialog.SelectedKnjKmkInfo.HjkmkCd)
    End Sub

    <Fact>
    Public Sub KeywordLookupListsAccountsWithoutSubAccountFlagAndHidesParentsOfSubAccounts()
        Dim dialog = OpenLookup("")
        ' The heading shows in brackets and 112 with a NULL flag stays; 113, flagged as having a
        ' sub-account, appears only through its sub-account row, which carries both codes and
        ' names.
        Assert.Equal({"　【資産】", "　111 現金", "　112 普通預金", "　113 売掛金 001 山田商店"}, GridCaptions(dialog))
        dialog.Close()
    End Sub

    <Fact>
    Public Sub KeywordLookupDoubleClickReturnsSubAccountWithItsParent()
        Dim dialog = OpenLookup("yamada")
        Dim grid = Find(Of DataGridView)(dialog, "DgvKmk")
        ' Row 0 is made current before the double click is raised, as a real click would first
        ' select it.
        grid.CurrentCell = grid.Rows(0).Cells(0)
        Dim onDoubleClick = GetType(DataGridView).GetMethod("OnCellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance)
        onDoubleClick.Invoke(grid, New Object() {New DataGridViewCellEventArgs(0, 0)})
        Pump()
        ' Picking a sub-account fills both the parent's code and name and the sub-account's own.
        Assert.Equal({"113", "売掛金", "001", "山田商店"},
                     {dialog.SelectedKnjKmkInfo.KnjKmkCd, dialog.SelectedKnjKmkInfo.KnjKmkMei,
                      dialog.SelectedKnjKmkInfo.HjkmkCd, dialog.SelectedKnjKmkInfo.HjkmkMei})
    End Sub

    <Fact>
    Public Sub KeywordLookupHeadingIsNotSelectableAndEscapeReturnsNothing()
        ' ｼｻﾝ is the heading's kana, so row 0 is the heading.
        Dim dialog = OpenLookup("ｼｻﾝ")
        Dim grid = Find(Of DataGridView)(dialog, "DgvKmk")
        grid.CurrentCell = grid.Rows(0).Cells(0)
        Dim onCellClick = GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance)
        onCellClick.Invoke(grid, New Object() {New DataGridViewCellEventArgs(0, 0)})
        ' Enter on a heading leaves the dialog open; Escape then hides it with no selection.
        Press(dialog, Keys.Enter)
        Assert.True(dialog.Visible)
        Press(dialog, Keys.Escape)
        Assert.False(dialog.Visible)
        Assert.Null(dialog.SelectedKnjKmkInfo)
    End Sub

    <Fact>
    Public Sub KeywordLookupEnterInTheBoxTakesTheTopRowAfterMovingDown()
        ' genkin matches both roman keywords, 111 first and 115 second.
        Dim dialog As New KeyWordKmkDialogForm With {.InputValue = "genkin", .KnjKmkList = New List(Of T002_knjkmk) From {
            Account("1", "111", "   ", "001", "現金", "ｹﾞﾝｷﾝ", "genkin", 0),
            Account("1", "115", "   ", "005", "現金過不足", "ｹﾞﾝｷﾝｶﾌﾞｿｸ", "genkinkabusoku", 0)}}
        dialog.Show()
        Pump()
        Dim grid = Find(Of DataGridView)(dialog, "DgvKmk")
        grid.CurrentCell = grid.Rows(1).Cells(0)
        dialog.ActiveControl = Find(Of TextBox)(dialog, "TxtKmk")
        ' With the text box active, Enter takes row 0 even though row 1 is current in the grid.
        Press(dialog, Keys.Enter)
        Assert.False(dialog.Visible)
        Assert.Equal("111", dialog.SelectedKnjKmkInfo.KnjKmkCd)
    End Sub

    Private Shared Function SampleKhnjh() As T000_khnjh
        Return New T000_khnjh With {.Jgynusi_mei = "青色太郎", .Gysh_kbn = 1, .Kaik_nend = 2025, .Jgysho_mei = "青色商店",
                                    .Tndshhiz_flg = True, .Tndshhiz_kbn = 1}
    End Function

    Private Shared Function SampleCodes() As List(Of T006_cd)
        ' Its Out_cd 01 is what the form's upper label shows in parentheses.
        Return New List(Of T006_cd) From {New T006_cd With {.Code_kbn = "001", .Hj_jun_no = 1, .In_cd = "1    ", .Out_cd = "01"}}
    End Function

    <Fact>
    Public Sub BusinessFormShowsUserLinesAndRaisesFunctionEventsFromKeysAndMouse()
        ' The header values are supplied before the form is created; after Show the two labels
        ' carry them.
        BusinessCommonPLayer.SetKhnjhViewArea(SampleKhnjh(), SampleCodes())
        Dim form As New BRABusinessBaseForm()
        ' Fourteen captions, one per function button; position 4 is the F5 button, which
        ' SetButtonEnabled turns off below.
        form.SetBtnNameList({"ヘルプ", "", "", "", "検索", "", "", "", "", "", "", "", "確定", "閉じる"})
        Dim raised As New List(Of String)
        AddHandler form.ClickBtnF5, Sub(s, e) raised.Add("F5")
        AddHandler form.ClickBtnEsc, Sub(s, e) raised.Add("Esc")
        AddHandler form.ClickBtnEnter, Sub(s, e) raised.Add("Enter")
        form.Show()
        Pump()
        Assert.Equal("青色太郎 (01 ) 会計年:2025", form.LblKhJhU.Text)
        Assert.Equal("青色商店 / 一般課税", form.LblKhJhD.Text)
        Press(form, Keys.F5)
        Press(form, Keys.Control Or Keys.Enter)
        ' Clicking the label inside BtnEsc raises ClickBtnEsc, as a mouse click on the button's
        ' text would.
        Find(Of Label)(form.BtnEsc, "LblBottom").GetType().GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance) _
            .Invoke(Find(Of Label)(form.BtnEsc, "LblBottom"), New Object() {EventArgs.Empty})
        form.SetButtonEnabled({4}, {False})
        Press(form, Keys.F5)
        ' Ctrl+Enter raised Enter, and the F5 press after disabling raised nothing.
        Assert.Equal({"F5", "Enter", "Esc"}, raised)
        form.Close()
    End Sub

    <Fact>
    Public Sub ReportFormRaisesFunctionEventsFromKeysOnlyForPlainKeys()
        Dim form As New BRATyohyoBaseForm()
        Dim raised As New List(Of String)
        AddHandler form.ClickBtnF1, Sub(s, e) raised.Add("F1")
        AddHandler form.ClickBtnF12, Sub(s, e) raised.Add("F12")
        form.Show()
        Pump()
        Press(form, Keys.F12)
        ' A modified key such as Shift+F1 raises no event on this form.
        Press(form, Keys.Shift Or Keys.F1)
        Assert.Equal({"F12"}, raised)
        form.Close()
    End Sub

    <Fact>
    Public Sub BaseFormClicksTheButtonOfTheFunctionKeyAndContextMenuMirrorsButtons()
        Dim form As New BRABaseForm()
        Dim search As New BRAButton With {.Name = "BtnF4", .Caption = "検索", .ShortcutKey = BRAReSizeButton.ShortcutKeyEnum.F4}
        Dim print As New BRAReSizeButton With {.Name = "BtnF2", .Caption = "印刷", .ShortcutKey = BRAReSizeButton.ShortcutKeyEnum.F2}
        Dim close As New BRAButton With {.Name = "BtnEsc", .Caption = "閉じる", .ShortcutKey = BRAReSizeButton.ShortcutKeyEnum.Escape}
        Dim panel As New Panel()
        ' Two buttons sit in a panel, showing that the key lookup reaches nested controls.
        panel.Controls.AddRange({search, print})
        form.Controls.AddRange({panel, close})
        Dim clicks As New List(Of String)
        For Each b In {search, print, close}
            ' The caption is copied per iteration so each handler records its own button.
            Dim caption = b.Caption
            AddHandler b.Click, Sub(s, e) clicks.Add(caption)
        Next
        form.Show()
        Pump()
        Press(form, Keys.F4)
        Press(form, Keys.Escape)
        print.Enabled = False
        ' A disabled button is not clicked by its key.
        Press(form, Keys.F2)
        Assert.Equal({"検索", "閉じる"}, clicks)
        print.Enabled = True
        Dim menu = BRACommonPlayer.GetContextMenu(form)
        ' The menu lists the F2 and F4 buttons, ordered by key and captioned with the key, two
        ' spaces and the text, but not the Escape button.
        Assert.Equal({"F2  印刷", "F4  検索"}, menu.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text))
        ' Item 0 is F2, so clicking it clicks 印刷 even though it was re-enabled only after the key
        ' test.
        menu.Items(0).PerformClick()
        Assert.Equal({"検索", "閉じる", "印刷"}, clicks)
        form.Close()
    End Sub

    <Fact>
    Public Sub ReSizeButtonKeepsCaptionAndMapsItsShortcutKey()
        ' A long caption is kept whole rather than shortened to fit.
        Dim button As New BRAButton With {.Caption = "とても長いボタンの名前", .ShortcutKey = BRAReSizeButton.ShortcutKeyEnum.CtrlEnter}
        Assert.Equal("とても長いボタンの名前", button.Caption)
        Assert.Equal(Keys.Control Or Keys.Enter, button.ShortcutKeyData)
    End Sub

    <Fact>
    Public Sub EnterMovesToTheNextBoxAndIsNotTypedIntoSingleLineBoxes()
        Dim form As New BRABusinessBaseForm()
        Dim single1 As New TextBox With {.Name = "A", .TabIndex = 0}
        Dim multi As New TextBox With {.Name = "B", .Multiline = True, .TabIndex = 1}
        form.Controls.Add(single1)
        form.Controls.Add(multi)
        form.Show()
        Pump()
        form.ActiveControl = single1
        ' Enter in single-line A moves focus to B, the next TabIndex.
        Press(form, Keys.Enter)
        Assert.Same(multi, form.ActiveControl)
        Dim onKeyPress = GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim singleEnter As New KeyPressEventArgs(ControlChars.Cr)
        Dim multiEnter As New KeyPressEventArgs(ControlChars.Cr)
        ' KeyPress for Cr is marked handled in the single-line box, so Enter never arrives there
        ' as a character, but it is left alone in the multi-line box so a new line can be typed.
        onKeyPress.Invoke(single1, New Object() {singleEnter})
        onKeyPress.Invoke(multi, New Object() {multiEnter})
        Assert.True(singleEnter.Handled)
        Assert.False(multiEnter.Handled)
        form.Close()
    End Sub

    <Fact>
    Public Sub TextBoxImeSwitchesBetweenAlphaAndHiraganaAfterFocus()
        Dim box As New BRATextBox()
        ' Gaining focus sets Alpha; each ChangeImeMode call then toggles between Alpha and
        ' Hiragana.
        GetType(Control).GetMethod("OnGotFocus", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, New Object() {EventArgs.Empty})
        Assert.Equal(ImeMode.Alpha, box.ImeMode)
        box.ChangeImeMode()
        Assert.Equal(ImeMode.Hiragana, box.ImeMode)
        box.ChangeImeMode()
        Assert.Equal(ImeMode.Alpha, box.ImeMode)
    End Sub

    <Fact>
    Public Sub RowEditRaisesTheOptionTypedByNumber()
        Dim form As New Form()
        Dim rowEdit As New RowEdit With {.RowEditOptionsList = {BRACommonConst.RowEditOptions.ROWDEL, BRACommonConst.RowEditOptions.ROWINSERT},
                                         .RowEditEnabledList = {True, True}}
        form.Controls.Add(rowEdit)
        Dim edits As New List(Of String)
        AddHandler rowEdit.EditRow, Sub(o) edits.Add(o)
        form.Show()
        Pump()
        Find(Of TextBox)(rowEdit, "TxtNo_RowEdit").Text = "2"
        Dim msg As New Message()
        Dim processCmdKey = GetType(RowEdit).GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' ProcessCmdKey is protected and reads the key from keyData, so an empty Message suffices;
        ' the typed number 2 picks the second option, and EditRow receives its caption 行挿入 before
        ' the panel hides.
        processCmdKey.Invoke(rowEdit, New Object() {msg, Keys.Enter})
        Assert.Equal({"行挿入"}, edits)
        Assert.False(rowEdit.Visible)
        form.Close()
    End Sub

    <Fact>
    Public Sub RowEditArrowsSkipTheSlotsWithoutAnOption()
        Dim form As New Form()
        Dim rowEdit As New RowEdit With {.RowEditOptionsList = {BRACommonConst.RowEditOptions.ROWDEL, BRACommonConst.RowEditOptions.ROWINSERT}}
        form.Controls.Add(rowEdit)
        form.Show()
        Pump()
        Dim processCmdKey = GetType(RowEdit).GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' Right moves between slots and passes over those with no option; after two presses the
        ' box reads 09.
        processCmdKey.Invoke(rowEdit, New Object() {New Message(), Keys.Right})
        processCmdKey.Invoke(rowEdit, New Object() {New Message(), Keys.Right})
        Assert.Equal("09", Find(Of TextBox)(rowEdit, "TxtNo_RowEdit").Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub RowEditCloseItemByNumberHidesThePanelInContinuousPaste()
        Dim form As New Form()
        Dim rowEdit As New RowEdit With {.RowEditOptionsList = {BRACommonConst.RowEditOptions.ROWPASTE},
                                         .RowEditEnabledList = {True}, .RenzokuHaritukeKbn = True}
        form.Controls.Add(rowEdit)
        form.Show()
        Pump()
        ' In continuous paste mode, typing 9 closes the panel although only one option is listed.
        Find(Of TextBox)(rowEdit, "TxtNo_RowEdit").Text = "9"
        Dim processCmdKey = GetType(RowEdit).GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance)
        processCmdKey.Invoke(rowEdit, New Object() {New Message(), Keys.Enter})
        Assert.False(rowEdit.Visible)
        form.Close()
    End Sub

    <Fact>
    Public Sub FunctionButtonBehaviorClicksButtonOfExactKey()
        Dim form As New Form()
        Dim button As New BRAReSizeButton With {.ShortcutKey = BRAReSizeButton.ShortcutKeyEnum.F3}
        form.Controls.Add(button)
        Dim clicks = 0
        AddHandler button.Click, Sub(s, e) clicks += 1
        ' The behavior handles keys only while it exists: inside the Using, F3 clicks and Shift+F3
        ' does not; after Dispose, F3 clicks nothing, so the count is 1.
        Using behavior As New Cylelix.BRA.Common.Forms.FunctionButtonAvailableBehavior(form, True)
            Press(form, Keys.F3)
            Press(form, Keys.Shift Or Keys.F3)
        End Using
        Press(form, Keys.F3)
        Assert.Equal(1, clicks)
    End Sub

    <Fact>
    Public Sub NextOnEnterBehaviorMovesBackOnShiftEnter()
        Dim form As New Form()
        Dim first As New TextBox With {.TabIndex = 0}
        Dim second As New TextBox With {.TabIndex = 1}
        form.Controls.AddRange({first, second})
        ' Shift+Enter moves focus to the previous TabIndex while the behavior is active.
        Using behavior As New Cylelix.BRA.Common.Forms.NextOnEnterKeyDownBehavior(form, True)
            form.Show()
            Pump()
            form.ActiveControl = second
            Press(form, Keys.Shift Or Keys.Enter)
            Assert.Same(first, form.ActiveControl)
        End Using
        form.Close()
    End Sub

    <Fact>
    Public Sub LoadingOverlaysShowOverTheirFormAndCloseAgainAndAgain()
        Dim form As New Form With {.ClientSize = New Size(600, 400)}
        form.Show()
        Pump()
        Dim manager As New LoadingProgressScreenManager(form)
        ' Two passes show the overlay can be shown again after it was closed.
        For i = 1 To 2
            manager.ShowLoadingScreen("変換中", Nothing, "件数", ContentAlignment.MiddleRight)
            manager.sendLoadingProgressBar(40)
            ' The overlay runs on a worker thread, so it is found by polling the open forms rather
            ' than being returned by the manager.
            Dim overlay = WaitForOpenForm("LoadingProgressForm")
            Assert.Equal(40, Find(Of ProgressBar)(overlay, "ProgressBar1").Value)
            ' The owner form is disabled while the overlay shows and enabled again by
            ' CloseLoadingScreen.
            Assert.False(form.Enabled)
            ' Under Mono the form is visible before its Load sets the message; wait for Load.
            Dim label1 = Find(Of Label)(overlay, "Label1")
            Dim watch = Diagnostics.Stopwatch.StartNew()
            While label1.Text <> "変換中" AndAlso watch.ElapsedMilliseconds < 5000
                Pump()
            End While
            Assert.Equal("変換中", label1.Text)
            ' The alignment passed to ShowLoadingScreen reaches TxContents only; Label1 stays
            ' centred.
            Assert.Equal(ContentAlignment.MiddleRight, Find(Of Label)(overlay, "TxContents").TextAlign)
            Assert.Equal(ContentAlignment.MiddleCenter, Find(Of Label)(overlay, "Label1").TextAlign)
            manager.sendTxTotal(3)
            Assert.Equal("3", Find(Of Label)(overlay, "TxTotal").Text)
            manager.CloseLoadingScreen()
            Assert.True(form.Enabled)
        Next
        Dim plain As New LoadingScreenManager(form)
        plain.ShowLoadingScreen()
        ' The plain manager shows a fixed two-line message joined by CrLf.
        Assert.Equal("ただいま、処理を行っています。" & vbCrLf & "しばらくお待ちください。",
                     Find(Of Label)(WaitForOpenForm("LoadingForm"), "Label1").Text)
        plain.CloseLoadingScreen()
        form.Close()
    End Sub

    Private Shared Function WaitForOpenForm(name As String) As Form
        ' Polls every 10 ms for up to five seconds and throws TimeoutException with the form's
        ' name if no visible form of that name appears.
        Dim watch = Diagnostics.Stopwatch.StartNew()
        Do
            Pump()
            Try
                Dim f = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(o) o.Name = name AndAlso o.Visible)
                If f IsNot Nothing Then Return f
            Catch ex As InvalidOperationException
                ' The worker thread added its form while the list was read; read it again.
            End Try
            Threading.Thread.Sleep(10)
        Loop While watch.ElapsedMilliseconds < 5000
        Throw New TimeoutException(name)
    End Function

    <Fact>
    Public Sub PreviewFormHandsItsReportToTheViewer()
        Dim report As New CrystalDecisions.CrystalReports.Engine.ReportDocument()
        Dim preview As New PreviewForm With {.ReportDoc = report}
        preview.Show()
        Pump()
        ' The viewer gets the same ReportDocument instance the form was given.
        Assert.Same(report, Find(Of CrystalDecisions.Windows.Forms.CrystalReportViewer)(preview, "CrvPreview").ReportSource)
        preview.Close()
    End Sub

    ''' <summary>Answers the next message box captioned ブルーリターンＡ with the named button; returns its buttons and the focused one.</summary>
    Private Shared Function AnswerMessageBox(button As String) As List(Of String)
        ' A message box blocks until answered, so the answer is scheduled first: the WinForms
        ' timer ticks on the UI thread inside the box's modal loop.
        Dim seen As New List(Of String)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                ' The box is found by caption; the timer stops at the first match, so only one box
                ' is answered per call.
                Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Text = "ブルーリターンＡ")
                If box Is Nothing Then Return
                timer.Stop()
                seen.AddRange(box.Controls.OfType(Of Button)().Select(Function(b) b.Text))
                ' The active control when the box opens is its default button.
                seen.Add("default " & box.ActiveControl.Text)
                box.Controls.OfType(Of Button)().First(Function(b) b.Text = button).PerformClick()
            End Sub
        timer.Start()
        ' The list is filled later by the tick, so callers read it only after the box has closed.
        Return seen
    End Function

    <Fact>
    Public Sub MessageBoxIsBuiltFromTheCatalogueAndExceptionHandlerShowsApplicationErrors()
        Dim seen = AnswerMessageBox("No")
        ' ZZM001W from the message catalogue gives Yes and No buttons with No as default.
        Assert.Equal(DialogResult.No, BRAMsgBox.Show(Nothing, "ZZM001W"))
        Assert.Equal({"Yes", "No", "default No"}, seen)
        seen = AnswerMessageBox("Yes")
        ' The exception handler shows an application exception through the same box, by the same
        ' message ID.
        BRAExceptionHandler.Execute(Nothing, New BRAApplicationException("ZZM001W"))
        Assert.Equal({"Yes", "No", "default No"}, seen)
    End Sub

    Private Shared Function SampleGrid() As GcMultiRow
        ' Template cells of 120 and 80 fill its 200 width, and the header cell spans the same 200.
        Dim template As New Template With {.Width = 200}
        template.Row.Cells.Add(New Cell("name", 120))
        template.Row.Cells.Add(New ComboBoxCell("kind", 80))
        DirectCast(template.Row.Cells("kind"), ComboBoxCell).Items.AddRange({"A", "B"})
        Dim header As New ColumnHeaderSection()
        header.Cells.Add(New Cell("title", 200))
        template.ColumnHeaders.Add(header)
        ' The resize test scales against width 421; two rows are added, and only row 0's name is
        ' set.
        Dim grid As New GcMultiRow With {.Template = template, .Width = 421}
        grid.Rows.Add()
        grid.Rows.Add()
        grid.Rows(0).Cells("name").Value = "first"
        Return grid
    End Function

    <Fact>
    Public Sub GridRowEditsCopyPasteClearAndInsertRows()
        Dim grid = SampleGrid()
        grid.CurrentCellPosition = New CellPosition(0, 0)
        ' Edits act on the current row and are chosen by caption: copy row 0, paste into row 1,
        ' clear it, then insert an empty row at 1, so row 0 keeps first and the count becomes 3.
        BRACommonPlayer.EditMultiRow(grid, "行コピー")
        grid.CurrentCellPosition = New CellPosition(1, 0)
        BRACommonPlayer.EditMultiRow(grid, "行貼り付け")
        Assert.Equal("first", grid.Rows(1).Cells("name").Value)
        BRACommonPlayer.EditMultiRow(grid, "行クリア")
        Assert.Null(grid.Rows(1).Cells("name").Value)
        BRACommonPlayer.EditMultiRow(grid, "行挿入")
        Assert.Equal(3, grid.RowCount)
        Assert.Equal("first", grid.Rows(0).Cells("name").Value)
        Assert.Null(grid.Rows(1).Cells("name").Value)
    End Sub

    <Fact>
    Public Sub GridResizeScalesCellsToTheControlWidth()
        Dim grid = SampleGrid()
        BRACommonPlayer.ResizeMultiRow(grid)
        ' The second call leaves the same widths as the first, so scaling starts from the template
        ' widths, not the current ones: 120 and 80 become 240 and 160, and the header 200 becomes
        ' 400.
        BRACommonPlayer.ResizeMultiRow(grid)
        Assert.Equal({240, 160}, grid.Rows(0).Cells.Select(Function(c) c.Width))
        Assert.Equal(400, grid.ColumnHeaders(0).Cells(0).Width)
    End Sub

    <Fact>
    Public Sub GridValueChangesReachOnlyTheHandlersOfThatCellAndComboHelpersPickItems()
        Dim grid = SampleGrid()
        Dim seen As New List(Of String)
        ' The switcher routes value changes to handlers registered for one cell name and drops
        ' them after Dispose: the name change and the final A go unrecorded, leaving only the
        ' combo selection in row 1.
        Using switcher As New CellValueChangedEventSwitcher(grid)
            switcher.AddCellHandler("kind", Sub(s, e) seen.Add(e.CellName & e.RowIndex))
            grid.Rows(1).Cells("name").Value = "x"
            Dim combo = MultiRowExtensions.ComboBoxCell(grid.Rows(1), "kind")
            ' SelectComboItem picks the item the predicate accepts, here B, and ComboBoxValue
            ' reads it back.
            MultiRowExtensions.SelectComboItem(Of String)(combo, Function(item) item = "B")
            Assert.Equal("B", MultiRowExtensions.ComboBoxValue(Of String)(combo))
        End Using
        grid.Rows(1).Cells("kind").Value = "A"
        Assert.Equal({"kind1"}, seen)
    End Sub

    <Fact>
    Public Sub GridEnterMovesToNextEditableCellAndLeavesAfterTheLast()
        Dim grid = SampleGrid()
        grid.Rows(0).Cells("kind").ReadOnly = True
        grid.CurrentCellPosition = New CellPosition(0, 0)
        ' CellPosition is row then cell; from (0,0) the read-only kind in row 0 is passed over,
        ' landing on row 1's name.
        Dim nextAction As New CommonCustomNext()
        nextAction.Execute(grid)
        Assert.Equal(New CellPosition(1, 0), grid.CurrentCellPosition)
        grid.CurrentCellPosition = New CellPosition(1, 1)
        ' From the last cell of the last row the current cell goes back to (0,0).
        nextAction.Execute(grid)
        Assert.Equal(New CellPosition(0, 0), grid.CurrentCellPosition)
    End Sub

    <Fact>
    Public Sub GridEnterSkipsAdjacentReadOnlyCells()
        Dim grid = SampleGrid()
        grid.Rows(0).Cells("kind").ReadOnly = True
        grid.Rows(1).Cells("name").ReadOnly = True
        grid.CurrentCellPosition = New CellPosition(0, 0)
        Dim nextAction As New CommonCustomNext()
        nextAction.Execute(grid)
        ' Both read-only cells between (0,0) and (1,1) are skipped in one step.
        Assert.Equal(New CellPosition(1, 1), grid.CurrentCellPosition)
    End Sub

End Class
