' Prints and previews automatic client payment reports with FastReport, taking keys from the
' payments grid DgvPagamentos. PrintFormDetailData reads the selected row's id, payment type and
' client code. It then picks an .frx template by type, repoints every template connection,
' replaces four data-source queries, adds a watermark and an annulled stamp, previews the report
' and optionally prints it. PrintFormMasterData gathers the ids of every non-annulled grid row
' into one IN list for a single summary template and only previews it. Each failing step logs the
' error, warns the user, disposes the report and stops.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports FastReport
Imports FastReport.Utils

Partial Public Class Pagamentos_Automaticos_ClientesNew
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Campos"

#End Region

#Region "Reports Functions"

    ''' <summary>
    ''' When logo is True the stretched watermark is the image from
    ''' Funcoes_Partilhadas.Get_Imagem_Doc, otherwise the FBranco resource; the method does nothing
    ''' unless the form is in Master mode and the grid has a current row.
    ''' </summary>
    Private Sub PrintFormDetailData(logo As Boolean)

        Dim newReportName As String
        Dim newReport As Report
        Dim newWatermark As Watermark
        Dim codPagamento As Long
        Dim tipoPagamento As String
        Dim codCliente As String

        Dim textObj As TextObject

        If _formMode = FormModeEnum.Master Then
            If Not IsNothing(DgvPagamentos.CurrentRow) Then

                ' An annulled row only triggers a warning here; the method carries on, and the
                ' report itself gets the annulled stamp further down.
                If DgvPagamentos.CurrentRow.Cells("PaymentStatus").Value.ToString() = "A" Then
                    BrirobexComponents.MessageBox.Show("O pagamento está anulado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If

                codPagamento = 0
                ' Cell values are converted implicitly, so a null or non-convertible value throws,
                ' is logged and ends the method before any report object exists.
                Try
                    codPagamento = DgvPagamentos.CurrentRow.Cells("Codigo_Auto").Value
                Catch ex As Exception
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter id de pagamento!")
                    BrirobexComponents.MessageBox.Show("Erro ao obter id de pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return
                End Try

                tipoPagamento = 0
                Try
                    tipoPagamento = DgvPagamentos.CurrentRow.Cells("Tipo").Value
                Catch ex As Exception
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter tipo de pagamento!")
                    BrirobexComponents.MessageBox.Show("Erro ao obter tipo de pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return
                End Try

                codCliente = 0
                Try
                    codCliente = DgvPagamentos.CurrentRow.Cells("Cod_Cliente").Value
                Catch ex As Exception
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter código de cliente!")
                    BrirobexComponents.MessageBox.Show("Erro ao obter código de cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return
                End Try
                newReportName = String.Empty

                ' The one-letter payment type selects the template, e.g. "C" gives the Reports
                ' folder plus \Pagamentos_Auto_Cli_Cheque.frx; a code outside N, C, T, L, D, E, P
                ' and M leaves the name empty.
                If tipoPagamento = "N" Then
                    newReportName = My.Settings.Reports.ToString + "\Pagamentos_Auto_cli_Nume.frx"
                ElseIf tipoPagamento = "C" Then
                    newReportName = My.Settings.Reports.ToString + "\Pagamentos_Auto_Cli_Cheque.frx"
                ElseIf tipoPagamento = "T" Then
                    newReportName = My.Settings.Reports.ToString + "\Pagamentos_Auto_Cli_Transf.frx"
                ElseIf tipoPagamento = "L" Then
                    newReportName = My.Settings.Reports.ToString + "\Pagamentos_Auto_Cli_Letras.frx"
                ElseIf tipoPagamento = "D" Then
                    newReportName = My.Settings.Reports.ToString + "\Pagamentos_Auto_Cli_DBConta.frx"
                ElseIf tipoPagamento = "E" Then
                    newReportName = My.Settings.Reports.ToString + "\Pagamentos_Auto_Cli_ECContas.frx"
                ElseIf tipoPagamento = "P" Then
                    newReportName = My.Settings.Reports.ToString + "\Pagamentos_Auto_Cli_PgConta.frx"
                ElseIf tipoPagamento = "M" Then
                    newReportName = My.Settings.Reports.ToString + "\Pagamentos_Auto_Cli_MB.frx"
                End If

                newReport = New Report
                Try
                    newReport.Load(newReportName)
                    ' Each connection stored in the template is given
                    ' My.Settings.BrirobexConnectionString, so the report reads the application's
                    ' configured database rather than the one saved in the file.
                    For i As Integer = 0 To newReport.Dictionary.Connections.Count - 1
                        newReport.Dictionary.Connections(i).ConnectionString = My.Settings.BrirobexConnectionString
                    Next
                Catch ex As Exception
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Ficheiro de relatório não encontrado!")
                    BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    newReport.Dispose()
                    Return
                End Try
                Try
                    ' These queries replace the template's own; the document-header and totals
                    ' queries filter Pagamento_Auto_Cli_Ln by its Codigo column, while the payment
                    ' query filters pagamento_auto_cli_cb by codigo_auto and adds VPendenteSum,
                    ' the summed VPendente of its lines, 0 when there are none.
                    Dim sqlCabec As String = "SELECT vwcd.* FROM VW_Cabec_Docs vwcd LEFT OUTER JOIN Pagamento_Auto_Cli_Ln pln ON vwcd.Codigo = pln.Cod_Recibo WHERE pln.Codigo = " & codPagamento & "ORDER BY vwcd.Codigo_Auto"
                    ' The client code is inlined with single quotes doubled, so a code O'N becomes
                    ' 'O''N' in the WHERE clause.
                    Dim sqlEntidades As String = "SELECT * FROM Clientes WHERE Codigo_Manual = '" & Replace(codCliente, "'", "''") & "'"
                    Dim sqlLinhas As String = "SELECT *, (SELECT ISNULL(SUM(VPendente), 0) FROM PAGAMENTO_AUTO_CLI_LN WHERE Codigo = PAGAMENTO_AUTO_CLI_CB.Codigo_Auto) AS VPendenteSum FROM pagamento_auto_cli_cb WHERE codigo_auto = " & codPagamento
                    Dim sqlTotais As String = "SELECT * FROM pagamento_auto_cli_ln WHERE codigo = " & codPagamento & " ORDER BY codigo_auto"
                    ' All four data source names must exist in the template; GetDataSource returns
                    ' Nothing for an unknown name, so the SelectCommand assignment fails and the
                    ' catch reports missing report fields.
                    Dim dtSourceCli As FastReport.Data.TableDataSource = newReport.GetDataSource("DOCUMENTO_CB")
                    Dim dtSourceEnt As FastReport.Data.TableDataSource = newReport.GetDataSource("CLIENTES")
                    Dim dtSourceLin As FastReport.Data.TableDataSource = newReport.GetDataSource("PAGAMENTO_AUTO_CLI_CB")
                    Dim dtSourceTot As FastReport.Data.TableDataSource = newReport.GetDataSource("PAGAMENTO_AUTO_CLI_LN")

                    dtSourceCli.SelectCommand = sqlCabec
                    dtSourceEnt.SelectCommand = sqlEntidades
                    dtSourceLin.SelectCommand = sqlLinhas
                    dtSourceTot.SelectCommand = sqlTotais
                Catch ex As Exception
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Campos do relatório não encontrados!")
                    BrirobexComponents.MessageBox.Show("Campos do relatório não encontrados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    newReport.Dispose()
                    Return
                End Try
                newWatermark = New Watermark
                newWatermark.Enabled = True
                newWatermark.ImageSize = WatermarkImageSize.Stretch
                If logo = True Then
                    newWatermark.Image = Funcoes_Partilhadas.Get_Imagem_Doc()
                Else
                    newWatermark.Image = My.Resources.FBranco
                End If
                ' Only the first report page receives the watermark.
                CType(newReport.Pages(0), ReportPage).Watermark = newWatermark

                ' The mmAnulado text object is optional: it is blanked and hidden for normal
                ' payments and shown with "DOCUMENTO ANULADO" for annulled ones.
                textObj = DirectCast(newReport.FindObject("mmAnulado"), TextObject)

                If Not (IsNothing(textObj)) Then
                    textObj.Text = " "
                    textObj.Visible = False
                End If
                If DgvPagamentos.CurrentRow.Cells("PaymentStatus").Value.ToString() = "A" Then
                    ' An annulled payment whose template lacks mmAnulado is never previewed; the
                    ' report is disposed and the method returns without a message.
                    If IsNothing(textObj) Then
                        newReport.Dispose()
                        newReport = Nothing
                        Return
                    End If
                    textObj.Text = "DOCUMENTO ANULADO"
                    textObj.Visible = True
                End If
                ' PreviewSettings is global FastReport configuration, so enabling all buttons here
                ' also applies to later previews in the process.
                Utils.Config.PreviewSettings.Buttons = PreviewButtons.All
                newReport.Show()
                ' Printing happens only on Yes, with the print dialog shown and the copy count
                ' preset from _tipoDocumento.NCopias.
                If BrirobexComponents.MessageBox.Show("Deseja imprimir os documentos?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    newReport.PrintSettings.ShowDialog = True
                    newReport.PrintSettings.Copies = _tipoDocumento.NCopias
                    newReport.Print()
                End If
                newReport.Dispose()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds one summary report over every grid row that is not annulled; unlike the detail print
    ''' it sets no watermark and never asks to print.
    ''' </summary>
    Private Sub PrintFormMasterData()
        Dim newReportName As String
        Dim newReport As Report

        If DgvPagamentos.RowCount = 0 Then Return

        Dim finalIDDocs As String = String.Empty


        ' Ids are concatenated with a trailing comma, e.g. rows 5 (status A), 7 and 9 give "7,9,".
        For Each currentDoc As DataGridViewRow In DgvPagamentos.Rows
            If currentDoc.Cells("PaymentStatus").Value.ToString() <> "A" Then
                finalIDDocs &= currentDoc.Cells("Codigo_Auto").Value.ToString() & ","
            End If

        Next

        ' An empty grid or one where every row is annulled produces no report and no message.
        If finalIDDocs = String.Empty Then Return

        finalIDDocs += finalIDDocs.Remove(finalIDDocs.Length - 1, 1)

        newReportName = My.Settings.Reports.ToString() + "\Pagamentos_Cli.frx"

        newReport = New Report
        Try
            newReport.Load(newReportName)
            For i As Integer = 0 To newReport.Dictionary.Connections.Count - 1
                newReport.Dictionary.Connections(i).ConnectionString = My.Settings.BrirobexConnectionString
            Next
        Catch ex As Exception
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Ficheiro de relatório não encontrado!")
            BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            newReport.Dispose()
            Return
        End Try
        Try
            ' The id list goes straight into the IN clause of the template's single ADOQuery1 data
            ' source, with rows ordered by Data_Emissao.
            CType(newReport.GetDataSource("ADOQuery1"), FastReport.Data.TableDataSource).SelectCommand = "SELECT * FROM pagamento_auto_cli_cb WHERE codigo_auto IN (" & finalIDDocs & ") ORDER BY Data_Emissao"
        Catch ex As Exception
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Campos de relátório não encontrados!")
            BrirobexComponents.MessageBox.Show("Campos de relátório não encontrados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            newReport.Dispose()
            Return
        End Try

        Utils.Config.PreviewSettings.Buttons = PreviewButtons.All

        newReport.Show()
        newReport.Dispose()

    End Sub

#End Region

End Class
