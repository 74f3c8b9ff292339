' Lists each client's summed GrandTotal from RECAPITULATIVO_CLI over a chosen date range and
' prints the same rows through a FastReport template. Button1 builds the query, fills the grid and
' saves the SQL text in strSQL. ToolStripButton1 then loads the report, points it at the
' application's connection string and replaces its data source query with strSQL. The report
' therefore depends on a search having been run first.
Imports FastReport
Imports BrirobexComponents

Public Class Recapitulativo
    ''' <summary>
    ''' Holds the last query run by Button1_Click. The report handler uses it unchanged, so it stays
    ''' empty until a search is made.
    ''' </summary>
    Dim strSQL As String = String.Empty

    Private Sub Recapitulativo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.DataFinal.Value = Date.Today
        Me.DataFinal.Value = Date.Today

    End Sub


    ''' <summary>
    ''' Enables the print button only after a query has been built, because the report reuses
    ''' strSQL.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.ToolStripButton1.Enabled = True


        Dim connection As String

        connection = My.Settings.BrirobexConnectionString


        Dim cn As New SqlClient.SqlConnection(connection)
        Dim ds As New DataSet

        Me.DataInicial.Format = DateTimePickerFormat.Custom
        Me.DataInicial.CustomFormat = "dd-MM-yyyy HH:mm:ss"
        ' The start is forced to midnight and the end to 23:59:59, so BETWEEN takes in whole days.
        ' For example, picking the 3rd to the 5th covers from 00:00:00 on the 3rd to 23:59:59 on
        ' the 5th.
        Me.DataInicial.Value = New Date(Me.DataInicial.Value.Year, Me.DataInicial.Value.Month, Me.DataInicial.Value.Day, 0, 0, 0)
        ' The date is written out as dd-MM-yyyy with the invariant culture, not the picker's
        ' CustomFormat. CONVERT style 105 reads dd-mm-yyyy, so the text is always
        ' day-month-year.
        Dim dataIni As String = Me.DataInicial.Value.ToString("dd-MM-yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)
        ' Going back to a date-only format makes the picker's Text, which the report caption uses
        ' later, read as just the day.
        Me.DataInicial.CustomFormat = "dd-MM-yyyy"

        Me.DataFinal.Format = DateTimePickerFormat.Custom
        Me.DataFinal.CustomFormat = "dd-MM-yyyy HH:mm:ss"
        Me.DataFinal.Value = New Date(Me.DataFinal.Value.Year, Me.DataFinal.Value.Month, Me.DataFinal.Value.Day, 23, 59, 59)
        Dim dataFine As String = Me.DataFinal.Value.ToString("dd-MM-yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)
        Me.DataFinal.CustomFormat = "dd-MM-yyyy"

        ' Sums GrandTotal per client and sorts the highest first. The grid columns below are
        ' addressed by position, so they depend on this column order.
        Dim da As New SqlClient.SqlDataAdapter("SELECT Cod_Cliente, Nome_Cliente, SUM(GrandTotal) AS GrandTotal FROM RECAPITULATIVO_CLI WHERE " & _
                                                "DATAEMISSAO BETWEEN CONVERT(DATETIME, '" & dataIni & "', 105) AND CONVERT(DATETIME, '" & dataFine & "', 105) " & _
                                                "GROUP BY Cod_Cliente, Nome_Cliente ORDER BY GrandTotal DESC", cn)

        ' Saved so the printed report runs exactly the query shown in the grid.
        strSQL = da.SelectCommand.CommandText.ToString


        da.Fill(ds, "DOCUMENTO_CB")
        Me.DataGridView1.DataSource = ds.Tables("DOCUMENTO_CB")
        Me.DataGridView1.Columns(0).Width = 120
        Me.DataGridView1.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridView1.Columns(2).Width = 120
        ' "C2" shows the total as currency with two decimals in the current culture.
        Me.DataGridView1.Columns(2).DefaultCellStyle.Format = "C2"

        'Nome das Colunas
        Me.DataGridView1.Columns(0).HeaderText = "Codigo"
        Me.DataGridView1.Columns(1).HeaderText = "Cliente"
        Me.DataGridView1.Columns(2).HeaderText = "Total"


    End Sub

    ''' <summary>
    ''' Prints the recapitulative using Recapitulativo.frx from the folder in My.Settings.Reports.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Dim report As New Report
        Try
            report.Load(My.Settings.Reports.ToString & "\Recapitulativo.frx")

            Dim i As Integer
            ' Every connection in the template is pointed at the application's database, whatever
            ' the file itself stores.
            For i = 0 To report.Dictionary.Connections.Count - 1 Step 1
                report.Dictionary.Connections(i).ConnectionString = My.Settings.BrirobexConnectionString
            Next

        Catch
            ' Any failure while loading or rewiring the report ends up here, not only a missing
            ' file. The report is disposed before leaving.
            MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            report.Dispose()
            Exit Sub
        End Try

        Dim ds As FastReport.Data.TableDataSource

        ds = report.GetDataSource("ADOQuery1")

        ' Overrides the template's own query with the one last run in the grid.
        ds.SelectCommand = strSQL

        'Parâmetros
        Dim Txt As FastReport.TextObject

        Txt = report.FindObject("mmData")
        ' The caption joins the two picker texts, for example "03-01-2024 a 05-01-2024".
        Txt.Text = Me.DataInicial.Text + " a " + Me.DataFinal.Text


        ' PreviewSettings is global FastReport configuration, so these buttons also apply to later
        ' previews elsewhere in the application.
        FastReport.Utils.Config.PreviewSettings.Buttons = FastReport.PreviewButtons.All Or _
                                         FastReport.PreviewButtons.Close Or _
                                         FastReport.PreviewButtons.Find Or _
                                         FastReport.PreviewButtons.Navigator

        report.Show()
        report.Dispose()
    End Sub
End Class
