Imports System.IO
Imports System.Xml
Imports Brirobex.Model

Partial Public Class FrmSaft10401
    Inherits System.Windows.Forms.Form

#Region "Variables globales do Form"

    ' ModelContext da base de dados a que o formulário se encontra associado

    ' Nome temporário de ficheiro de SAFT a ser desenvolvido

    ' Ficheiro de SAFT com estrutura XML

    ' Empresa

    ' Listagem de clientes

    ' Listagem de fornecedores

    ' Listagem de produtos

    ' Listagem de Códigos de iva

    ' Listagem de Códigos de Isenção de Iva

    ' Listagem de TipoMoeda

    ' Listagem de tipos de documento

#Region "Variáveis Globais para [1. Faturas de Clientes]"

    ' Contador de linhas das Faturas a clientes 
    Private _salesInvoicesCount As Integer = 0

    ' Acumulador do montante a débito das Faturas de Clientes
    Private _salesInvoicesTotalDebit As Decimal = 0D

    ' Acumulador do Montante a crédito das Faturas de Clientes
    Private _salesInvoicesTotalCredit As Decimal = 0D

    ' Listagem de Faturas de Clientes (Não Faturados a Sociedades) por documento

    ' Listagem de Faturas de Clientes - Faturados apenas na sociedade (SAFT)

#End Region

    ' Listagem de Faturas simplificadas - Clientes

    ' Listagem de Faturas de Adiantamento a Cliente

    ' Listagem de Notas de Débito

    ' Listagem de Notas de Crédito

    ' Listagem de Notas de Crédito de Adiantamento a Cliente

    ' Listagem de Faturas Recibo - Clientes

#Region "Variáveis Globais para [2. Documentos de Transporte]"

    ' Número de linhas de produtos enviados, encomendados, recebidos, etc
    Private _movementOfGoodsLinesCount As Integer = 0

    ' Total acumulado de quantidades de produtos entrevenientes
    Private _movementOfGoodsTotalQuantity As Decimal = 0D

    ' Verifica a existência de uma fatura derivada dos produtos movimentados

#End Region

    ' Listagem de Guias de Remessa - Clientes

    ' Listagem de Guias de Transporte

    ' Listagem de Guias de Devolução - Fornecedor

    ' Listagem de Guias de Devolução - Cliente

    ' Listagem de Guias de Movimentação de Ativos Próprios - Fornecedor

#Region "Variáveis Globais para [3. Documentos de Trabalho]"

    ' Contador de linhas da tabela de documentos de trabalho
    Private _workingDocumentsCount As Integer = 0

    ' Acumulador do montante a débito dos documentos de trabalho
    Private _workingDocumentsTotalDebit As Decimal = 0D

    ' Acumulador do montante a crédito dos documentos de trabalho
    Private _workingDocumentsTotalCredit As Decimal = 0D

    ' Listagem de Documentos de Trabalho

#End Region

    ' Listagem de Orçamento - Cliente

    ' Listagem de Ordens de Produção - Cliente

    ' Listagem de Ordens de Produção Manuais - Cliente

    ' Listagem de Guias de Obra - Cliente

#Region "Variáveis Globais para [4. Documentos de Pagamento]"

    ' Contador de pagamentos emitidos - quitados
    Private _paymentsCount As Integer = 0

    ' Acumulador do montante a débito dos pagamentos
    Private _paymentsTotalDebit As Decimal = 0D

    ' Acumulador do montante a crédito dos pagamentos
    Private _paymentsTotalCredit As Decimal = 0D

    ' Listagem de documentos de pagamentos

    ' Contador de pagamentos emitidos - quitação Iva
    Private _paymentsVATCount As Integer = 0

    ' Acumulador do montante a débito dos pagamentos Iva
    Private _paymentsVATTotalDebit As Decimal = 0D

    ' Acumulador do montante a crédito dos pagamentos
    Private _paymentsVATTotalCredit As Decimal = 0D

    ' Listagem de documentos de pagamentos - Iva

    ' Contador de pagamentos emitidos - quitação Outsos Impostos
    Private _paymentsOtherCount As Integer = 0

    ' Acumulador do montante a débito dos pagamentos não Iva
    Private _paymentsOtherTotalDebit As Decimal = 0D

    ' Acumulador do montante a crédito dos pagamentos
    Private _paymentsOtherTotalCredit As Decimal = 0D

    ' Listagem de documentos de pagamentos

