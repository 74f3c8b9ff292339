Imports System.Globalization
Imports System.IO
Imports System.Threading
Imports System.Xml
Imports Brirobex.Model

' Data, XML and message helpers of the SAF-T (PT) 1.04_01 form, written from their callers in
' Filter, BuildAndValidateXML, LoadFormData and the search buttons: LoadData reads the period's
' final documents and payments with the customers, suppliers, products and taxes they use,
' ValidateData checks that every reference is present, LoadDataToXml writes the audit file to a
' temporary file, LoadTreeViewFromXmlFile shows it and SaftFind searches it.
Partial Public Class FrmSaft10401
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Severity of a LogMessage entry. It picks the tag in the message box and log (ERRO, AVISO,
    ''' INFO) and, when the message is shown, the dialog icon. Every call in this code passes
    ''' Critico.
    ''' </summary>
    Public Enum eLogMessageType
        Critico = -1
        Aviso = 0
        Informacao = 1
    End Enum

    ''' <summary>
    ''' Written as the default namespace of the AuditFile root element in LoadDataToXml.
    ''' </summary>
    Private Const SaftNamespace As String = "urn:OECD:StandardAuditFile-Tax:PT_1.04_01"

    ' The number this program prints on its documents as its AT certificate ("n.º 666/AT").
    Private Const SoftwareCertificateNumber As String = "666"

    ' The user who makes the file (its SourceID), read on the form's thread: the XML thread would
    ' reach another instance of the main form.
    Private _user As String

#Region "Mensagens"

    ''' <summary>
    ''' Adds the message to the form's message box and the user log; with show, it is also shown.
    ''' Safe to call from the XML thread.
    ''' </summary>
    Private Sub LogMessage(ByVal message As String, ByVal type As eLogMessageType, ByVal show As Boolean)
        ' Invoke blocks until the UI thread has run LogMessage again with the same arguments, so
        ' the XML thread goes on only once the message is in the box and the log. The Return keeps
        ' the body from also running on the worker thread, where the form's controls must not be
        ' touched.
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Of String, eLogMessageType, Boolean)(AddressOf LogMessage), message, type, show)
            Return
        End If
        ' Critico maps to ERRO and Aviso to AVISO; any other value, Informacao included, falls
        ' through to INFO.
        Dim tag As String = If(type = eLogMessageType.Critico, "ERRO", If(type = eLogMessageType.Aviso, "AVISO", "INFO"))
        ' Each line starts with the time as HH:mm:ss and the tag in brackets, for example
        ' "14:05:09 [ERRO] " followed by the message.
        TxtMessages.AppendText(Now.ToString("HH:mm:ss") & " [" & tag & "] " & message & vbCrLf)
        ' The log line carries the user from the main form's label and this form's caption, and it
        ' is written whether or not the message is also shown.
        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & tag & " - " & message)
        If show Then
            ' The icon follows the same three-way choice as the tag.
            MessageBox.Show(message, Application.ProductName, MessageBoxButtons.OK,
                            If(type = eLogMessageType.Critico, MessageBoxIcon.Error, If(type = eLogMessageType.Aviso, MessageBoxIcon.Warning, MessageBoxIcon.Information)))
        End If
    End Sub

#End Region

