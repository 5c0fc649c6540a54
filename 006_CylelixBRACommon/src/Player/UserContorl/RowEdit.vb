' Shows a keyboard and mouse panel that lists up to five row operations plus a close item, each as
' a label whose text is a two-digit number, a slash and a name. Assigning RowEditOptionsList fills
' the labels and sets _editCount, and RowEditEnabledList decides which of them are active; until
' options are given, _editCount stays 0 and nothing can be selected. Arrow keys, typed digits and
' mouse hover all go through EditLabelByNo, which moves the highlight and keeps _editNo and the
' number box in step. Enter or a label click raises EditRow with the text after the slash, and the
' panel then hides unless the continuous-paste flag keeps it open.
Imports System.ComponentModel
Imports System.Globalization
Imports Cylelix.BRA.Common.Common
Namespace Player.UserContorl

''' <summary>
''' 行編集用部品
''' </summary>
''' <remarks></remarks>
Public Class RowEdit

    ''' <summary>
    ''' 行操作イベントを定義する
    ''' </summary>
    ''' <param name="editRowOption">行操作対象の種類 ※行操作対象の種類については<see cref="BRACommonConst.RowEditOptions">RowEditOptions列挙型</see>を参照してください。</param>
    ''' <remarks></remarks>
    Public Delegate Sub EditRowEventHandler(editRowOption As String)
    ''' <summary>
    ''' 行編集操作時に発生する。
    ''' </summary>
    Public Event EditRow As EditRowEventHandler


    ''' <summary>
    ''' Nine slots, indexed 0 to 8, so that a label's index plus one equals its displayed number.
    ''' Slots 5 to 7 never get text, which keeps them out of selection and navigation, and slot 8 is
    ''' always the close item.
    ''' </summary>
    Private _lblAllList As New List(Of Label)

    ''' <summary>
    ''' Zero-based index of the highlighted label; the arrow-key moves in ProcessCmdKey are computed
    ''' from it.
    ''' </summary>
    Private _editNo As Integer
    ''' <summary>
    ''' Number of slots that navigation wraps over: 0 until options are assigned, then 9, so the
    ''' close slot can be reached while the empty slots 5 to 7 are skipped.
    ''' </summary>
    Private _editCount As Integer

    Private _rowEditOptionsList() As BRACommonConst.RowEditOptions
    <Description("行編集内容リストを指定する。")>
    Public Property RowEditOptionsList As BRACommonConst.RowEditOptions()
        Get
            Return _rowEditOptionsList
        End Get
        Set(value As BRACommonConst.RowEditOptions())
            _rowEditOptionsList = value
            If Not _rowEditOptionsList Is Nothing AndAlso _rowEditOptionsList.Length > 0 Then
                For Each Lbl As Label In _lblAllList
                    Lbl.Text = String.Empty
                    Lbl.Visible = False
                Next
                '行編集内容は１～５まで
                Dim carrNum As Integer = _rowEditOptionsList.Length
                ' Only five operation slots exist, so extra entries are ignored; for example,
                ' seven options fill labels 01 to 05 only.
                If (_rowEditOptionsList.Length > 5) Then
                    carrNum = 5
                End If
                _editCount = carrNum
                ' Each label text is built as number, slash and name; for example, index 2 with
                ' ROWCLEAR gives "03/行クリア". EditLabelByNo reads back the first two characters, and
                ' EditRow receives the part after the slash.
                For i As Integer = 0 To _editCount - 1 Step 1
                    Dim lblText As New System.Text.StringBuilder()
                    'ラベルの先頭に番号と「/」を設定
                    lblText.Append((0).ToString()).Append((i + 1).ToString()).Append("/")
                    ' An option outside these five cases leaves the label as just "0N/", which is
                    ' still shown and has text, so it can be selected.
                    Select Case _rowEditOptionsList(i)
                        Case BRACommonConst.RowEditOptions.ROWDEL
                            lblText.Append("行削除")
                        Case BRACommonConst.RowEditOptions.ROWCOPY
                            lblText.Append("行コピー")
                        Case BRACommonConst.RowEditOptions.ROWPASTE
                            lblText.Append("行貼り付け")
                        Case BRACommonConst.RowEditOptions.ROWCLEAR
                            lblText.Append("行クリア")
                        Case BRACommonConst.RowEditOptions.ROWINSERT
                            lblText.Append("行挿入")
                    End Select
                    _lblAllList(i).Text = lblText.ToString()
                    _lblAllList(i).Visible = True
                Next
                '閉じるラベル
                _editCount = 9
                ' Setting _editCount to 9 rather than the option count lets Right wrap to the
                ' close label. For example, with two options, Right from index 1 scans slots 2 to
                ' 7, finds only empty text, and lands on slot 8.
                _lblAllList(8).Visible = True
                _lblAllList(8).Text = "09/閉じる(Esc)"
            Else
                ' With Nothing or an empty array every label is hidden, but _editCount keeps its
                ' previous value.
                For Each Lbl As Label In _lblAllList
                    Lbl.Text = String.Empty
                    Lbl.Visible = False
                Next
            End If
        End Set
    End Property

    Private _rowEditEnabledList() As Boolean

    <Description("行編集内容の活性非活性を指定する。")>
    Public Property RowEditEnabledList As Boolean()
        Get
            Return _rowEditEnabledList
        End Get
        Set(value As Boolean())
            _rowEditEnabledList = value
            ' Every label is disabled first, so positions past the array end stay inactive; for
            ' example, {True, False} leaves only 01 and the close label 09 enabled.
            If Not _rowEditEnabledList Is Nothing AndAlso _rowEditEnabledList.Length > 0 Then

                For Each Lbl As Label In _lblAllList
                    Lbl.Enabled = False
                Next
                '行編集内容
                Dim carrNum As Integer = _rowEditEnabledList.Length
                If (_rowEditEnabledList.Length > 5) Then
                    carrNum = 5
                End If
                For i As Integer = 0 To carrNum - 1 Step 1
                    _lblAllList(i).Enabled = _rowEditEnabledList(i)
                Next
                '閉じるラベルは常に活性
                _lblAllList(8).Enabled = True
            Else
                ' A Nothing or empty array disables every label, including the close label, so
                ' SelectNextEnabled finds nothing to highlight.
                For Each Lbl As Label In _lblAllList
                    Lbl.Enabled = False
                Next
            End If
        End Set
    End Property

    '連続貼付フラグ
    Private _renzokuHaritukeKbn As Boolean = False

    Public Sub New()

        ' この呼び出しは、Windows フォーム コンポーネント デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        _lblAllList.Add(Lbl1_RowEdit)
        _lblAllList.Add(Lbl2_RowEdit)
        _lblAllList.Add(Lbl3_RowEdit)
        _lblAllList.Add(Lbl4_RowEdit)
        _lblAllList.Add(Lbl5_RowEdit)
        ' Placeholder labels fill slots 5 to 7 so that indexes line up with displayed numbers;
        ' they are never added to the form and keep empty text.
        _lblAllList.Add(New Label())
        _lblAllList.Add(New Label())
        _lblAllList.Add(New Label())
        _lblAllList.Add(Lbl9_RowEdit)

    End Sub

    ''' <summary>
    ''' Shared highlight routine for the arrow-key, typed-number and hover paths. Callers may pass
    ''' any index, because the guard below filters out invalid targets.
    ''' </summary>
    Private Sub EditLabelByNo(lblNo As Integer)
        ' Nothing changes unless lblNo is within _editCount and that label is enabled and has text.
        ' On success the text box shows the two-digit prefix and _editNo follows.
        If (lblNo > -1 AndAlso lblNo < _editCount AndAlso _lblAllList(lblNo).Enabled AndAlso Not String.IsNullOrEmpty(_lblAllList(lblNo).Text)) Then
            For i As Integer = 0 To _editCount - 1 Step 1
                If (i = lblNo) Then
                    _lblAllList(i).BackColor = Color.AliceBlue
                    SetLabelFontStyle(_lblAllList(i), FontStyle.Bold)
                    _lblAllList(i).BorderStyle = BorderStyle.FixedSingle
                    Dim lblText As String = _lblAllList(i).Text
                    ' Assigning the text raises TextChanged before _editNo is updated below, and
                    ' that handler can call back into this method for the same index.
                    TxtNo_RowEdit.Text = lblText.Substring(0, 2)
                    TxtNo_RowEdit.SelectAll()
                    _editNo = i
                Else
                    _lblAllList(i).BackColor = Color.Transparent
                    SetLabelFontStyle(_lblAllList(i), FontStyle.Regular)
                    _lblAllList(i).BorderStyle = BorderStyle.None
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Font objects cannot be changed in place, so a new one is created only when the style
    ''' differs. The old font is disposed only when the label has a parent and the font is neither
    ''' the parent's nor the default font, so shared fonts stay usable.
    ''' </summary>
    Private Sub SetLabelFontStyle(lbl As Label, style As FontStyle)
        If (lbl.Font.Style = style) Then
            Return
        End If
        Dim oldFont As Font = lbl.Font
        lbl.Font = New Font(oldFont, style)
        If (Not lbl.Parent Is Nothing AndAlso Not oldFont Is lbl.Parent.Font AndAlso Not oldFont Is Control.DefaultFont) Then
            oldFont.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Returns the first slot from lblNo onward, wrapping from _editCount - 1 to 0, that is enabled
    ''' and has text, or -1 if none does. For example, with _editCount 9 and lblNo 5, slots 5 to 7
    ''' are empty, so 8 is returned. With _editCount 0 the loop never runs.
    ''' </summary>
    Private Function SelectNextEnabled(lblNo As Integer) As Integer
        Dim stLblNo As Integer = lblNo
        For i As Integer = stLblNo To lblNo + _editCount - 1 Step 1
            If (_lblAllList(i Mod _editCount).Enabled AndAlso Not String.IsNullOrEmpty(_lblAllList(i Mod _editCount).Text)) Then
                Return i Mod _editCount
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Starting at lblNo + _editCount keeps i non-negative for Mod, so lblNo is tested first and
    ''' the search then goes backwards with wraparound. For example, with _editCount 9 and lblNo 7,
    ''' i values 16, 15, 14 and 13 map to 7, 6, 5 and 4, returning 4 if it is active.
    ''' </summary>
    Private Function SelectPreviousEnabled(lblNo As Integer) As Integer
        Dim stLblNo As Integer = lblNo + _editCount
        For i As Integer = stLblNo To lblNo Step -1
            If (_lblAllList(i Mod _editCount).Enabled AndAlso Not String.IsNullOrEmpty(_lblAllList(i Mod _editCount).Text)) Then
                Return i Mod _editCount
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Handles navigation keys before the focused number box sees them. Returning True consumes the
    ''' key, so handled keys such as Enter never reach the box, while unlisted keys return False.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            ' F10 is swallowed with no action.
            Case Keys.F10
                Return True
            Case Keys.Down
                ' Up and Down move three slots with no wrapping or skipping. A target outside the
                ' range or on an empty slot is rejected by EditLabelByNo and the highlight stays
                ' put; for example, Down from index 3 targets index 6, which is empty.
                Dim changedLblNo As Integer = _editNo + 3
                EditLabelByNo(changedLblNo)
            Case Keys.Up
                Dim changedLblNo As Integer = _editNo - 3
                EditLabelByNo(changedLblNo)
            Case Keys.Left
                ' Adding _editCount before subtracting keeps the Mod non-negative; for example,
                ' from index 0 with _editCount 9 the search starts at 8, the close label.
                Dim changedLblNo As Integer = (_editNo + _editCount - 1) Mod _editCount
                changedLblNo = SelectPreviousEnabled(changedLblNo)
                EditLabelByNo(changedLblNo)
            Case Keys.Right
                Dim changedLblNo As Integer = (_editNo + 1) Mod _editCount
                changedLblNo = SelectNextEnabled(changedLblNo)
                EditLabelByNo(changedLblNo)
            Case Keys.Enter
                Dim lblNo As Integer
                ' NumberStyles.None accepts only plain digits, so "03" parses to 3 and refers to
                ' label index 2.
                If (Not String.IsNullOrEmpty(TxtNo_RowEdit.Text)) AndAlso Integer.TryParse(TxtNo_RowEdit.Text, NumberStyles.None, CultureInfo.InvariantCulture, lblNo) Then
                    If (lblNo > 0 AndAlso lblNo <= _editCount AndAlso _lblAllList(lblNo - 1).Enabled) Then
                        '行編集内容取得
                        Dim lblText As String = _lblAllList(lblNo - 1).Text
                        ' The event argument is the display text after the first slash, such as
                        ' "行クリア" or "閉じる(Esc)" for the close label, not the enum value.
                        Dim lblRowEditOption As String = lblText.Substring(lblText.IndexOf("/") + 1)
                        '行編集イベント発生
                        RaiseEvent EditRow(lblRowEditOption)
                        ' With the continuous-paste flag set, the panel stays open for repeated
                        ' operations, except for the close item.
                        If Not _renzokuHaritukeKbn OrElse _lblAllList(lblNo - 1) Is Lbl9_RowEdit Then
                            Me.Visible = False
                        End If
                    End If
                End If
            ' Escape also clears the continuous-paste flag, so the panel closes after a single
            ' operation until a caller sets the flag again.
            Case Keys.Escape
                _renzokuHaritukeKbn = False
                Me.Visible = False
            Case Else
                Return False
        End Select
        Return True
    End Function

    ''' <summary>
    ''' Each time the panel is shown, the first active slot is highlighted; if there is none, all
    ''' styling and the number box are cleared. Focus then goes to the number box, so typed digits
    ''' and Enter apply there.
    ''' </summary>
    Private Sub RowEdit_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If (Me.Visible) Then
            Dim selectedNo As Integer = SelectNextEnabled(0)
            If (selectedNo = -1) Then
                '活性なし
                For Each Lbl As Label In _lblAllList
                    Lbl.BackColor = Color.Transparent
                    SetLabelFontStyle(Lbl, FontStyle.Regular)
                    Lbl.BorderStyle = BorderStyle.None
                Next
                TxtNo_RowEdit.Text = String.Empty
            Else
                EditLabelByNo(selectedNo)
            End If
            Me.Focus()
            '２重取得を防ぐ
            Me.ActiveControl = TxtNo_RowEdit
        End If
    End Sub

    ''' <summary>
    ''' Only the digits 0 to 9 and Backspace reach the number box, which matches the plain-digit
    ''' parsing in ProcessCmdKey and TextChanged.
    ''' </summary>
    Private Sub TxtNo_RowEdit_KeyPress(sender As Object, e As Windows.Forms.KeyPressEventArgs) Handles TxtNo_RowEdit.KeyPress
        If (e.KeyChar < Global.Microsoft.VisualBasic.ChrW(48) OrElse e.KeyChar > Global.Microsoft.VisualBasic.ChrW(57)) AndAlso e.KeyChar <> vbBack Then
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Turns typed digits into a selection as they are entered; text that does not parse is
    ''' ignored.
    ''' </summary>
    Private Sub TxtNo_RowEdit_TextChanged(sender As Object, e As EventArgs) Handles TxtNo_RowEdit.TextChanged
        Dim parsedNo As Integer
        If (Not String.IsNullOrEmpty(TxtNo_RowEdit.Text)) AndAlso Integer.TryParse(TxtNo_RowEdit.Text, NumberStyles.None, CultureInfo.InvariantCulture, parsedNo) Then

            If (TxtNo_RowEdit.Text.Length > 1) Then
                '２文字入力されたら先頭文字は置き換えられる
                TxtNo_RowEdit.SelectAll()
            End If

            '先頭に0入力時、10倍した数がボタン数より大きければ数字を入れて表示
            '例：8入力時、0が補完される
            If (CInt(TxtNo_RowEdit.Text.Substring(0, 1)) <> 0) Then
                ' With _editCount 9, typing 3 gives 30 > 9, so the box becomes "03". That
                ' assignment raises this handler again for "03", which does the selection. The
                ' outer call then finds lblNo equal to _editNo + 1 and does nothing more.
                If (CInt(TxtNo_RowEdit.Text.Substring(0, 1)) * 10 > _editCount) Then
                    TxtNo_RowEdit.Text = 0 & TxtNo_RowEdit.Text
                    TxtNo_RowEdit.SelectAll()
                End If
            End If

            ' A lone "0" gives 0 and changes nothing, which leaves room for a second digit, as in
            ' "05". Re-typing the current number is also skipped.
            Dim lblNo As Integer = CInt(TxtNo_RowEdit.Text)
            If (lblNo <> _editNo + 1 AndAlso lblNo > 0 AndAlso lblNo <= _editCount) Then
                _editNo = lblNo - 1
                EditLabelByNo(lblNo - 1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Losing focus closes the panel; in continuous-paste mode, focus is pulled back to the number
    ''' box instead, so the panel stays open.
    ''' </summary>
    Private Sub TxtNo_RowEdit_LostFocus(sender As Object, e As EventArgs) Handles TxtNo_RowEdit.LostFocus
        If Not _renzokuHaritukeKbn Then
            Me.Visible = False
        Else
            Me.TxtNo_RowEdit.Focus()
        End If
    End Sub

    ''' <summary>
    ''' A mouse click raises EditRow with the text after the slash, as Enter does. This label always
    ''' hides the panel afterwards, whatever the continuous-paste flag says.
    ''' </summary>
    Private Sub Lbl1_RowEdit_Click(sender As Object, e As EventArgs) Handles Lbl1_RowEdit.Click
        '行編集内容取得
        Dim lblText As String = Lbl1_RowEdit.Text
        Dim lblRowEditOption As String = lblText.Substring(lblText.IndexOf("/") + 1)
        '行編集イベント発生
        RaiseEvent EditRow(lblRowEditOption)
        Me.Visible = False
    End Sub

    ''' <summary>
    ''' Hovering moves the keyboard highlight and the number box to this label, so mouse and
    ''' keyboard share one selection.
    ''' </summary>
    Private Sub Lbl1_RowEdit_MouseEnter(sender As Object, e As EventArgs) Handles Lbl1_RowEdit.MouseEnter
        EditLabelByNo(0)
    End Sub

    Private Sub Lbl2_RowEdit_Click(sender As Object, e As EventArgs) Handles Lbl2_RowEdit.Click
        '行編集内容取得
        Dim lblText As String = Lbl2_RowEdit.Text
        Dim lblRowEditOption As String = lblText.Substring(lblText.IndexOf("/") + 1)
        '行編集イベント発生
        RaiseEvent EditRow(lblRowEditOption)
        ' Unlike labels 01, 03, 04 and 05, this label leaves the panel open when the
        ' continuous-paste flag is set.
        If Not _renzokuHaritukeKbn Then
            Me.Visible = False
        End If
    End Sub

    Private Sub Lbl2_RowEdit_MouseEnter(sender As Object, e As EventArgs) Handles Lbl2_RowEdit.MouseEnter
        EditLabelByNo(1)
    End Sub

    Private Sub Lbl3_RowEdit_Click(sender As Object, e As EventArgs) Handles Lbl3_RowEdit.Click
        '行編集内容取得
        Dim lblText As String = Lbl3_RowEdit.Text
        Dim lblRowEditOption As String = lblText.Substring(lblText.IndexOf("/") + 1)
        '行編集イベント発生
        RaiseEvent EditRow(lblRowEditOption)
        Me.Visible = False
    End Sub

    Private Sub Lbl3_RowEdit_MouseEnter(sender As Object, e As EventArgs) Handles Lbl3_RowEdit.MouseEnter
        EditLabelByNo(2)
    End Sub

    Private Sub Lbl4_RowEdit_Click(sender As Object, e As EventArgs) Handles Lbl4_RowEdit.Click
        '行編集内容取得
        Dim lblText As String = Lbl4_RowEdit.Text
        Dim lblRowEditOption As String = lblText.Substring(lblText.IndexOf("/") + 1)
        '行編集イベント発生
        RaiseEvent EditRow(lblRowEditOption)
        Me.Visible = False
    End Sub

    Private Sub Lbl4_RowEdit_MouseEnter(sender As Object, e As EventArgs) Handles Lbl4_RowEdit.MouseEnter
        EditLabelByNo(3)
    End Sub

    Private Sub Lbl5_RowEdit_Click(sender As Object, e As EventArgs) Handles Lbl5_RowEdit.Click
        '行編集内容取得
        Dim lblText As String = Lbl5_RowEdit.Text
        Dim lblRowEditOption As String = lblText.Substring(lblText.IndexOf("/") + 1)
        '行編集イベント発生
        RaiseEvent EditRow(lblRowEditOption)
        Me.Visible = False
    End Sub

    Private Sub Lbl5_RowEdit_MouseEnter(sender As Object, e As EventArgs) Handles Lbl5_RowEdit.MouseEnter
        EditLabelByNo(4)
    End Sub

    ''' <summary>
    ''' コントロール右クリック以外の行編集.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub PerformRowEdit(sender As Object, e As EventArgs)

        ' Raises the same EditRow event from a ToolStripItem Click handler, using the item's Tag
        ' as the argument. Senders of any other type are ignored.
        Dim menuItem As ToolStripItem = TryCast(sender, ToolStripItem)
        If (Not menuItem Is Nothing) Then
            Dim editKbn As String = CStr(menuItem.Tag)
            '行編集イベント発生
            RaiseEvent EditRow(editKbn)
        End If

    End Sub

    ''' <summary>
    ''' When True, Enter on an operation, a click on label 02 and focus loss all leave the panel
    ''' visible. Escape, the close item and clicks on the other labels still hide it.
    ''' </summary>
    <Description("連続貼付フラグを指定する。")>
    Public Property RenzokuHaritukeKbn As Boolean
        Get
            Return _renzokuHaritukeKbn
        End Get
        Set(value As Boolean)
            _renzokuHaritukeKbn = value
        End Set
    End Property

    '閉じるラベルクリック
    Private Sub Lbl9_RowEdit_Click(sender As Object, e As EventArgs) Handles Lbl9_RowEdit.Click
        '行編集内容取得
        Dim lblText As String = Lbl9_RowEdit.Text
        ' Clicking the close label raises EditRow with "閉じる(Esc)" before hiding, whereas the
        ' Escape key hides the panel without raising the event.
        Dim lblRowEditOption As String = lblText.Substring(lblText.IndexOf("/") + 1)
        '行編集イベント発生
        RaiseEvent EditRow(lblRowEditOption)
        Me.Visible = False
    End Sub

    '閉じるラベルにマウス
    Private Sub Lbl9_RowEdit_MouseEnter(sender As Object, e As EventArgs) Handles Lbl9_RowEdit.MouseEnter
        EditLabelByNo(8)
    End Sub
End Class
End Namespace
