Namespace Player.UserContorl
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRAReSizeButton
    Inherits System.Windows.Forms.UserControl

    'UserControl は コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.PibRight = New System.Windows.Forms.PictureBox()
        Me.PibLeft = New System.Windows.Forms.PictureBox()
        Me.PnlCenter = New System.Windows.Forms.Panel()
        Me.LblTop = New System.Windows.Forms.Label()
        Me.LblBottom = New System.Windows.Forms.Label()
        CType(Me.PibRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PibLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlCenter.SuspendLayout()
        Me.SuspendLayout()
        '
        'PibRight
        '
        Me.PibRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PibRight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PibRight.Location = New System.Drawing.Point(53, 0)
        Me.PibRight.Margin = New System.Windows.Forms.Padding(0)
        Me.PibRight.Name = "PibRight"
        Me.PibRight.Size = New System.Drawing.Size(3, 32)
        Me.PibRight.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PibRight.TabIndex = 72
        Me.PibRight.TabStop = False
        '
        'PibLeft
        '
        Me.PibLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PibLeft.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PibLeft.Location = New System.Drawing.Point(0, 0)
        Me.PibLeft.Margin = New System.Windows.Forms.Padding(0)
        Me.PibLeft.Name = "PibLeft"
        Me.PibLeft.Size = New System.Drawing.Size(3, 32)
        Me.PibLeft.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PibLeft.TabIndex = 71
        Me.PibLeft.TabStop = False
        '
        'PnlCenter
        '
        Me.PnlCenter.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlCenter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlCenter.Controls.Add(Me.LblBottom)
        Me.PnlCenter.Controls.Add(Me.LblTop)
        Me.PnlCenter.Location = New System.Drawing.Point(3, 0)
        Me.PnlCenter.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlCenter.Name = "PnlCenter"
        Me.PnlCenter.Size = New System.Drawing.Size(50, 32)
        Me.PnlCenter.TabIndex = 69
        '
        'LblTop
        '
        Me.LblTop.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTop.BackColor = System.Drawing.Color.Transparent
        Me.LblTop.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.LblTop.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LblTop.Location = New System.Drawing.Point(0, 1)
        Me.LblTop.Margin = New System.Windows.Forms.Padding(0)
        Me.LblTop.Name = "LblTop"
        Me.LblTop.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTop.Size = New System.Drawing.Size(50, 13)
        Me.LblTop.TabIndex = 7
        Me.LblTop.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblBottom
        '
        Me.LblBottom.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblBottom.BackColor = System.Drawing.Color.Transparent
        Me.LblBottom.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblBottom.ForeColor = System.Drawing.Color.Black
        Me.LblBottom.Location = New System.Drawing.Point(0, 14)
        Me.LblBottom.Margin = New System.Windows.Forms.Padding(0)
        Me.LblBottom.Name = "LblBottom"
        Me.LblBottom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblBottom.Size = New System.Drawing.Size(50, 18)
        Me.LblBottom.TabIndex = 67
        Me.LblBottom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BRAReSizeButton
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.Controls.Add(Me.PibRight)
        Me.Controls.Add(Me.PibLeft)
        Me.Controls.Add(Me.PnlCenter)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.MinimumSize = New System.Drawing.Size(56, 32)
        Me.Name = "BRAReSizeButton"
        Me.Size = New System.Drawing.Size(56, 32)
        CType(Me.PibRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PibLeft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlCenter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblTop As System.Windows.Forms.Label
    Friend WithEvents LblBottom As System.Windows.Forms.Label
    Friend WithEvents PnlCenter As System.Windows.Forms.Panel
    Friend WithEvents PibLeft As System.Windows.Forms.PictureBox
    Friend WithEvents PibRight As System.Windows.Forms.PictureBox
End Class
End Namespace
