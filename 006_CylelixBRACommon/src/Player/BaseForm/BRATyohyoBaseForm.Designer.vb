Namespace Player.BaseForm
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRATyohyoBaseForm
    Inherits System.Windows.Forms.Form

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
    Me.TlpButtons = New System.Windows.Forms.TableLayoutPanel()
    Me.BtnF11 = New Cylelix.BRA.Common.Player.UserContorl.BRAReSizeButton()
    Me.BtnF10 = New Cylelix.BRA.Common.Player.UserContorl.BRAReSizeButton()
    Me.BtnF9 = New Cylelix.BRA.Common.Player.UserContorl.BRAReSizeButton()
    Me.BtnF8 = New Cylelix.BRA.Common.Player.UserContorl.BRAReSizeButton()
    Me.BtnF7 = New Cylelix.BRA.Common.Player.UserContorl.BRAReSizeButton()
    Me.BtnF6 = New Cylelix.BRA.Common.Player.UserContorl.BRAReSizeButton()
    Me.BtnF5 = New Cylelix.BRA.Common.Player.UserContorl.BRAReSizeButton()
    Me.BtnF4 = New Cylelix.BRA.Common.Player.UserContorl.BRAReSizeButton()
    Me.BtnF1 = New Cylelix.BRA.Common.Player.UserContorl.BRAReSizeButton()
    Me.BtnF2 = New Cylelix.BRA.Common.Player.UserContorl.BRAReSizeButton()
    Me.BtnF3 = New Cylelix.BRA.Common.Player.UserContorl.BRAReSizeButton()
    Me.BtnF12 = New Cylelix.BRA.Common.Player.UserContorl.BRAReSizeButton()
    Me.BtnEnter = New Cylelix.BRA.Common.Player.UserContorl.BRAReSizeButton()
    Me.BtnEsc = New Cylelix.BRA.Common.Player.UserContorl.BRAReSizeButton()
    Me.LblTitle = New System.Windows.Forms.Label()
    Me.LblKhJhU = New System.Windows.Forms.Label()
    Me.LblKhJhD = New System.Windows.Forms.Label()
    Me.PibHito = New System.Windows.Forms.PictureBox()
    Me.PibCircle = New System.Windows.Forms.PictureBox()
    Me.PibTitleL = New System.Windows.Forms.PictureBox()
    Me.PibTitleR = New System.Windows.Forms.PictureBox()
    Me.TlpButtons.SuspendLayout()
    CType(Me.PibHito, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PibCircle, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PibTitleL, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PibTitleR, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'TlpButtons
    '
    Me.TlpButtons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TlpButtons.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.TlpButtons.ColumnCount = 14
    Me.TlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142859!))
    Me.TlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142859!))
    Me.TlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142859!))
    Me.TlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142859!))
    Me.TlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142859!))
    Me.TlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142859!))
    Me.TlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142859!))
    Me.TlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142859!))
    Me.TlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142859!))
    Me.TlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142859!))
    Me.TlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142859!))
    Me.TlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142859!))
    Me.TlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142859!))
    Me.TlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142859!))
    Me.TlpButtons.Controls.Add(Me.BtnF11, 10, 0)
    Me.TlpButtons.Controls.Add(Me.BtnF10, 9, 0)
    Me.TlpButtons.Controls.Add(Me.BtnF9, 8, 0)
    Me.TlpButtons.Controls.Add(Me.BtnF8, 7, 0)
    Me.TlpButtons.Controls.Add(Me.BtnF7, 6, 0)
    Me.TlpButtons.Controls.Add(Me.BtnF6, 5, 0)
    Me.TlpButtons.Controls.Add(Me.BtnF5, 4, 0)
    Me.TlpButtons.Controls.Add(Me.BtnF4, 3, 0)
    Me.TlpButtons.Controls.Add(Me.BtnF1, 0, 0)
    Me.TlpButtons.Controls.Add(Me.BtnF2, 1, 0)
    Me.TlpButtons.Controls.Add(Me.BtnF3, 2, 0)
    Me.TlpButtons.Controls.Add(Me.BtnF12, 11, 0)
    Me.TlpButtons.Controls.Add(Me.BtnEnter, 12, 0)
    Me.TlpButtons.Controls.Add(Me.BtnEsc, 13, 0)
    Me.TlpButtons.Location = New System.Drawing.Point(3, 480)
    Me.TlpButtons.Name = "TlpButtons"
    Me.TlpButtons.RowCount = 1
    Me.TlpButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TlpButtons.Size = New System.Drawing.Size(785, 38)
    Me.TlpButtons.TabIndex = 0
    '
    'BtnF11
    '
    Me.BtnF11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.BtnF11.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.BtnF11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.BtnF11.Caption = Nothing
    Me.BtnF11.Location = New System.Drawing.Point(560, 3)
    Me.BtnF11.Margin = New System.Windows.Forms.Padding(0, 3, 1, 3)
    Me.BtnF11.MinimumSize = New System.Drawing.Size(32, 32)
    Me.BtnF11.Name = "BtnF11"
    Me.BtnF11.ShortcutKey = Cylelix.BRA.Common.Player.UserContorl.BRAReSizeButton.ShortcutKeyEnum.F11
    Me.BtnF11.Size = New System.Drawing.Size(55, 32)
    Me.BtnF11.TabIndex = 11
    Me.BtnF11.TabStop = False
    '
    'BtnF10
    '
    Me.BtnF10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.BtnF10.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.BtnF10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.BtnF10.Caption = Nothing
    Me.BtnF10.Location = New System.Drawing.Point(504, 3)
    Me.BtnF10.Margin = New System.Windows.Forms.Padding(0, 3, 1, 3)
    Me.BtnF10.MinimumSize = New System.Drawing.Size(32, 32)
    Me.BtnF10.Name = "BtnF10"
    Me.BtnF10.ShortcutKey = Cylelix.BRA.Common.Player.UserContorl.BRAReSizeButton.ShortcutKeyEnum.F10
    Me.BtnF10.Size = New System.Drawing.Size(55, 32)
    Me.BtnF10.TabIndex = 10
    Me.BtnF10.TabStop = False
    '
    'BtnF9
    '
    Me.BtnF9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.BtnF9.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.BtnF9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.BtnF9.Caption = Nothing
    Me.BtnF9.Location = New System.Drawing.Point(448, 3)
    Me.BtnF9.Margin = New System.Windows.Forms.Padding(0, 3, 1, 3)
    Me.BtnF9.MinimumSize = New System.Drawing.Size(32, 32)
    Me.BtnF9.Name = "BtnF9"
    Me.BtnF9.ShortcutKey = Cylelix.BRA.Common.Player.UserContorl.BRAReSizeButton.ShortcutKeyEnum.F9
    Me.BtnF9.Size = New System.Drawing.Size(55, 32)
    Me.BtnF9.TabIndex = 9
    Me.BtnF9.TabStop = False
    '
    'BtnF8
    '
    Me.BtnF8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.BtnF8.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.BtnF8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.BtnF8.Caption = Nothing
    Me.BtnF8.Location = New System.Drawing.Point(392, 3)
    Me.BtnF8.Margin = New System.Windows.Forms.Padding(0, 3, 1, 3)
    Me.BtnF8.MinimumSize = New System.Drawing.Size(32, 32)
    Me.BtnF8.Name = "BtnF8"
    Me.BtnF8.ShortcutKey = Cylelix.BRA.Common.Player.UserContorl.BRAReSizeButton.ShortcutKeyEnum.F8
    Me.BtnF8.Size = New System.Drawing.Size(55, 32)
    Me.BtnF8.TabIndex = 8
    Me.BtnF8.TabStop = False
    '
    'BtnF7
    '
    Me.BtnF7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.BtnF7.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.BtnF7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.BtnF7.Caption = Nothing
    Me.BtnF7.Location = New System.Drawing.Point(336, 3)
    Me.BtnF7.Margin = New System.Windows.Forms.Padding(0, 3, 1, 3)
    Me.BtnF7.MinimumSize = New System.Drawing.Size(32, 32)
    Me.BtnF7.Name = "BtnF7"
    Me.BtnF7.ShortcutKey = Cylelix.BRA.Common.Player.UserContorl.BRAReSizeButton.ShortcutKeyEnum.F7
    Me.BtnF7.Size = New System.Drawing.Size(55, 32)
    Me.BtnF7.TabIndex = 7
    Me.BtnF7.TabStop = False
    '
    'BtnF6
    '
    Me.BtnF6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.BtnF6.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.BtnF6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.BtnF6.Caption = Nothing
    Me.BtnF6.Location = New System.Drawing.Point(280, 3)
    Me.BtnF6.Margin = New System.Windows.Forms.Padding(0, 3, 1, 3)
    Me.BtnF6.MinimumSize = New System.Drawing.Size(32, 32)
    Me.BtnF6.Name = "BtnF6"
    Me.BtnF6.ShortcutKey = Cylelix.BRA.Common.Player.UserContorl.BRAReSizeButton.ShortcutKeyEnum.F6
    Me.BtnF6.Size = New System.Drawing.Size(55, 32)
    Me.BtnF6.TabIndex = 6
    Me.BtnF6.TabStop = False
    '
    'BtnF5
    '
    Me.BtnF5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.BtnF5.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.BtnF5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.BtnF5.Caption = Nothing
    Me.BtnF5.Location = New System.Drawing.Point(224, 3)
    Me.BtnF5.Margin = New System.Windows.Forms.Padding(0, 3, 1, 3)
    Me.BtnF5.MinimumSize = New System.Drawing.Size(32, 32)
    Me.BtnF5.Name = "BtnF5"
    Me.BtnF5.ShortcutKey = Cylelix.BRA.Common.Player.UserContorl.BRAReSizeButton.ShortcutKeyEnum.F5
    Me.BtnF5.Size = New System.Drawing.Size(55, 32)
    Me.BtnF5.TabIndex = 5
    Me.BtnF5.TabStop = False
    '
    'BtnF4
    '
    Me.BtnF4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.BtnF4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.BtnF4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.BtnF4.Caption = Nothing
    Me.BtnF4.Location = New System.Drawing.Point(168, 3)
    Me.BtnF4.Margin = New System.Windows.Forms.Padding(0, 3, 1, 3)
    Me.BtnF4.MinimumSize = New System.Drawing.Size(32, 32)
    Me.BtnF4.Name = "BtnF4"
    Me.BtnF4.ShortcutKey = Cylelix.BRA.Common.Player.UserContorl.BRAReSizeButton.ShortcutKeyEnum.F4
    Me.BtnF4.Size = New System.Drawing.Size(55, 32)
    Me.BtnF4.TabIndex = 4
    Me.BtnF4.TabStop = False
    '
    'BtnF1
    '
    Me.BtnF1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.BtnF1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.BtnF1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.BtnF1.Caption = Nothing
    Me.BtnF1.Location = New System.Drawing.Point(0, 3)
    Me.BtnF1.Margin = New System.Windows.Forms.Padding(0, 3, 1, 3)
    Me.BtnF1.MinimumSize = New System.Drawing.Size(32, 32)
    Me.BtnF1.Name = "BtnF1"
    Me.BtnF1.ShortcutKey = Cylelix.BRA.Common.Player.UserContorl.BRAReSizeButton.ShortcutKeyEnum.F1
    Me.BtnF1.Size = New System.Drawing.Size(55, 32)
    Me.BtnF1.TabIndex = 0
    Me.BtnF1.TabStop = False
    '
    'BtnF2
    '
    Me.BtnF2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.BtnF2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.BtnF2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.BtnF2.Caption = Nothing
    Me.BtnF2.Location = New System.Drawing.Point(56, 3)
    Me.BtnF2.Margin = New System.Windows.Forms.Padding(0, 3, 1, 3)
    Me.BtnF2.MinimumSize = New System.Drawing.Size(32, 32)
    Me.BtnF2.Name = "BtnF2"
    Me.BtnF2.ShortcutKey = Cylelix.BRA.Common.Player.UserContorl.BRAReSizeButton.ShortcutKeyEnum.F2
    Me.BtnF2.Size = New System.Drawing.Size(55, 32)
    Me.BtnF2.TabIndex = 1
    Me.BtnF2.TabStop = False
    '
    'BtnF3
    '
    Me.BtnF3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.BtnF3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.BtnF3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.BtnF3.Caption = Nothing
    Me.BtnF3.Location = New System.Drawing.Point(112, 3)
    Me.BtnF3.Margin = New System.Windows.Forms.Padding(0, 3, 1, 3)
    Me.BtnF3.MinimumSize = New System.Drawing.Size(32, 32)
    Me.BtnF3.Name = "BtnF3"
    Me.BtnF3.ShortcutKey = Cylelix.BRA.Common.Player.UserContorl.BRAReSizeButton.ShortcutKeyEnum.F3
    Me.BtnF3.Size = New System.Drawing.Size(55, 32)
    Me.BtnF3.TabIndex = 1
    Me.BtnF3.TabStop = False
    '
    'BtnF12
    '
    Me.BtnF12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.BtnF12.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.BtnF12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.BtnF12.Caption = Nothing
    Me.BtnF12.Location = New System.Drawing.Point(616, 3)
    Me.BtnF12.Margin = New System.Windows.Forms.Padding(0, 3, 1, 3)
    Me.BtnF12.MinimumSize = New System.Drawing.Size(32, 32)
    Me.BtnF12.Name = "BtnF12"
    Me.BtnF12.ShortcutKey = Cylelix.BRA.Common.Player.UserContorl.BRAReSizeButton.ShortcutKeyEnum.F12
    Me.BtnF12.Size = New System.Drawing.Size(55, 32)
    Me.BtnF12.TabIndex = 12
    Me.BtnF12.TabStop = False
    '
    'BtnEnter
    '
    Me.BtnEnter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.BtnEnter.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.BtnEnter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.BtnEnter.Caption = ""
    Me.BtnEnter.Location = New System.Drawing.Point(672, 3)
    Me.BtnEnter.Margin = New System.Windows.Forms.Padding(0, 3, 1, 3)
    Me.BtnEnter.MinimumSize = New System.Drawing.Size(32, 32)
    Me.BtnEnter.Name = "BtnEnter"
    Me.BtnEnter.ShortcutKey = Cylelix.BRA.Common.Player.UserContorl.BRAReSizeButton.ShortcutKeyEnum.CtrlEnter
    Me.BtnEnter.Size = New System.Drawing.Size(55, 32)
    Me.BtnEnter.TabIndex = 14
    Me.BtnEnter.TabStop = False
    '
    'BtnEsc
    '
    Me.BtnEsc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.BtnEsc.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.BtnEsc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.BtnEsc.Caption = Nothing
    Me.BtnEsc.Location = New System.Drawing.Point(729, 3)
    Me.BtnEsc.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
    Me.BtnEsc.MinimumSize = New System.Drawing.Size(32, 32)
    Me.BtnEsc.Name = "BtnEsc"
    Me.BtnEsc.ShortcutKey = Cylelix.BRA.Common.Player.UserContorl.BRAReSizeButton.ShortcutKeyEnum.Escape
    Me.BtnEsc.Size = New System.Drawing.Size(55, 32)
    Me.BtnEsc.TabIndex = 13
    Me.BtnEsc.TabStop = False
    '
    'LblTitle
    '
    Me.LblTitle.AutoSize = True
    Me.LblTitle.BackColor = System.Drawing.Color.White
    Me.LblTitle.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.LblTitle.Location = New System.Drawing.Point(33, 12)
    Me.LblTitle.Name = "LblTitle"
    Me.LblTitle.Size = New System.Drawing.Size(120, 21)
    Me.LblTitle.TabIndex = 3
    Me.LblTitle.Text = "画面タイトル"
    '
    'LblKhJhU
    '
    Me.LblKhJhU.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblKhJhU.AutoSize = True
    Me.LblKhJhU.BackColor = System.Drawing.Color.White
    Me.LblKhJhU.Location = New System.Drawing.Point(303, 11)
    Me.LblKhJhU.MaximumSize = New System.Drawing.Size(215, 13)
    Me.LblKhJhU.MinimumSize = New System.Drawing.Size(215, 13)
    Me.LblKhJhU.Name = "LblKhJhU"
    Me.LblKhJhU.Size = New System.Drawing.Size(215, 13)
    Me.LblKhJhU.TabIndex = 8
    Me.LblKhJhU.Text = "_"
    '
    'LblKhJhD
    '
    Me.LblKhJhD.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblKhJhD.AutoSize = True
    Me.LblKhJhD.BackColor = System.Drawing.Color.White
    Me.LblKhJhD.Location = New System.Drawing.Point(303, 24)
    Me.LblKhJhD.MaximumSize = New System.Drawing.Size(215, 13)
    Me.LblKhJhD.MinimumSize = New System.Drawing.Size(215, 13)
    Me.LblKhJhD.Name = "LblKhJhD"
    Me.LblKhJhD.Size = New System.Drawing.Size(215, 13)
    Me.LblKhJhD.TabIndex = 9
    Me.LblKhJhD.Text = "_"
    '
    'PibHito
    '
    Me.PibHito.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.PibHito.BackgroundImage = My.Resources.Resources.HITO
    Me.PibHito.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.PibHito.Location = New System.Drawing.Point(290, 14)
    Me.PibHito.Name = "PibHito"
    Me.PibHito.Size = New System.Drawing.Size(13, 19)
    Me.PibHito.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.PibHito.TabIndex = 7
    Me.PibHito.TabStop = False
    '
    'PibCircle
    '
    Me.PibCircle.BackgroundImage = My.Resources.Resources.CIRCLE
    Me.PibCircle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.PibCircle.Location = New System.Drawing.Point(13, 13)
    Me.PibCircle.Name = "PibCircle"
    Me.PibCircle.Size = New System.Drawing.Size(19, 19)
    Me.PibCircle.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.PibCircle.TabIndex = 5
    Me.PibCircle.TabStop = False
    '
    'PibTitleL
    '
    Me.PibTitleL.Anchor = System.Windows.Forms.AnchorStyles.Top
    Me.PibTitleL.BackgroundImage = My.Resources.Resources.HEAD2
    Me.PibTitleL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.PibTitleL.Location = New System.Drawing.Point(-141, 0)
    Me.PibTitleL.Name = "PibTitleL"
    Me.PibTitleL.Size = New System.Drawing.Size(933, 40)
    Me.PibTitleL.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.PibTitleL.TabIndex = 4
    Me.PibTitleL.TabStop = False
    '
    'PibTitleR
    '
    Me.PibTitleR.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.PibTitleR.BackgroundImage = My.Resources.Resources.HEAD1
    Me.PibTitleR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.PibTitleR.Location = New System.Drawing.Point(0, 0)
    Me.PibTitleR.Name = "PibTitleR"
    Me.PibTitleR.Size = New System.Drawing.Size(792, 40)
    Me.PibTitleR.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.PibTitleR.TabIndex = 3
    Me.PibTitleR.TabStop = False
    '
    'BRATyohyoBaseForm
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.BackColor = System.Drawing.Color.White
    Me.ClientSize = New System.Drawing.Size(792, 518)
    Me.ControlBox = False
    Me.Controls.Add(Me.TlpButtons)
    Me.Controls.Add(Me.LblKhJhD)
    Me.Controls.Add(Me.LblKhJhU)
    Me.Controls.Add(Me.PibHito)
    Me.Controls.Add(Me.LblTitle)
    Me.Controls.Add(Me.PibCircle)
    Me.Controls.Add(Me.PibTitleL)
    Me.Controls.Add(Me.PibTitleR)
    Me.KeyPreview = True
    Me.Name = "BRATyohyoBaseForm"
    Me.Text = "ブルーリターンA 青色申告会の会計ソフト - 画面名称"
    Me.TlpButtons.ResumeLayout(False)
    CType(Me.PibHito, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PibCircle, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PibTitleL, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PibTitleR, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Public WithEvents LblKhJhD As System.Windows.Forms.Label
  Public WithEvents PibCircle As System.Windows.Forms.PictureBox
  Public WithEvents LblTitle As System.Windows.Forms.Label
  Public WithEvents LblKhJhU As System.Windows.Forms.Label
  Public WithEvents PibHito As System.Windows.Forms.PictureBox
  Public WithEvents PibTitleR As System.Windows.Forms.PictureBox
  Public WithEvents PibTitleL As System.Windows.Forms.PictureBox
  Public WithEvents BtnF1 As UserContorl.BRAReSizeButton
  Public WithEvents BtnEnter As UserContorl.BRAReSizeButton
  Public WithEvents BtnEsc As UserContorl.BRAReSizeButton
  Public WithEvents BtnF10 As UserContorl.BRAReSizeButton
  Public WithEvents BtnF11 As UserContorl.BRAReSizeButton
  Public WithEvents BtnF12 As UserContorl.BRAReSizeButton
  Public WithEvents BtnF2 As UserContorl.BRAReSizeButton
  Public WithEvents BtnF3 As UserContorl.BRAReSizeButton
  Public WithEvents BtnF4 As UserContorl.BRAReSizeButton
  Public WithEvents BtnF5 As UserContorl.BRAReSizeButton
  Public WithEvents BtnF6 As UserContorl.BRAReSizeButton
  Public WithEvents BtnF7 As UserContorl.BRAReSizeButton
  Public WithEvents BtnF8 As UserContorl.BRAReSizeButton
  Public WithEvents BtnF9 As UserContorl.BRAReSizeButton
  Protected WithEvents TlpButtons As System.Windows.Forms.TableLayoutPanel
End Class
End Namespace
