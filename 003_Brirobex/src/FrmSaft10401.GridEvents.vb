' Fills the form's detail grids, colours rows by status, and runs the data pipeline that builds
' the SAF-T XML. The two SelectionChanged handlers look up the selected grid row's document in the
' loaded XML (_xml_doc) and copy its Line elements into a companion grid whose name is the source
' grid's name plus "Lines". The CellFormatting handlers tint every row whose status column holds
' "A". Filter first calls ClearDataAndForm, which resets all shared caches, counters and controls.
' It then runs the loading, validation, XML and form steps in a fixed order, stopping at the first
' failure.
Imports System.Xml
Imports Brirobex.Model

Partial Public Class FrmSaft10401
    Inherits Form

#Region "Local Methods"

    'Event Handlers

    Private Sub DgvWorkingDocuments_SelectionChanged(sender As Object, e As EventArgs) Handles DgvConstructionGuides.SelectionChanged, DgvBudgets.SelectionChanged, DgvAutomaticProductionOrders.SelectionChanged, DgvManualProductionOrders.SelectionChanged
        ' The sender is one of the grids listed in Handles, so the cast succeeds for every wired
        ' event.
        Dim dgv1 As DataGridView = CType(sender, DataGridView)
        ' The detail grid is found by naming convention, searching child controls recursively, so
        ' DgvBudgets fills DgvBudgetsLines; the (0) index requires that such a grid exists.
        Dim dgv2 As DataGridView = CType(Controls.Find(dgv1.Name & "Lines", True)(0), DataGridView)
        ' The detail grid is emptied before any checks, so a multi-row selection, an empty
        ' selection or an unloaded document leaves it blank rather than showing the previous
        ' document's lines.
        dgv2.Rows.Clear()

        ' _xml_doc is Nothing until the XML has been built, and again right after
        ' ClearDataAndForm, so selection changes during a reset only clear the detail grid.
        If dgv1.SelectedRows.Count = 1 AndAlso Not IsNothing(_xml_doc) Then
            Dim xnl_workingDocuments As XmlNodeList = _xml_doc.GetElementsByTagName("WorkingDocuments")
            ' Exactly one WorkingDocuments element with children is required, so the outer loop
            ' below runs once.
            If xnl_workingDocuments.Count = 1 AndAlso xnl_workingDocuments(0).HasChildNodes Then
                For Each xn_workingDocuments As XmlNode In xnl_workingDocuments
                    For Each xn_workDocument As XmlNode In xn_workingDocuments.ChildNodes
                        If xn_workDocument.Name = "WorkDocument" Then
                            Dim row As Object() = Nothing
                            Dim xn_fields As XmlNode = xn_workDocument
                            ' Matching compares the text of the selected row's first cell with the
                            ' DocumentNumber child; the first WorkDocument that matches is the
                            ' only one shown.
                            If dgv1.SelectedRows(0).Cells(0).Value.ToString = xn_fields("DocumentNumber").InnerText Then
                                ' The document number is split on spaces and its first part is
                                ' taken as the type key, so "OR A/12" yields "OR".
                                Dim invoiceNoParts As String() = xn_fields("DocumentNumber").InnerText.Split(CChar(" "))
                                Dim tipodocumento As String = invoiceNoParts(0)
                                ' The lookup requires the type prefix to be a key in
                                ' _tiposDocumentosList, which the loading step fills; a missing
                                ' key raises KeyNotFoundException.
                                Dim tiposDocumentosCb As TiposDocumentosTable = _tiposDocumentosList(tipodocumento)
                                For Each xn_line As XmlNode In xn_fields.ChildNodes
                                    If xn_line.Name = "Line" Then
                                        ' The array order must match the column order of the Lines
                                        ' grid. Quantity is parsed with XmlConvert, which is
                                        ' culture-invariant; the other values are shown as raw XML
                                        ' text. DebitAmount is used when present, otherwise
                                        ' CreditAmount. Each Line needs a Tax/TaxPercentage
                                        ' element.
                                        row = New Object() {CInt(xn_line("LineNumber").InnerText), xn_line("ProductCode").InnerText, xn_line("Description").InnerText, XmlConvert.ToDecimal(xn_line("Quantity").InnerText), xn_line("UnitOfMeasure").InnerText, xn_line("UnitPrice").InnerText, If(IsNothing(xn_line("DebitAmount")), xn_line("CreditAmount").InnerText, xn_line("DebitAmount").InnerText), xn_line("Tax")("TaxPercentage").InnerText}
                                        dgv2.Rows.Add(row)
                                    End If
                                    xn_line = Nothing
                                Next
                                ' After the matching document's lines are added, the scan over the
                                ' remaining WorkDocument nodes stops.
                                Exit For
                            End If
                            xn_fields = Nothing
                        End If
                    Next
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the working-documents handler for the Payments section, matching the selected row
    ''' against PaymentRefNo and filling the grid named after the sender plus "Lines".
    ''' </summary>
    Private Sub DgvPaymentsOther_SelectionChanged(sender As Object, e As EventArgs) Handles DgvPaymentsOther.SelectionChanged
        Dim dgv1 As DataGridView = CType(sender, DataGridView)
        Dim dgv2 As DataGridView = CType(Controls.Find(dgv1.Name & "Lines", True)(0), DataGridView)
        dgv2.Rows.Clear()

        If dgv1.SelectedRows.Count = 1 AndAlso Not IsNothing(_xml_doc) Then
            Dim xnl_payments As XmlNodeList = _xml_doc.GetElementsByTagName("Payments")
            ' Exactly one Payments element with children is required before any Payment is
            ' scanned.
            If xnl_payments.Count = 1 AndAlso xnl_payments(0).HasChildNodes Then
                For Each xn_payments As XmlNode In xnl_payments
                    For Each xn_payment As XmlNode In xn_payments.ChildNodes
                        If xn_payment.Name = "Payment" Then
                            Dim row As Object() = Nothing
                            Dim xn_fields As XmlNode = xn_payment
                            ' The first cell of the selected row must equal the payment's
                            ' PaymentRefNo text; the first match wins.
                            If dgv1.SelectedRows(0).Cells(0).Value.ToString = xn_fields("PaymentRefNo").InnerText Then
                                Dim paymentType As String = xn_fields("PaymentType").InnerText
                                For Each xn_line As XmlNode In xn_fields.ChildNodes
                                    If xn_line.Name = "Line" Then
                                        Dim lineNumber As Integer = 0
                                        Dim originatingON As String = Nothing
                                        Dim debitAmount As String = Nothing
                                        Dim creditAmount As String = Nothing
                                        Dim taxPercentage As String = Nothing
                                        lineNumber = CInt(xn_line("LineNumber").InnerText)
                                        If Not IsNothing(xn_line("LineNumber")) Then
                                            lineNumber = CInt(xn_line("LineNumber").InnerText)
                                        End If
                                        ' OriginatingON is optional; when it or its
                                        ' SourceDocumentID parent is absent, the cell stays empty.
                                        If Not IsNothing(xn_line("SourceDocumentID")) AndAlso Not IsNothing(xn_line("SourceDocumentID")("OriginatingON")) Then
                                            originatingON = xn_line("SourceDocumentID")("OriginatingON").InnerText
                                        End If
                                        If Not IsNothing(xn_line("DebitAmount")) Then
                                            ' The dot is swapped for a comma before CDec, so
                                            ' parsing relies on a current culture whose decimal
                                            ' separator is a comma. The value is then formatted to
                                            ' two decimals and switched back to a dot. For
                                            ' example, "12.5" becomes "12,5", which gives 12.5,
                                            ' then "12,50" and finally "12.50".
                                            debitAmount = Format(CDec(xn_line("DebitAmount").InnerText.Replace(".", ",")), "0.00").Replace(",", ".")
                                        ElseIf Not IsNothing(xn_line("CreditAmount")) Then
                                            creditAmount = Format(CDec(xn_line("CreditAmount").InnerText.Replace(".", ",")), "0.00").Replace(",", ".")
                                        End If
                                        ' The tax percentage is optional here, unlike in the
                                        ' working-documents handler, and goes through the same
                                        ' comma/dot two-decimal conversion.
                                        If Not IsNothing(xn_line("Tax")) AndAlso Not IsNothing(xn_line("Tax")("TaxPercentage")) Then
                                            taxPercentage = Format(CDec(xn_line("Tax")("TaxPercentage").InnerText.Replace(".", ",")), "0.00").Replace(",", ".")
                                        End If
                                        ' The column order is line number, originating document,
                                        ' debit, credit and tax; Nothing values show as empty
                                        ' cells.
                                        row = New Object() {lineNumber, originatingON, debitAmount, creditAmount, taxPercentage}
                                        dgv2.Rows.Add(row)
                                    End If
                                    xn_line = Nothing
                                Next
                                ' Stops scanning further Payment nodes once the selected payment's
                                ' lines are loaded.
                                Exit For
                            End If
                            xn_fields = Nothing
                        End If
                    Next
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' On every cell-formatting event, this walks all rows of the grid, not just e.RowIndex, and
    ''' paints a whole row pale violet red when its status is "A".
    ''' </summary>
    Private Sub DgvSourceDocuments_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DgvInvoices.CellFormatting, DgvDownPaymentInvoices.CellFormatting, DgvSimplifiedInvoices.CellFormatting, DgvDebitNotes.CellFormatting, DgvCreditNotes.CellFormatting, DgvDownPaymentCreditNotes.CellFormatting, DgvInvoiceReceipts.CellFormatting
        Dim dgv As DataGridView = CType(sender, DataGridView)
        For Each row As DataGridViewRow In dgv.Rows()
            Dim documentStatus As String = Nothing
            Try
                ' The status column name comes from the grid name, so DgvInvoices reads
                ' DgcInvoicesInvoiceStatus and DgvDebitNotes reads DgcDebitNotesInvoiceStatus. A
                ' missing column or a non-string value raises an error that the empty Catch
                ' swallows, leaving that row unchanged.
                documentStatus = CStr(row.Cells(dgv.Name.Replace("Dgv", "Dgc") & "InvoiceStatus").Value)
                If Not IsNothing(documentStatus) AndAlso documentStatus = "A" Then
                    row.DefaultCellStyle.BackColor = Color.PaleVioletRed
                End If
            Catch
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Uses the same row-tinting rule as the source-documents handler, applied to the
    ''' goods-movement grids.
    ''' </summary>
    Private Sub DgvMovementOfGoods_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DgvDeliveryNotes.CellFormatting, DgvTransportGuides.CellFormatting, DgvSupplierReturnGuides.CellFormatting, DgvOwnAssets.CellFormatting, DgvClientReturnGuides.CellFormatting
        Dim dgv As DataGridView = CType(sender, DataGridView)
        For Each row As DataGridViewRow In dgv.Rows()
            Dim movementStatus As String = Nothing
            Try
                ' DgvDeliveryNotes maps to the column DgcDeliveryNotesMovementStatus; any failure
                ' to read it is swallowed below.
                movementStatus = CStr(row.Cells(dgv.Name.Replace("Dgv", "Dgc") & "MovementStatus").Value)
                If Not IsNothing(movementStatus) AndAlso movementStatus = "A" Then
                    row.DefaultCellStyle.BackColor = Color.PaleVioletRed
                End If
            Catch
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Uses the same tinting rule for the working-document grids, keyed on each grid's WorkStatus
    ''' column.
    ''' </summary>
    Private Sub DgvWorkingDocuments_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DgvConstructionGuides.CellFormatting, DgvBudgets.CellFormatting, DgvAutomaticProductionOrders.CellFormatting, DgvManualProductionOrders.CellFormatting
        Dim dgv As DataGridView = CType(sender, DataGridView)
        For Each row As DataGridViewRow In dgv.Rows()
            Dim workStatus As String = Nothing
            Try
                ' DgvBudgets maps to the column DgcBudgetsWorkStatus; only the exact value "A"
                ' triggers the colour.
                workStatus = CStr(row.Cells(dgv.Name.Replace("Dgv", "Dgc") & "WorkStatus").Value)
                If Not IsNothing(workStatus) AndAlso workStatus = "A" Then
                    row.DefaultCellStyle.BackColor = Color.PaleVioletRed
                End If
            Catch
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Uses the same tinting rule for both payment grids, keyed on their PaymentStatus columns.
    ''' </summary>
    Private Sub DgvPayments_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DgvPaymentsVAT.CellFormatting, DgvPaymentsOther.CellFormatting
        Dim dgv As DataGridView = CType(sender, DataGridView)
        For Each row As DataGridViewRow In dgv.Rows()
            Dim paymentStatus As String = Nothing
            Try
                ' DgvPaymentsVAT maps to DgcPaymentsVATPaymentStatus and DgvPaymentsOther to
                ' DgcPaymentsOtherPaymentStatus.
                paymentStatus = CStr(row.Cells(dgv.Name.Replace("Dgv", "Dgc") & "PaymentStatus").Value)
                If Not IsNothing(paymentStatus) AndAlso paymentStatus = "A" Then
                    row.DefaultCellStyle.BackColor = Color.PaleVioletRed
                End If
            Catch
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Returns True only when all four stages succeed. Each failing stage writes its own message
    ''' through LogMessage and returns False at once, so later stages never run on incomplete data.
    ''' </summary>
    Private Function Filter() As Boolean

        ' The reset must come first so that caches and grids from an earlier run cannot mix with
        ' the data loaded next.
        ClearDataAndForm()
        If Not LoadData() Then
            LogMessage("Ocorreram erros na obtenção dos dados. O ficheiro de SAFT não pode ser gerado!", -1, True)
            Return False
        End If
        ' Validation runs only after LoadData succeeds, because it works on the data that step has
        ' just loaded.
        If Not ValidateData() Then
            LogMessage("Ocorreram erros na validação dos dados. O ficheiro de SAFT não pode ser gerado!", -1, True)
            Return False
        End If
        ' The XML is built and validated only after the data has passed validation.
        If Not BuildAndValidateXML() Then
            LogMessage("Ocorreram erros na construção/validação do ficheiro SAFT XML. O ficheiro de SAFT não pode ser gerado!", -1, True)
            Return False
        End If

        ' The form is loaded last, only once the XML step has succeeded.
        If Not LoadFormData() Then
            LogMessage("Ocorreram erros ao carregar os dados. O ficheiro de SAFT não pode ser gerado!", -1, True)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Puts the form back to its empty state. Every cache gets a fresh empty collection rather than
    ''' Nothing, so the loading code can add to them directly. Running totals are set to Nothing and
    ''' counters to zero. The controls that start or modify a run are disabled while the reset and
    ''' the following stages run.
    ''' </summary>
    Private Sub ClearDataAndForm()
        _tempFilename = Nothing
        _tempFilename2 = Nothing
        ' _xml_doc is cleared before the grids below are emptied. If removing rows raises
        ' SelectionChanged, the handlers then find no document and only clear their detail grids.
        _xml_doc = Nothing
        _empresa = Nothing
        ' Each per-run lookup is recreated rather than cleared, so any reference kept to an old
        ' dictionary still sees the previous run's contents.
        _docFinalCbList = New Dictionary(Of String, DocFinalCbTable)
        _docFinalLnList = New Dictionary(Of String, List(Of DocFinalLnTable))
        _docFinalLnOrderReferencesList = New Dictionary(Of Long, List(Of DocFinalCbTable))
        _docFinalLnReferencesList = New Dictionary(Of Long, List(Of DocFinalCbTable))
        _pagamentoAutoCliCbList = New Dictionary(Of String, PagamentoAutoCliCbTable)
        _pagamentoAutoCliCbTipoMoedaList = New Dictionary(Of String, TipoMoedaTable)
        _pagamentoAutoCliCbCambioList = New Dictionary(Of String, Decimal)
        _pagamentoAutoCliLnList = New Dictionary(Of String, List(Of PagamentoAutoCliLnTable))
        _pagamentoAutoCliLnDocumentoCbList = New Dictionary(Of Long, DocumentoCbTable)
        _pagamentoAutoCliLnDocumentoCbIsencoesIvaList = New Dictionary(Of String, IsencoesIvaTable)
        _pagamentoAutoCliLnDocumentoLnList = New Dictionary(Of String, List(Of DocumentoLnTable))
        _pagamentoAutoCliLnDocumentoLnTiposIvaList = New Dictionary(Of Long, TiposIvaTable)
        _pagamentoAutoCliLnCreditVPagoByIvaList = New Dictionary(Of Long, Dictionary(Of Decimal, Decimal))
        _pagamentoAutoCliLnDebitVPagoByIvaList = New Dictionary(Of Long, Dictionary(Of Decimal, Decimal))
        _pagamentoAutoCliLnCreditIvaPagoByIvaList = New Dictionary(Of Long, Dictionary(Of Decimal, Decimal))
        _pagamentoAutoCliLnDebitIvaPagoByIvaList = New Dictionary(Of Long, Dictionary(Of Decimal, Decimal))
        _clientesList = New Dictionary(Of Integer, ClientesTable)
        _fornecedoresList = New Dictionary(Of Integer, FornecedoresTable)
        _produtosList = New Dictionary(Of String, ProdutosTable)
        _tiposIvaList = New Dictionary(Of Decimal, TiposIvaTable)
        _taxCountryRegionPostalCodeList = New Dictionary(Of String, Integer())
        _zeroTaxCountryRegions = New List(Of String)
        _isencoesIvaList = New Dictionary(Of String, IsencoesIvaTable)
        _tipoMoedaList = New Dictionary(Of String, TipoMoedaTable)
        _tiposDocumentosList = New Dictionary(Of String, TiposDocumentosTable)
        ' Counters restart at zero so the totals shown for the new run do not include earlier
        ' documents.
        _salesInvoicesCount = 0
        _salesInvoicesTotalDebit = Nothing
        _salesInvoicesTotalCredit = Nothing
        _salesInvoicesDocFinalCbList = New Dictionary(Of String, DocFinalCbTable)
        _faturaClienteDocFinalCbList = New Dictionary(Of String, DocFinalCbTable)
        _faturaAdiantamentoClienteDocFinalCbList = New Dictionary(Of String, DocFinalCbTable)
        _faturaSimplificadaClienteDocFinalCbList = New Dictionary(Of String, DocFinalCbTable)
        _notaDebitoClienteDocFinalCbList = New Dictionary(Of String, DocFinalCbTable)
        _notaCreditoClienteDocFinalCbList = New Dictionary(Of String, DocFinalCbTable)
        _notaCreditoAdiantamentoClienteDocFinalCbList = New Dictionary(Of String, DocFinalCbTable)
        _faturaReciboClienteDocFinalCbList = New Dictionary(Of String, DocFinalCbTable)
        _movementOfGoodsLinesCount = 0
        _movementOfGoodsTotalQuantity = Nothing
        _movementOfGoodsDocFinalCbList = New Dictionary(Of String, DocFinalCbTable)
        _guiaRemesaClienteDocFinalCbList = New Dictionary(Of String, DocFinalCbTable)
        _guiaTransporteClienteDocFinalCbList = New Dictionary(Of String, DocFinalCbTable)
        _guiaDevolucaoFornecedorDocFinalCbList = New Dictionary(Of String, DocFinalCbTable)
        _guiaDevolucaoClienteDocFinalCbList = New Dictionary(Of String, DocFinalCbTable)
        _guiaMovimentacaoAtivosPropriosFornecedorDocFinalCbList = New Dictionary(Of String, DocFinalCbTable)
        _workingDocumentsCount = 0
        _workingDocumentsTotalDebit = Nothing
        _workingDocumentsTotalCredit = Nothing
        _workingDocumentsDocFinalCbList = New Dictionary(Of String, DocFinalCbTable)
        _orcamentoClienteDocFinalCbList = New Dictionary(Of String, DocFinalCbTable)
        _ordemProducaoAutoClienteDocFinalCbList = New Dictionary(Of String, DocFinalCbTable)
        _ordemProducaoManualClienteDocFinalCbList = New Dictionary(Of String, DocFinalCbTable)
        _guiaObrasClienteDocFinalCbList = New Dictionary(Of String, DocFinalCbTable)
        _paymentsCount = 0
        _paymentsTotalDebit = Nothing
        _paymentsTotalCredit = Nothing
        _paymentsPagamentoAutoCliCbList = New Dictionary(Of String, PagamentoAutoCliCbTable)
        _paymentsVATCount = 0
        _paymentsVATTotalDebit = Nothing
        _paymentsVATTotalCredit = Nothing
        _paymentsVATPagamentoAutoCliCbList = New Dictionary(Of String, PagamentoAutoCliCbTable)
        _paymentsOtherCount = 0
        _paymentsOtherTotalDebit = Nothing
        _paymentsOtherTotalCredit = Nothing
        _paymentsOtherPagamentoAutoCliCbList = New Dictionary(Of String, PagamentoAutoCliCbTable)
        _pagamentoAutoCliCbTaxPayableList = New Dictionary(Of String, Decimal)
        _pagamentoAutoCliCbNetTotalList = New Dictionary(Of String, Decimal)
        _pagamentoAutoCliCbGrossTotalList = New Dictionary(Of String, Decimal)
        ' Clearing the saved search hits matches the emptying of the search boxes and the tree
        ' further down.
        _saftFindSearchResult = New List(Of TreeNode)
        ' Progress is reset and the date pickers, Filter and Create buttons are disabled, so a
        ' second run cannot start while this one is in progress.
        PgbProgress.Value = 0
        DtpDateBegin.Enabled = False
        DtpDateEnd.Enabled = False
        BtnFilter.Enabled = False
        BtnCreate.Enabled = False
        ' The Create button's caption doubles as a status label while the reset runs.
        BtnCreate.Text = "a limpar dados..."
        TxtMessages.Text = String.Empty
        BtnSaftFind.Enabled = False
        BtnSaftFindPrevious.Enabled = False
        BtnSaftFindNext.Enabled = False
        TxtSaftFind.Text = String.Empty
        TxtSaftFindPos.Text = String.Empty
        TxtSaftFindCount.Text = String.Empty
        ' Disabling the tab control blocks grid interaction until the form data is loaded again.
        TbcData.Enabled = False
        TxtHeaderAuditFileVersion.Text = String.Empty
        TxtHeaderCurrencyCode.Text = String.Empty
        TxtHeaderDateCreated.Text = String.Empty
        TxtHeaderStartDate.Text = String.Empty
        TxtHeaderProductCompanyTaxId.Text = String.Empty
        TxtHeaderProductId.Text = String.Empty
        TxtHeaderTaxAccountingBasis.Text = String.Empty
        TxtHeaderFiscalYear.Text = String.Empty
        TxtHeaderEndDate.Text = String.Empty
        TxtHeaderSoftwareCertificateNumber.Text = String.Empty
        TxtHeaderProductVersion.Text = String.Empty
        TxtCompanyCompanyId.Text = String.Empty
        TxtCompanyTaxRegistrationNumber.Text = String.Empty
        TxtCompanyCompanyName.Text = String.Empty
        TxtCompanyAddressDetail.Text = String.Empty
        TxtCompanyPostalCodeNumeric.Text = String.Empty
        TxtCompanyPostalCodeAlpha.Text = String.Empty
        TxtCompanyCountry.Text = String.Empty
        TxtCompanyTaxEntity.Text = String.Empty
        TxtCompanyTelephone.Text = String.Empty
        TxtCompanyFax.Text = String.Empty
        TxtCompanyEmail.Text = String.Empty
        TxtCompanyWebsite.Text = String.Empty
        TxtCustomersCount.Text = String.Empty
        ' Each list grid is emptied together with its count box so that the count and the rows
        ' stay consistent.
        DgvCustomersList.Rows.Clear()
        TxtSuppliersCount.Text = String.Empty
        DgvSuppliersList.Rows.Clear()
        TxtProductsCount.Text = String.Empty
        DgvProductsList.Rows.Clear()
        TxtTaxesTableEntryCount.Text = String.Empty
        DgvTaxesTableList.Rows.Clear()
        TxtSourceDocumentsCount.Text = String.Empty
        TxtSourceDocumentsTotalDebit.Text = String.Empty
        TxtSourceDocumentsTotalCredit.Text = String.Empty
        TxtInvoicesCount.Text = String.Empty
        TxtInvoicesTotalCredit.Text = String.Empty
        ' Each master grid is cleared together with its Lines grid, because the Lines grid is only
        ' refilled when a master row is selected.
        DgvInvoices.Rows.Clear()
        DgvInvoicesLines.Rows.Clear()
        TxtSimplifiedInvoicesCount.Text = String.Empty
        TxtSimplifiedInvoicesTotalCredit.Text = String.Empty
        TxtInvoiceReceiptsCount.Text = String.Empty
        TxtInvoiceReceiptsTotalCredit.Text = String.Empty
        DgvInvoiceReceipts.Rows.Clear()
        DgvInvoiceReceiptsLines.Rows.Clear()
        DgvSimplifiedInvoices.Rows.Clear()
        DgvSimplifiedInvoicesLines.Rows.Clear()
        TxtDownPaymentInvoicesCount.Text = String.Empty
        TxtDownPaymentInvoicesTotalCredit.Text = String.Empty
        DgvDownPaymentInvoices.Rows.Clear()
        DgvDownPaymentInvoicesLines.Rows.Clear()
        TxtDebitNotesCount.Text = String.Empty
        TxtDebitNotesTotalCredit.Text = String.Empty
        DgvDebitNotes.Rows.Clear()
        DgvDebitNotesLines.Rows.Clear()
        TxtCreditNotesCount.Text = String.Empty
        TxtCreditNotesTotalDebit.Text = String.Empty
        DgvCreditNotes.Rows.Clear()
        DgvCreditNotesLines.Rows.Clear()
        TxtDownPaymentCreditNotesCount.Text = String.Empty
        TxtDownPaymentCreditNotesTotalDebit.Text = String.Empty
        DgvDownPaymentCreditNotes.Rows.Clear()
        DgvDownPaymentCreditNotesLines.Rows.Clear()
        TxtMovementOfGoodsCount.Text = String.Empty
        TxtMovementOfGoodsTotalLines.Text = String.Empty
        TxtMovementOfGoodsTotalQuantity.Text = String.Empty
        TxtDeliveryNotesCount.Text = String.Empty
        DgvDeliveryNotes.Rows.Clear()
        DgvDeliveryNotesLines.Rows.Clear()
        TxtTransportGuidesCount.Text = String.Empty
        DgvTransportGuides.Rows.Clear()
        DgvTransportGuidesLines.Rows.Clear()
        TxtSupplierReturnGuidesCount.Text = String.Empty
        DgvSupplierReturnGuides.Rows.Clear()
        DgvSupplierReturnGuidesLines.Rows.Clear()
        TxtClientReturnGuidesCount.Text = String.Empty
        DgvClientReturnGuides.Rows.Clear()
        DgvClientReturnGuidesLines.Rows.Clear()
        TxtOwnAssetsCount.Text = String.Empty
        DgvOwnAssets.Rows.Clear()
        DgvOwnAssetsLines.Rows.Clear()
        TxtWorkingDocumentsCount.Text = String.Empty
        TxtWorkingDocumentsTotalDebit.Text = String.Empty
        TxtWorkingDocumentsTotalCredit.Text = String.Empty
        TxtBudgetsCount.Text = String.Empty
        TxtBudgetsTotalCredit.Text = String.Empty
        DgvBudgets.Rows.Clear()
        DgvBudgetsLines.Rows.Clear()
        TxtAutomaticProductionOrdersCount.Text = String.Empty
        TxtAutomaticProductionOrdersTotalCredit.Text = String.Empty
        DgvAutomaticProductionOrders.Rows.Clear()
        DgvAutomaticProductionOrdersLines.Rows.Clear()
        TxtManualProductionOrdersCount.Text = String.Empty
        TxtManualProductionOrdersTotalCredit.Text = String.Empty
        DgvManualProductionOrders.Rows.Clear()
        DgvManualProductionOrdersLines.Rows.Clear()
        TxtConstructionGuidesCount.Text = String.Empty
        TxtConstructionGuidesTotalCredit.Text = String.Empty
        DgvConstructionGuides.Rows.Clear()
        DgvConstructionGuidesLines.Rows.Clear()
        TxtPaymentsCount.Text = String.Empty
        TxtPaymentsTotalDebit.Text = String.Empty
        TxtPaymentsTotalCredit.Text = String.Empty
        TxtPaymentsVATCount.Text = String.Empty
        TxtPaymentsVATTotalDebit.Text = String.Empty
        TxtPaymentsVATTotalCredit.Text = String.Empty
        DgvPaymentsVAT.Rows.Clear()
        DgvPaymentsVATLines.Rows.Clear()
        TxtPaymentsOtherCount.Text = String.Empty
        TxtPaymentsOtherTotalDebit.Text = String.Empty
        TxtPaymentsOtherTotalCredit.Text = String.Empty
        DgvPaymentsOther.Rows.Clear()
        DgvPaymentsOtherLines.Rows.Clear()
        ' The XML tree view is emptied along with the search state reset above.
        TrvSaft.Nodes.Clear()
        ' Pending window messages are processed so the cleared controls repaint before the longer
        ' loading stages that Filter runs next.
        Application.DoEvents()
    End Sub

#End Region

End Class
