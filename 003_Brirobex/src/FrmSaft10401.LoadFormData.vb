' Fills the SAF-T preview form from the generated XML file and, in the same pass, marks each
' listed source document as sent in the database. LoadFormData loads the file into TrvSaft and
' _xml_doc, then copies Header fields into text boxes and spreads the MasterFiles entries over the
' customer, supplier, product and tax grids. It then walks SalesInvoices, MovementOfGoods,
' WorkingDocuments and Payments, routes each document to a grid by its type, and keeps running
' counts and totals. A transaction on _modelContext opens before the first document section and is
' committed only after the Payments section, so a handled failure in any document section rolls
' back every SentAT flag set so far. The method reads _tempFilename, _clientesList,
' _fornecedoresList and _tiposDocumentosList, so these must be filled before it is called.
Imports System.Xml
Imports Brirobex.Model
Imports BrirobexComponents

Partial Public Class FrmSaft10401
    Inherits Form

#Region "   P R O P R I E D A D E S"
#End Region

#Region "   M È T O D O S"
#Region "       C A R R E G A M E N T O    E   D E S C A R R E G A M E N T O   D O    F O R M U L Á R I O"
    ''' <summary>
    ''' Carrega os dados para o formulário
    ''' </summary>
    ''' <returns>Valor lógico a indicar o sucesso da operação</returns>
    Private Function LoadFormData() As Object
        ' The function returns Boolean values boxed as Object. It returns False on the first
        ' handled failure, after logging or showing a message, and True only after every section
        ' has loaded and the transaction has committed. The four counters below count the rows
        ' actually added to the master-data grids; they are written to their count boxes once the
        ' MasterFiles loop ends.
        Dim custCounter As Integer = 0
        Dim suppCounter As Integer = 0
        Dim productsCount As Integer = 0
        Dim taxesCount As Integer = 0
        ' The progress bar and button caption change before the slow load starts.
        ' Application.DoEvents lets the form repaint them before the work below blocks the UI
        ' thread. Both are set back to 100 and the normal caption only at the successful end.
        PgbProgress.Value = 98
        BtnCreate.Text = "A carregar Ficheiro SAFT..."
        Application.DoEvents()
        '   Carregar dados da árvore
        _xml_doc = LoadTreeViewFromXmlFile(_tempFilename, TrvSaft)
        ' LoadTreeViewFromXmlFile fills TrvSaft and also returns the parsed document. Nothing
        ' means the file could not be turned into XML, and every later step needs _xml_doc, so the
        ' load stops here.
        If IsNothing(_xml_doc) Then
            LogMessage("Erro ao converter dados em XML. O ficheiro de SAFT não pode ser gerado!", -1, True)
            Return False
        End If
        '   Obter elemento Header
        Dim headerElementList As XmlNodeList = _xml_doc.GetElementsByTagName("Header")
        ' GetElementsByTagName searches the whole document, so the count must be exactly one. Zero
        ' means there is no Header, and more than one would leave headerElementList(0) picking an
        ' arbitrary match. Each later section is held to the same exactly-one rule.
        If headerElementList.Count <> 1 Then
            LogMessage("Erro ao obter Header do ficheiro XML. O ficheiro de SAFT não pode ser gerado!", -1, True)
            Return False
        End If
        '   Carregar campos correspondentes aos dados do header
        TxtHeaderAuditFileVersion.Text = headerElementList(0)("AuditFileVersion").InnerText
        TxtCompanyCompanyId.Text = headerElementList(0)("CompanyID").InnerText
        TxtCompanyTaxRegistrationNumber.Text = headerElementList(0)("TaxRegistrationNumber").InnerText
        TxtHeaderTaxAccountingBasis.Text = headerElementList(0)("TaxAccountingBasis").InnerText
        TxtCompanyCompanyName.Text = headerElementList(0)("CompanyName").InnerText
        '   Carregar endereço da empresa
        Dim companyAddressElement As XmlElement = headerElementList(0)("CompanyAddress")
        ' CompanyAddress is the only Header subelement checked for presence before use, because
        ' its four fields are reached through a second lookup on it.
        If IsNothing(companyAddressElement) Then
            LogMessage("Erro ao obter morada da empresa no Header do ficheiro XML. O ficheiro de SAFT não pode ser gerado!", -1, True)
            Return False
        End If
        TxtCompanyAddressDetail.Text = companyAddressElement("AddressDetail").InnerText
        TxtCompanyPostalCodeNumeric.Text = companyAddressElement("PostalCode").InnerText
        TxtCompanyPostalCodeAlpha.Text = companyAddressElement("City").InnerText
        TxtCompanyCountry.Text = companyAddressElement("Country").InnerText
        TxtHeaderFiscalYear.Text = headerElementList(0)("FiscalYear").InnerText
        TxtHeaderStartDate.Text = headerElementList(0)("StartDate").InnerText
        TxtHeaderEndDate.Text = headerElementList(0)("EndDate").InnerText
        TxtHeaderCurrencyCode.Text = headerElementList(0)("CurrencyCode").InnerText
        TxtHeaderDateCreated.Text = headerElementList(0)("DateCreated").InnerText
        TxtCompanyTaxEntity.Text = headerElementList(0)("TaxEntity").InnerText
        TxtHeaderProductCompanyTaxId.Text = headerElementList(0)("ProductCompanyTaxID").InnerText
        TxtHeaderSoftwareCertificateNumber.Text = headerElementList(0)("SoftwareCertificateNumber").InnerText
        TxtHeaderProductId.Text = headerElementList(0)("ProductID").InnerText
        TxtHeaderProductVersion.Text = headerElementList(0)("ProductVersion").InnerText
        ' Absent contact fields become an empty string, so these four boxes are always
        ' overwritten, even when the Header is minimal.
        TxtCompanyTelephone.Text = If(IsNothing(headerElementList(0)("Telephone")), "", headerElementList(0)("Telephone").InnerText)
        TxtCompanyFax.Text = If(IsNothing(headerElementList(0)("Fax")), "", headerElementList(0)("Fax").InnerText)
        TxtCompanyEmail.Text = If(IsNothing(headerElementList(0)("Email")), "", headerElementList(0)("Email").InnerText)
        TxtCompanyWebsite.Text = If(IsNothing(headerElementList(0)("Website")), "", headerElementList(0)("Website").InnerText)
        '   Obter elemento Master Files
        Dim masterFilesElementList As XmlNodeList = _xml_doc.GetElementsByTagName("MasterFiles")
        If masterFilesElementList.Count <> 1 Then
            LogMessage("Erro ao obter Master Files do ficheiro XML. O ficheiro de SAFT não pode ser gerado!", -1, True)
            Return False
        End If
        '   Validar existência de nós no elemento
        If Not masterFilesElementList(0).HasChildNodes Then
            LogMessage("Erro ao obter dados de Master Files do ficheiro XML. O ficheiro de SAFT não pode ser gerado!", -1, True)
            Return False
        End If
        '   Carregar dados dos clientes, fornecedores, produtos e impostos nas grelhas
        For Each node As XmlNode In masterFilesElementList(0).ChildNodes
            ' Each MasterFiles child is dispatched by element name, and any name other than the
            ' four handled here is skipped without error. newRowItems holds one grid row, and its
            ' item order must match the column order of the target grid.
            Dim newRowItems() As Object = Nothing
            Select Case node.Name
                Case "Customer"
                    '   Validar existência de nós no elemento
                    If Not node.HasChildNodes Then
                        LogMessage("Erro ao obter dados de cliente em Master Files do ficheiro XML. O ficheiro de SAFT não pode ser gerado!", -1, True)
                        Return False
                    End If
                    ' BillingAddress must be present, because HasChildNodes is read on it
                    ' directly, and it must have children, because the country is read from inside
                    ' it.
                    With node
                        '   Validar existência de nós no elemento
                        If Not .Item("BillingAddress").HasChildNodes Then
                            LogMessage("Erro ao obter morada de cliente em Master Files do ficheiro XML. O ficheiro de SAFT não pode ser gerado!", -1, True)
                            Return False
                        End If
                        ' The row holds CustomerID as Integer, then tax ID, name, billing country,
                        ' and SelfBillingIndicator as Boolean. CInt and CBool throw on text they
                        ' cannot convert, for instance a non-numeric CustomerID, so the load ends
                        ' with an exception instead of returning False.
                        newRowItems = {CInt(.Item("CustomerID").InnerText), .Item("CustomerTaxID").InnerText, .Item("CompanyName").InnerText, .Item("BillingAddress").Item("Country").InnerText, CBool(.Item("SelfBillingIndicator").InnerText)}
                    End With
                    ' Rows.Add takes the array items as cell values in column order, so rows
                    ' appear in the same order as the file.
                    DgvCustomersList.Rows.Add(newRowItems)
                    custCounter += 1
                Case "Supplier"
                    '   Validar existência de nós no elemento
                    If Not node.HasChildNodes Then
                        LogMessage("Erro ao obter dados de fornecedor em Master Files do ficheiro XML. O ficheiro de SAFT não pode ser gerado!", -1, True)
                        Return False
                    End If
                    With node
                        '   Validar existência de nós no elemento
                        If Not .Item("BillingAddress").HasChildNodes Then
                            LogMessage("Erro ao obter morada de fornecedor em Master Files do ficheiro XML. O ficheiro de SAFT não pode ser gerado!", -1, True)
                            Return False
                        End If
                        ' Suppliers follow the customer layout, using SupplierID and
                        ' SupplierTaxID, with the same integer and Boolean conversions, and fill
                        ' DgvSuppliersList.
                        newRowItems = {CInt(.Item("SupplierID").InnerText), .Item("SupplierTaxID").InnerText, .Item("CompanyName").InnerText, .Item("BillingAddress").Item("Country").InnerText, CBool(.Item("SelfBillingIndicator").InnerText)}
                    End With
                    DgvSuppliersList.Rows.Add(newRowItems)
                    suppCounter += 1
                Case "Product"
                    '   Validar existência de nós no elemento
                    If Not node.HasChildNodes Then
                        LogMessage("Erro ao obter dados de produto em Master Files do ficheiro XML. O ficheiro de SAFT não pode ser gerado!", -1, True)
                        Return False
                    End If
                    With node
                        ' Products take three text columns with no conversion, so nothing here can
                        ' fail to parse, although a missing element still throws on InnerText.
                        newRowItems = {.Item("ProductType").InnerText, .Item("ProductCode").InnerText, .Item("ProductDescription").InnerText}
                    End With
                    DgvProductsList.Rows.Add(newRowItems)
                    productsCount += 1
                Case "TaxTable"
                    '   Validar existência de nós no elemento
                    If Not node.HasChildNodes Then
                        LogMessage("Erro ao obter dados de impostos em Master Files do ficheiro XML. O ficheiro de SAFT não pode ser gerado!", -1, True)
                        Return False
                    End If
                    With node
                        ' A TaxTable holds several entries, so each child becomes its own row and
                        ' taxesCount counts entries, not tables: a TaxTable with three entries
                        ' adds 3. Every child is read as an entry, whatever its element name.
                        For Each taxNode As XmlNode In .ChildNodes
                            newRowItems = {taxNode.Item("TaxType").InnerText, taxNode.Item("TaxCountryRegion").InnerText, taxNode.Item("TaxCode").InnerText, taxNode.Item("Description").InnerText, taxNode.Item("TaxPercentage").InnerText}
                            DgvTaxesTableList.Rows.Add(newRowItems)
                            taxesCount += 1
                        Next
                    End With
            End Select
        Next
        '   Carregar totais de registos
        TxtCustomersCount.Text = custCounter
        TxtSuppliersCount.Text = suppCounter
        TxtProductsCount.Text = productsCount
        TxtTaxesTableEntryCount.Text = taxesCount
        '   Inicializar contadores por tipo de documento e variáveis com totais
        Dim invCounter As Integer = 0
        ' Per-type counters and NetTotal sums for the sales document grids. Credit notes and
        ' down-payment credit notes accumulate into the TotalDebit variables and the other types
        ' into TotalCredit, but every one is a plain positive sum of NetTotal.
        Dim invTotalCredit As Decimal = 0
        Dim downPayCounter As Integer = 0
        Dim downPayTotalCredit As Decimal = 0
        Dim simpInvCounter As Integer = 0
        Dim simpInvTotalCredit As Decimal = 0
        Dim debNotCounter As Integer = 0
        Dim debNotTotalCredit As Decimal = 0
        Dim credNotCounter As Integer = 0
        Dim credNotTotalDebit As Decimal = 0
        Dim downPayCredNotCounter As Integer = 0
        Dim downPayCredNotTotalDebit As Decimal = 0
        Dim invRecCounter As Integer = 0
        Dim invRecTotalCredit As Decimal = 0
        '   Obter elemento Sources/Billing/SalesInvoices
        Dim salesInvElementList As XmlNodeList = _xml_doc.GetElementsByTagName("SalesInvoices")
        ' The SalesInvoices checks run before the transaction opens, so returning here leaves the
        ' database untouched.
        If salesInvElementList.Count <> 1 Then
            LogMessage("Erro ao obter Documentos Comerciais do ficheiro XML. O ficheiro de SAFT não pode ser gerado!", -1, True)
            Return False
        End If
        '   Validar existência de nós no elemento
        If Not salesInvElementList(0).HasChildNodes Then
            LogMessage("Erro ao obter dados de Documentos Comerciais do ficheiro XML. O ficheiro de SAFT não pode ser gerado!", -1, True)
            Return False
        End If
        '   Iniciar transação na base de dados para marcar os documentos comerciais enviados para a AT
        If Not _modelContext.BeginTransaction Then
            ' When BeginTransaction returns False, the load stops before any flag is written. From
            ' this point on, every handled failure calls RollbackTransaction before returning, so
            ' the SentAT flags already written for earlier documents are discarded together.
            MessageBox.Show("Erro ao iniciar transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        '   Carregar dados da grelha de Documentos Comerciais
        Dim newDocument As DocumentoCbTable = Nothing
        ' newDocument and newDocumentEf are reused by the three flagging sections; each document
        ' replaces both with new instances built for its own number.
        Dim newDocumentEf As DocFinalCbTable = Nothing
        ' The list was checked to hold exactly one element, so this outer loop runs once and the
        ' inner loop walks the children of SalesInvoices.
        For Each doc As XmlNode In salesInvElementList
            For Each node As XmlNode In doc.ChildNodes
                Select Case node.Name
                    Case "NumberOfEntries"
                        ' The file's own NumberOfEntries, TotalDebit and TotalCredit are shown as
                        ' read. They are not compared with the counts and sums computed below.
                        ' CInt throws if NumberOfEntries is not numeric.
                        TxtSourceDocumentsCount.Text = CInt(node.InnerText)
                    Case "TotalDebit"
                        TxtSourceDocumentsTotalDebit.Text = node.InnerText
                    Case "TotalCredit"
                        TxtSourceDocumentsTotalCredit.Text = node.InnerText
                    Case "Invoice"
                        With node
                            '   Marcar doc. comercial emitido para envio para AT
                            newDocument = New DocumentoCbTable(_modelContext, Nothing, .Item("InvoiceNo").InnerText)
                            ' The invoice number is looked up through DocumentoCbTable and through
                            ' DocFinalCbTable. Refresh returning False is handled as a failed
                            ' read, which rolls back and aborts the whole load.
                            If Not newDocument.Refresh() Then
                                _modelContext.RollbackTransaction()
                                MessageBox.Show("Erro ao ler documento para marcação de envio para AT!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Return False
                            End If
                            '   Marcar doc. comercial final para envio para AT
                            newDocumentEf = New DocFinalCbTable(_modelContext, Nothing, .Item("InvoiceNo").InnerText)
                            ' The second record is read with the same invoice number, and both
                            ' reads must succeed before either SentAT flag is changed.
                            If Not newDocumentEf.Refresh() Then
                                _modelContext.RollbackTransaction()
                                MessageBox.Show("Erro ao ler documento final para marcação de envio para AT!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Return False
                            End If
                            '   Atualizar marcações
                            newDocument.SentAT = True
                            newDocumentEf.SentAT = True
                            ' Both flags are set before either save, and Save is called with
                            ' "SentAT" on each record. If the second save fails, the rollback also
                            ' discards the first save, so the two tables stay in step.
                            If newDocument.Save("SentAT") = False Then
                                _modelContext.RollbackTransaction()
                                MessageBox.Show("Erro ao atualizar marcação de envio para AT no documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Return False
                            End If
                            If newDocumentEf.Save("SentAT") = False Then
                                _modelContext.RollbackTransaction()
                                MessageBox.Show("Erro ao atualizar marcação de envio para AT no documento final!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Return False
                            End If
                            '   Criar linha
                            Dim newRowItems() As Object = Nothing
                            Dim newDocTypeCode As String = Nothing
                            ' The eight row columns are number, status, date, customer ID,
                            ' customer name looked up in _clientesList by numeric ID, TaxPayable,
                            ' NetTotal and GrossTotal. InvoiceStatus is only displayed; it does
                            ' not affect counting or summing here.
                            newRowItems = {.Item("InvoiceNo").InnerText, .Item("DocumentStatus").Item("InvoiceStatus").InnerText, .Item("InvoiceDate").InnerText, .Item("CustomerID").InnerText, _clientesList(CInt(.Item("CustomerID").InnerText)).Nome_Cliente, .Item("DocumentTotals").Item("TaxPayable").InnerText, .Item("DocumentTotals").Item("NetTotal").InnerText, .Item("DocumentTotals").Item("GrossTotal").InnerText}
                            ' The type code is the text before the first space of the number: "FT
                            ' A/12" gives "FT". That code keys _tiposDocumentosList, whose
                            ' EntityId2 selects the grid below.
                            newDocTypeCode = .Item("InvoiceNo").InnerText.Split(CChar(" "))(0)
                            '   Adicionar linha à grelha dependendo do tipo de documento
                            Select Case _tiposDocumentosList(newDocTypeCode).EntityId2
                                ' A type that matches none of these cases adds no row and no
                                ' count, even though its SentAT flags were already saved above.
                                Case DocumentoCbTable.TipoDocumento.FaturaCliente
                                    invCounter += 1
                                    ' For the eight-item row, newRowItems.Count - 2 is 6, the
                                    ' NetTotal column. CDec parses with the current culture, so
                                    ' the dot is swapped for a comma first: "150.25" becomes
                                    ' "150,25", which reads as 150.25 where the comma is the
                                    ' decimal separator.
                                    invTotalCredit += CDec(newRowItems(newRowItems.Count - 2).ToString.Replace(".", ","))
                                    DgvInvoices.Rows.Add(newRowItems)
                                Case DocumentoCbTable.TipoDocumento.FaturaAdiantamentoCliente
                                    downPayCounter += 1
                                    downPayTotalCredit += CDec(newRowItems(newRowItems.Count - 2).ToString.Replace(".", ","))
                                    DgvDownPaymentInvoices.Rows.Add(newRowItems)
                                Case DocumentoCbTable.TipoDocumento.FaturaSimplificadaCliente
                                    simpInvCounter += 1
                                    simpInvTotalCredit += CDec(newRowItems(newRowItems.Count - 2).ToString.Replace(".", ","))
                                    DgvSimplifiedInvoices.Rows.Add(newRowItems)
                                Case DocumentoCbTable.TipoDocumento.NotaDebitoCliente
                                    debNotCounter += 1
                                    debNotTotalCredit += CDec(newRowItems(newRowItems.Count - 2).ToString.Replace(".", ","))
                                    DgvDebitNotes.Rows.Add(newRowItems)
                                Case DocumentoCbTable.TipoDocumento.NotaCreditoCliente
                                    credNotCounter += 1
                                    ' Credit notes sum the same NetTotal column, and the amount is
                                    ' added as a positive value into the debit total.
                                    credNotTotalDebit += CDec(newRowItems(newRowItems.Count - 2).ToString.Replace(".", ","))
                                    DgvCreditNotes.Rows.Add(newRowItems)
                                Case DocumentoCbTable.TipoDocumento.NotaCreditoAdiantamentoCliente
                                    downPayCredNotCounter += 1
                                    downPayCredNotTotalDebit += CDec(newRowItems(newRowItems.Count - 2).ToString.Replace(".", ","))
                                    DgvDownPaymentCreditNotes.Rows.Add(newRowItems)
                                Case DocumentoCbTable.TipoDocumento.FaturaReciboCliente
                                    invRecCounter += 1
                                    invRecTotalCredit += CDec(newRowItems(newRowItems.Count - 2).ToString.Replace(".", ","))
                                    DgvInvoiceReceipts.Rows.Add(newRowItems)
                            End Select
                        End With
                End Select
            Next
        Next
        '   Carregar dados do cabeçalho da grelha de resumo dos Documentos
        TxtInvoicesCount.Text = invCounter
        ' Format with "0.00" rounds to two decimals using the culture's separator, and Replace
        ' turns that separator back into a dot for display: 1234.5 shows as "1234.50" where the
        ' comma is the decimal separator.
        TxtInvoicesTotalCredit.Text = Format(invTotalCredit, "0.00").Replace(",", ".")
        TxtDownPaymentInvoicesCount.Text = downPayCounter
        TxtDownPaymentInvoicesTotalCredit.Text = Format(downPayTotalCredit, "0.00").Replace(",", ".")
        TxtSimplifiedInvoicesCount.Text = simpInvCounter
        TxtSimplifiedInvoicesTotalCredit.Text = Format(simpInvTotalCredit, "0.00").Replace(",", ".")
        TxtDebitNotesCount.Text = debNotCounter
        TxtDebitNotesTotalCredit.Text = Format(debNotTotalCredit, "0.00").Replace(",", ".")
        TxtCreditNotesCount.Text = credNotCounter
        TxtCreditNotesTotalDebit.Text = Format(credNotTotalDebit, "0.00").Replace(",", ".")
        TxtDownPaymentCreditNotesCount.Text = downPayCredNotCounter
        TxtDownPaymentCreditNotesTotalDebit.Text = Format(downPayCredNotTotalDebit, "0.00").Replace(",", ".")
        TxtInvoiceReceiptsCount.Text = invRecCounter
        TxtInvoiceReceiptsTotalCredit.Text = Format(invRecTotalCredit, "0.00").Replace(",", ".")
        '   Inicializar contadores por tipo de documento
        Dim delNotesCounter As Integer = 0
        ' Movement-of-goods documents are only counted per type; their amounts are displayed in
        ' the rows but never summed.
        Dim transGuidesCounter As Integer = 0
        Dim suppRetGuidesCounter As Integer = 0
        Dim clientRetGuidesCounter As Integer = 0
        Dim ownAssetsCounter As Integer = 0
        '   Obter elemento Sources/MovementOfGoods
        Dim movOfGoodsElementList As XmlNodeList = _xml_doc.GetElementsByTagName("MovementOfGoods")
        If movOfGoodsElementList.Count <> 1 Then
            ' This section runs inside the open transaction, so even its structural checks roll
            ' back before returning.
            _modelContext.RollbackTransaction()
            LogMessage("Erro ao obter Documentos Comerciais do ficheiro XML. O ficheiro de SAFT não pode ser gerado!", -1, True)
            Return False
        End If
        '   Validar existência de nós no elemento
        If Not movOfGoodsElementList(0).HasChildNodes Then
            _modelContext.RollbackTransaction()
            LogMessage("Erro ao obter dados de Documentos Comerciais do ficheiro XML. O ficheiro de SAFT não pode ser gerado!", -1, True)
            Return False
        End If
        '   Carregar dados da grelha de Movimentos de Mercadorias
        For Each doc As XmlNode In movOfGoodsElementList(0).ChildNodes
            ' Unlike the sales section, this loop walks the children of the single MovementOfGoods
            ' element directly. NumberOfMovementLines and TotalQuantityIssued are shown exactly as
            ' read from the file.
            Select Case doc.Name
                Case "NumberOfMovementLines"
                    TxtMovementOfGoodsTotalLines.Text = doc.InnerText
                Case "TotalQuantityIssued"
                    TxtMovementOfGoodsTotalQuantity.Text = doc.InnerText
                Case "StockMovement"
                    With doc
                        '   Marcar doc. comercial emitido para envio para AT
                        newDocument = New DocumentoCbTable(_modelContext, Nothing, .Item("DocumentNumber").InnerText)
                        ' Stock movements are flagged in both tables by DocumentNumber, using the
                        ' same sequence of read, set, save and roll back on failure as invoices.
                        If Not newDocument.Refresh() Then
                            _modelContext.RollbackTransaction()
                            MessageBox.Show("Erro ao ler documento para marcação de envio para AT!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return False
                        End If
                        '   Marcar doc. comercial final para envio para AT
                        newDocumentEf = New DocFinalCbTable(_modelContext, Nothing, .Item("DocumentNumber").InnerText)
                        If Not newDocumentEf.Refresh() Then
                            _modelContext.RollbackTransaction()
                            MessageBox.Show("Erro ao ler documento final para marcação de envio para AT!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return False
                        End If
                        '   Atualizar marcações
                        newDocument.SentAT = True
                        newDocumentEf.SentAT = True
                        If newDocument.Save("SentAT") = False Then
                            _modelContext.RollbackTransaction()
                            MessageBox.Show("Erro ao atualizar marcação de envio para AT no documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return False
                        End If
                        If newDocumentEf.Save("SentAT") = False Then
                            _modelContext.RollbackTransaction()
                            MessageBox.Show("Erro ao atualizar marcação de envio para AT no documento final!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return False
                        End If
                        '   Criar linha
                        Dim newRowItems() As Object = Nothing
                        Dim newDocTypeCode As String = Nothing
                        ' A movement names either a customer or a supplier. When CustomerID is
                        ' absent, the ID column takes SupplierID and the name comes from .Nome in
                        ' _fornecedoresList; otherwise it comes from .Nome_Cliente in
                        ' _clientesList. If neither element is present, reading SupplierID throws.
                        newRowItems = {.Item("DocumentNumber").InnerText, .Item("DocumentStatus").Item("MovementStatus").InnerText, .Item("MovementDate").InnerText, If(IsNothing(.Item("CustomerID")), .Item("SupplierID").InnerText, .Item("CustomerID").InnerText), If(IsNothing(.Item("CustomerID")), _fornecedoresList(CInt(.Item("SupplierID").InnerText)).Nome, _clientesList(CInt(.Item("CustomerID").InnerText)).Nome_Cliente), .Item("DocumentTotals").Item("TaxPayable").InnerText, .Item("DocumentTotals").Item("NetTotal").InnerText, .Item("DocumentTotals").Item("GrossTotal").InnerText}
                        ' The grid is chosen the same way as for invoices, from the text before
                        ' the first space of DocumentNumber.
                        newDocTypeCode = .Item("DocumentNumber").InnerText.Split(CChar(" "))(0)
                        '   Adicionar linha à grelha dependendo do tipo de documento
                        Select Case _tiposDocumentosList(newDocTypeCode).EntityId2
                            Case DocumentoCbTable.TipoDocumento.GuiaRemesaCliente
                                delNotesCounter += 1
                                DgvDeliveryNotes.Rows.Add(newRowItems)
                            Case DocumentoCbTable.TipoDocumento.GuiaTransporteCliente
                                transGuidesCounter += 1
                                DgvTransportGuides.Rows.Add(newRowItems)
                            Case DocumentoCbTable.TipoDocumento.GuiaDevolucaoFornecedor
                                suppRetGuidesCounter += 1
                                DgvSupplierReturnGuides.Rows.Add(newRowItems)
                            Case DocumentoCbTable.TipoDocumento.GuiaDevolucaoCliente
                                clientRetGuidesCounter += 1
                                DgvClientReturnGuides.Rows.Add(newRowItems)
                            Case DocumentoCbTable.TipoDocumento.GuiaMovimentacaoAtivosPropriosFornecedor
                                ownAssetsCounter += 1
                                DgvOwnAssets.Rows.Add(newRowItems)
                        End Select
                    End With
            End Select
        Next
        '   Carregar dados do cabeçalho da grelha de resumo dos Documentos
        TxtMovementOfGoodsCount.Text = delNotesCounter + transGuidesCounter + suppRetGuidesCounter + clientRetGuidesCounter + ownAssetsCounter
        ' TxtMovementOfGoodsCount, set just above, is the sum of the five typed counters, so
        ' documents of any other type are left out: 2 delivery notes plus 3 transport guides show
        ' 5.
        TxtDeliveryNotesCount.Text = delNotesCounter
        TxtTransportGuidesCount.Text = transGuidesCounter
        TxtSupplierReturnGuidesCount.Text = suppRetGuidesCounter
        TxtClientReturnGuidesCount.Text = clientRetGuidesCounter
        TxtOwnAssetsCount.Text = ownAssetsCounter
        '   Inicializar contadores por tipo de documento e variáveis com totais
        Dim budgetCounter As Integer = 0
        ' Working documents use the same NetTotal summing as sales documents, over four document
        ' types.
        Dim budgetTotalCredit As Decimal = 0
        Dim autoProdOrderCounter As Integer = 0
        Dim autoProdOrderTotalCredit As Decimal = 0
        Dim manProdOrderCounter As Integer = 0
        Dim manProdOrderTotalCredit As Decimal = 0
        Dim conGuideCounter As Integer = 0
        Dim conGuideTotalCredit As Decimal = 0
        '   Obter elemento Sources/WorkingDocuments
        Dim workingDocsElementList As XmlNodeList = _xml_doc.GetElementsByTagName("WorkingDocuments")
        If workingDocsElementList.Count <> 1 Then
            _modelContext.RollbackTransaction()
            LogMessage("Erro ao obter Documentos Comerciais do ficheiro XML. O ficheiro de SAFT não pode ser gerado!", -1, True)
            Return False
        End If
        '   Validar existência de nós no elemento
        If Not workingDocsElementList(0).HasChildNodes Then
            _modelContext.RollbackTransaction()
            LogMessage("Erro ao obter dados de Documentos Comerciais do ficheiro XML. O ficheiro de SAFT não pode ser gerado!", -1, True)
            Return False
        End If
        '   Carregar dados da grelha de Documentos de Conferência
        For Each doc As XmlNode In workingDocsElementList
            ' As with SalesInvoices, the outer loop over the one-element list runs once, and this
            ' loop walks the children of WorkingDocuments, showing the file's own entry count and
            ' totals as read.
            For Each node As XmlNode In doc.ChildNodes
                Select Case node.Name
                    Case "NumberOfEntries"
                        TxtWorkingDocumentsCount.Text = CInt(node.InnerText)
                    Case "TotalDebit"
                        TxtWorkingDocumentsTotalDebit.Text = node.InnerText
                    Case "TotalCredit"
                        TxtWorkingDocumentsTotalCredit.Text = node.InnerText
                    Case "WorkDocument"
                        With node
                            '   Marcar doc. comercial emitido para envio para AT
                            newDocument = New DocumentoCbTable(_modelContext, Nothing, .Item("DocumentNumber").InnerText)
                            ' WorkDocument entries are flagged by DocumentNumber in both tables
                            ' within the same transaction, and every failure rolls back the flags
                            ' of all three sections.
                            If Not newDocument.Refresh() Then
                                _modelContext.RollbackTransaction()
                                MessageBox.Show("Erro ao ler documento para marcação de envio para AT!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Return False
                            End If
                            '   Marcar doc. comercial final para envio para AT
                            newDocumentEf = New DocFinalCbTable(_modelContext, Nothing, .Item("DocumentNumber").InnerText)
                            If Not newDocumentEf.Refresh() Then
                                _modelContext.RollbackTransaction()
                                MessageBox.Show("Erro ao ler documento final para marcação de envio para AT!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Return False
                            End If
                            '   Atualizar marcações
                            newDocument.SentAT = True
                            newDocumentEf.SentAT = True
                            If newDocument.Save("SentAT") = False Then
                                _modelContext.RollbackTransaction()
                                MessageBox.Show("Erro ao atualizar marcação de envio para AT no documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Return False
                            End If
                            If newDocumentEf.Save("SentAT") = False Then
                                _modelContext.RollbackTransaction()
                                MessageBox.Show("Erro ao atualizar marcação de envio para AT no documento final!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Return False
                            End If
                            '   Criar linha
                            Dim newRowItems() As Object = Nothing
                            Dim newDocTypeCode As String = Nothing
                            ' Same eight-column layout as invoices, with WorkStatus and WorkDate,
                            ' so column 6 is again the NetTotal used by the sums below.
                            newRowItems = {.Item("DocumentNumber").InnerText, .Item("DocumentStatus").Item("WorkStatus").InnerText, .Item("WorkDate").InnerText, .Item("CustomerID").InnerText, _clientesList(CInt(.Item("CustomerID").InnerText)).Nome_Cliente, .Item("DocumentTotals").Item("TaxPayable").InnerText, .Item("DocumentTotals").Item("NetTotal").InnerText, .Item("DocumentTotals").Item("GrossTotal").InnerText}
                            newDocTypeCode = .Item("DocumentNumber").InnerText.Split(CChar(" "))(0)
                            '   Adicionar linha à grelha dependendo do tipo de documento
                            Select Case _tiposDocumentosList(newDocTypeCode).EntityId2
                                Case DocumentoCbTable.TipoDocumento.OrcamentoCliente
                                    budgetCounter += 1
                                    budgetTotalCredit += CDec(newRowItems(newRowItems.Count - 2).ToString.Replace(".", ","))
                                    DgvBudgets.Rows.Add(newRowItems)
                                Case DocumentoCbTable.TipoDocumento.OrdemProducaoAutomaticaCliente
                                    autoProdOrderCounter += 1
                                    autoProdOrderTotalCredit += CDec(newRowItems(newRowItems.Count - 2).ToString.Replace(".", ","))
                                    DgvAutomaticProductionOrders.Rows.Add(newRowItems)
                                Case DocumentoCbTable.TipoDocumento.OrdemProducaoManualCliente
                                    manProdOrderCounter += 1
                                    manProdOrderTotalCredit += CDec(newRowItems(newRowItems.Count - 2).ToString.Replace(".", ","))
                                    DgvManualProductionOrders.Rows.Add(newRowItems)
                                Case DocumentoCbTable.TipoDocumento.GuiaTransporteInternacionalCliente
                                    conGuideCounter += 1
                                    conGuideTotalCredit += CDec(newRowItems(newRowItems.Count - 2).ToString.Replace(".", ","))
                                    DgvConstructionGuides.Rows.Add(newRowItems)
                            End Select
                        End With
                End Select
            Next
        Next
        '   Carregar dados do cabeçalho da grelha de resumo dos Documentos
        TxtBudgetsCount.Text = budgetCounter
        TxtBudgetsTotalCredit.Text = Format(budgetTotalCredit, "0.00").Replace(",", ".")
        TxtAutomaticProductionOrdersCount.Text = autoProdOrderCounter
        TxtAutomaticProductionOrdersTotalCredit.Text = Format(autoProdOrderTotalCredit, "0.00").Replace(",", ".")
        TxtManualProductionOrdersCount.Text = manProdOrderCounter
        TxtManualProductionOrdersTotalCredit.Text = Format(manProdOrderTotalCredit, "0.00").Replace(",", ".")
        TxtConstructionGuidesCount.Text = conGuideCounter
        TxtConstructionGuidesTotalCredit.Text = Format(conGuideTotalCredit, "0.00").Replace(",", ".")
        '   Inicializar contadores por tipo de documento e variáveis com totais das linhas
        Dim payVATCounter As Integer = 0
        ' Payment sums come from the CreditAmount and DebitAmount of each Line element, not from
        ' DocumentTotals, and are kept separately per payment type.
        Dim payVATTotalDebit As Decimal = 0
        Dim payVATTotalCredit As Decimal = 0
        Dim payOtherCounter As Integer = 0
        Dim payOtherTotalDebit As Decimal = 0
        Dim payOtherTotalCredit As Decimal = 0
        '   Obter elemento Sources/Payments
        Dim paymentsElementList As XmlNodeList = _xml_doc.GetElementsByTagName("Payments")
        If paymentsElementList.Count <> 1 Then
            _modelContext.RollbackTransaction()
            LogMessage("Erro ao obter Pagamentos do ficheiro XML. O ficheiro de SAFT não pode ser gerado!", -1, True)
            Return False
        End If
        '   Validar existência de nós no elemento
        If Not paymentsElementList(0).HasChildNodes Then
            _modelContext.RollbackTransaction()
            LogMessage("Erro ao obter dados de Pagamentos do ficheiro XML. O ficheiro de SAFT não pode ser gerado!", -1, True)
            Return False
        End If
        '   Carregar dados da grelha de Pagamentos
        For Each doc As XmlNode In paymentsElementList
            ' Payments are only displayed and summed; no SentAT flag is written for them. This
            ' section still runs inside the open transaction, so its structural checks above roll
            ' the transaction back.
            For Each node As XmlNode In doc.ChildNodes
                Select Case node.Name
                    Case "NumberOfEntries"
                        TxtPaymentsCount.Text = CInt(node.InnerText)
                    Case "TotalDebit"
                        TxtPaymentsTotalDebit.Text = node.InnerText
                    Case "TotalCredit"
                        TxtPaymentsTotalCredit.Text = node.InnerText
                    Case "Payment"
                        Dim newRowItems() As Object = Nothing
                        With node
                            ' Payment rows reuse the eight-column layout, with PaymentRefNo,
                            ' PaymentStatus and TransactionDate in the first three columns.
                            newRowItems = {.Item("PaymentRefNo").InnerText, .Item("DocumentStatus").Item("PaymentStatus").InnerText, .Item("TransactionDate").InnerText, .Item("CustomerID").InnerText, _clientesList(CInt(.Item("CustomerID").InnerText)).Nome_Cliente, .Item("DocumentTotals").Item("TaxPayable").InnerText, .Item("DocumentTotals").Item("NetTotal").InnerText, .Item("DocumentTotals").Item("GrossTotal").InnerText}
                            ' PaymentType picks the grid directly, without going through
                            ' _tiposDocumentosList. "RC" goes to the VAT grid and "RG" to the
                            ' other grid; any other value adds no row, no count and no sums.
                            Dim newDocTypeCode As String = .Item("PaymentType").InnerText
                            '   Adicionar linha à grelha dependendo do tipo de documento
                            Select Case newDocTypeCode
                                Case "RC"
                                    payVATCounter += 1
                                    DgvPaymentsVAT.Rows.Add(newRowItems)
                                Case "RG"
                                    payOtherCounter += 1
                                    DgvPaymentsOther.Rows.Add(newRowItems)
                            End Select
                            ' Lines are summed only when PaymentStatus is not "A", yet the payment
                            ' is still counted and shown: an "RC" payment with status "A" adds 1
                            ' to payVATCounter and nothing to its totals.
                            If .Item("DocumentStatus").Item("PaymentStatus").InnerText <> "A" Then
                                ' Only children named Line contribute. Each line may carry a
                                ' CreditAmount, a DebitAmount or both, and a missing one is
                                ' skipped. For example, lines with CreditAmount "10.00" and "5.50"
                                ' on an "RC" payment add 15.50 to payVATTotalCredit.
                                For Each docline As XmlNode In node.ChildNodes
                                    Select Case docline.Name
                                        Case "Line"
                                            Select Case newDocTypeCode
                                                Case "RC"
                                                    ' Each amount goes through the same dot-to-comma
                                                    ' swap before CDec as the NetTotal sums, so "5.50"
                                                    ' is read as 5.50.
                                                    If Not IsNothing(docline("CreditAmount")) Then payVATTotalCredit += CDec((docline("CreditAmount").InnerText.ToString.Replace(".", ",")))
                                                    If Not IsNothing(docline("DebitAmount")) Then payVATTotalDebit += CDec((docline("DebitAmount").InnerText.ToString.Replace(".", ",")))
                                                Case "RG"
                                                    If Not IsNothing(docline("CreditAmount")) Then payOtherTotalCredit += CDec((docline("CreditAmount").InnerText.ToString.Replace(".", ",")))
                                                    If Not IsNothing(docline("DebitAmount")) Then payOtherTotalDebit += CDec((docline("DebitAmount").InnerText.ToString.Replace(".", ",")))
                                            End Select
                                    End Select
                                Next
                            End If
                        End With
                End Select
            Next
        Next
        '   Encerrar transação na base de dados para marcar os documentos comerciais enviados para a AT
        If Not _modelContext.CommitTransaction Then
            ' The commit runs only after all four sections have loaded, so SentAT flags persist
            ' only when the whole preview succeeded. If the commit fails, the flags are rolled
            ' back and the payment summary boxes below stay unfilled.
            _modelContext.RollbackTransaction()
            MessageBox.Show("Erro ao submeter transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        '   Carregar dados do cabeçalho da grelha de resumo dos Documentos
        TxtPaymentsVATCount.Text = payVATCounter
        ' Debit and credit totals per payment type use the same two-decimal formatting with a dot
        ' separator as the document totals above.
        TxtPaymentsVATTotalDebit.Text = Format(payVATTotalDebit, "0.00").Replace(",", ".")
        TxtPaymentsVATTotalCredit.Text = Format(payVATTotalCredit, "0.00").Replace(",", ".")
        TxtPaymentsOtherCount.Text = payOtherCounter
        TxtPaymentsOtherTotalDebit.Text = Format(payOtherTotalDebit, "0.00").Replace(",", ".")
        TxtPaymentsOtherTotalCredit.Text = Format(payOtherTotalCredit, "0.00").Replace(",", ".")
        ' Only this successful path restores the progress bar and button caption set at the start;
        ' the earlier returns leave them as they were set there.
        PgbProgress.Value = 100
        BtnCreate.Text = "Criar ficheiro SAFT"
        Application.DoEvents()
        Return True
    End Function
#End Region

#Region "       F U N Ç Õ E S   G E R A I S"
#End Region

#End Region

#Region "   E V E N T O S"
#Region "       C O N T R O L O S"
#End Region

#Region "       O B J E T O S"
#End Region

#Region "       F O R M"
#End Region
#End Region
End Class