#Region "Carregamento de dados"

    ''' <summary>
    ''' Reads everything the audit file of the filtered period needs. False, with the reason
    ''' logged, when any read fails.
    ''' </summary>
    Private Function LoadData() As Boolean
        ' Progress moves through 5, 20, 50, 60 and 70 in this method, and ValidateData then moves
        ' it to 80.
        PgbProgress.Value = 5
        ' Set at the start of every load, before any read can fail, so the writers on the XML
        ' thread read this run's user.
        _user = Principal.lblUser.Text
        BtnCreate.Text = "A obter dados ..."
        ' Lets the new button text and the progress bar repaint before the blocking reads below.
        Application.DoEvents()

        ' A company without a tax number stops the run, because the header's CompanyID,
        ' TaxRegistrationNumber and ProductCompanyTaxID are all written from it.
        _empresa = LoadEmpresa()
        If IsNothing(_empresa) OrElse String.IsNullOrWhiteSpace(_empresa.TaxRegistrationNumber) Then
            LogMessage("Erro ao obter dados da empresa!", eLogMessageType.Critico, False)
            Return False
        End If

        ' Only a Nothing result stops the run; an empty list is accepted.
        _taxCountryRegionPostalCodeList = LoadTaxCountryRegionPostalCodeList()
        If IsNothing(_taxCountryRegionPostalCodeList) Then
            LogMessage("Erro ao obter regiões fiscais!", eLogMessageType.Critico, False)
            Return False
        End If

        ' Each lookup table is read whole. Any Nothing result stops the run before the member
        ' dictionaries are filled.
        Dim tiposDocumentos As Dictionary(Of String, TiposDocumentosTable) = New EntityContext(Of TiposDocumentosTable)(_modelContext, New TiposDocumentosTable(_modelContext)).List()
        Dim tiposIva As Dictionary(Of String, TiposIvaTable) = New EntityContext(Of TiposIvaTable)(_modelContext, New TiposIvaTable(_modelContext, Nothing, Nothing)).List()
        Dim isencoes As Dictionary(Of String, IsencoesIvaTable) = New EntityContext(Of IsencoesIvaTable)(_modelContext, New IsencoesIvaTable(_modelContext)).List()
        Dim moedas As Dictionary(Of String, TipoMoedaTable) = New EntityContext(Of TipoMoedaTable)(_modelContext, New TipoMoedaTable(_modelContext)).List()
        If IsNothing(tiposDocumentos) OrElse IsNothing(tiposIva) OrElse IsNothing(isencoes) OrElse IsNothing(moedas) Then
            LogMessage("Erro ao obter tabelas de tipos de documento, IVA, isenções ou moedas!", eLogMessageType.Critico, False)
            Return False
        End If
        For Each tipo As TiposDocumentosTable In tiposDocumentos.Values
            ' Document types are keyed by their trimmed abbreviation, the same text DocTypeCode
            ' takes from the front of a document code. Blank abbreviations are skipped, and for a
            ' repeated abbreviation the first one read wins.
            If Not String.IsNullOrWhiteSpace(tipo.Abreviatura) AndAlso Not _tiposDocumentosList.ContainsKey(tipo.Abreviatura.Trim) Then _tiposDocumentosList.Add(tipo.Abreviatura.Trim, tipo)
        Next
        For Each taxa As TiposIvaTable In tiposIva.Values
            ' VAT types are keyed by rate, so two entries with the same rate, such as two at 23,
            ' keep only the first. TaxCode and the TaxTable therefore see one entry per rate.
            If Not _tiposIvaList.ContainsKey(taxa.Taxa) Then _tiposIvaList.Add(taxa.Taxa, taxa)
        Next
        For Each isencao As IsencoesIvaTable In isencoes.Values
            ' Exemptions, and currencies below, are keyed by code; blanks are skipped and the
            ' first of any repeat is kept.
            If Not String.IsNullOrWhiteSpace(isencao.Codigo) AndAlso Not _isencoesIvaList.ContainsKey(isencao.Codigo) Then _isencoesIvaList.Add(isencao.Codigo, isencao)
        Next
        For Each moeda As TipoMoedaTable In moedas.Values
            If Not String.IsNullOrWhiteSpace(moeda.Codigo) AndAlso Not _tipoMoedaList.ContainsKey(moeda.Codigo) Then _tipoMoedaList.Add(moeda.Codigo, moeda)
        Next
        PgbProgress.Value = 20

        ' Final (issued) documents of the period and their lines.
        Dim documentos As Dictionary(Of String, DocFinalCbTable) = LoadDocFinalCbList()
        If IsNothing(documentos) Then
            LogMessage("Erro ao obter documentos do período!", eLogMessageType.Critico, False)
            Return False
        End If
        For Each documento As DocFinalCbTable In documentos.Values
            ' Only documents flagged Emitir are kept, and Nothing counts as not issued. A failed
            ' line read aborts the whole load and leaves the lists filled so far in place.
            If Not If(documento.Emitir, False) Then Continue For
            Dim linhas As Dictionary(Of String, DocFinalLnTable) = documento.GetLines()
            If IsNothing(linhas) Then
                LogMessage("Erro ao obter linhas do documento " & documento.Codigo & "!", eLogMessageType.Critico, False)
                Return False
            End If
            ' Stored under the document code, the key shared by the header, line, type and section
            ' lists.
            _docFinalCbList(documento.Codigo) = documento
            ' Lines are stored in Linha order, with a missing number sorting as 0. WriteLines
            ' later numbers them 1, 2, 3 in this order instead of using Linha.
            _docFinalLnList(documento.Codigo) = linhas.Values.OrderBy(Function(l) If(l.Linha, 0)).ToList()
            ' Each known type goes to its own list and to the list of the section that writes it:
            ' invoices and notes to SalesInvoices, guides to MovementOfGoods, quotes and
            ' production orders to WorkingDocuments. A document whose type matches no case stays
            ' only in _docFinalCbList. It is still validated and its entity loaded, but no section
            ' writes it.
            Select Case If(documento.Tipo_Doc, 0)
                Case DocumentoCbTable.TipoDocumento.FaturaCliente : _faturaClienteDocFinalCbList(documento.Codigo) = documento : _salesInvoicesDocFinalCbList(documento.Codigo) = documento
                Case DocumentoCbTable.TipoDocumento.FaturaSimplificadaCliente : _faturaSimplificadaClienteDocFinalCbList(documento.Codigo) = documento : _salesInvoicesDocFinalCbList(documento.Codigo) = documento
                Case DocumentoCbTable.TipoDocumento.FaturaAdiantamentoCliente : _faturaAdiantamentoClienteDocFinalCbList(documento.Codigo) = documento : _salesInvoicesDocFinalCbList(documento.Codigo) = documento
                Case DocumentoCbTable.TipoDocumento.NotaDebitoCliente : _notaDebitoClienteDocFinalCbList(documento.Codigo) = documento : _salesInvoicesDocFinalCbList(documento.Codigo) = documento
                Case DocumentoCbTable.TipoDocumento.NotaCreditoCliente : _notaCreditoClienteDocFinalCbList(documento.Codigo) = documento : _salesInvoicesDocFinalCbList(documento.Codigo) = documento
                Case DocumentoCbTable.TipoDocumento.NotaCreditoAdiantamentoCliente : _notaCreditoAdiantamentoClienteDocFinalCbList(documento.Codigo) = documento : _salesInvoicesDocFinalCbList(documento.Codigo) = documento
                Case DocumentoCbTable.TipoDocumento.FaturaReciboCliente : _faturaReciboClienteDocFinalCbList(documento.Codigo) = documento : _salesInvoicesDocFinalCbList(documento.Codigo) = documento
                Case DocumentoCbTable.TipoDocumento.GuiaRemesaCliente : _guiaRemesaClienteDocFinalCbList(documento.Codigo) = documento : _movementOfGoodsDocFinalCbList(documento.Codigo) = documento
                Case DocumentoCbTable.TipoDocumento.GuiaTransporteCliente : _guiaTransporteClienteDocFinalCbList(documento.Codigo) = documento : _movementOfGoodsDocFinalCbList(documento.Codigo) = documento
                Case DocumentoCbTable.TipoDocumento.GuiaDevolucaoFornecedor : _guiaDevolucaoFornecedorDocFinalCbList(documento.Codigo) = documento : _movementOfGoodsDocFinalCbList(documento.Codigo) = documento
                Case DocumentoCbTable.TipoDocumento.GuiaDevolucaoCliente : _guiaDevolucaoClienteDocFinalCbList(documento.Codigo) = documento : _movementOfGoodsDocFinalCbList(documento.Codigo) = documento
                Case DocumentoCbTable.TipoDocumento.GuiaMovimentacaoAtivosPropriosFornecedor : _guiaMovimentacaoAtivosPropriosFornecedorDocFinalCbList(documento.Codigo) = documento : _movementOfGoodsDocFinalCbList(documento.Codigo) = documento
                Case DocumentoCbTable.TipoDocumento.OrcamentoCliente : _orcamentoClienteDocFinalCbList(documento.Codigo) = documento : _workingDocumentsDocFinalCbList(documento.Codigo) = documento
                Case DocumentoCbTable.TipoDocumento.OrdemProducaoAutomaticaCliente : _ordemProducaoAutoClienteDocFinalCbList(documento.Codigo) = documento : _workingDocumentsDocFinalCbList(documento.Codigo) = documento
                Case DocumentoCbTable.TipoDocumento.OrdemProducaoManualCliente : _ordemProducaoManualClienteDocFinalCbList(documento.Codigo) = documento : _workingDocumentsDocFinalCbList(documento.Codigo) = documento
            End Select
        Next
        PgbProgress.Value = 50

        ' Customer payments of the period and their lines.
        Dim pagamentos As Dictionary(Of String, PagamentoAutoCliCbTable) = LoadPagamentoAutoCliCbList()
        If IsNothing(pagamentos) Then
            LogMessage("Erro ao obter recibos do período!", eLogMessageType.Critico, False)
            Return False
        End If
        ' Every payment goes into both payment lists. Its lines keep the order GetLines returns
        ' them in and are not sorted.
        For Each pagamento As PagamentoAutoCliCbTable In pagamentos.Values
            Dim linhas As Dictionary(Of String, PagamentoAutoCliLnTable) = pagamento.GetLines()
            If IsNothing(linhas) Then
                LogMessage("Erro ao obter linhas do recibo " & pagamento.Codigo & "!", eLogMessageType.Critico, False)
                Return False
            End If
            _pagamentoAutoCliCbList(pagamento.Codigo) = pagamento
            _pagamentoAutoCliLnList(pagamento.Codigo) = linhas.Values.ToList()
            _paymentsPagamentoAutoCliCbList(pagamento.Codigo) = pagamento
            _paymentsOtherPagamentoAutoCliCbList(pagamento.Codigo) = pagamento
        Next
        PgbProgress.Value = 60

        ' Customers, suppliers and products the documents and payments use.
        For Each documento As DocFinalCbTable In _docFinalCbList.Values
            ' The document's type decides whether its code names a customer or a supplier. A
            ' failed entity read stops the run, but a product that cannot be read is only left out
            ' here and is reported later by ValidateData.
            If Not LoadEntity(documento.Cod_Cliente, If(documento.Tipo_Doc, 0)) Then Return False
            For Each linha As DocFinalLnTable In _docFinalLnList(documento.Codigo)
                ' Each product code is read once, keyed by the code as it appears on the line.
                If Not String.IsNullOrWhiteSpace(linha.Cod_Prod) AndAlso Not _produtosList.ContainsKey(linha.Cod_Prod) Then
                    Dim produto As New ProdutosTable(_modelContext, Nothing, linha.Cod_Prod)
                    If produto.Refresh() Then _produtosList(linha.Cod_Prod) = produto
                End If
            Next
        Next
        For Each pagamento As PagamentoAutoCliCbTable In _pagamentoAutoCliCbList.Values
            ' Payments pass type 0, the value EntityId also gets for payments in ValidateData and
            ' WritePayments, so loading and lookup pick the same table.
            If Not LoadEntity(pagamento.Cod_Cliente, 0) Then Return False
        Next
        PgbProgress.Value = 70

        ' Reached only when every read above succeeded, with the lists ready for ValidateData.
        Return True
    End Function

    ''' <summary>
    ''' Loads the customer (or, for the supplier return and own-asset guides, the supplier) of a
    ''' document by its manual code.
    ''' </summary>
    Private Function LoadEntity(ByVal codigoManual As String, ByVal tipoDoc As Integer) As Boolean
        ' A blank code loads nothing and is not an error here; ValidateData decides later whether
        ' the code resolves.
        If String.IsNullOrWhiteSpace(codigoManual) Then Return True
        ' The supplier types come from DocumentoCbTable.TipoDocumentosFornecedor, and any other
        ' type is looked up as a customer.
        If DocumentoCbTable.TipoDocumentosFornecedor.Contains(tipoDoc) Then
            ' Entities are keyed by their internal Codigo, not by the manual code, so an entity
            ' that is already loaded is found by scanning the values, once per document.
            If _fornecedoresList.Values.Any(Function(f) f.Codigo_Manual = codigoManual) Then Return True
            Dim fornecedor As New FornecedoresTable(_modelContext, Nothing, codigoManual)
            If Not fornecedor.Refresh() Then
                LogMessage("Erro ao obter fornecedor " & codigoManual & "!", eLogMessageType.Critico, False)
                Return False
            End If
            ' The internal code becomes the dictionary key and, through EntityId, the CustomerID
            ' or SupplierID written in the file.
            _fornecedoresList(CInt(fornecedor.Codigo)) = fornecedor
        Else
            If _clientesList.Values.Any(Function(c) c.Codigo_Manual = codigoManual) Then Return True
            Dim cliente As New ClientesTable(_modelContext, Nothing, codigoManual)
            If Not cliente.Refresh() Then
                LogMessage("Erro ao obter cliente " & codigoManual & "!", eLogMessageType.Critico, False)
                Return False
            End If
            _clientesList(CInt(cliente.Codigo)) = cliente
        End If
        Return True
    End Function

    ''' <summary>
    ''' Every document needs a known document type and entity, and every line a known product
    ''' and VAT rate; a zero rate needs an exemption reason. All problems are logged before the
    ''' result is returned.
    ''' </summary>
    Private Function ValidateData() As Boolean
        ' valid is only ever set to False, so every problem in every document and payment is
        ' logged before the method returns.
        Dim valid As Boolean = True
        For Each documento As DocFinalCbTable In _docFinalCbList.Values
            ' A document's type is the text before its first space, so a code like "FT A/15" needs
            ' an "FT" abbreviation among the document types.
            If Not _tiposDocumentosList.ContainsKey(DocTypeCode(documento.Codigo)) Then
                LogMessage("Documento " & documento.Codigo & ": tipo de documento desconhecido!", eLogMessageType.Critico, False)
                valid = False
            End If
            ' Nothing here means LoadEntity stored no entity with this manual code on the
            ' document's side, customer or supplier.
            If IsNothing(EntityId(documento.Cod_Cliente, If(documento.Tipo_Doc, 0))) Then
                LogMessage("Documento " & documento.Codigo & ": entidade " & documento.Cod_Cliente & " desconhecida!", eLogMessageType.Critico, False)
                valid = False
            End If
            For Each linha As DocFinalLnTable In _docFinalLnList(documento.Codigo)
                ' Catches both a blank product code and a product whose Refresh failed in
                ' LoadData.
                If String.IsNullOrWhiteSpace(linha.Cod_Prod) OrElse Not _produtosList.ContainsKey(linha.Cod_Prod) Then
                    LogMessage("Documento " & documento.Codigo & ", linha " & linha.Linha & ": produto " & linha.Cod_Prod & " desconhecido!", eLogMessageType.Critico, False)
                    valid = False
                End If
                ' A missing rate counts as 0. The exemption reason belongs to the document, so one
                ' listed reason covers every zero-rate line of that document.
                If If(linha.Taxa_Iva, 0D) = 0 AndAlso IsNothing(ExemptionCode(documento)) Then
                    LogMessage("Documento " & documento.Codigo & ", linha " & linha.Linha & ": taxa de IVA 0 sem motivo de isenção!", eLogMessageType.Critico, False)
                    valid = False
                End If
            Next
        Next
        For Each pagamento As PagamentoAutoCliCbTable In _pagamentoAutoCliCbList.Values
            If IsNothing(EntityId(pagamento.Cod_Cliente, 0)) Then
                LogMessage("Recibo " & pagamento.Codigo & ": cliente " & pagamento.Cod_Cliente & " desconhecido!", eLogMessageType.Critico, False)
                valid = False
            End If
        Next
        PgbProgress.Value = 80
        ' False when anything was logged above.
        Return valid
    End Function

    ''' <summary>
    ''' Exemption code (M01, M07 ...) of the document's exemption reason (documento_cb.RIsencao),
    ''' from the exemptions table; Nothing when the reason is not listed there.
    ''' </summary>
    Private Function ExemptionCode(ByVal documento As DocFinalCbTable) As String
        ' A blank reason never matches. The stored reason may be either the wording printed on the
        ' document (Mencao_Doc) or the code itself, and the first exemption matching either one
        ' gives the code returned.
        If String.IsNullOrWhiteSpace(documento.RIsencao) Then Return Nothing
        For Each isencao As IsencoesIvaTable In _isencoesIvaList.Values
            If isencao.Mencao_Doc = documento.RIsencao OrElse isencao.Codigo = documento.RIsencao Then Return isencao.Codigo
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' The text before the first space of a document code: "NC B/7" gives "NC", a code with no
    ''' space is returned whole, and Nothing gives an empty string.
    ''' </summary>
    Private Shared Function DocTypeCode(ByVal codigo As String) As String
        Return If(codigo, String.Empty).Split(" "c)(0)
    End Function

    ''' <summary>
    ''' Reverse lookup from a manual code to the internal key under which LoadEntity stored the
    ''' entity, with the type choosing suppliers or customers as in LoadEntity. Nothing when no
    ''' entity matches, which the writers turn into an empty ID because Integer?.ToString of Nothing
    ''' is an empty string.
    ''' </summary>
    Private Function EntityId(ByVal codigoManual As String, ByVal tipoDoc As Integer) As Integer?
        If DocumentoCbTable.TipoDocumentosFornecedor.Contains(tipoDoc) Then
            For Each f As KeyValuePair(Of Integer, FornecedoresTable) In _fornecedoresList
                If f.Value.Codigo_Manual = codigoManual Then Return f.Key
            Next
        Else
            For Each c As KeyValuePair(Of Integer, ClientesTable) In _clientesList
                If c.Value.Codigo_Manual = codigoManual Then Return c.Key
            Next
        End If
        Return Nothing
    End Function

#End Region

#Region "Ficheiro XML"

    ''' <summary>
    ''' The audit file writes amounts with a decimal point and no grouping, whatever the user's
    ''' culture, so the writing thread gets a copy of the culture with that number format.
    ''' </summary>
    Private Function ApplyRegionalSettings(ByVal thread As Thread) As Boolean
        Try
            ' GetCultureInfo returns a read-only culture, so the clone is what lets NumberFormat
            ' be changed.
            Dim culture As CultureInfo = CType(CultureInfo.GetCultureInfo("pt-PT").Clone(), CultureInfo)
            ' With these settings a value such as 1234.5 formats as "1234.5": a point for decimals
            ' and no group separator.
            culture.NumberFormat.NumberDecimalSeparator = "."
            culture.NumberFormat.NumberGroupSeparator = String.Empty
            ' Both cultures are set on the given thread. Amount and Quantity use the invariant
            ' culture anyway, so this covers the other ToString calls made on that thread.
            thread.CurrentCulture = culture
            thread.CurrentUICulture = culture
            Return True
        Catch ex As Exception
            LogMessage("Erro ao aplicar definições regionais (" & ex.Message & ")", eLogMessageType.Critico, False)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Rounds to two decimals with halves going away from zero, so 2.345 becomes "2.35" and -2.345
    ''' becomes "-2.35"; Nothing is written as "0.00".
    ''' </summary>
    Private Shared Function Amount(ByVal value As Decimal?) As String
        Return Math.Round(If(value, 0D), 2, MidpointRounding.AwayFromZero).ToString("0.00", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Up to three decimals with trailing zeros dropped: 2.5000 gives "2.5", 3 gives "3", and
    ''' Nothing gives "0".
    ''' </summary>
    Private Shared Function Quantity(ByVal value As Decimal?) As String
        Return If(value, 0D).ToString("0.###", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Passes the text through Funcoes_Partilhadas.RCE and trims it. An empty result is replaced by
    ''' the default, and the result is then cut to maxLength, the default included. So a blank value
    ''' never writes an empty element. With a 9-character limit the default "Desconhecido" would
    ''' become "Desconhec", which is why LoadData refuses a blank company tax number.
    ''' </summary>
    Private Shared Function SaftText(ByVal value As String, ByVal maxLength As Integer, Optional ByVal empty As String = "Desconhecido") As String
        Dim s As String = Funcoes_Partilhadas.RCE(If(value, String.Empty)).Trim
        If s.Length = 0 Then s = empty
        Return If(s.Length > maxLength, s.Substring(0, maxLength), s)
    End Function

    ''' <summary>
    ''' Writes the audit file to a new temporary file (_tempFilename). Runs on its own thread
    ''' (BuildAndValidateXML), so it only reads the loaded lists and reports through LogMessage.
    ''' </summary>
    Private Sub LoadDataToXml()
        Try
            ' GetTempFileName creates an empty file and returns its name. Storing the name first
            ' means _tempFilename names the file even when the writing below fails.
            _tempFilename = Path.GetTempFileName()
            ' UTF-8 without a byte order mark, indented.
            Dim settings As New XmlWriterSettings With {.Indent = True, .Encoding = New System.Text.UTF8Encoding(False)}
            ' The Using block closes the writer, and the file with it, on success and on exception
            ' alike.
            Using w As XmlWriter = XmlWriter.Create(_tempFilename, settings)
                w.WriteStartDocument()
                ' The sections below are written in the order the file lays them out, with the
                ' four document sections inside one SourceDocuments element.
                w.WriteStartElement("AuditFile", SaftNamespace)
                WriteHeader(w)
                WriteMasterFiles(w)
                w.WriteStartElement("SourceDocuments")
                WriteSalesInvoices(w)
                WriteMovementOfGoods(w)
                WriteWorkingDocuments(w)
                WritePayments(w)
                w.WriteEndElement()
                w.WriteEndElement()
                w.WriteEndDocument()
            End Using
        Catch ex As Exception
            ' A failure is logged rather than rethrown, so the thread ends normally and the
            ' temporary file may be left partly written.
            LogMessage("Erro ao construir ficheiro SAFT (" & ex.Message & ")", eLogMessageType.Critico, False)
        End Try
    End Sub

    ''' <summary>
    ''' The header fields come from _empresa and the period pickers. The optional telephone, fax,
    ''' email and website are left out when blank rather than filled with a default.
    ''' </summary>
    Private Sub WriteHeader(ByVal w As XmlWriter)
        w.WriteStartElement("Header")
        w.WriteElementString("AuditFileVersion", "1.04_01")
        w.WriteElementString("CompanyID", SaftText(_empresa.TaxRegistrationNumber, 50))
        w.WriteElementString("TaxRegistrationNumber", SaftText(_empresa.TaxRegistrationNumber, 9))
        w.WriteElementString("TaxAccountingBasis", SaftText(_empresa.TaxAccountingBasis, 1, "F"))
        w.WriteElementString("CompanyName", SaftText(_empresa.CompanyName, 100))
        w.WriteStartElement("CompanyAddress")
        ' BuildingNumber and StreetName are left out only when they are Nothing. A value that is
        ' blank after RCE and trimming is still written, as the default cut to the field's length,
        ' such as "Desconheci" for BuildingNumber.
        If Not IsNothing(_empresa.BuildingNumber) Then w.WriteElementString("BuildingNumber", SaftText(_empresa.BuildingNumber, 10))
        If Not IsNothing(_empresa.StreetName) Then w.WriteElementString("StreetName", SaftText(_empresa.StreetName, 200))
        w.WriteElementString("AddressDetail", SaftText(_empresa.AddressDetail, 210))
        w.WriteElementString("City", SaftText(_empresa.City, 50))
        w.WriteElementString("PostalCode", SaftText(_empresa.PostalCode, 8))
        w.WriteElementString("Country", SaftText(_empresa.Country, 2, "PT"))
        w.WriteEndElement()
        ' FiscalYear is the start date's year, even when the chosen period runs into the next
        ' year.
        w.WriteElementString("FiscalYear", DtpDateBegin.Value.Year.ToString)
        w.WriteElementString("StartDate", DtpDateBegin.Value.ToString("yyyy-MM-dd"))
        w.WriteElementString("EndDate", DtpDateEnd.Value.ToString("yyyy-MM-dd"))
        w.WriteElementString("CurrencyCode", SaftText(_empresa.CurrencyCode, 3, "EUR"))
        ' DateCreated is the current date on the machine that writes the file.
        w.WriteElementString("DateCreated", Now.ToString("yyyy-MM-dd"))
        w.WriteElementString("TaxEntity", SaftText(_empresa.TaxEntity, 20, "Global"))
        ' The program is the company's own: its producer is taken to be the company itself.
        w.WriteElementString("ProductCompanyTaxID", SaftText(_empresa.TaxRegistrationNumber, 30))
        ' A fixed number, not read from _empresa.
        w.WriteElementString("SoftwareCertificateNumber", SoftwareCertificateNumber)
        w.WriteElementString("ProductID", SaftText(_empresa.ProductID, 255))
        w.WriteElementString("ProductVersion", SaftText(_empresa.ProductVersion, 30))
        If Not String.IsNullOrWhiteSpace(_empresa.Telephone) Then w.WriteElementString("Telephone", SaftText(_empresa.Telephone, 20))
        If Not String.IsNullOrWhiteSpace(_empresa.Fax) Then w.WriteElementString("Fax", SaftText(_empresa.Fax, 20))
        If Not String.IsNullOrWhiteSpace(_empresa.Email) Then w.WriteElementString("Email", SaftText(_empresa.Email, 254))
        If Not String.IsNullOrWhiteSpace(_empresa.Website) Then w.WriteElementString("Website", SaftText(_empresa.Website, 60))
        w.WriteEndElement()
    End Sub

    ''' <summary>
    ''' Shared address block for customers and suppliers. Unlike the header's PostalCode, which is
    ''' cut at 8, this one keeps 20 characters, and a blank country falls back to PT.
    ''' </summary>
    Private Sub WriteAddress(ByVal w As XmlWriter, ByVal element As String, ByVal morada As String, ByVal cidade As String, ByVal codPostal As String, ByVal pais As String)
        w.WriteStartElement(element)
        w.WriteElementString("AddressDetail", SaftText(morada, 210))
        w.WriteElementString("City", SaftText(cidade, 50))
        w.WriteElementString("PostalCode", SaftText(codPostal, 20))
        w.WriteElementString("Country", SaftText(pais, 2, "PT"))
        w.WriteEndElement()
    End Sub

    ''' <summary>
    ''' Lists every customer and supplier LoadEntity stored and every product that was read, so once
    ''' ValidateData has passed, each ID and product code used on the lines below has an entry here.
    ''' </summary>
    Private Sub WriteMasterFiles(ByVal w As XmlWriter)
        w.WriteStartElement("MasterFiles")
        For Each c As KeyValuePair(Of Integer, ClientesTable) In _clientesList
            w.WriteStartElement("Customer")
            ' The ID is the internal key, matching what EntityId returns for the documents'
            ' CustomerID.
            w.WriteElementString("CustomerID", c.Key.ToString)
            w.WriteElementString("AccountID", "Desconhecido")
            ' A blank tax number falls back to the fixed value 999999990.
            w.WriteElementString("CustomerTaxID", SaftText(c.Value.NIF, 30, "999999990"))
            w.WriteElementString("CompanyName", SaftText(c.Value.Nome_Cliente, 100))
            WriteAddress(w, "BillingAddress", c.Value.Morada, c.Value.Cidade, c.Value.Cod_Postal, c.Value.Pais)
            ' A SelfBillingIndicator of Nothing counts as False and is written as 0.
            w.WriteElementString("SelfBillingIndicator", If(If(c.Value.SelfBillingIndicator, False), "1", "0"))
            w.WriteEndElement()
        Next
        For Each f As KeyValuePair(Of Integer, FornecedoresTable) In _fornecedoresList
            w.WriteStartElement("Supplier")
            w.WriteElementString("SupplierID", f.Key.ToString)
            w.WriteElementString("AccountID", "Desconhecido")
            w.WriteElementString("SupplierTaxID", SaftText(f.Value.NIF, 30, "999999990"))
            w.WriteElementString("CompanyName", SaftText(f.Value.Nome, 100))
            WriteAddress(w, "BillingAddress", f.Value.Morada, f.Value.Cidade, f.Value.Cod_Postal, f.Value.Pais)
            w.WriteElementString("SelfBillingIndicator", If(If(f.Value.SelfBillingIndicator, False), "1", "0"))
            w.WriteEndElement()
        Next
        For Each p As ProdutosTable In _produtosList.Values
            w.WriteStartElement("Product")
            ' Only a TipoProd of exactly "S" gives a service; anything else, Nothing included, is
            ' written as P.
            w.WriteElementString("ProductType", If(p.TipoProd = "S", "S", "P"))
            w.WriteElementString("ProductCode", SaftText(p.Codigo, 60))
            w.WriteElementString("ProductDescription", SaftText(p.Descricao, 200))
            ' The product number code repeats the product code.
            w.WriteElementString("ProductNumberCode", SaftText(p.Codigo, 60))
            w.WriteEndElement()
        Next
        w.WriteStartElement("TaxTable")
        ' One TaxTableEntry per distinct rate in _tiposIvaList. A blank TaxTableEntry falls back
        ' to TaxCode's own choice, so rate 0 with no entry writes ISE.
        For Each t As TiposIvaTable In _tiposIvaList.Values
            w.WriteStartElement("TaxTableEntry")
            w.WriteElementString("TaxType", "IVA")
            w.WriteElementString("TaxCountryRegion", SaftText(t.TaxCountryRegion, 5, "PT"))
            w.WriteElementString("TaxCode", SaftText(t.TaxTableEntry, 10, TaxCode(t.Taxa)))
            w.WriteElementString("Description", SaftText(t.Descricao, 255))
            ' The percentage goes through Amount, so 23 becomes "23.00".
            w.WriteElementString("TaxPercentage", Amount(t.Taxa))
            w.WriteEndElement()
        Next
        w.WriteEndElement()
        w.WriteEndElement()
    End Sub

    ''' <summary>
    ''' The tax code of a rate, from the VAT table when the rate is listed there.
    ''' </summary>
    Private Function TaxCode(ByVal taxa As Decimal) As String
        ' Looks the rate up in _tiposIvaList and uses its trimmed TaxTableEntry. An unlisted rate
        ' or a blank entry gives ISE for 0 and NOR for any other rate, so 6 with no entry writes
        ' NOR.
        Dim t As TiposIvaTable = Nothing
        If _tiposIvaList.TryGetValue(taxa, t) AndAlso Not String.IsNullOrWhiteSpace(t.TaxTableEntry) Then Return t.TaxTableEntry.Trim
        Return If(taxa = 0, "ISE", "NOR")
    End Function

    ''' <summary>
    ''' When credit is True, each line amount goes to DebitAmount instead of CreditAmount. Callers
    ''' pass True for credit notes and supplier guides.
    ''' </summary>
    Private Sub WriteLines(ByVal w As XmlWriter, ByVal documento As DocFinalCbTable, ByVal credit As Boolean)
        ' Lines are renumbered from 1 in their stored order, independently of linha.Linha.
        Dim numero As Integer = 0
        For Each linha As DocFinalLnTable In _docFinalLnList(documento.Codigo)
            numero += 1
            w.WriteStartElement("Line")
            w.WriteElementString("LineNumber", numero.ToString)
            w.WriteElementString("ProductCode", SaftText(linha.Cod_Prod, 60))
            w.WriteElementString("ProductDescription", SaftText(linha.Descricao, 200))
            ' A missing quantity is written as 1.
            w.WriteElementString("Quantity", Quantity(If(linha.Quantidade, 1D)))
            w.WriteElementString("UnitOfMeasure", SaftText(linha.UMedida, 20, "UN"))
            w.WriteElementString("UnitPrice", Amount(linha.Preco_Unit))
            ' Goods movement lines carry no tax point date.
            If Not _movementOfGoodsDocFinalCbList.ContainsKey(documento.Codigo) Then w.WriteElementString("TaxPointDate", If(documento.DataEmissao, DtpDateEnd.Value).ToString("yyyy-MM-dd"))
            w.WriteElementString("Description", SaftText(linha.Descricao, 200))
            ' The absolute value keeps the amount positive whichever element it goes to, so a
            ' credit note line stored as -50 writes a DebitAmount of 50.00.
            w.WriteElementString(If(credit, "DebitAmount", "CreditAmount"), Amount(Math.Abs(If(linha.Preco_Total, 0D))))
            w.WriteStartElement("Tax")
            w.WriteElementString("TaxType", "IVA")
            w.WriteElementString("TaxCountryRegion", "PT")
            ' A missing rate is treated as 0 both here and in the exemption check below.
            w.WriteElementString("TaxCode", TaxCode(If(linha.Taxa_Iva, 0D)))
            w.WriteElementString("TaxPercentage", Amount(linha.Taxa_Iva))
            w.WriteEndElement()
            ' Zero-rate lines carry the document's exemption reason and code. ValidateData rejects
            ' a zero-rate line whose document has no matching code; otherwise this element would
            ' take SaftText's default cut to three characters.
            If If(linha.Taxa_Iva, 0D) = 0 Then
                w.WriteElementString("TaxExemptionReason", SaftText(documento.RIsencao, 60))
                w.WriteElementString("TaxExemptionCode", SaftText(ExemptionCode(documento), 3))
            End If
            w.WriteEndElement()
        Next
    End Sub

    ''' <summary>
    ''' NetTotal and GrossTotal are the document's stored ValorTotal and GrandTotal; the lines are
    ''' not summed again here.
    ''' </summary>
    Private Sub WriteTotals(ByVal w As XmlWriter, ByVal documento As DocFinalCbTable)
        w.WriteStartElement("DocumentTotals")
        w.WriteElementString("TaxPayable", Amount(documento.ValorIva))
        w.WriteElementString("NetTotal", Amount(documento.ValorTotal))
        w.WriteElementString("GrossTotal", Amount(documento.GrandTotal))
        w.WriteEndElement()
    End Sub

    ''' <summary>
    ''' Only customer credit notes and advance credit notes count as credit, which sends their
    ''' totals to TotalDebit and their lines to DebitAmount.
    ''' </summary>
    Private Function IsCredit(ByVal documento As DocFinalCbTable) As Boolean
        Return documento.Tipo_Doc = DocumentoCbTable.TipoDocumento.NotaCreditoCliente OrElse documento.Tipo_Doc = DocumentoCbTable.TipoDocumento.NotaCreditoAdiantamentoCliente
    End Function

    ''' <summary>
    ''' The totals skip documents in status A, while NumberOfEntries counts every document in the
    ''' list. Credit notes add to TotalDebit and the others to TotalCredit, using the value written
    ''' as NetTotal. For example, an invoice of 100, a credit note of 30 and a cancelled invoice of
    ''' 20 give 3 entries, TotalDebit 30.00 and TotalCredit 100.00.
    ''' </summary>
    Private Sub WriteSalesInvoices(ByVal w As XmlWriter)
        Dim debit As Decimal = 0, credit As Decimal = 0
        For Each d As DocFinalCbTable In _salesInvoicesDocFinalCbList.Values
            If d.InvoiceStatus = "A" Then Continue For
            If IsCredit(d) Then debit += If(d.ValorTotal, 0D) Else credit += If(d.ValorTotal, 0D)
        Next
        w.WriteStartElement("SalesInvoices")
        w.WriteElementString("NumberOfEntries", _salesInvoicesDocFinalCbList.Count.ToString)
        w.WriteElementString("TotalDebit", Amount(debit))
        w.WriteElementString("TotalCredit", Amount(credit))
        For Each d As DocFinalCbTable In _salesInvoicesDocFinalCbList.Values
            w.WriteStartElement("Invoice")
            w.WriteElementString("InvoiceNo", d.Codigo)
            ' A missing ATCUD, Hash or HashControl is written as 0 rather than left out.
            w.WriteElementString("ATCUD", SaftText(d.ATCUD, 100, "0"))
            w.WriteStartElement("DocumentStatus")
            w.WriteElementString("InvoiceStatus", SaftText(d.InvoiceStatus, 1, "N"))
            ' A document without an issue date takes the period's end date for its status date,
            ' invoice date and system entry date.
            w.WriteElementString("InvoiceStatusDate", If(d.DataEmissao, DtpDateEnd.Value).ToString("yyyy-MM-ddTHH:mm:ss"))
            ' SourceID appears twice, once in the status block and once on the document, both from
            ' _user.
            w.WriteElementString("SourceID", SaftText(_user, 30))
            w.WriteElementString("SourceBilling", "P")
            w.WriteEndElement()
            w.WriteElementString("Hash", SaftText(d.Hash, 172, "0"))
            w.WriteElementString("HashControl", SaftText(d.HashControl, 70, "0"))
            w.WriteElementString("InvoiceDate", If(d.DataEmissao, DtpDateEnd.Value).ToString("yyyy-MM-dd"))
            ' InvoiceType is the code's prefix, the same text ValidateData checked against the
            ' document types.
            w.WriteElementString("InvoiceType", DocTypeCode(d.Codigo))
            w.WriteStartElement("SpecialRegimes")
            w.WriteElementString("SelfBillingIndicator", "0")
            w.WriteElementString("CashVATSchemeIndicator", "0")
            w.WriteElementString("ThirdPartiesBillingIndicator", "0")
            w.WriteEndElement()
            w.WriteElementString("SourceID", SaftText(_user, 30))
            w.WriteElementString("SystemEntryDate", If(d.DataEmissao, DtpDateEnd.Value).ToString("yyyy-MM-ddTHH:mm:ss"))
            ' Empty when EntityId finds no entity.
            w.WriteElementString("CustomerID", EntityId(d.Cod_Cliente, If(d.Tipo_Doc, 0)).ToString)
            WriteLines(w, d, IsCredit(d))
            WriteTotals(w, d)
            w.WriteEndElement()
        Next
        w.WriteEndElement()
    End Sub

    ''' <summary>
    ''' The movement totals count lines and add quantities only for documents not in status A; a
    ''' line with no quantity adds 0 here.
    ''' </summary>
    Private Sub WriteMovementOfGoods(ByVal w As XmlWriter)
        Dim lines As Integer = 0, totalQuantity As Decimal = 0
        For Each d As DocFinalCbTable In _movementOfGoodsDocFinalCbList.Values
            If d.InvoiceStatus = "A" Then Continue For
            For Each l As DocFinalLnTable In _docFinalLnList(d.Codigo)
                lines += 1
                totalQuantity += If(l.Quantidade, 0D)
            Next
        Next
        w.WriteStartElement("MovementOfGoods")
        w.WriteElementString("NumberOfMovementLines", lines.ToString)
        w.WriteElementString("TotalQuantityIssued", Quantity(totalQuantity))
        For Each d As DocFinalCbTable In _movementOfGoodsDocFinalCbList.Values
            ' Supplier guides write SupplierID instead of CustomerID and pass this flag as the
            ' credit argument, so their lines use DebitAmount.
            Dim supplier As Boolean = DocumentoCbTable.TipoDocumentosFornecedor.Contains(If(d.Tipo_Doc, 0))
            w.WriteStartElement("StockMovement")
            w.WriteElementString("DocumentNumber", d.Codigo)
            w.WriteElementString("ATCUD", SaftText(d.ATCUD, 100, "0"))
            w.WriteStartElement("DocumentStatus")
            w.WriteElementString("MovementStatus", SaftText(d.InvoiceStatus, 1, "N"))
            w.WriteElementString("MovementStatusDate", If(d.DataEmissao, DtpDateEnd.Value).ToString("yyyy-MM-ddTHH:mm:ss"))
            w.WriteElementString("SourceID", SaftText(_user, 30))
            w.WriteElementString("SourceBilling", "P")
            w.WriteEndElement()
            w.WriteElementString("Hash", SaftText(d.Hash, 172, "0"))
            w.WriteElementString("HashControl", SaftText(d.HashControl, 70, "0"))
            w.WriteElementString("MovementDate", If(d.DataEmissao, DtpDateEnd.Value).ToString("yyyy-MM-dd"))
            w.WriteElementString("MovementType", DocTypeCode(d.Codigo))
            w.WriteElementString("SystemEntryDate", If(d.DataEmissao, DtpDateEnd.Value).ToString("yyyy-MM-ddTHH:mm:ss"))
            w.WriteElementString(If(supplier, "SupplierID", "CustomerID"), EntityId(d.Cod_Cliente, If(d.Tipo_Doc, 0)).ToString)
            w.WriteElementString("SourceID", SaftText(_user, 30))
            ' The start time is the load date, else the issue date, else the period's end date.
            w.WriteElementString("MovementStartTime", If(d.Data_Carga, If(d.DataEmissao, DtpDateEnd.Value)).ToString("yyyy-MM-ddTHH:mm:ss"))
            WriteLines(w, d, supplier)
            WriteTotals(w, d)
            w.WriteEndElement()
        Next
        w.WriteEndElement()
    End Sub

    ''' <summary>
    ''' Working documents never add to TotalDebit. TotalCredit is the ValorTotal of those not in
    ''' status A, and every line is written as a credit.
    ''' </summary>
    Private Sub WriteWorkingDocuments(ByVal w As XmlWriter)
        Dim credit As Decimal = 0
        For Each d As DocFinalCbTable In _workingDocumentsDocFinalCbList.Values
            If d.InvoiceStatus <> "A" Then credit += If(d.ValorTotal, 0D)
        Next
        w.WriteStartElement("WorkingDocuments")
        w.WriteElementString("NumberOfEntries", _workingDocumentsDocFinalCbList.Count.ToString)
        w.WriteElementString("TotalDebit", Amount(0D))
        w.WriteElementString("TotalCredit", Amount(credit))
        For Each d As DocFinalCbTable In _workingDocumentsDocFinalCbList.Values
            w.WriteStartElement("WorkDocument")
            w.WriteElementString("DocumentNumber", d.Codigo)
            w.WriteElementString("ATCUD", SaftText(d.ATCUD, 100, "0"))
            w.WriteStartElement("DocumentStatus")
            w.WriteElementString("WorkStatus", SaftText(d.InvoiceStatus, 1, "N"))
            w.WriteElementString("WorkStatusDate", If(d.DataEmissao, DtpDateEnd.Value).ToString("yyyy-MM-ddTHH:mm:ss"))
            w.WriteElementString("SourceID", SaftText(_user, 30))
            w.WriteElementString("SourceBilling", "P")
            w.WriteEndElement()
            w.WriteElementString("Hash", SaftText(d.Hash, 172, "0"))
            w.WriteElementString("HashControl", SaftText(d.HashControl, 70, "0"))
            w.WriteElementString("WorkDate", If(d.DataEmissao, DtpDateEnd.Value).ToString("yyyy-MM-dd"))
            w.WriteElementString("WorkType", DocTypeCode(d.Codigo))
            w.WriteElementString("SourceID", SaftText(_user, 30))
            w.WriteElementString("SystemEntryDate", If(d.DataEmissao, DtpDateEnd.Value).ToString("yyyy-MM-ddTHH:mm:ss"))
            w.WriteElementString("CustomerID", EntityId(d.Cod_Cliente, If(d.Tipo_Doc, 0)).ToString)
            WriteLines(w, d, False)
            WriteTotals(w, d)
            w.WriteEndElement()
        Next
        w.WriteEndElement()
    End Sub

    ''' <summary>
    ''' TotalCredit adds the Valor_Pagamento of payments not in status A, while NumberOfEntries
    ''' counts them all.
    ''' </summary>
    Private Sub WritePayments(ByVal w As XmlWriter)
        Dim credit As Decimal = 0
        For Each p As PagamentoAutoCliCbTable In _paymentsPagamentoAutoCliCbList.Values
            If p.PaymentStatus <> "A" Then credit += If(p.Valor_Pagamento, 0D)
        Next
        w.WriteStartElement("Payments")
        w.WriteElementString("NumberOfEntries", _paymentsPagamentoAutoCliCbList.Count.ToString)
        w.WriteElementString("TotalDebit", Amount(0D))
        w.WriteElementString("TotalCredit", Amount(credit))
        For Each p As PagamentoAutoCliCbTable In _paymentsPagamentoAutoCliCbList.Values
            w.WriteStartElement("Payment")
            w.WriteElementString("PaymentRefNo", p.Codigo)
            w.WriteElementString("ATCUD", SaftText(p.ATCUD, 100, "0"))
            w.WriteElementString("TransactionDate", If(p.Data_Emissao, DtpDateEnd.Value).ToString("yyyy-MM-dd"))
            ' RC when the payment is also in _paymentsVATPagamentoAutoCliCbList, otherwise RG.
            w.WriteElementString("PaymentType", If(_paymentsVATPagamentoAutoCliCbList.ContainsKey(p.Codigo), "RC", "RG"))
            w.WriteStartElement("DocumentStatus")
            w.WriteElementString("PaymentStatus", SaftText(p.PaymentStatus, 1, "N"))
            ' The status date and status SourceID prefer the payment's own fields. They fall back
            ' to the issue date (then the period end) and to _user.
            w.WriteElementString("PaymentStatusDate", If(p.PaymentStatusDate, If(p.Data_Emissao, DtpDateEnd.Value)).ToString("yyyy-MM-ddTHH:mm:ss"))
            w.WriteElementString("SourceID", SaftText(If(p.PaymentStatusSourceID, _user), 30))
            w.WriteElementString("SourcePayment", "P")
            w.WriteEndElement()
            w.WriteStartElement("PaymentMethod")
            ' The first flag set wins, in the order cheque, transfer, Multibanco. A payment marked
            ' both cheque and transfer is CH, and one with none set is NU.
            w.WriteElementString("PaymentMechanism", If(If(p.Cheque, False), "CH", If(If(p.Transferencia, False), "TB", If(If(p.Multibanco, False), "CD", "NU"))))
            w.WriteElementString("PaymentAmount", Amount(p.Valor_Pagamento))
            w.WriteElementString("PaymentDate", If(p.Data_Emissao, DtpDateEnd.Value).ToString("yyyy-MM-dd"))
            w.WriteEndElement()
            w.WriteElementString("SourceID", SaftText(_user, 30))
            w.WriteElementString("SystemEntryDate", If(p.Data_Emissao, DtpDateEnd.Value).ToString("yyyy-MM-ddTHH:mm:ss"))
            ' Resolved with type 0, as LoadData loaded payment customers.
            w.WriteElementString("CustomerID", EntityId(p.Cod_Cliente, 0).ToString)
            Dim numero As Integer = 0
            ' Each line points at the settled document through Cod_Recibo and writes its paid
            ' value as a positive CreditAmount; lines are renumbered from 1.
            For Each l As PagamentoAutoCliLnTable In _pagamentoAutoCliLnList(p.Codigo)
                numero += 1
                w.WriteStartElement("Line")
                w.WriteElementString("LineNumber", numero.ToString)
                w.WriteStartElement("SourceDocumentID")
                w.WriteElementString("OriginatingON", SaftText(l.Cod_Recibo, 60))
                ' The line's payment date stands in for the invoice date, falling back to the
                ' payment's issue date and then to the period end.
                w.WriteElementString("InvoiceDate", If(l.Data_Pagamento, If(p.Data_Emissao, DtpDateEnd.Value)).ToString("yyyy-MM-dd"))
                w.WriteEndElement()
                w.WriteElementString("CreditAmount", Amount(Math.Abs(If(l.VPago, 0D))))
                w.WriteEndElement()
            Next
            ' Payments carry no tax: TaxPayable is 0, and NetTotal and GrossTotal both equal the
            ' payment value.
            w.WriteStartElement("DocumentTotals")
            w.WriteElementString("TaxPayable", Amount(0D))
            w.WriteElementString("NetTotal", Amount(p.Valor_Pagamento))
            w.WriteElementString("GrossTotal", Amount(p.Valor_Pagamento))
            w.WriteEndElement()
            w.WriteEndElement()
        Next
        w.WriteEndElement()
    End Sub

