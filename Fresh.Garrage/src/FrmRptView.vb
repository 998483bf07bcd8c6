Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Shows a report in the viewer as an MDI child. The report is handed to the viewer when the form
''' loads, so headings set after New still show.
''' </summary>
Public Class FrmRptView
    Inherits Fresh.Windows.Controls.Form

    Private ReadOnly Report As ReportDocument
    Friend ReadOnly Viewer As New CrystalDecisions.Windows.Forms.CrystalReportViewer With {.Dock = DockStyle.Fill}

    Public Sub New(ByVal Report As ReportDocument, Optional ByVal Title As String = "")
        Me.Report = Report
        FormType = propFormType.ReportForm
        Text = IIf(Title = "", Report.GetType.Name, Title)
        ClientSize = New Size(800, 500)
        Controls.Add(Viewer)
    End Sub

    Private Sub FrmRptView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Viewer.ReportSource = Report
        WindowState = FormWindowState.Maximized
    End Sub
End Class
