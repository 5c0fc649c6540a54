' A pick-list dialog narrows a list of subject records as the user types kana or romaji, and
' returns the one the user chooses. On Load, EditKnjKmkInfo turns KnjKmkList into _knjKmkdt, a
' table with a caption column and extra search and sort columns. TxtKmk_TextChanged then copies
' the matching rows into _filterKmkDt, which is bound to DgvKmk. Handlers look up records by using
' the grid's row index into _filterKmkDt, so the two must keep the same row order. Enter,
' Ctrl+Enter and double-click all confirm through BtnCtrlEnter_Click, which fills
' SelectedKnjKmkInfo and closes; Escape closes with it set to Nothing.
Imports System.Text
Imports System.Text.RegularExpressions
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Player
''' <summary>
''' Heading rows, whose Kmk_sub_cd is three spaces, appear in the list but are never accepted as a
''' choice; every confirm path checks this again.
''' </summary>
Public Class KeyWordKmkDialogForm
    Inherits BaseForm.BRABaseForm

#Region "プロパティ"

    '入力値プロパティ
    Private _inputValue As String
    ''' <summary>
    ''' The starting search text, read only in Load, so it must be set before the form is shown; it
    ''' also decides the starting IME mode.
    ''' </summary>
    Public Property InputValue As String
        Get
            Return _inputValue
        End Get
        Set(value As String)
            _inputValue = value
        End Set
    End Property

    '学校故科目リストプロパティ
    Private _knjKmkList As List(Of T002_knjkmk)
    ''' <summary>
    ''' The source records, read in Load to build the table and again when a sub-subject is
    ''' confirmed, to find its parent's name; Nothing gives an empty list.
    ''' </summary>
    Public Property KnjKmkList As List(Of T002_knjkmk)
        Get
            Return _knjKmkList
        End Get
        Set(value As List(Of T002_knjkmk))
            _knjKmkList = value
        End Set
    End Property

    '学校故科目情報プロパティ
    Private _selectedKnjKmkInfo As KeyWordKmkAttribute = Nothing
    ''' <summary>
    ''' The dialog's result. BtnCtrlEnter_Click is the only place that sets it to a record; Escape
    ''' sets it back to Nothing.
    ''' </summary>
    Public Property SelectedKnjKmkInfo As KeyWordKmkAttribute
        Get
            Return _selectedKnjKmkInfo
        End Get
        Set(value As KeyWordKmkAttribute)
            _selectedKnjKmkInfo = value
        End Set
    End Property

#Region "変数"

    ''' <summary>
    ''' The full table, built once by EditKnjKmkInfo. Its column positions 0 to 6 are fixed by the
    ''' order the columns are added, and code elsewhere reads the record object by index 1.
    ''' </summary>
    Private _knjKmkdt As New DataTable     '学校故科目情報テーブル
    ''' <summary>
    ''' A copy with the same columns that holds only the rows currently shown in the grid. It is
    ''' rebuilt on every text change.
    ''' </summary>
    Private _filterKmkDt As New DataTable  '絞込後学校故科目情報テーブル

#End Region

#End Region

