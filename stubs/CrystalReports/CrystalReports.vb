' STAND-IN for Crystal Reports (CrystalDecisions.*), a commercial report engine that no package
' registry serves. Own code, not the vendor's: a report document type and a plain viewer control
' with the members 006's PreviewForm sets. No report is rendered; the viewer shows which report
' source it holds.

Namespace CrystalDecisions.Shared
    ''' <summary>Namespace kept so that importing it compiles; 006 uses nothing from it.</summary>
    Friend Module SharedNamespace
    End Module
End Namespace

Namespace CrystalDecisions.CrystalReports.Engine
    ''' <summary>A report to show; 006 only hands it to the viewer.</summary>
    Public Class ReportDocument
    End Class
End Namespace

Namespace CrystalDecisions.Windows.Forms
    Public Enum ToolPanelViewType
        None
        GroupTree
        ParameterPanel
    End Enum

    ''' <summary>Plain viewer: the toolbar switches are kept, and the body names the report source.</summary>
    Public Class CrystalReportViewer
        Inherits UserControl

        Private _reportSource As Object

        Public Sub New()
            BackColor = Color.White
        End Sub

        Public Property ActiveViewIndex As Integer = -1
        Public Property EnableDrillDown As Boolean = True
        Public Property ShowCloseButton As Boolean = True
        Public Property ShowExportButton As Boolean = True
        Public Property ShowGotoPageButton As Boolean = True
        Public Property ShowGroupTreeButton As Boolean = True
        Public Property ShowParameterPanelButton As Boolean = True
        Public Property ShowRefreshButton As Boolean = True
        Public Property ShowTextSearchButton As Boolean = True
        Public Property ToolPanelView As ToolPanelViewType = ToolPanelViewType.GroupTree

        Public Property ReportSource As Object
            Get
                Return _reportSource
            End Get
            Set(value As Object)
                _reportSource = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim text = If(_reportSource Is Nothing, "(no report)", _reportSource.ToString())
            TextRenderer.DrawText(e.Graphics, text, Font, ClientRectangle, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub
    End Class
End Namespace