#End Region

#End Region

#Region "Variáveis Locais do Form"

    ''' <summary>
    ''' The context is only created here; the connection is opened in the Shown handler.
    ''' </summary>
    Public Sub New(connectionString As String)
        ' Esta chamada é exigida pelo designer.
        Call Me.InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        ' Inicializar o Modelo com a ligação à base de dados
        Me._modelContext = New ModelContext(connectionString)
    End Sub

#End Region

#Region "Métodos Partilhados do Form"

    Private Sub FrmSaft10401_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Datas a apresentar na Grelha do Filtro
        Dim DataAtual As Date = Now

        ' Day 0 of the current month rolls back to the last day of the previous month. In January
        ' the year rolls back too, giving the last day of December of the previous year.
        Dim UltimoDiaMesPassado As Date = DateSerial(Year(DataAtual), Month(DataAtual), 0) '//// Obtem último dia do mês passado
        ' The year and month are taken from the rolled-back date, not from today, so a January run
        ' still yields the first day of the previous December.
        Dim PrimeiroDiaMesPassado As Date = DateSerial(UltimoDiaMesPassado.Year, UltimoDiaMesPassado.Month, 1) ' //// obtem primeiro dia do mês anterior

        Me.DtpDateBegin.Format = DateTimePickerFormat.Custom
        Me.DtpDateBegin.CustomFormat = "yyyy-MM-dd HH:mm:ss"
        ' The time is shown only while the custom format includes it. The format is then cut to
        ' the date, but Value keeps 00:00:00, so the range starts at the beginning of that day.
        Me.DtpDateBegin.Value = New Date(PrimeiroDiaMesPassado.Year, PrimeiroDiaMesPassado.Month, PrimeiroDiaMesPassado.Day, 0, 0, 0)
        Dim dateBeginText As String = Me.DtpDateBegin.Value
        Me.DtpDateBegin.CustomFormat = "yyyy-MM-dd"

        Me.DtpDateEnd.Format = DateTimePickerFormat.Custom
        Me.DtpDateEnd.CustomFormat = "yyyy-MM-dd HH:mm:ss"
        ' 23:59:59 makes the end of the range cover the whole last day. A value at midnight would
        ' drop that day's documents.
        Me.DtpDateEnd.Value = New Date(UltimoDiaMesPassado.Year, UltimoDiaMesPassado.Month, UltimoDiaMesPassado.Day, 23, 59, 59)
        Dim dateEndText As String = Me.DtpDateEnd.Value
        Me.DtpDateEnd.CustomFormat = "yyyy-MM-dd"

    End Sub

    Private Sub FrmSaft10401_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Verificar se a base de dados foi inicializada corretamente
        If Not Me._modelContext.Open() Then
            Me.LogMessage("Erro na ligação à base de dados. O ficheiro de SAFT não pode ser gerado!", -1, True)
            ' Fechar o form
            Me.Close()
        End If
    End Sub

    Private Sub FrmSaft10401_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        ' This also runs when the form closes after a failed Open.
        Me._modelContext.Close()
    End Sub

    Private Sub BtnFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFilter.Click

        ' Verificar o intervalo de tempo definido para a geração do SAFT
        If Me.DtpDateBegin.Value.Year <> Me.DtpDateEnd.Value.Year Then
            Me.LogMessage("O intervalo do filtro para a extração do ficheiro de SAFT não pode abranger mais que um ano!", -1, True)
            Return
        End If

        ' The user, the time, the form and the filter range are written to the user log before
        ' filtering starts.
        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Início de Extração de SAFT [" & Me.DtpDateBegin.Value.ToShortDateString & "-" & Me.DtpDateEnd.Value.ToShortDateString & "]") '//// regista no log do utilizador

        ' Tabs, search and Create are enabled only when Filter returns True. On a failed filter
        ' they keep their previous state.
        If Me.Filter Then
            ' Activação do Botão para gerar SAFT
            Me.TbcData.Enabled = True
            Me.BtnSaftFind.Enabled = True
            Me.BtnCreate.Enabled = True

            Me.BtnCreate.Focus()
        End If
    End Sub

    Private Sub BtnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCreate.Click

        ' Abrir o Layout inicial para a pasta do utilizador nesta instalação
        Dim lastInitialDirectory = Brirobex.Registry.ReadUserString("FrmSaft10401.FileDialog.InitialDirectory")
        Me.SaveFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments

        ' The remembered folder is used only if it still exists; otherwise the dialog opens in My
        ' Documents.
        If Directory.Exists(lastInitialDirectory) Then
            Me.SaveFileDialog.InitialDirectory = lastInitialDirectory
        End If

        Me.SaveFileDialog.Filter = "xml files (*.xml)|*.xml"
        Me.SaveFileDialog.FilterIndex = 1
        Me.SaveFileDialog.RestoreDirectory = True

        ' The suggested name is the tax number, an underscore, the year and a two-digit month of
        ' the end date. A month of 3 becomes "03".
        Me.SaveFileDialog.FileName = Me._empresa.TaxRegistrationNumber & "_" & CStr(Me.DtpDateEnd.Value.Year) & Me.DtpDateEnd.Value.Month.ToString.PadLeft(2, "0"c) & ".xml"

        If Me.SaveFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Brirobex.Registry.WriteUserString("FrmSaft10401.FileDialog.InitialDirectory", Path.GetDirectoryName(Me.SaveFileDialog.FileName))
            ' The copy below writes to the full path chosen here, folder and file name.
            Me.SaveFileDialog.InitialDirectory() = Path.GetDirectoryName(Me.SaveFileDialog.FileName)

        Else
            Return
        End If

        Try
            ' Overwrite is True, so an existing file with the same name in that folder is replaced
            ' without asking.
            File.Copy(Me._tempFilename, Me.SaveFileDialog.FileName, True)
            Me.LogMessage("Ficheiro de SAFT criado com sucesso. Verifique o ficheiro com o validador da AT!", 1, True)
        Catch ex As Exception
            Me.LogMessage("Erro ao gravar ficheiro de SAFT (" & ex.Message & ")", -1, True)
        End Try

        ' Validação do ficheiro de SAFT através do validador da AT
        Try
            ' With UseShellExecute off, the jar path is resolved against WorkingDirectory, so the
            ' validator jar must sit in the application folder. The process is not awaited, so the
            ' validator runs on its own after this handler returns.
            Process.Start(New ProcessStartInfo() With {.UseShellExecute = False,
                                                    .CreateNoWindow = True,
                                                    .WindowStyle = ProcessWindowStyle.Hidden,
                                                    .WorkingDirectory = Application.StartupPath,
                                                    .FileName = "java.exe",
                                                    .Arguments = "-jar validador_v1_04.jar"})
        Catch ex As Exception
            Me.LogMessage("Erro ao abrir validador de SAFT da AT (" & ex.Message & ")", -1, True)
        End Try

        ' Create stays disabled until a later successful filter enables it again.
        Me.BtnCreate.Enabled = False

    End Sub

#Region "Funcionalidade de Pesquisa no Treeview"

    Private Sub BtnSaftFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaftFind.Click

        ' Reset function
        Me._saftFindSearchResult.Clear()
        ' Position 0 and count 0 stand for no results. The position shown is 1-based, and the
        ' result list index is position minus 1.
        Me.TxtSaftFindPos.Text = 0
        Me.TxtSaftFindCount.Text = 0
        Me.BtnSaftFindPrevious.Enabled = False
        Me.BtnSaftFindNext.Enabled = False

        Me.TrvSaft.CollapseAll()

        ' A query of only spaces performs no search and leaves the tree collapsed.
        If Me.TxtSaftFind.Text.Trim.Length >= 1 Then

            Me.SaftFind(Me.TxtSaftFind.Text.Trim)

            If Me._saftFindSearchResult.Count >= 1 Then
                Me.TrvSaft.SelectedNode = Me._saftFindSearchResult(0)
                Me.TrvSaft.SelectedNode.EnsureVisible()

                Me.TxtSaftFindPos.Text = 1
                Me.TxtSaftFindCount.Text = Me._saftFindSearchResult.Count

                ' Next is enabled only when there is more than one result, since the first result
                ' is already selected.
                If Me._saftFindSearchResult.Count > 1 Then
                    Me.BtnSaftFindNext.Enabled = True
                End If

            End If

        End If

    End Sub

    Private Sub BtnSaftFindPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaftFindPrevious.Click

        ' The position never goes below 1. With 5 results at position 2, the position becomes 1,
        ' Next is enabled, Previous is disabled and index 0 is selected.
        If CInt(Me.TxtSaftFindPos.Text) > 1 Then
            Me.TxtSaftFindPos.Text = CInt(Me.TxtSaftFindPos.Text) - 1
        End If

        ' Next is re-enabled whenever the position is below the last result.
        If CInt(Me.TxtSaftFindPos.Text) <= Me._saftFindSearchResult.Count - 1 Then
            Me.BtnSaftFindNext.Enabled = True
        End If

        If CInt(Me.TxtSaftFindPos.Text) < 2 Then
            Me.BtnSaftFindPrevious.Enabled = False
        End If

        ' The text box is the only store of the current position, and it is parsed back on every
        ' click.
        Me.TrvSaft.SelectedNode = Me._saftFindSearchResult(CInt(Me.TxtSaftFindPos.Text) - 1)
        Me.TrvSaft.SelectedNode.EnsureVisible()

    End Sub

    Private Sub BtnSaftFindNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaftFindNext.Click

        ' The position never goes past the result count. With 3 results at position 2, the
        ' position becomes 3, Previous is enabled, Next is disabled and index 2 is selected.
        If CInt(Me.TxtSaftFindPos.Text) < Me._saftFindSearchResult.Count Then
            Me.TxtSaftFindPos.Text = CInt(Me.TxtSaftFindPos.Text) + 1
        End If

        If CInt(Me.TxtSaftFindPos.Text) > 1 Then
            Me.BtnSaftFindPrevious.Enabled = True
        End If

        ' Next is disabled once the position reaches the last result.
        If CInt(Me.TxtSaftFindPos.Text) > Me._saftFindSearchResult.Count - 1 Then
            Me.BtnSaftFindNext.Enabled = False
        End If

        Me.TrvSaft.SelectedNode = Me._saftFindSearchResult(CInt(Me.TxtSaftFindPos.Text) - 1)
        Me.TrvSaft.SelectedNode.EnsureVisible()

    End Sub
#End Region


    Private Sub BtnSaft10301_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaft10301.Click


    End Sub

#End Region

    Private Sub DgvSourceDocuments_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DgvInvoices.SelectionChanged, DgvDownPaymentInvoices.SelectionChanged, DgvSimplifiedInvoices.SelectionChanged, DgvDebitNotes.SelectionChanged, DgvCreditNotes.SelectionChanged, DgvDownPaymentCreditNotes.SelectionChanged, DgvInvoiceReceipts.SelectionChanged
        Dim dataGridView = DirectCast(sender, DataGridView)
        ' The lines grid is found by naming convention: the sender's name plus "Lines", searched
        ' through all nested controls. A grid without such a partner makes index 0 throw.
        Dim linesDataGridView = DirectCast(Me.Controls.Find(dataGridView.Name + "Lines", True)(0), DataGridView)
        ' The lines are cleared before the checks, so an empty or multiple selection, or no
        ' generated XML, leaves the lines grid empty.
        linesDataGridView.Rows.Clear()
        If dataGridView.SelectedRows.Count = 1 AndAlso Not IsNothing(Me._xml_doc) Then
            Dim xSourceDocuments = Me._xml_doc.GetElementsByTagName("SourceDocuments")
            ' Lines are shown only when the file has exactly one SourceDocuments element with
            ' children.
            If xSourceDocuments.Count = 1 AndAlso xSourceDocuments.Item(0).HasChildNodes Then
                ' Each child of SourceDocuments is a section such as SalesInvoices. Its Invoice
                ' children are matched against the selected row, and the other child elements are
                ' skipped.
                For Each xSalesInvoices As XmlNode In xSourceDocuments.Item(0).ChildNodes
                    For Each xSalesInvoicesLine As XmlNode In xSalesInvoices.ChildNodes
                        If xSalesInvoicesLine.Name = "Invoice" Then
                            Dim values As Object() = Nothing
                            Dim linecode As String = Nothing
                            Dim xInvoice As XmlNode = xSalesInvoicesLine
                            ' The first cell of the selected row must hold the full document
                            ' number exactly as written in InvoiceNo.
                            If dataGridView.SelectedRows(0).Cells(0).Value.ToString = xInvoice("InvoiceNo").InnerText Then
                                ' The document-type code is the text before the first space of the
                                ' document number.
                                linecode = xInvoice("InvoiceNo").InnerText.Split(" "c)(0)
                                Dim tipoDoc = Me._tiposDocumentosList.Item(linecode)
                                For Each xDocumentTotals As XmlNode In xInvoice.ChildNodes
                                    If xDocumentTotals.Name = "Line" Then
                                        ' The eight values must stay in the order of the lines
                                        ' grid columns. The amount column takes DebitAmount when
                                        ' the element exists, otherwise CreditAmount.
                                        values = {CInt(xDocumentTotals("LineNumber").InnerText), xDocumentTotals("ProductCode").InnerText, xDocumentTotals("Description").InnerText, XmlConvert.ToDecimal(xDocumentTotals("Quantity").InnerText), xDocumentTotals("UnitOfMeasure").InnerText, xDocumentTotals("UnitPrice").InnerText, If(IsNothing(xDocumentTotals("DebitAmount")), xDocumentTotals("CreditAmount").InnerText, xDocumentTotals("DebitAmount").InnerText), xDocumentTotals("Tax")("TaxPercentage").InnerText}
                                        linesDataGridView.Rows.Add(values)
                                    End If
                                Next
                                ' This leaves only the loop over the current section after the
                                ' first match. The remaining sections are still scanned.
                                Exit For
                            End If
                        End If
                    Next
                Next
            End If
        End If
    End Sub

    Private Sub DgvMovementOfGoods_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DgvDeliveryNotes.SelectionChanged, DgvTransportGuides.SelectionChanged, DgvSupplierReturnGuides.SelectionChanged, DgvOwnAssets.SelectionChanged, DgvClientReturnGuides.SelectionChanged
        Dim dataGridView = DirectCast(sender, DataGridView)
        Dim linesDataGridView = DirectCast(Me.Controls.Find(dataGridView.Name + "Lines", True)(0), DataGridView)
        linesDataGridView.Rows.Clear()
        If dataGridView.SelectedRows.Count = 1 AndAlso Not IsNothing(Me._xml_doc) Then
            Dim xMovementOfGoods = Me._xml_doc.GetElementsByTagName("MovementOfGoods")
            ' Lines are shown only when the file has exactly one MovementOfGoods element with
            ' children.
            If xMovementOfGoods.Count = 1 AndAlso xMovementOfGoods.Item(0).HasChildNodes Then
                ' This loops over the node list itself, which holds the single MovementOfGoods
                ' element. StockMovement entries are then read from its direct children, one level
                ' shallower than in the SourceDocuments handler.
                For Each xStockMovement As XmlNode In xMovementOfGoods
                    For Each xStockMovementLine As XmlNode In xStockMovement.ChildNodes
                        If xStockMovementLine.Name = "StockMovement" Then
                            Dim values As Object() = Nothing
                            Dim linecode As String = Nothing
                            Dim xInvoice As XmlNode = xStockMovementLine
                            ' The first cell of the selected row must equal the DocumentNumber of
                            ' the stock movement.
                            If dataGridView.SelectedRows(0).Cells(0).Value.ToString = xInvoice("DocumentNumber").InnerText Then
                                linecode = xInvoice("DocumentNumber").InnerText.Split(" "c)(0)
                                Dim tipoDoc = Me._tiposDocumentosList.Item(linecode)
                                For Each xDocumentTotals As XmlNode In xInvoice.ChildNodes
                                    If xDocumentTotals.Name = "Line" Then
                                        values = {CInt(xDocumentTotals("LineNumber").InnerText), xDocumentTotals("ProductCode").InnerText, xDocumentTotals("Description").InnerText, XmlConvert.ToDecimal(xDocumentTotals("Quantity").InnerText), xDocumentTotals("UnitOfMeasure").InnerText, xDocumentTotals("UnitPrice").InnerText, If(IsNothing(xDocumentTotals("DebitAmount")), xDocumentTotals("CreditAmount").InnerText, xDocumentTotals("DebitAmount").InnerText), xDocumentTotals("Tax")("TaxPercentage").InnerText}
                                        linesDataGridView.Rows.Add(values)
                                    End If
                                Next
                                Exit For
                            End If
                        End If
                    Next
                Next
            End If
        End If
    End Sub

End Class
