Namespace Player
Partial Class LoadingProgressForm
    Inherits BaseForm.BRABaseForm

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents TxContents As System.Windows.Forms.Label
    Friend WithEvents TxDone As System.Windows.Forms.Label
    Friend WithEvents TxSlash As System.Windows.Forms.Label
    Friend WithEvents TxTotal As System.Windows.Forms.Label
    Private Sub InitializeComponent()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.TxContents = New System.Windows.Forms.Label()
        Me.TxDone = New System.Windows.Forms.Label()
        Me.TxSlash = New System.Windows.Forms.Label()
        Me.TxTotal = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.loading
        Me.PictureBox1.Location = New System.Drawing.Point(85, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.UseWaitCursor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(55, 82)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(125, 36)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "最新のデータ形式に変換しています。"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label1.UseWaitCursor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(25, 123)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(184, 23)
        Me.ProgressBar1.TabIndex = 2
        Me.ProgressBar1.UseWaitCursor = True
        '
        'TxContents
        '
        Me.TxContents.AutoSize = True
        Me.TxContents.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.TxContents.Location = New System.Drawing.Point(29, 153)
        Me.TxContents.Name = "TxContents"
        Me.TxContents.Size = New System.Drawing.Size(170, 15)
        Me.TxContents.TabIndex = 3
        Me.TxContents.Text = "コンバート実行(済み/全件)"
        Me.TxContents.UseWaitCursor = True
        '
        'TxDone
        '
        Me.TxDone.AutoSize = True
        Me.TxDone.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.TxDone.Location = New System.Drawing.Point(75, 172)
        Me.TxDone.Name = "TxDone"
        Me.TxDone.Size = New System.Drawing.Size(15, 15)
        Me.TxDone.TabIndex = 4
        Me.TxDone.Text = "0"
        Me.TxDone.UseWaitCursor = True
        '
        'TxSlash
        '
        Me.TxSlash.AutoSize = True
        Me.TxSlash.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.TxSlash.Location = New System.Drawing.Point(110, 172)
        Me.TxSlash.Name = "TxSlash"
        Me.TxSlash.Size = New System.Drawing.Size(15, 15)
        Me.TxSlash.TabIndex = 5
        Me.TxSlash.Text = "/"
        Me.TxSlash.UseWaitCursor = True
        '
        'TxTotal
        '
        Me.TxTotal.AutoSize = True
        Me.TxTotal.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.TxTotal.Location = New System.Drawing.Point(145, 172)
        Me.TxTotal.Name = "TxTotal"
        Me.TxTotal.Size = New System.Drawing.Size(15, 15)
        Me.TxTotal.TabIndex = 6
        Me.TxTotal.Text = "1"
        Me.TxTotal.UseWaitCursor = True
        '
        'LoadingProgressForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(234, 195)
        Me.Controls.Add(Me.TxTotal)
        Me.Controls.Add(Me.TxSlash)
        Me.Controls.Add(Me.TxDone)
        Me.Controls.Add(Me.TxContents)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "LoadingProgressForm"
        Me.ShowIcon = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = ""
        Me.UseWaitCursor = True
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
