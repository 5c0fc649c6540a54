Namespace Player.UserContorl
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RowEdit
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.LblNo_RowEdit = New System.Windows.Forms.Label()
        Me.TxtNo_RowEdit = New System.Windows.Forms.TextBox()
        Me.PnlEditRow = New System.Windows.Forms.Panel()
        Me.Lbl9_RowEdit = New System.Windows.Forms.Label()
        Me.Lbl5_RowEdit = New System.Windows.Forms.Label()
        Me.Lbl4_RowEdit = New System.Windows.Forms.Label()
        Me.Lbl3_RowEdit = New System.Windows.Forms.Label()
        Me.Lbl2_RowEdit = New System.Windows.Forms.Label()
        Me.Lbl1_RowEdit = New System.Windows.Forms.Label()
        Me.PnlEditRow.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblNo_RowEdit
        '
        Me.LblNo_RowEdit.AutoSize = True
        Me.LblNo_RowEdit.Location = New System.Drawing.Point(466, 56)
        Me.LblNo_RowEdit.Name = "LblNo_RowEdit"
        Me.LblNo_RowEdit.Size = New System.Drawing.Size(27, 12)
        Me.LblNo_RowEdit.TabIndex = 0
        Me.LblNo_RowEdit.Text = "No．"
        '
        'TxtNo_RowEdit
        '
        Me.TxtNo_RowEdit.Location = New System.Drawing.Point(493, 53)
        Me.TxtNo_RowEdit.MaxLength = 2
        Me.TxtNo_RowEdit.Name = "TxtNo_RowEdit"
        Me.TxtNo_RowEdit.ShortcutsEnabled = False
        Me.TxtNo_RowEdit.Size = New System.Drawing.Size(23, 19)
        Me.TxtNo_RowEdit.TabIndex = 0
        Me.TxtNo_RowEdit.TabStop = False
        '
        'PnlEditRow
        '
        Me.PnlEditRow.BackColor = System.Drawing.Color.White
        Me.PnlEditRow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlEditRow.Controls.Add(Me.Lbl9_RowEdit)
        Me.PnlEditRow.Controls.Add(Me.Lbl5_RowEdit)
        Me.PnlEditRow.Controls.Add(Me.Lbl4_RowEdit)
        Me.PnlEditRow.Controls.Add(Me.Lbl3_RowEdit)
        Me.PnlEditRow.Controls.Add(Me.Lbl2_RowEdit)
        Me.PnlEditRow.Controls.Add(Me.Lbl1_RowEdit)
        Me.PnlEditRow.Controls.Add(Me.LblNo_RowEdit)
        Me.PnlEditRow.Controls.Add(Me.TxtNo_RowEdit)
        Me.PnlEditRow.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.PnlEditRow.Location = New System.Drawing.Point(0, 0)
        Me.PnlEditRow.Name = "PnlEditRow"
        Me.PnlEditRow.Size = New System.Drawing.Size(530, 80)
        Me.PnlEditRow.TabIndex = 3
        '
        'Lbl9_RowEdit
        '
        Me.Lbl9_RowEdit.BackColor = System.Drawing.Color.Transparent
        Me.Lbl9_RowEdit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lbl9_RowEdit.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl9_RowEdit.Location = New System.Drawing.Point(354, 52)
        Me.Lbl9_RowEdit.Name = "Lbl9_RowEdit"
        Me.Lbl9_RowEdit.Size = New System.Drawing.Size(106, 18)
        Me.Lbl9_RowEdit.TabIndex = 8
        Me.Lbl9_RowEdit.Text = "09/閉じる(Esc)"
        Me.Lbl9_RowEdit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lbl9_RowEdit.Visible = False
        '
        'Lbl5_RowEdit
        '
        Me.Lbl5_RowEdit.BackColor = System.Drawing.Color.Transparent
        Me.Lbl5_RowEdit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lbl5_RowEdit.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl5_RowEdit.Location = New System.Drawing.Point(181, 32)
        Me.Lbl5_RowEdit.Name = "Lbl5_RowEdit"
        Me.Lbl5_RowEdit.Size = New System.Drawing.Size(160, 18)
        Me.Lbl5_RowEdit.TabIndex = 7
        Me.Lbl5_RowEdit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lbl5_RowEdit.Visible = False
        '
        'Lbl4_RowEdit
        '
        Me.Lbl4_RowEdit.BackColor = System.Drawing.Color.Transparent
        Me.Lbl4_RowEdit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lbl4_RowEdit.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl4_RowEdit.Location = New System.Drawing.Point(8, 32)
        Me.Lbl4_RowEdit.Name = "Lbl4_RowEdit"
        Me.Lbl4_RowEdit.Size = New System.Drawing.Size(160, 18)
        Me.Lbl4_RowEdit.TabIndex = 6
        Me.Lbl4_RowEdit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lbl4_RowEdit.Visible = False
        '
        'Lbl3_RowEdit
        '
        Me.Lbl3_RowEdit.BackColor = System.Drawing.Color.Transparent
        Me.Lbl3_RowEdit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lbl3_RowEdit.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl3_RowEdit.Location = New System.Drawing.Point(354, 10)
        Me.Lbl3_RowEdit.Name = "Lbl3_RowEdit"
        Me.Lbl3_RowEdit.Size = New System.Drawing.Size(160, 18)
        Me.Lbl3_RowEdit.TabIndex = 5
        Me.Lbl3_RowEdit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lbl3_RowEdit.Visible = False
        '
        'Lbl2_RowEdit
        '
        Me.Lbl2_RowEdit.BackColor = System.Drawing.Color.Transparent
        Me.Lbl2_RowEdit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lbl2_RowEdit.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl2_RowEdit.Location = New System.Drawing.Point(181, 10)
        Me.Lbl2_RowEdit.Name = "Lbl2_RowEdit"
        Me.Lbl2_RowEdit.Size = New System.Drawing.Size(160, 18)
        Me.Lbl2_RowEdit.TabIndex = 4
        Me.Lbl2_RowEdit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lbl2_RowEdit.Visible = False
        '
        'Lbl1_RowEdit
        '
        Me.Lbl1_RowEdit.BackColor = System.Drawing.Color.Transparent
        Me.Lbl1_RowEdit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lbl1_RowEdit.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl1_RowEdit.Location = New System.Drawing.Point(8, 10)
        Me.Lbl1_RowEdit.Name = "Lbl1_RowEdit"
        Me.Lbl1_RowEdit.Size = New System.Drawing.Size(160, 18)
        Me.Lbl1_RowEdit.TabIndex = 0
        Me.Lbl1_RowEdit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lbl1_RowEdit.Visible = False
        '
        'RowEdit
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Controls.Add(Me.PnlEditRow)
        Me.Name = "RowEdit"
        Me.Size = New System.Drawing.Size(530, 80)
        Me.PnlEditRow.ResumeLayout(False)
        Me.PnlEditRow.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblNo_RowEdit As System.Windows.Forms.Label
    Friend WithEvents TxtNo_RowEdit As System.Windows.Forms.TextBox
    Friend WithEvents PnlEditRow As System.Windows.Forms.Panel
    Friend WithEvents Lbl1_RowEdit As System.Windows.Forms.Label
    Friend WithEvents Lbl5_RowEdit As System.Windows.Forms.Label
    Friend WithEvents Lbl4_RowEdit As System.Windows.Forms.Label
    Friend WithEvents Lbl3_RowEdit As System.Windows.Forms.Label
    Friend WithEvents Lbl2_RowEdit As System.Windows.Forms.Label
    Friend WithEvents Lbl9_RowEdit As System.Windows.Forms.Label
End Class
End Namespace
