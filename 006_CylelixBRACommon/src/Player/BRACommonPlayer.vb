' Shared helpers for Windows Forms screens: they rescale fonts to the screen DPI, search a control
' tree for function-key buttons, the RowEdit control and the GcMultiRow grid, and build a
' right-click menu from those buttons. Each lookup walks Controls recursively on every call, and
' nothing is cached between calls. GetContextMenu relies on FindBRAButtonControl and
' FindRowEditControl, and can append a copy of the help menu from GetHelpMenu. Copied help items
' route their clicks through ClickHelpMenu, which finds the original item by Name on the open form
' and clicks it. EditMultiRow acts on the same Japanese operation names that GetContextMenu stores
' in each row-edit item's Tag.
Imports System.Text
Imports GrapeCity.Win.MultiRow
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Player.UserContorl

Namespace Player
Public Class BRACommonPlayer

    ''' <summary>
    '''   DPIに合わせてフォントサイズを調整する
    ''' </summary>
    ''' <param name="frm">フォーム</param>
    Public Shared Sub AdjustWindowByDPI(ByRef frm As Form)
        ' Every size is a constant divided by the horizontal DPI, so the pixel height stays fixed.
        ' For example, 864/DPI points is 864/72 = 12 pixels at any DPI: 9 pt at 96 DPI and 7.2 pt
        ' at 120 DPI. Family and style are kept from each control's current font.
        Dim f As Font
        ' The list is in pre-order, so a container gets its font before its children, and each
        ' child then receives its own explicit font.
        Dim allControls() As Control = GetAllControls(frm)
        Dim DPI As Single
        Using g As Graphics = frm.CreateGraphics()
            DPI = g.DpiX
        End Using

        For Each c As Control In allControls
            ' Buttons get the 864/DPI size on every form, whatever their name.
            If TypeOf c Is System.Windows.Forms.Button Then
                ' Buttonのフォントを掛ける
                f = New Font(c.Font.FontFamily, 864 / DPI, c.Font.Style)
                c.Font = f
            ElseIf TypeOf c Is System.Windows.Forms.Label Then
                ' The label's Name picks the size. The names in the first case are the labels of
                ' the row-edit and function-menu areas, and they share the button size.
                Select Case c.Name
                    Case _
                        "LblKhJhU", "LblKhJhD", "Lbl1_RowEdit", "Lbl2_RowEdit",
                        "Lbl3_RowEdit", "Lbl4_RowEdit", "Lbl5_RowEdit", "Lbl9_RowEdit", "LblComment_RowEdit", "LblNo_RowEdit",
                        "Lbl01_FuncMnu", "Lbl02_FuncMnu", "Lbl03_FuncMnu", "Lbl04_FuncMnu", "Lbl05_FuncMnu", "Lbl06_FuncMnu",
                        "Lbl07_FuncMnu", "Lbl09_FuncMnu", "Lbl10_FuncMnu", "Lbl11_FuncMnu", "Lbl12_FuncMnu", "Lbl13_FuncMnu",
                        "LblComment_FuncMnu", "LblNo_FuncMnu"
                        ' 書類区分単票/一覧, 行編集, 機能メニューのラベルと連動して変更
                        f = New Font(c.Font.FontFamily, 864 / DPI, c.Font.Style)
                    Case "LblBottom"
                        ' LblBottom keeps the Font object it already has, so its size does not
                        ' follow the DPI.
                        f = c.Font
                    Case "LblTitle"
                        f = New Font(c.Font.FontFamily, 1440 / DPI, c.Font.Style)
                    Case "LblKikiNnd"
                        f = New Font(c.Font.FontFamily, 912 / DPI, c.Font.Style)
                    Case Else
                        ' Any other label gets 864/DPI on the five listed forms and 1080/DPI
                        ' elsewhere. For example, at 96 DPI that is 9 pt on KS03Form and 11.25 pt
                        ' on other forms.
                        If (frm.Name.Equals("HA01Form") _
                                OrElse frm.Name.Equals("EH01Form") _
                                OrElse frm.Name.Equals("KS01Form") _
                                OrElse frm.Name = "KS03Form" _
                                OrElse frm.Name = "KS04Form") Then
                            f = New Font(c.Font.FontFamily, 864 / DPI, c.Font.Style)
                        Else
                            If 1 = 1 Then
                                f = New Font(c.Font.FontFamily, 1080 / DPI, c.Font.Style)
                            End If
                        End If
                End Select

                c.Font = f
            ElseIf TypeOf c Is System.Windows.Forms.TextBox Then
                ' 既定年月日のテストボックス大きくなる対応（１２PTで作るので１２の９０％をかける）
                ' TextBoxのフォントを掛ける
                If (frm.Name.Equals("EH01Form") _
            OrElse frm.Name.Equals("KS01Form") _
            OrElse frm.Name = "KS03Form" _
            OrElse frm.Name = "KS04Form" _
            OrElse c.Name = "TxtNo_RowEdit" _
            OrElse c.Name = "TxtNo_FuncMnu") Then
                    ' Text boxes use the small size on four forms, plus the two TxtNo_ boxes on
                    ' any form. HA01Form is absent here, unlike the label list, so its text boxes
                    ' get 1080/DPI.
                    f = New Font(c.Font.FontFamily, 864 / DPI, c.Font.Style)
                Else
                    If 1 = 1 Then
                        f = New Font(c.Font.FontFamily, 1080 / DPI, c.Font.Style)
                    End If
                End If

                c.Font = f
            Else
                ' TextBoxのフォントを掛ける
                If (frm.Name.Equals("EH01Form") _
                  OrElse frm.Name.Equals("KS01Form") _
                  OrElse frm.Name = "KS03Form" _
                  OrElse frm.Name = "KS04Form") Then
                    ' Every other control type, including panels and other containers, follows the
                    ' same four-form rule as text boxes, with no exceptions by name.
                    f = New Font(c.Font.FontFamily, 864 / DPI, c.Font.Style)
                Else
                    If 1 = 1 Then
                        f = New Font(c.Font.FontFamily, 1080 / DPI, c.Font.Style)
                    End If
                End If

                c.Font = f
            End If
        Next
    End Sub

    ''' <summary>
    ''' Walks the tree depth-first, adding each child before its own descendants. A control with no
    ''' children yields an empty array.
    ''' </summary>
    Private Shared Function GetAllControls(ByVal top As Control) As Control()
        Dim ctls As New ArrayList()

        For Each c As Control In top.Controls
            ctls.Add(c)
            ctls.AddRange(GetAllControls(c))
        Next

        Return DirectCast(ctls.ToArray(GetType(Control)), Control())
    End Function

    ''' <summary>
    ''' Has two modes. With stName Nothing, it collects every button except those bound to CtrlEnter
    ''' or Escape, sorted by DinoComparer. With stName set, it returns a one-item list holding the
    ''' first button whose ShortcutKey name equals stName. Either mode returns Nothing, not an empty
    ''' list, when nothing matches.
    ''' </summary>
    Public Shared Function FindBRAButtonControl(ByVal hParent As Control, Optional stName As String = Nothing) As List(Of BRAReSizeButton)
        Dim lstCntrl As New List(Of BRAReSizeButton)
        Dim hfncbt As BRAReSizeButton = Nothing

        For Each ctrl As Control In hParent.Controls
            If (ctrl.HasChildren) Then
                ' Only the exact types BRAButton and BRAReSizeButton count as buttons, and the
                ' walk does not descend into them. Subclasses are treated as ordinary containers.
                If GetType(BRAButton) IsNot ctrl.GetType() AndAlso GetType(BRAReSizeButton) IsNot ctrl.GetType() Then
                    Dim child As List(Of BRAReSizeButton) = FindBRAButtonControl(ctrl, stName)
                    ' A non-Nothing result from a subtree in match mode is already the found
                    ' button, so the search stops there.
                    If child IsNot Nothing Then
                        If stName IsNot Nothing Then
                            Return child
                        Else
                            lstCntrl.AddRange(child)
                        End If
                    End If
                End If
            End If

            If GetType(BRAButton) Is ctrl.GetType() OrElse GetType(BRAReSizeButton) Is ctrl.GetType() Then
                ' A control is kept only if the cast to BRAReSizeButton succeeds; otherwise hfncbt
                ' stays Nothing and the control is skipped.
                hfncbt = TryCast(ctrl, BRAReSizeButton)
                If stName Is Nothing AndAlso hfncbt IsNot Nothing Then
                    If hfncbt.ShortcutKey <> BRAReSizeButton.ShortcutKeyEnum.CtrlEnter AndAlso hfncbt.ShortcutKey <> BRAReSizeButton.ShortcutKeyEnum.Escape Then
                        lstCntrl.Add(hfncbt)
                    End If
                ElseIf hfncbt IsNot Nothing Then
                    If hfncbt.ShortcutKey.ToString() IsNot Nothing Then
                        If hfncbt.ShortcutKey.ToString().Equals(stName) Then
                            lstCntrl.Add(hfncbt)
                            Return lstCntrl
                        End If
                    End If
                End If

            End If
        Next

        ' Only the collect-all mode reaches this sort, because match mode returns as soon as it
        ' finds a button.
        If lstCntrl IsNot Nothing AndAlso lstCntrl.Count > 0 Then
            lstCntrl.Sort(New DinoComparer())
            Return lstCntrl
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Orders buttons by ShortcutKey enum value and breaks ties by TabIndex. For example, two
    ''' buttons with the same key and TabIndex 3 and 1 sort as 1, then 3. TabIndex is relative to
    ''' each parent, so ties across containers compare unrelated indices.
    ''' </summary>
    Private Class DinoComparer
        Implements IComparer(Of BRAReSizeButton)
        Public Function Compare(x As BRAReSizeButton, y As BRAReSizeButton) As Integer Implements IComparer(Of BRAReSizeButton).Compare
            Dim result As Integer = x.ShortcutKey.CompareTo(y.ShortcutKey)
            If Not result = 0 Then
                Return result
            End If
            Return x.TabIndex.CompareTo(y.TabIndex)
        End Function

    End Class

    ''' <summary>
    ''' With no keys passed, every ShortcutKeyEnum value is accepted. Unlike FindBRAButtonControl,
    ''' this matches subclasses through TryCast, also descends into matched buttons, and always
    ''' returns a list, which may be empty. The keys array is passed down, so the default is
    ''' computed only once.
    ''' </summary>
    Public Shared Function FindFunctionButtons(Of TButton As BRAReSizeButton)(root As Control, ParamArray keys As BRAReSizeButton.ShortcutKeyEnum()) As List(Of TButton)
        If keys.Length = 0 Then keys = DirectCast([Enum].GetValues(GetType(BRAReSizeButton.ShortcutKeyEnum)), BRAReSizeButton.ShortcutKeyEnum())
        Dim ret As New List(Of TButton)()
        For Each ctrl As Control In root.Controls
            Dim child = TryCast(ctrl, TButton)
            If child IsNot Nothing AndAlso keys.Any(Function(listem) listem = child.ShortcutKey) Then
                ret.Add(child)
            End If
            If ctrl.HasChildren Then
                ret.AddRange(FindFunctionButtons(Of TButton)(ctrl, keys))
            End If
        Next

        ' Each recursion level sorts its own part, and the top-level sort orders the combined
        ' result.
        ret.Sort(New DinoComparer)
        Return ret
    End Function

    ''' <summary>
    ''' Returns Nothing when no buttons are found and no help menu is added. Buttons with a blank
    ''' caption or that are disabled are left out. Each entry's text is the ShortcutKey name, two
    ''' spaces and the caption.
    ''' </summary>
    Public Shared Function GetContextMenu(ByVal owner As Form, Optional editArray As BRACommonConst.RowEditOptions() = Nothing, Optional isEnabledArray As Boolean() = Nothing, Optional showHelp As Boolean = False) As ContextMenuStrip
        Dim contextMenu As ContextMenuStrip = Nothing

        Dim lstCntrl As List(Of BRAReSizeButton) = FindBRAButtonControl(owner)
        If lstCntrl IsNot Nothing AndAlso lstCntrl.Count > 0 Then
            contextMenu = New ContextMenuStrip()
            For Each hbtn As BRAReSizeButton In lstCntrl
                If hbtn.Caption IsNot Nothing AndAlso Not String.Empty.Equals(hbtn.Caption.Trim()) AndAlso hbtn.Enabled Then
                    Dim str As New StringBuilder()
                    str.Append(hbtn.ShortcutKey.ToString()).Append(Space(2)).Append(hbtn.Caption)
                    ' The button captioned 行編集 becomes a submenu instead of a direct command. It
                    ' gets child items only when both arrays are non-empty.
                    If "行編集".Equals(hbtn.Caption) Then
                        Dim levelc As New ToolStripMenuItem(str.ToString())
                        Dim rowedit As RowEdit = FindRowEditControl(owner)
                        ' isEnabledArray is indexed in step with editArray, so it needs at least
                        ' as many entries as editArray.
                        If editArray IsNot Nothing AndAlso editArray.Count > 0 AndAlso
                            isEnabledArray IsNot Nothing AndAlso isEnabledArray.Count > 0 Then
                            For i As Integer = 0 To editArray.Count - 1
                                Dim option1 As BRACommonConst.RowEditOptions = editArray(i)
                                ' The number shown comes from the option's position in editArray,
                                ' so the third option is labelled 03.
                                Dim ShortcutKey As String = "0" & (i + 1).ToString()
                                Dim level3 As New StringBuilder()
                                Dim item As ToolStripMenuItem = Nothing
                                Select Case option1
                                    Case BRACommonConst.RowEditOptions.ROWDEL
                                        level3.Append(ShortcutKey).Append(Space(1)).Append("行削除")
                                        item = New ToolStripMenuItem(level3.ToString())
                                        ' The Tag holds the operation name, the same strings
                                        ' EditMultiRow switches on.
                                        item.Tag = "行削除"
                                        Exit Select
                                    Case BRACommonConst.RowEditOptions.ROWCOPY
                                        level3.Append(ShortcutKey).Append(Space(1)).Append("行コピー")
                                        item = New ToolStripMenuItem(level3.ToString())
                                        item.Tag = "行コピー"
                                        Exit Select
                                    Case BRACommonConst.RowEditOptions.ROWPASTE
                                        level3.Append(ShortcutKey).Append(Space(1)).Append("行貼り付け")
                                        item = New ToolStripMenuItem(level3.ToString())
                                        item.Tag = "行貼り付け"
                                        Exit Select
                                    Case BRACommonConst.RowEditOptions.ROWCLEAR
                                        level3.Append(ShortcutKey).Append(Space(1)).Append("行クリア")
                                        item = New ToolStripMenuItem(level3.ToString())
                                        item.Tag = "行クリア"
                                        Exit Select
                                    Case BRACommonConst.RowEditOptions.ROWINSERT
                                        level3.Append(ShortcutKey).Append(Space(1)).Append("行挿入")
                                        item = New ToolStripMenuItem(level3.ToString())
                                        item.Tag = "行挿入"
                                        Exit Select
                                End Select
                                ' An option outside the five cases adds no item, but it still uses
                                ' up a number, so later items keep their position-based numbers.
                                If item IsNot Nothing Then
                                    If rowedit IsNot Nothing Then
                                        ' If the form has no RowEdit control, the items still
                                        ' appear but have no click handler.
                                        AddHandler item.Click, AddressOf rowedit.PerformRowEdit
                                    End If
                                    item.Enabled = isEnabledArray(i)
                                    levelc.DropDownItems.Add(item)
                                End If
                            Next
                        End If

                        contextMenu.Items.Add(levelc)
                    Else
                        ' Clicking the entry calls the button's PerformClick, so the menu runs the
                        ' same action as pressing the button.
                        contextMenu.Items.Add(str.ToString(), Nothing, AddressOf hbtn.PerformClick)
                    End If
                End If
            Next
        End If

        ' The help menu goes last, and a menu is created for it even when no button entries were
        ' found.
        If showHelp Then
            Dim helpMenu As ToolStripMenuItem = GetHelpMenu()
            If helpMenu IsNot Nothing Then
                If contextMenu Is Nothing Then
                    contextMenu = New ContextMenuStrip()
                End If
                contextMenu.Items.Add(helpMenu)
            End If
        End If

        Return contextMenu
    End Function

    Public Shared Sub ChangeImeMode(ByVal owner As Form)
        ' Does nothing unless the form's active control is a BRATextBox.
        Dim TxtBox = TryCast(owner.ActiveControl, BRATextBox)
        If TxtBox IsNot Nothing Then
            TxtBox.ChangeImeMode()
        End If
    End Sub

    ''' <summary>
    ''' Returns the first control of exact type RowEdit in depth-first Controls order, or Nothing.
    ''' It does not search inside a RowEdit it has found.
    ''' </summary>
    Public Shared Function FindRowEditControl(ByVal hParent As Control) As RowEdit
        Dim control As RowEdit = Nothing
        For Each ctrl As Control In hParent.Controls
            If GetType(RowEdit) Is ctrl.GetType() Then
                control = TryCast(ctrl, RowEdit)
                Return control
            Else
                If ctrl.HasChildren Then
                    Dim child As RowEdit = FindRowEditControl(ctrl)
                    If child IsNot Nothing Then Return child
                End If
            End If
        Next

        Return control
    End Function

    ''' <summary>
    ''' Works like FindRowEditControl: it returns the first control of exact type GcMultiRow, so
    ''' subclasses are not matched.
    ''' </summary>
    Public Shared Function FindMultirow(ByVal hParent As Control) As GcMultiRow
        Dim mr As GcMultiRow = Nothing
        For Each ctrl As Control In hParent.Controls
            If GetType(GcMultiRow) Is ctrl.GetType() Then
                mr = TryCast(ctrl, GcMultiRow)
                Return mr
            Else
                If ctrl.HasChildren Then
                    Dim child As GcMultiRow = FindMultirow(ctrl)
                    If child IsNot Nothing Then Return child
                End If
            End If
        Next

        Return mr
    End Function

    ''' <summary>
    ''' EndEdit runs first so a pending cell edit is committed before the row action reads or
    ''' changes rows. An unrecognised editOption does nothing beyond that.
    ''' </summary>
    Public Shared Sub EditMultiRow(ByVal multiRow As GcMultiRow, ByVal editOption As String)
        '編集しているセルを終了する
        multiRow.EndEdit()

        Select Case editOption
            Case "行削除"
                ' Deletion needs the user to answer Yes to the ZZM001W message. Each grid action
                ' is also checked with CanExecute, so an action that cannot run here is skipped
                ' silently.
                If BRAMsgBox.Show(Nothing, "ZZM001W") = DialogResult.Yes Then
                    If EditingActions.DeleteSelectedRows.CanExecute(multiRow) Then
                        EditingActions.DeleteSelectedRows.Execute(multiRow)
                    End If
                End If

            Case "行コピー"
                If EditingActions.Copy.CanExecute(multiRow) Then
                    EditingActions.Copy.Execute(multiRow)
                End If

            Case "行貼り付け"
                If EditingActions.Paste.CanExecute(multiRow) Then
                    EditingActions.Paste.Execute(multiRow)
                End If

            Case "行クリア"
                If EditingActions.Clear.CanExecute(multiRow) Then
                    EditingActions.Clear.Execute(multiRow)
                End If

            Case "行挿入"
                ' The new row goes in at the current row's index, pushing the current row down.
                ' With no current row, a row is added only if the grid is empty; a grid that has
                ' rows but no current row is left as it is.
                If multiRow.CurrentRow IsNot Nothing Then
                    multiRow.Rows.Insert(multiRow.CurrentRow.Index)
                Else
                    If multiRow.Rows.Count = 0 Then
                        multiRow.Rows.Insert(0)
                    End If
                End If

        End Select
    End Sub

    Public Shared Function GetFormText() As String
        Dim strTitle As String = ""

        ' The editions are checked in a fixed order and the first one that matches supplies the
        ' title. If none matches, an empty string is returned.
        Dim edCheck As New EditionCheck
        '製品版
        If edCheck.GetProductEdition Then
            strTitle = PackageEnv.ProductEdition.Title
            '体験版
        ElseIf edCheck.GetTrialEdition Then
            strTitle = PackageEnv.TrialEdition.Title
            '簡易版（認証装置あり）
        ElseIf edCheck.GetSingleCAEdition Then
            strTitle = PackageEnv.SingleCAEdition.Title
            '簡易版（認証装置なし）
        ElseIf edCheck.GetSingleREdition Then
            strTitle = PackageEnv.SingleREdition.Title
            'ネット版
        ElseIf edCheck.GetSecretariatNetEdition Then
            strTitle = PackageEnv.SecretariatNetEdition.Title
            'クライアントアドバンス版
        ElseIf edCheck.GetProductACEdition Then
            strTitle = PackageEnv.ProductACEdition.Title
        End If

        Return strTitle

    End Function

    '#31308 指定幅によるMultiRowのリサイズに対応（変更は削除対応を参考）
    Public Shared Sub ResizeMultiRow(ByVal multiRow As GcMultiRow)
        'マルチロウが縦スクロールバーありの場合の縦スクロールバーの幅
        Dim VSCROLLBAR_WIDTH As Integer = 21
        ' ディメンション調整
        Dim dimension As Integer

        ' "列ヘッダー"の幅を調整
        If Not multiRow.ColumnHeaders Is Nothing Then
            ' Each cell's target width is its template width scaled by (grid width − 21) /
            ' template width, and HorizontalResize is given the difference from the current width.
            ' For example, a template 600 wide with a 100-wide cell, in a 921-wide grid, gives 100
            ' × 900 / 600 = 150, so a 100-wide cell grows by 50. The Double result is rounded when
            ' stored in dimension. The 21 is subtracted whether or not a scroll bar is showing.
            For i As Integer = 0 To multiRow.ColumnHeaders.Count - 1
                For j As Integer = 0 To multiRow.ColumnHeaders(i).Cells.Count - 1
                    dimension = (multiRow.Template.ColumnHeaders(i).Cells(j).Width * (multiRow.Width - VSCROLLBAR_WIDTH) / multiRow.Template.Width) - multiRow.ColumnHeaders(i).Cells(j).Width
                    multiRow.ColumnHeaders(i).Cells(j).HorizontalResize(dimension)
                Next
            Next
        End If

        ' "行"の幅を調整
        If Not multiRow.Rows Is Nothing Then
            For i As Integer = 0 To multiRow.RowCount - 1
                For j As Integer = 0 To multiRow.Rows(i).Cells.Count - 1
                    ' Rows are scaled from Template.Row cells by index, so every row is expected
                    ' to have the template's cell layout. Because the resize is relative to the
                    ' current width, calling this again at the same grid width changes nothing.
                    dimension = (multiRow.Template.Row.Cells(j).Width * (multiRow.Width - VSCROLLBAR_WIDTH) / multiRow.Template.Width) - multiRow.Rows(i).Cells(j).Width
                    multiRow.Rows(i).Cells(j).HorizontalResize(dimension)
                Next

            Next
        End If

        ' "列フッター"の幅を調整
        If Not multiRow.ColumnFooters Is Nothing Then
            For i As Integer = 0 To multiRow.ColumnFooters.Count - 1
                For j As Integer = 0 To multiRow.ColumnFooters(i).Cells.Count - 1
                    dimension = (multiRow.Template.ColumnFooters(i).Cells(j).Width * (multiRow.Width - VSCROLLBAR_WIDTH) / multiRow.Template.Width) - multiRow.ColumnFooters(i).Cells(j).Width
                    multiRow.ColumnFooters(i).Cells(j).HorizontalResize(dimension)
                Next

            Next
        End If
    End Sub

    '$23347 ヘルプメニュー追加のため追加 BEGIN
    Public Shared Function GetHelpMenu() As ToolStripMenuItem
        ' Copies the help menu of the open form named by STR_ITO1FORM. It returns Nothing if that
        ' form is not open or has no top-level MenuStrip item starting with ヘルプ. It copies
        ' available first-level items, except the one starting with バージョン情報(&, together with their
        ' direct sub-items only. Each copy keeps the original's Name and Enabled state.
        Dim helpMenu As New ToolStripMenuItem("ヘルプ")

        '（New）ヘルプメニュー追加
        Dim menus As MenuStrip = Nothing
        Dim frmIT01 As System.Windows.Forms.Form = Nothing
        For Each f As System.Windows.Forms.Form In Application.OpenForms
            If f.Name = BRACommonConst.STR_ITO1FORM Then
                frmIT01 = f
                Exit For
            End If
        Next
        If frmIT01 Is Nothing Then
            Return Nothing
        End If
        For Each li As Control In frmIT01.Controls
            If TypeOf li Is MenuStrip Then
                menus = TryCast(li, MenuStrip)
                For Each menu As ToolStripMenuItem In menus.Items
                    If menu.Text.StartsWith("ヘルプ") Then
                        For Each child In menu.DropDownItems
                            If TypeOf child Is ToolStripMenuItem Then
                                Dim helpParent As ToolStripMenuItem = TryCast(child, ToolStripMenuItem)
                                If helpParent.Available AndAlso Not (helpParent.Text.StartsWith("バージョン情報(&")) Then
                                    Dim toolstripParent As New ToolStripMenuItem
                                    toolstripParent.Name = helpParent.Name
                                    ' The text is cut before the first "(", so a caption like
                                    ' Manual(&M) becomes Manual. The original text must contain a
                                    ' "(".
                                    toolstripParent.Text = helpParent.Text.Substring(0, helpParent.Text.IndexOf("("))
                                    toolstripParent.Enabled = helpParent.Enabled
                                    AddHandler toolstripParent.Click, AddressOf ClickHelpMenu
                                    For Each li3 As ToolStripMenuItem In helpParent.DropDownItems
                                        Dim toolstripChild As New ToolStripMenuItem
                                        toolstripChild.Name = li3.Name
                                        toolstripChild.Text = li3.Text.Substring(0, li3.Text.IndexOf("("))
                                        toolstripChild.Enabled = li3.Enabled
                                        AddHandler toolstripChild.Click, AddressOf ClickHelpMenu
                                        toolstripParent.DropDownItems.Add(toolstripChild)
                                    Next
                                    helpMenu.DropDownItems.Add(toolstripParent)
                                End If
                            End If
                        Next
                        ' Returns as soon as the first matching help item is found, even if every
                        ' child was filtered out and the copy is empty.
                        Return helpMenu
                    End If
                Next
            End If
        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' Maps a copied item back to the original by Name. It checks first-level help items first,
    ''' with no filter, then the sub-items under available parents other than the
    ''' version-information item. The first Name match is clicked, so names must be unique within
    ''' the help menu. If the form has closed, the click does nothing.
    ''' </summary>
    Private Shared Sub ClickHelpMenu(ByVal sender As Object, ByVal e As EventArgs)
        Dim menus As MenuStrip = Nothing
        Dim frmIT01 As System.Windows.Forms.Form = Nothing
        For Each f As System.Windows.Forms.Form In Application.OpenForms
            If f.Name = BRACommonConst.STR_ITO1FORM Then
                frmIT01 = f
                Exit For
            End If
        Next
        If Not frmIT01 Is Nothing Then
            For Each li As Control In frmIT01.Controls
                If TypeOf li Is MenuStrip Then
                    menus = TryCast(li, MenuStrip)
                    For Each menu As ToolStripMenuItem In menus.Items
                        If menu.Text.StartsWith("ヘルプ") Then
                            Dim menuhelp As ToolStripItem = TryCast(sender, ToolStripMenuItem)
                            For Each li3 As ToolStripItem In menu.DropDownItems
                                If menuhelp.Name = li3.Name Then
                                    li3.PerformClick()
                                    Return
                                End If
                            Next
                            For Each child In menu.DropDownItems
                                If TypeOf child Is ToolStripMenuItem Then
                                    Dim helpParent As ToolStripMenuItem = TryCast(child, ToolStripMenuItem)
                                    If helpParent.Available AndAlso Not (helpParent.Text.StartsWith("バージョン情報(&")) Then
                                        For Each li3 As ToolStripItem In helpParent.DropDownItems
                                            If menuhelp.Name = li3.Name Then
                                                li3.PerformClick()
                                                Return
                                            End If
                                        Next
                                    End If
                                End If
                            Next
                        End If
                    Next
                End If
            Next
        End If
    End Sub
    '$23347 追加 END

    ' #42914対応 BEGIN
    Public Function ChangeJigyoshomei(ByVal Jigyoshomei As String) As String

        ' Longer names are cut to 14 characters plus an ellipsis. For example, a 15-character name
        ' becomes 14 characters followed by …. These three methods are instance members, so
        ' callers need an instance of the class.
        If Jigyoshomei.Length > 14 Then
            Return Jigyoshomei.Substring(0, 14) + "…"
        Else
            Return Jigyoshomei
        End If

    End Function

    Public Function ChangeShohizeiJigyoshomei(ByVal Jigyoshomei As String) As String

        ' Uses a limit of 20 characters: a 21-character name becomes its first 20 characters plus
        ' ….
        If Jigyoshomei.Length > 20 Then
            Return Jigyoshomei.Substring(0, 20) + "…"
        Else
            Return Jigyoshomei
        End If

    End Function

    Public Function ChangeJigyoshomeiViewMenu(ByVal Jigyoshomei As String) As String

        ' A name of up to 20 characters is kept as it is. Anything longer keeps only 18 characters
        ' plus …, so a 21-character name becomes 19 characters.
        If Jigyoshomei.Length > 20 Then
            Return Jigyoshomei.Substring(0, 18) + "…"
        Else
            Return Jigyoshomei
        End If

    End Function
    ' #42914対応 END

End Class
End Namespace
