' Builds and previews a FastReport debt-notice report for the client debt control form, and
' enables or disables the notice menu items according to the current query mode. The shared click
' handler refreshes through BtnOk, then validates the grid selection. It loads one of three report
' templates chosen by the sender, points every report connection at the application database, and
' sets the main query and two header texts. The caption of GbConsulta acts as shared state: it
' names the query mode in Portuguese or English, and all three handlers branch on it. The two
' dropdown handlers use that caption to allow the notice items only in per-customer mode.
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports ADODB
Imports FastReport
Partial Public Class Controlo_Deb_Clientes
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' One handler serves three menu items, and the sender picks the template suffix: AAviso gives
    ''' 1, BAviso gives 2, and anything else (CAviso) gives 3. For example, BAviso loads
    ''' Controlo_Debitos_Clientes_C2.frx from the reports folder in My.Settings.Reports.
    ''' </summary>
    Private Sub CAvisoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CAvisoToolStripMenuItem.Click, AAvisoToolStripMenuItem.Click, BAvisoToolStripMenuItem.Click
        ' PerformClick runs the OK button's Click handlers synchronously, so their work finishes
        ' before the grid selection below is read.
        BtnOk.PerformClick()
        Dim COD_MANUAL As String = String.Empty
        Dim Selecionado As Integer = 0

        ' Counts the selected rows and keeps column 0 of the last selected row found. With rows 2
        ' and 5 selected, Selecionado ends at 2 and COD_MANUAL holds row 5's code, and the next
        ' check stops the run.
        For i As Integer = 0 To Me.FiltroDataGridView.RowCount - 1
            If Me.FiltroDataGridView.Rows(i).Selected = True Then
                Selecionado = Selecionado + 1
                COD_MANUAL = Me.FiltroDataGridView.Rows(i).Cells(0).Value.ToString

            End If
        Next

        ' More than one selected row is refused in every mode. An empty selection is refused only
        ' in per-customer mode, so the date, salesman and litigation reports run with nothing
        ' selected.
        If Selecionado > 1 Then
            BrirobexComponents.MessageBox.Show("Seleccione apenas 1 cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If Selecionado = 0 And (Me.GbConsulta.Text = "Por Cliente" Or Me.GbConsulta.Text = "By Customer") Then
            BrirobexComponents.MessageBox.Show("Seleccione 1 cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
       
        ' Any exception from loading the template or from setting the connection strings reaches
        ' the same Catch, which shows the file-not-found warning and ends the handler. Every
        ' connection defined in the template gets the application's connection string, so the
        ' report reads the same database as the form.
        Try : report.Load(My.Settings.Reports.ToString & "\Controlo_Debitos_Clientes_C" & If(sender Is AAvisoToolStripMenuItem, "1", If(sender Is BAvisoToolStripMenuItem, "2", "3")) & ".frx")
            For IK = 0 To report.Dictionary.Connections.Count - 1
                report.Dictionary.Connections(IK).ConnectionString = My.Settings.BrirobexConnectionString
            Next
        Catch
            BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try

        ' The mode comes from the group box caption. A caption that matches none of the four pairs
        ' leaves the template's queries and texts as designed, and the report is still shown.
        Select Case GbConsulta.Text

            Case "Por Data", "By Date"
                ' Replaces the SQL of the template's ADOQuery1 source, so the template's own query
                ' for that source is not used.
                CType(report.GetDataSource("ADOQuery1"), FastReport.Data.TableDataSource).SelectCommand = Select_Por_Data_Dentro_Prazo2

                Dim a As TextObject = report.FindObject("mmData")
                ' Only these four culture names are handled, and it-IT and fr-FR get the
                ' Portuguese wording. Any other idioma value leaves mmData with its design-time
                ' text.
                Select Case My.Settings.idioma
                    Case "it-IT"
                        a.Text = "De: " & Me.DtpData_Inicio.Text & "    Até: " & Me.DtpData_Fim.Text
                    Case "fr-FR"
                        a.Text = "De: " & Me.DtpData_Inicio.Text & "    Até: " & Me.DtpData_Fim.Text
                    Case "en-EN"
                        a.Text = "From: " & Me.DtpData_Inicio.Text & "    To: " & Me.DtpData_Fim.Text
                    Case "pt-PT"
                        a.Text = "De: " & Me.DtpData_Inicio.Text & "    Até: " & Me.DtpData_Fim.Text
                End Select

                Dim tr As TextObject = report.FindObject("mmTipo_Relatorio")
                Select Case My.Settings.idioma
                    Case "it-IT"
                        tr.Text = "Relatório Por Data"
                    Case "fr-FR"
                        tr.Text = "Relatório Por Data"
                    Case "en-EN"
                        tr.Text = "Report by date"
                    Case "pt-PT"
                        tr.Text = "Relatório Por Data"

                End Select

            Case "Por Cliente", "By Customer"
                CType(report.GetDataSource("ADOQuery1"), FastReport.Data.TableDataSource).SelectCommand = Select_Por_Cliente_Dentro_Prazo2

                ' Restricts the CLIENTES source to the customer code read from the grid. Doubling
                ' apostrophes keeps the value inside the SQL literal, so a code such as A'1 is
                ' sent as 'A''1'.
                CType(report.GetDataSource("CLIENTES"), FastReport.Data.TableDataSource).SelectCommand = "SELECT * FROM CLIENTES WHERE CODIGO_MANUAL = '" & COD_MANUAL.Replace("'", "''") & "'"

                Dim a As TextObject = report.FindObject("mmData")
                Select Case My.Settings.idioma
                    Case "it-IT"
                        a.Text = "De: " & Me.DtpData_Inicio.Text & "    Até: " & Me.DtpData_Fim.Text
                    Case "fr-FR"
                        a.Text = "De: " & Me.DtpData_Inicio.Text & "    Até: " & Me.DtpData_Fim.Text
                    Case "en-EN"
                        a.Text = "From: " & Me.DtpData_Inicio.Text & "    To: " & Me.DtpData_Fim.Text
                    Case "pt-PT"
                        a.Text = "De: " & Me.DtpData_Inicio.Text & "    Até: " & Me.DtpData_Fim.Text
                End Select

                Dim tr As TextObject = report.FindObject("mmTipo_Relatorio")
                Select Case My.Settings.idioma
                    Case "it-IT"
                        tr.Text = "Relatório Por Cliente"
                    Case "fr-FR"
                        tr.Text = "Relatório Por Cliente"
                    Case "en-EN"
                        tr.Text = "Report by customer"
                    Case "pt-PT"
                        tr.Text = "Relatório Por Cliente"
                End Select

            Case "Por Vendedor", "By Salesman"
                ' Salesman mode assigns the same ADOQuery1 command as per-customer mode but sets
                ' no CLIENTES filter, so that source keeps its template query.
                CType(report.GetDataSource("ADOQuery1"), FastReport.Data.TableDataSource).SelectCommand = Select_Por_Cliente_Dentro_Prazo2

                Dim a As TextObject = report.FindObject("mmData")

                Select Case My.Settings.idioma
                    Case "it-IT"
                        a.Text = "De: " & Me.DtpData_Inicio.Text & "    Até: " & Me.DtpData_Fim.Text
                    Case "fr-FR"
                        a.Text = "De: " & Me.DtpData_Inicio.Text & "    Até: " & Me.DtpData_Fim.Text
                    Case "en-EN"
                        a.Text = "From: " & Me.DtpData_Inicio.Text & "    To: " & Me.DtpData_Fim.Text
                    Case "pt-PT"
                        a.Text = "De: " & Me.DtpData_Inicio.Text & "    Até: " & Me.DtpData_Fim.Text
                End Select

                Dim tr As TextObject = report.FindObject("mmTipo_Relatorio")
                Select Case My.Settings.idioma
                    Case "it-IT"
                        ' The title appends column 1 of the grid's CurrentRow, not a row from the
                        ' selection loop, so it follows the row holding the current cell.
                        tr.Text = "Relatório Por Vendedor - " & Me.FiltroDataGridView.CurrentRow.Cells(1).Value.ToString
                    Case "fr-FR"
                        tr.Text = "Relatório Por Vendedor - " & Me.FiltroDataGridView.CurrentRow.Cells(1).Value.ToString
                    Case "en-EN"
                        tr.Text = "Report by salesman - " & Me.FiltroDataGridView.CurrentRow.Cells(1).Value.ToString
                    Case "pt-PT"
                        tr.Text = "Relatório Por Vendedor - " & Me.FiltroDataGridView.CurrentRow.Cells(1).Value.ToString
                End Select

            Case "Em Contencioso", "On Litigious"

                ' Litigation mode uses its own command but still writes the date range from the
                ' two pickers into mmData.
                CType(report.GetDataSource("ADOQuery1"), FastReport.Data.TableDataSource).SelectCommand = Select_Contencioso

              
                Dim a As TextObject = report.FindObject("mmData")

                Select Case My.Settings.idioma
                    Case "it-IT"
                        a.Text = "De: " & Me.DtpData_Inicio.Text & "    Até: " & Me.DtpData_Fim.Text
                    Case "fr-FR"
                        a.Text = "De: " & Me.DtpData_Inicio.Text & "    Até: " & Me.DtpData_Fim.Text
                    Case "en-EN"
                        a.Text = "From: " & Me.DtpData_Inicio.Text & "    To: " & Me.DtpData_Fim.Text
                    Case "pt-PT"
                        a.Text = "De: " & Me.DtpData_Inicio.Text & "    Até: " & Me.DtpData_Fim.Text
                End Select

                Dim tr As TextObject = report.FindObject("mmTipo_Relatorio")
                Select Case My.Settings.idioma
                    Case "it-IT"
                        tr.Text = "Documentos em contencioso"
                    Case "fr-FR"
                        tr.Text = "Documentos em contencioso"
                    Case "en-EN"
                        tr.Text = "Documents on litigious"
                    Case "pt-PT"
                        tr.Text = "Documentos em contencioso"
                End Select

        End Select

        ' Config.PreviewSettings is a static FastReport setting, so this button set applies to
        ' every preview opened later in the process, not only this one.
        FastReport.Utils.Config.PreviewSettings.Buttons = PreviewButtons.Print Or PreviewButtons.Open Or PreviewButtons.Save Or PreviewButtons.Email Or PreviewButtons.Find Or PreviewButtons.Zoom Or PreviewButtons.Outline Or PreviewButtons.PageSetup Or PreviewButtons.Edit Or PreviewButtons.Watermark Or PreviewButtons.Navigator Or PreviewButtons.Close Or PreviewButtons.Design
        ' Show prepares the report with the commands set above and opens it in the preview window.
        report.Show()

    End Sub

    ''' <summary>
    ''' The items are re-evaluated each time the dropdown is clicked, so their state follows the
    ''' caption at that moment rather than at form load.
    ''' </summary>
    Private Sub ToolStripDropDownButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripDropDownButton2.Click

        If Me.GbConsulta.Text = "Por Cliente" Or Me.GbConsulta.Text = "By Customer" Then
            Me.AAvisoToolStripMenuItem.Enabled = True
            Me.BAvisoToolStripMenuItem.Enabled = True
            Me.CAvisoToolStripMenuItem.Enabled = True
            Me.AvisoDeCobrançaToolStripMenuItem.Enabled = True
        Else
            Me.AAvisoToolStripMenuItem.Enabled = False
            Me.BAvisoToolStripMenuItem.Enabled = False
            Me.CAvisoToolStripMenuItem.Enabled = False
            Me.AvisoDeCobrançaToolStripMenuItem.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the e-mail variants, except that the dropdown button's own Enabled is also
    ''' set, so outside per-customer mode the button is disabled together with its items.
    ''' </summary>
    Private Sub ToolStripDropDownButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripDropDownButton3.Click
        If Me.GbConsulta.Text = "Por Cliente" Or Me.GbConsulta.Text = "By Customer" Then
            Me.AAvisoEmailToolStripMenuItem.Enabled = True
            Me.BAvisoEmailToolStripMenuItem.Enabled = True
            Me.CAvisoEmailToolStripMenuItem.Enabled = True
            Me.AvisoDeCobrançaEmailToolStripMenuItem.Enabled = True
            Me.ToolStripDropDownButton3.Enabled = True
        Else
            Me.AAvisoEmailToolStripMenuItem.Enabled = False
            Me.BAvisoEmailToolStripMenuItem.Enabled = False
            Me.CAvisoEmailToolStripMenuItem.Enabled = False
            Me.AvisoDeCobrançaEmailToolStripMenuItem.Enabled = False
            Me.ToolStripDropDownButton3.Enabled = False
        End If
    End Sub

End Class
