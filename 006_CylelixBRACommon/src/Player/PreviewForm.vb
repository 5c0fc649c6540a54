' Shows a Crystal Reports document in the CrvPreview viewer. The caller must set ReportDoc before
' the form loads, because it is handed to the viewer only once, in Load.
Imports CrystalDecisions.Windows.Forms
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Namespace Player
Public Class PreviewForm

    Dim _ReportDoc As ReportDocument
#Region "プロパティーの定義"
    Public Property ReportDoc As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Get
            Return _ReportDoc
        End Get
        Set(ByVal Value As CrystalDecisions.CrystalReports.Engine.ReportDocument)
            _ReportDoc = Value
        End Set
    End Property
#End Region

    'プレビューフォームローダー
    Private Sub PreviewForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.CrvPreview.ReportSource = Me.ReportDoc


    End Sub
End Class
End Namespace