#Region "オーバライド"

    ''' <summary>
    ''' キー押下処理
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
        'eのHandledがtrueの場合は何もしない
        If e.Handled = True Then
            Exit Sub
        End If

        '押されたキーに応じたイベントを起こす
        If e.Control AndAlso
           Not e.Alt AndAlso
           Not e.Shift AndAlso
           e.KeyCode = Keys.Enter Then
            ' CTRL + ENTER
            If BtnCtrlEnter.Enabled Then
                ' Ctrl+Enter goes through the button only while the button is enabled, that is,
                ' while a grid row is selected (see DgvKmk_SelectionChanged).
                BtnCtrlEnter.PerformClick(Me, e)
            End If
        ElseIf Not e.Control AndAlso
               Not e.Alt AndAlso
               e.Shift AndAlso
               e.KeyCode = Keys.Tab Then
            ' SHIFT + TAB

            If TxtKmk.Focused Then

                ' Shift+Tab from the text box wraps to the last grid row, the same as Up does.
                If DgvKmk.RowCount > 0 Then
                    ' 上方へ
                    Me.ActiveControl = DgvKmk
                    DgvKmk.CurrentCell = DgvKmk.Rows(DgvKmk.RowCount - 1).Cells(0)
                    DgvKmk.Rows(DgvKmk.RowCount - 1).Selected = True
                End If
            Else
                ' From the top row, Shift+Tab returns focus to the text box with the caret at the
                ' end. On any other row this method does nothing.
                If DgvKmk.CurrentRow IsNot Nothing AndAlso DgvKmk.CurrentRow.Index = 0 Then
                    ' 一覧上の一番上から上方へ
                    DgvKmk.Rows(0).Selected = False
                    Me.ActiveControl = TxtKmk
                    TxtKmk.Select(TxtKmk.Text.Length, 0)
                End If
            End If
        Else
            ' KeyData includes the modifier keys, so combinations such as Shift+Down match none of
            ' these cases.
            Select Case e.KeyData

                Case Keys.Down, Keys.Tab
                    ' Down - 下方へ移動
                    If TxtKmk.Focused Then

                        If DgvKmk.RowCount > 0 Then

                            ' Moves to the row below the one already selected, or starts again at
                            ' row 0 when nothing is selected or the last row is selected. Example:
                            ' typing selects row 0, so the first Down from the text box focuses
                            ' row 1; with 5 rows and row 4 selected, it wraps to row 0.
                            If DgvKmk.SelectedRows IsNot Nothing AndAlso
                               DgvKmk.SelectedRows.Count > 0 AndAlso
                               DgvKmk.SelectedRows(0).Index <> DgvKmk.RowCount - 1 Then
                                Dim beforIndex As Integer = DgvKmk.SelectedRows(0).Index
                                ' 下方へ移動
                                DgvKmk.Rows(beforIndex).Selected = False
                                Me.ActiveControl = DgvKmk
                                DgvKmk.CurrentCell = DgvKmk.Rows(beforIndex + 1).Cells(0)
                                DgvKmk.Rows(beforIndex + 1).Selected = True
                            Else
                                ' 頭へ移動
                                Me.ActiveControl = DgvKmk
                                DgvKmk.CurrentCell = DgvKmk.Rows(0).Cells(0)
                                DgvKmk.Rows(0).Selected = True
                            End If
                        End If
                    Else
                        ' From the last row, Down or Tab goes back to the text box. The row is
                        ' deselected first, so Ctrl+Enter becomes disabled.
                        If DgvKmk.CurrentRow IsNot Nothing AndAlso DgvKmk.CurrentRow.Index = DgvKmk.RowCount - 1 Then
                            ' 一覧上の一番下から下方へ
                            DgvKmk.Rows(DgvKmk.RowCount - 1).Selected = False
                            Me.ActiveControl = TxtKmk
                            TxtKmk.Select(TxtKmk.Text.Length, 0)
                        End If
                    End If
                    Exit Sub
                Case Keys.Enter
                    ' Enter - 決定
                    If TxtKmk.Focused Then
                        ' Enter in the text box always confirms the first filtered row, whatever
                        ' is selected. An empty list does nothing, and a heading row in first
                        ' place is refused by BtnCtrlEnter_Click, so the dialog stays open.
                        If DgvKmk.RowCount > 0 Then
                            DgvKmk.CurrentCell = DgvKmk.Rows(0).Cells(0)
                            DgvKmk.Rows(0).Selected = True
                            Me.BtnCtrlEnter_Click(Nothing, Nothing)
                        End If
                    Else
                        ' In the grid, Enter confirms the current row only if that row is still
                        ' selected.
                        Me.BtnCtrlEnter_Click(Nothing, Nothing)
                    End If
                    Exit Sub
                Case Keys.Escape
                    ' Escape
                    If BtnEsc.Enabled Then
                        ' Escape and F2 act only through their buttons, so a disabled button also
                        ' disables its key.
                        BtnEsc.PerformClick(Me, e)
                    End If
                Case Keys.F2
                    ' F2
                    If BtnF2.Enabled Then
                        BtnF2.PerformClick(Me, e)
                    End If
                Case Keys.Up
                    ' UP - 上方へ移動
                    If TxtKmk.Focused Then

                        If DgvKmk.RowCount > 0 Then
                            ' 上方へ
                            Me.ActiveControl = DgvKmk
                            ' Up from the text box wraps to the last row. Up from the top row
                            ' returns to the text box; on other rows nothing happens here.
                            DgvKmk.CurrentCell = DgvKmk.Rows(DgvKmk.RowCount - 1).Cells(0)
                            DgvKmk.Rows(DgvKmk.RowCount - 1).Selected = True
                        End If
                    Else
                        If DgvKmk.CurrentRow IsNot Nothing AndAlso DgvKmk.CurrentRow.Index = 0 Then
                            ' 一覧上の一番上から上方へ
                            DgvKmk.Rows(0).Selected = False
                            Me.ActiveControl = TxtKmk
                            TxtKmk.Select(TxtKmk.Text.Length, 0)
                        End If
                    End If
                    Exit Sub
            End Select

        End If
    End Sub
