Namespace Player
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KeyWordKmkDialogForm
    Inherits Cylelix.BRA.Common.Player.BaseForm.BRABaseForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TxtKmk = New System.Windows.Forms.TextBox()
        Me.BtnF2 = New Cylelix.BRA.Common.Player.UserContorl.BRAButton()
        Me.BtnCtrlEnter = New Cylelix.BRA.Common.Player.UserContorl.BRAButton()
        Me.BtnEsc = New Cylelix.BRA.Common.Player.UserContorl.BRAButton()
        Me.DgvKmk = New System.Windows.Forms.DataGridView()
        CType(Me.DgvKmk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtKmk
        '
        Me.TxtKmk.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TxtKmk.Location = New System.Drawing.Point(15, 25)
        Me.TxtKmk.Name = "TxtKmk"
        Me.TxtKmk.ShortcutsEnabled = False
        Me.TxtKmk.Size = New System.Drawing.Size(323, 19)
        Me.TxtKmk.TabIndex = 1
        Me.TxtKmk.TabStop = False
        '
        'BtnF2
        '
        Me.BtnF2.Caption = "全角/半角"
        Me.BtnF2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnF2.Location = New System.Drawing.Point(15, 323)
        Me.BtnF2.MinimumSize = New System.Drawing.Size(55, 32)
        Me.BtnF2.Name = "BtnF2"
        Me.BtnF2.ShortcutKey = Cylelix.BRA.Common.Player.UserContorl.BRAReSizeButton.ShortcutKeyEnum.F2
        Me.BtnF2.Size = New System.Drawing.Size(55, 32)
        Me.BtnF2.TabIndex = 2
        Me.BtnF2.TabStop = False
        '
        'BtnCtrlEnter
        '
        Me.BtnCtrlEnter.Caption = "確定"
        Me.BtnCtrlEnter.Location = New System.Drawing.Point(222, 323)
        Me.BtnCtrlEnter.MinimumSize = New System.Drawing.Size(55, 32)
        Me.BtnCtrlEnter.Name = "BtnCtrlEnter"
        Me.BtnCtrlEnter.ShortcutKey = Cylelix.BRA.Common.Player.UserContorl.BRAReSizeButton.ShortcutKeyEnum.CtrlEnter
        Me.BtnCtrlEnter.Size = New System.Drawing.Size(55, 32)
        Me.BtnCtrlEnter.TabIndex = 3
        Me.BtnCtrlEnter.TabStop = False
        '
        'BtnEsc
        '
        Me.BtnEsc.Caption = "閉じる"
        Me.BtnEsc.Location = New System.Drawing.Point(283, 323)
        Me.BtnEsc.MinimumSize = New System.Drawing.Size(55, 32)
        Me.BtnEsc.Name = "BtnEsc"
        Me.BtnEsc.ShortcutKey = Cylelix.BRA.Common.Player.UserContorl.BRAReSizeButton.ShortcutKeyEnum.Escape
        Me.BtnEsc.Size = New System.Drawing.Size(55, 32)
        Me.BtnEsc.TabIndex = 4
        Me.BtnEsc.TabStop = False
        '
        'DgvKmk
        '
        Me.DgvKmk.AllowUserToAddRows = False
        Me.DgvKmk.AllowUserToDeleteRows = False
        Me.DgvKmk.AllowUserToResizeColumns = False
        Me.DgvKmk.AllowUserToResizeRows = False
        Me.DgvKmk.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DgvKmk.BackgroundColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.DgvKmk.ColumnHeadersVisible = False
        Me.DgvKmk.Location = New System.Drawing.Point(15, 50)
        Me.DgvKmk.MultiSelect = False
        Me.DgvKmk.Name = "DgvKmk"
        Me.DgvKmk.ReadOnly = True
        Me.DgvKmk.RowHeadersVisible = False
        Me.DgvKmk.RowTemplate.Height = 21
        Me.DgvKmk.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvKmk.Size = New System.Drawing.Size(323, 267)
        Me.DgvKmk.TabIndex = 2
        Me.DgvKmk.TabStop = False
        '
        'KeyWordKmkDialogForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(353, 358)
        Me.Controls.Add(Me.DgvKmk)
        Me.Controls.Add(Me.BtnEsc)
        Me.Controls.Add(Me.BtnCtrlEnter)
        Me.Controls.Add(Me.BtnF2)
        Me.Controls.Add(Me.TxtKmk)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Name = "KeyWordKmkDialogForm"
        Me.Text = "キーワード科目参照"
        CType(Me.DgvKmk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TxtKmk As TextBox
    Friend WithEvents BtnF2 As UserContorl.BRAButton
    Friend WithEvents BtnCtrlEnter As UserContorl.BRAButton
    Friend WithEvents BtnEsc As UserContorl.BRAButton
    Friend WithEvents DgvKmk As DataGridView
End Class
End Namespace