#End Region

#Region "Árvore e pesquisa"

    ''' <summary>
    ''' Loads the XML file and shows it in the tree: one node per element, with the text of leaf
    ''' elements after their name. Nothing when the file is not valid XML.
    ''' </summary>
    Private Function LoadTreeViewFromXmlFile(ByVal filename As String, ByVal tree As TreeView) As XmlDocument
        Try
            Dim document As New XmlDocument()
            ' Parsing before the tree is cleared means a file that does not load leaves the
            ' current tree as it was.
            document.Load(filename)
            ' BeginUpdate holds back repainting until the whole tree is built.
            tree.BeginUpdate()
            tree.Nodes.Clear()
            tree.Nodes.Add(XmlToTreeNode(document.DocumentElement))
            ' Only the root is expanded, showing the top-level sections.
            tree.Nodes(0).Expand()
            tree.EndUpdate()
            ' The parsed document is returned for the caller to keep.
            Return document
        Catch ex As Exception
            LogMessage("Erro ao carregar ficheiro XML (" & ex.Message & ")", eLogMessageType.Critico, False)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Recursive. An element with no child elements becomes one node "Name: text", so
    ''' &lt;NetTotal&gt;10.00&lt;/NetTotal&gt; gives "NetTotal: 10.00". Otherwise the node holds
    ''' only the name and its children. Attributes and any text of a parent element are not shown,
    ''' and LocalName drops any prefix.
    ''' </summary>
    Private Shared Function XmlToTreeNode(ByVal element As XmlElement) As TreeNode
        Dim children As List(Of XmlElement) = element.ChildNodes.OfType(Of XmlElement)().ToList()
        If children.Count = 0 Then Return New TreeNode(element.LocalName & ": " & element.InnerText)
        Dim node As New TreeNode(element.LocalName)
        For Each child As XmlElement In children
            node.Nodes.Add(XmlToTreeNode(child))
        Next
        Return node
    End Function

    ''' <summary>
    ''' Collects, in tree order, the nodes whose text contains the search text (ignoring case).
    ''' </summary>
    Private Sub SaftFind(ByVal searchText As String)
        ' Adds matches to _saftFindSearchResult without clearing it first, so results already
        ' there stay in front of the new ones. An empty search text matches every node, since
        ' IndexOf of an empty string returns 0.
        For Each node As TreeNode In TrvSaft.Nodes
            SaftFindNode(node, searchText)
        Next
    End Sub

    Private Sub SaftFindNode(ByVal node As TreeNode, ByVal searchText As String)
        ' Depth-first with each parent before its children, so results come in the order the nodes
        ' appear when the tree is fully expanded. The match runs ordinally, ignoring case, against
        ' the whole node text, so both "net" and "10.00" find "NetTotal: 10.00".
        If node.Text.IndexOf(searchText, StringComparison.OrdinalIgnoreCase) >= 0 Then _saftFindSearchResult.Add(node)
        For Each child As TreeNode In node.Nodes
            SaftFindNode(child, searchText)
        Next
    End Sub

#End Region

End Class