#End Region

#Region "イベント"

    ''' <summary>
    ''' キーワード科目参照ダイアログフォームロード処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub KeyWordKmkDialogForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The table must be built before the Text assignment below, because that assignment can
        ' raise TextChanged, which queries _knjKmkdt.
        EditKnjKmkInfo(KnjKmkList)

        ' Assigning a non-empty value raises TextChanged, which filters and binds the grid. An
        ' empty value leaves Text unchanged, so no event fires, and the branch below binds the
        ' full list instead.
        TxtKmk.Text = InputValue
        Me.ActiveControl = TxtKmk
        TxtKmk.SelectionStart = TxtKmk.TextLength
        ' Matches any character in U+FF61 to U+FF9F, the half-width katakana range. If there is
        ' one, typing starts in half-width katakana; otherwise it starts in alphanumeric mode.
        Dim hankanaRegex = New Regex(".*[\uFF61-\uFF9F].*")
        If hankanaRegex.IsMatch(InputValue) Then
            Me.TxtKmk.ImeMode = ImeMode.KatakanaHalf
        Else
            Me.TxtKmk.ImeMode = ImeMode.Alpha
        End If
        If TxtKmk.Text = String.Empty Then
            ' 科目一覧初期設定
            DgvKmk.DataSource = _knjKmkdt
            ' Clone copies only the columns. ImportRow then copies each row, so _filterKmkDt has
            ' the same row order as the bound grid, which the index lookups rely on.
            _filterKmkDt = _knjKmkdt.Clone
            For Each record As DataRow In _knjKmkdt.Rows
                _filterKmkDt.ImportRow(record)
            Next
        End If

        ' Selecting row 0 raises SelectionChanged, which enables Ctrl+Enter.
        If DgvKmk.Rows.Count > 0 Then
            DgvKmk.Rows.Item(0).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' F2ボタンクリック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtnF2_Click(sender As Object, e As EventArgs) Handles BtnF2.Click
        ' Switches between the two modes; any other current mode goes to half-width katakana.
        If Me.TxtKmk.ImeMode = ImeMode.KatakanaHalf Then
            Me.TxtKmk.ImeMode = ImeMode.Alpha
        Else
            Me.TxtKmk.ImeMode = ImeMode.KatakanaHalf
        End If
    End Sub

    ''' <summary>
    ''' CtrlEnterクリック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtnCtrlEnter_Click(sender As Object, e As EventArgs) Handles BtnCtrlEnter.Click
        ' The current row must also be Selected. A heading row that was clicked has already been
        ' deselected, so it fails here.
        If DgvKmk.CurrentRow IsNot Nothing AndAlso DgvKmk.CurrentRow.Selected Then
            ' Column 1 holds the T002_knjkmk object. The grid row index is used directly against
            ' _filterKmkDt.
            Dim selectedKnjKmkRecord As T002_knjkmk = TryCast(_filterKmkDt.Rows(DgvKmk.CurrentRow.Index)(1), T002_knjkmk)
            If selectedKnjKmkRecord IsNot Nothing AndAlso
               Not String.Equals("   ", selectedKnjKmkRecord.Kmk_sub_cd) Then
                SelectedKnjKmkInfo = New KeyWordKmkAttribute

                SelectedKnjKmkInfo.KnjKmkRecord = selectedKnjKmkRecord
                ' A Hj_kmk_cd other than three spaces marks a sub-subject. Example: Kmk_cd "101",
                ' Hj_kmk_cd "001" and name S give KnjKmkCd "101", KnjKmkMei set to the name of the
                ' parent record (same Kmk_cd, blank Hj_kmk_cd), HjkmkCd "001" and HjkmkMei S. With
                ' no parent found, KnjKmkMei is Nothing.
                If Not String.Equals(selectedKnjKmkRecord.Hj_kmk_cd, "   ") Then

                    ' 準科目の場合
                    Dim knjKmkName As String = String.Empty
                    knjKmkName = KnjKmkList.Where(Function(k) (k.Kmk_cd = selectedKnjKmkRecord.Kmk_cd AndAlso k.Hj_kmk_cd = "   ")).Select(Function(k) k.Kmk_mei).FirstOrDefault

                    SelectedKnjKmkInfo.KnjKmkCd = selectedKnjKmkRecord.Kmk_cd
                    SelectedKnjKmkInfo.KnjKmkMei = knjKmkName
                    SelectedKnjKmkInfo.HjkmkCd = selectedKnjKmkRecord.Hj_kmk_cd
                    SelectedKnjKmkInfo.HjkmkMei = selectedKnjKmkRecord.Kmk_mei
                Else
                    ' 準科目ではない場合
                    SelectedKnjKmkInfo.KnjKmkCd = selectedKnjKmkRecord.Kmk_cd
                    SelectedKnjKmkInfo.KnjKmkMei = selectedKnjKmkRecord.Kmk_mei
                    SelectedKnjKmkInfo.HjkmkCd = String.Empty
                    SelectedKnjKmkInfo.HjkmkMei = String.Empty
                End If
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' ESCボタンクリック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtnEsc_Click(sender As Object, e As EventArgs) Handles BtnEsc.Click
        ' Nothing tells the caller that the user cancelled.
        SelectedKnjKmkInfo = Nothing
        Me.Close()
    End Sub

    ''' <summary>
    ''' DgvKmkセルクリック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DgvKmk_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvKmk.CellClick
        ' A click on a heading row clears its selection. SelectionChanged then disables
        ' Ctrl+Enter, so a heading row cannot be confirmed from the keyboard either.
        If DgvKmk.CurrentRow Is Nothing Then
            Exit Sub
        End If
        Dim selectedKnjKmkRecord As T002_knjkmk = TryCast(_filterKmkDt.Rows(DgvKmk.CurrentRow.Index)(1), T002_knjkmk)
        If selectedKnjKmkRecord IsNot Nothing Then
            If String.Equals("   ", selectedKnjKmkRecord.Kmk_sub_cd) Then
                DgvKmk.CurrentRow.Selected = False
            Else
                DgvKmk.CurrentRow.Selected = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' DgvKmkセルダブルクリック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DgvKmk_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvKmk.CellDoubleClick
        If DgvKmk.CurrentRow Is Nothing Then
            Exit Sub
        End If
        Dim selectedKnjKmkRecord As T002_knjkmk = TryCast(_filterKmkDt.Rows(DgvKmk.CurrentRow.Index)(1), T002_knjkmk)
        If selectedKnjKmkRecord IsNot Nothing Then
            If String.Equals("   ", selectedKnjKmkRecord.Kmk_sub_cd) Then
                DgvKmk.CurrentRow.Selected = False
            Else
                DgvKmk.CurrentRow.Selected = True
                ' A double-click on a row that is not a heading confirms it at once.
                Me.BtnCtrlEnter_Click(sender, New EventArgs)
            End If
        End If
    End Sub

    ''' <summary>
    ''' DgvKmk行変更処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DgvKmk_SelectionChanged(sender As Object, e As EventArgs) Handles DgvKmk.SelectionChanged
        ' Keeps the enabled state of Ctrl+Enter in step with the selection; OnKeyDown checks that
        ' state before it clicks.
        If DgvKmk.SelectedRows IsNot Nothing AndAlso
           DgvKmk.SelectedRows.Count > 0 Then
            BtnCtrlEnter.Enabled = True
        Else
            BtnCtrlEnter.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' キー押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TxtKmk_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKmk.KeyPress
        ' Backspace must pass through, or the filter below would swallow it.
        If e.KeyChar = ChrW(Keys.Back) Then
            ' BackSpaceの時は入力を許可する
            e.Handled = False
            Return
        End If

        Dim key As String = e.KeyChar.ToString()
        Dim countinueHanKanaRegex = New Regex("^[\uFF61-\uFF9F].*")
        Dim eisuujiRegex = New Regex("^[A-Za-z0-9]+$")
        Dim hirakanaRegex = New Regex("[\p{IsHiragana}\u30FC]")
        Dim katakanaRegex = New Regex("[\p{IsKatakana}\u30FC]")
        ' Each typed character is checked on its own. Half-width katakana, ASCII letters and
        ' digits, hiragana, katakana, the long-vowel mark U+30FC and the hyphen are allowed; any
        ' other character is dropped. Text assigned in code raises no KeyPress, so it skips this
        ' check.
        If countinueHanKanaRegex.IsMatch(key) OrElse
           eisuujiRegex.IsMatch(key) OrElse
           hirakanaRegex.IsMatch(key) OrElse
           ("-".Equals(key)) OrElse
           katakanaRegex.IsMatch(key) Then
            e.Handled = False
            Return
        End If

        e.Handled = True
    End Sub

    ''' <summary>
    ''' 科目カナ入力域変更処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TxtKmk_TextChanged(sender As Object, e As EventArgs) Handles TxtKmk.TextChanged
        Dim selectQuery As New StringBuilder
        '全角カナに変換
        Dim transText As String = TxtKmk.Text.ToString
        ' vbKatakana changes hiragana to katakana, and vbNarrow then makes it half-width.
        ' EditKnjKmkInfo stores Kwd_kana_mei in the same form, so both sides use the same
        ' characters. Example: "かもく" becomes "ｶﾓｸ".
        transText = StrConv(transText, vbKatakana)
        '半角カナに変換
        transText = StrConv(transText, vbNarrow)
        ' Adds a half-width voiced mark or semi-voiced mark to the end of the converted text.
        ' Example: typing "か" gives "ｶ", "ｶﾞ" and "ｶﾟ".
        Dim kanaStr2 As String = transText & "ﾞ"
        Dim kanaStr3 As String = transText & "ﾟ"

        ' Eight prefix LIKE clauses, joined by or, search both the kana and the roman column using
        ' the raw text, the converted text and both marked variants. Example: "ka" stays "ka"
        ' after conversion, so both forms give "like 'ka*'".
        selectQuery.Append("Kwd_kana_mei like '").Append(EscapeLikeValue(TxtKmk.Text)).Append("*' or ").
            Append("Kwd_kana_mei like '").Append(EscapeLikeValue(transText)).Append("*' or ").
            Append("Kwd_kana_mei like '").Append(EscapeLikeValue(kanaStr2)).Append("*' or ").
            Append("Kwd_kana_mei like '").Append(EscapeLikeValue(kanaStr3)).Append("*' or ").
            Append("Kwd_roman_mei like '").Append(EscapeLikeValue(TxtKmk.Text)).Append("*' or ").
            Append("Kwd_roman_mei like '").Append(EscapeLikeValue(transText)).Append("*' or ").
            Append("Kwd_roman_mei like '").Append(EscapeLikeValue(kanaStr2)).Append("*' or ").
            Append("Kwd_roman_mei like '").Append(EscapeLikeValue(kanaStr3)).Append("*'")
        ' Sorting by the same three codes as EditKnjKmkInfo keeps the filtered list in the same
        ' order as the full list.
        Dim selectedRowArray() As DataRow = _knjKmkdt.Select(selectQuery.ToString, "Kmk_main_cd ASC, Kmk_cd ASC, Hj_kmk_cd ASC")
        _filterKmkDt = New DataTable
        ' Cloning keeps the column positions, so index 1 still holds the record for the lookups
        ' done by grid index.
        _filterKmkDt = _knjKmkdt.Clone
        For Each tmpRow As DataRow In selectedRowArray
            _filterKmkDt.ImportRow(tmpRow)
        Next

        DgvKmk.DataSource = Nothing
        ' The grid is rebound to the new table, then row 0 is selected so that Enter and
        ' Ctrl+Enter have a target.
        DgvKmk.DataSource = _filterKmkDt

        If DgvKmk.Rows.Count > 0 Then
            DgvKmk.Rows.Item(0).Selected = True
        End If
    End Sub

