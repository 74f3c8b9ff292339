''' <summary>
''' Fills the produced-product table and shows it in a local report, tagged with the user shown in
''' the main form's status bar.
''' </summary>
Public Class Ordens_Auto_Produto_Produzido

    Private Sub Ordens_Auto_Produto_Produzido_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Principal.Refresh()
        Produto_ProduzidoTableAdapter.Fill(BrirobexDataSet.Produto_Produzido)

        Dim utilizador As String

        utilizador = Principal.ToolStripStatusLabel2.Text

        Dim p1 As New Microsoft.Reporting.WinForms.ReportParameter("Utilizador", utilizador, True)
        ' Set before RefreshReport so the render uses this value.
        ReportViewer1.LocalReport.SetParameters(New Microsoft.Reporting.WinForms.ReportParameter() {p1})

        Me.ReportViewer1.RefreshReport()
    End Sub
End Class
