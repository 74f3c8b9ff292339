' Prints supplier automatic payments from the rows of DgvPagamentos through FastReport templates
' kept in the folder named by My.Settings.Reports. PrintFormDetailData prints the selected
' payment. It picks a template by the payment's type code, points the template's header and line
' data sources at that payment's id, adds a watermark and shows a void mark when needed.
' PrintFormMasterData previews one summary report listing every non-voided row in the grid. Both
' routines repoint the template's connections at My.Settings.BrirobexConnectionString before
' running queries, and dispose the report before returning.
Imports System.Data.SqlClient

Imports System.Globalization.CultureInfo
Imports FastReport
Imports FastReport.Design
Imports FastReport.Utils
Imports FastReport.Export
Imports FastReport.Export.Pdf
Imports System.Drawing.Printing
Imports DevComponents
Imports DevComponents.DotNetBar
Imports System.Math
Imports DevComponents.DotNetBar.SuperGrid

Partial Public Class Pagamentos_Automaticos_FornecedoresNew
    Inherits DevComponents.DotNetBar.Office2007Form


#Region "Print"
    ''' <summary>
    ''' The logo flag chooses the watermark image: the document image from
    ''' Funcoes_Partilhadas.Get_Imagem_Doc when True, otherwise the FBranco resource. Nothing
    ''' happens unless the form is in Master mode and the grid has a current row.
    ''' </summary>
    Private Sub PrintFormDetailData(ByVal logo As Boolean)

        ' Only the payment selected in the list (Master mode) can be printed.
        If _formMode <> FormModeEnum.Master Then Exit Sub

        If Not IsNothing(DgvPagamentos.CurrentRow) Then
            ' A voided ("A") payment only triggers a warning here. Printing goes on, and the
            ' report later carries the DOCUMENTO ANULADO mark.
            If DgvPagamentos.CurrentRow.Cells("PaymentStatus").Value.ToString = "A" Then
                BrirobexComponents.MessageBox.Show("O pagamento está anulado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

            Dim idPagamento As Long = 0

            Try
                ' CLng throws on DBNull or non-numeric text. The routine then logs the error and
                ' leaves before any report exists, so there is nothing to dispose.
                idPagamento = CLng(DgvPagamentos.CurrentRow.Cells("Codigo_Auto").Value)
            Catch ex As Exception
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao obter id de pagamento!")
                BrirobexComponents.MessageBox.Show("Erro ao obter id de pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End Try

            ' The initial 0 becomes the string "0", which matches none of the type codes tested
            ' below.
            Dim tipo As String = 0

            Try
                tipo = CStr(DgvPagamentos.CurrentRow.Cells("Tipo").Value)
            Catch ex As Exception
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao obter tipo de pagamento!")
                BrirobexComponents.MessageBox.Show("Erro ao obter tipo de pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End Try

            Dim reportFileName As String = String.Empty

            ' Each type code has its own template file. An unrecognised code leaves reportFileName
            ' empty, so Load fails and the following catch reports the file as not found.
            If tipo = "N" Then
                reportFileName = My.Settings.Reports.ToString & "\Pagamentos_Auto_FORN_Nume.frx"
            ElseIf tipo = "C" Then
                reportFileName = My.Settings.Reports.ToString & "\Pagamentos_Auto_FORN_Cheque.frx"
            ElseIf tipo = "T" Then
                reportFileName = My.Settings.Reports.ToString & "\Pagamentos_Auto_FORN_Transf.frx"
            ElseIf tipo = "L" Then
                reportFileName = My.Settings.Reports.ToString & "\Pagamentos_Auto_FORN_Letras.frx"
            ElseIf tipo = "D" Then
                reportFileName = My.Settings.Reports.ToString & "\Pagamentos_Auto_FORN_DBConta.frx"
            ElseIf tipo = "E" Then
                reportFileName = My.Settings.Reports.ToString & "\Pagamentos_Auto_FORN_ECContas.frx"
            ElseIf tipo = "P" Then
                reportFileName = My.Settings.Reports.ToString & "\Pagamentos_Auto_FORN_PgConta.frx"
            ElseIf tipo = "M" Then
                reportFileName = My.Settings.Reports.ToString & "\Pagamentos_Auto_FORN_MB.frx"
            End If

            Dim report1 As New FastReport.Report

            Try
                report1.Load(reportFileName)

                ' Every connection stored in the template is overwritten, so the report reads from
                ' the configured database whatever connection string was saved in the .frx file.
                For i As Integer = 0 To report1.Dictionary.Connections.Count - 1
                    report1.Dictionary.Connections(i).ConnectionString = My.Settings.BrirobexConnectionString
                Next
            Catch
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Ficheiro de relatório não encontrado!")
                BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                report1.Dispose()
                Exit Sub
            End Try

            Try

                ' VPendenteSum adds up VPendente over this payment's lines, matching line Codigo
                ' to header Codigo_Auto. For example, lines of 10 and 5 give 15, and ISNULL yields
                ' 0 when there are no lines. idPagamento is a Long, so only digits are
                ' concatenated into the query.
                Dim select_cb As String = "SELECT *, " &
                    "(SELECT ISNULL(SUM(VPendente), 0) FROM PAGAMENTO_AUTO_FORN_LN WHERE Codigo = PAGAMENTO_AUTO_FORN_CB.Codigo_Auto) AS VPendenteSum " &
                    "FROM pagamento_auto_forn_cb " &
                    "WHERE codigo_auto = " & idPagamento

                Dim select_ln2 As String = "SELECT * " &
                                "FROM pagamento_auto_forn_ln " &
                                "WHERE codigo = " & idPagamento & " " &
                                "ORDER BY codigo_auto"

                ' If the template lacks a data source with this name, GetDataSource gives Nothing
                ' and setting SelectCommand throws. The catch then reports missing report fields
                ' and disposes the report.
                Dim dts2 As FastReport.Data.TableDataSource = report1.GetDataSource("PAGAMENTO_AUTO_FORN_CB")
                dts2.SelectCommand = select_cb

                Dim dts11 As FastReport.Data.TableDataSource = report1.GetDataSource("PAGAMENTO_AUTO_FORN_LN")
                dts11.SelectCommand = select_ln2


            Catch ex As Exception
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Campos do relatório não encontrados!")
                BrirobexComponents.MessageBox.Show("Campos do relatório não encontrados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                report1.Dispose()
                Exit Sub
            End Try

            ' The zoomed watermark is set on the first page only, which is cast to ReportPage.
            Dim _waterMark As New Watermark

            _waterMark.Enabled = True
            _waterMark.ImageSize = WatermarkImageSize.Zoom

            If logo = True Then
                _waterMark.Image = Funcoes_Partilhadas.Get_Imagem_Doc()
            Else
                _waterMark.Image = My.Resources.FBranco
            End If

            CType(report1.Pages(0), ReportPage).Watermark = _waterMark

            ' mmAnulado is cleared and hidden first, so a non-voided payment prints without the
            ' void mark.
            Dim anuladoObj As TextObject = CType(report1.FindObject("mmAnulado"), TextObject)

            If Not IsNothing(anuladoObj) Then
                anuladoObj.Text = " "
                anuladoObj.Visible = False
            End If

            ' A voided payment whose template has no mmAnulado object is dropped without a
            ' message, so it is never printed unmarked.
            If DgvPagamentos.CurrentRow.Cells("PaymentStatus").Value.ToString = "A" Then
                If IsNothing(anuladoObj) Then
                    report1.Dispose()
                    report1 = Nothing
                    Exit Sub
                Else
                    anuladoObj.Text = "DOCUMENTO ANULADO"
                    anuladoObj.Visible = True
                End If
            End If

            ' Config.PreviewSettings is global FastReport configuration, so this button setting
            ' also applies to later previews in the process.
            FastReport.Utils.Config.PreviewSettings.Buttons = FastReport.PreviewButtons.All

            report1.Show()

            ' After the preview, the user decides whether to print. The print dialog is enabled,
            ' and the copy count comes from _tipoDocumento.NCopias.
            If BrirobexComponents.MessageBox.Show("Deseja imprimir os documentos?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                report1.PrintSettings.ShowDialog = True
                report1.PrintSettings.Copies = _tipoDocumento.NCopias.Value
                report1.Print()
            End If

            report1.Dispose()

        End If

    End Sub

    ''' <summary>
    ''' Builds one query over all non-voided payments in the grid and shows it in the
    ''' Pagamentos_for.frx summary template without printing.
    ''' </summary>
    Private Sub PrintFormMasterData()

        If DgvPagamentos.RowCount = 0 Then
            Exit Sub
        End If

        Dim docString As String = String.Empty

        ' Collects the Codigo_Auto of each non-voided row as a comma-separated list. For example,
        ' ids 12 and 15 give "12,15,". CLng keeps the list to numeric text.
        For Each dr As DataGridViewRow In DgvPagamentos.Rows
            If dr.Cells("PaymentStatus").Value.ToString <> "A" Then
                docString &= CLng(dr.Cells("Codigo_Auto").Value).ToString & ","
            End If
        Next

        ' If every row is voided, the list stays empty and no report is loaded.
        If docString = String.Empty Then
            Exit Sub
        End If

        ' Drops the trailing comma, turning "12,15," into "12,15" for the IN clause.
        docString = docString.Remove(docString.Length - 1, 1)

        Dim report1 As New Report

        Try
            report1.Load(My.Settings.Reports.ToString & "\Pagamentos_for.frx")

            For i As Integer = 0 To report1.Dictionary.Connections.Count - 1
                report1.Dictionary.Connections(i).ConnectionString = My.Settings.BrirobexConnectionString
            Next
        Catch
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Ficheiro de relatório não encontrado!")
            BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            report1.Dispose()
            Exit Sub
        End Try

        Try

            Dim select_str As String
            Dim ds As FastReport.Data.TableDataSource

            ' The rows are sorted by issue date (Data_Emissao) rather than by id.
            select_str = "SELECT * FROM pagamento_auto_forn_cb WHERE codigo_auto IN (" & docString & ") ORDER BY Data_Emissao"

            ' The template must define a data source named ADOQuery1. Otherwise assigning
            ' SelectCommand throws, and the catch reports missing fields.
            ds = report1.GetDataSource("ADOQuery1")
            ds.SelectCommand = select_str

        Catch ex As Exception
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Campos de relátório não encontrados!")
            BrirobexComponents.MessageBox.Show("Campos de relátório não encontrados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            report1.Dispose()
            Exit Sub
        End Try

        FastReport.Utils.Config.PreviewSettings.Buttons = FastReport.PreviewButtons.All

        report1.Show()

        ' The report is disposed once Show returns, with no print prompt in this mode.
        report1.Dispose()

    End Sub
#End Region


End Class