#End Region

#Region "プライベートメソッド"

    ''' <summary>
    ''' 絞込条件のLIKE値をエスケープする
    ''' </summary>
    ''' <param name="value"></param>
    ''' <remarks></remarks>
    Private Shared Function EscapeLikeValue(ByVal value As String) As String
        ' Nothing becomes empty text, which turns the clause into "like '*'".
        If value Is Nothing Then
            Return String.Empty
        End If
        Dim sb As New StringBuilder
        For Each c As Char In value
            Select Case c
                ' The LIKE wildcards and the bracket characters are wrapped in brackets so they
                ' match only themselves, and a single quote is doubled inside the quoted literal.
                ' Example: "a*b'" becomes "a[*]b''".
                Case "*"c, "%"c, "["c, "]"c
                    sb.Append("[").Append(c).Append("]")
                Case "'"c
                    sb.Append("''")
                Case Else
                    sb.Append(c)
            End Select
        Next
        Return sb.ToString
    End Function

    ''' <summary>
    ''' 科目情報を編集する
    ''' </summary>
    ''' <param name="knjKmkList"></param>
    ''' <remarks></remarks>
    Private Sub EditKnjKmkInfo(ByVal knjKmkList As List(Of T002_knjkmk))
        Dim targetKnjKmk As T002_knjkmk
        Dim cellList As New List(Of String)
        Dim sbKnjKmk As StringBuilder
        Dim hjkmkMei As String
        Dim isImportrow As Boolean = False

        _knjKmkdt.TableName = "Knjkmk"

        ' 科目名テキスト列を追加する
        Dim column01 As New DataColumn("KmkCaption", GetType(String))
        ' The display caption is column 0. The record object and the search and sort columns that
        ' follow are read by position.
        _knjKmkdt.Columns.Add(column01)

        Dim newRow As DataRow
        Dim column As DataColumn = New DataColumn("KnjKmkRecord", GetType(T002_knjkmk))
        column.ColumnMapping = MappingType.Hidden
        _knjKmkdt.Columns.Add(column)
        column = New DataColumn("Kwd_kana_mei", GetType(String))
        column.ColumnMapping = MappingType.Hidden
        _knjKmkdt.Columns.Add(column)
        column = New DataColumn("Kwd_roman_mei", GetType(String))
        column.ColumnMapping = MappingType.Hidden
        _knjKmkdt.Columns.Add(column)

        column = New DataColumn("Kmk_main_cd", GetType(String))
        column.ColumnMapping = MappingType.Hidden
        _knjKmkdt.Columns.Add(column)
        column = New DataColumn("Kmk_cd", GetType(String))
        column.ColumnMapping = MappingType.Hidden
        _knjKmkdt.Columns.Add(column)

        column = New DataColumn("Hj_kmk_cd", GetType(String))
        column.ColumnMapping = MappingType.Hidden
        _knjKmkdt.Columns.Add(column)

        ' A Nothing list leaves a table with columns but no rows.
        If knjKmkList IsNot Nothing Then
            ' The sort order matches the sort used in TxtKmk_TextChanged, so the full list and the
            ' filtered list agree.
            Dim sortedList As List(Of T002_knjkmk) = (From record In knjKmkList
                                                      Order By record.Kmk_main_cd,
                                                               record.Kmk_cd,
                                                               record.Hj_kmk_cd).ToList

            For Each targetKnjKmk In sortedList
                isImportrow = False
                sbKnjKmk = New StringBuilder
                ' A heading row is shown as its name in 【】 after a full-width space.
                If String.Equals(targetKnjKmk.Kmk_sub_cd, "   ") Then
                    sbKnjKmk.Append("　")
                    sbKnjKmk.Append("【")
                    sbKnjKmk.Append(targetKnjKmk.Kmk_mei)
                    sbKnjKmk.Append("】")
                    cellList.Add(sbKnjKmk.ToString)
                    isImportrow = True

                ElseIf Not String.Equals(targetKnjKmk.Hj_kmk_cd, "   ") Then
                    ' 準科目の場合
                    hjkmkMei = String.Empty

                    hjkmkMei = knjKmkList.Where(Function(k) (k.Kmk_cd = targetKnjKmk.Kmk_cd AndAlso k.Hj_kmk_cd = "   ")).Select(Function(k) k.Kmk_mei).FirstOrDefault

                    sbKnjKmk.Append("　")
                    sbKnjKmk.Append(targetKnjKmk.Kmk_cd)
                    sbKnjKmk.Append(" ")
                    sbKnjKmk.Append(hjkmkMei)
                    sbKnjKmk.Append(" ")
                    sbKnjKmk.Append(targetKnjKmk.Hj_kmk_cd)
                    sbKnjKmk.Append(" ")
                    sbKnjKmk.Append(targetKnjKmk.Kmk_mei)
                    cellList.Add(sbKnjKmk.ToString)
                    isImportrow = True

                Else
                    ' それ以外
                    ' A NULL Hj_kmk_umu_kbn counts as no sub-accounts.
                    Dim IsMother = targetKnjKmk.Hj_kmk_umu_kbn.GetValueOrDefault() <> 1
                    ' A record whose flag is 1 gets no row of its own.
                    If Not IsMother Then
                        Continue For
                    End If

                    ' A remaining record with a blank Kmk_cd is left out.
                    If Not String.Equals(targetKnjKmk.Kmk_cd, "   ") Then
                        sbKnjKmk.Append("　")
                        sbKnjKmk.Append(targetKnjKmk.Kmk_cd)
                        sbKnjKmk.Append(" ")
                        sbKnjKmk.Append(targetKnjKmk.Kmk_mei)
                        cellList.Add(sbKnjKmk.ToString)
                        isImportrow = True
                    End If
                End If

                If isImportrow Then
                    newRow = _knjKmkdt.NewRow()
                    ' Columns are filled by position, in the order they were added: caption,
                    ' record, kana, roman, then the three sort codes.
                    newRow(0) = sbKnjKmk.ToString
                    newRow(1) = targetKnjKmk

                    ' Kana is stored as half-width katakana, the same form TxtKmk_TextChanged
                    ' converts the typed text to, so prefix matching compares like with like.
                    Dim kanaString = StrConv(targetKnjKmk.Kwd_kana_mei, vbKatakana)
                    kanaString = StrConv(kanaString, vbNarrow)
                    newRow(2) = kanaString
                    newRow(3) = targetKnjKmk.Kwd_roman_mei
                    newRow(4) = targetKnjKmk.Kmk_main_cd
                    newRow(5) = targetKnjKmk.Kmk_cd
                    newRow(6) = targetKnjKmk.Hj_kmk_cd
                    _knjKmkdt.Rows.Add(newRow)
                End If
            Next
        End If

    End Sub
#End Region

End Class
End Namespace
