Namespace Player
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PreviewForm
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
        Me.CrvPreview = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.SuspendLayout()
        '
        'CrvPreview
        '
        Me.CrvPreview.ActiveViewIndex = -1
        Me.CrvPreview.AutoScroll = True
        Me.CrvPreview.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CrvPreview.Cursor = System.Windows.Forms.Cursors.Default
        Me.CrvPreview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CrvPreview.EnableDrillDown = False
        Me.CrvPreview.Location = New System.Drawing.Point(0, 0)
        Me.CrvPreview.Name = "CrvPreview"
        Me.CrvPreview.ShowCloseButton = False
        Me.CrvPreview.ShowExportButton = False
        Me.CrvPreview.ShowGotoPageButton = False
        Me.CrvPreview.ShowGroupTreeButton = False
        Me.CrvPreview.ShowParameterPanelButton = False
        Me.CrvPreview.ShowRefreshButton = False
        Me.CrvPreview.ShowTextSearchButton = False
        Me.CrvPreview.Size = New System.Drawing.Size(731, 571)
        Me.CrvPreview.TabIndex = 0
        Me.CrvPreview.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
        '
        'PreviewForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(731, 571)
        Me.Controls.Add(Me.CrvPreview)
        Me.MinimizeBox = False
        Me.Name = "PreviewForm"
        Me.ShowIcon = False
        Me.Text = "帳票プレビュー"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CrvPreview As CrystalDecisions.Windows.Forms.CrystalReportViewer
End Class
End Namespace
