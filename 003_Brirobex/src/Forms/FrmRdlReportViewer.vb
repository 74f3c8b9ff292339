''' <summary>
''' Report viewer of the production orders' value preview (FrmOfValuePreview): the rows and the named
''' values it passes go to the local report "Brirobex.OfValuePreview.rdlc" (data set "DataSet1").
''' </summary>
Public Class FrmRdlReportViewer
    Inherits DevComponents.DotNetBar.Office2007Form

    Private ReadOnly ReportViewer1 As New Microsoft.Reporting.WinForms.ReportViewer With {.Dock = DockStyle.Fill}

    Public Sub New(ByVal dados As DataTable, ByVal parametros As Dictionary(Of String, Object))
        Text = "Relatório"
        Size = New Size(900, 650)
        Controls.Add(ReportViewer1)
        ReportViewer1.LocalReport.ReportEmbeddedResource = "Brirobex.OfValuePreview.rdlc"
        ReportViewer1.LocalReport.DataSources.Add(New Microsoft.Reporting.WinForms.ReportDataSource("DataSet1", dados))
        ReportViewer1.LocalReport.SetParameters(parametros.Select(Function(p) New Microsoft.Reporting.WinForms.ReportParameter(p.Key, Convert.ToString(p.Value), True)))
    End Sub

    Private Sub FrmRdlReportViewer_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ReportViewer1.RefreshReport()
    End Sub

End Class
