' Shows one down-payment invoice of a process as a read-only screen, built from a header object
' supplied by the caller and an id that picks the body record. The constructor only stores those
' two values. Load creates the ModelContext, and Shown opens it, logs INICIO, then runs
' _LoadInitialData and _LoadData(True) in that order, closing the form at the first failure.
' _LoadInitialData checks the lookups taken from the header and fills the process labels.
' _LoadData follows body, then document header, then document lines, and fills the invoice labels
' and grid. FormClosing logs FECHO and FormClosed closes the context and drops every reference.
Imports DevComponents.DotNetBar
Imports BrirobexComponents

Imports Brirobex.Model

Public Class FrmDPInvoice
    ' Model Context
    Private _modelContext As ModelContext

    ''' <summary>
    ''' Supplied by the caller and never created here. It is the source of every Get* lookup, the
    ''' server date and the process totals shown on screen.
    ''' </summary>
    Private _downPaymentHeader As DownPaymentHeaderTable
    ''' <summary>
    ''' Key passed to DownPaymentBodyTable in _LoadData. It defaults to 0 when the caller omits it.
    ''' </summary>
    Private _id As Long

    ''' <summary>
    ''' Invoice document header, reached through the body's DocumentID, so it can only be built
    ''' after _downPaymentBody has loaded.
    ''' </summary>
    Private _documentoCb As DocumentoCbTable
    ''' <summary>
    ''' Document lines keyed by string. The field is assigned only once the list read by _LoadData
    ''' is known to be non-null and non-empty.
    ''' </summary>
    Private _documentoLnList As Dictionary(Of String, DocumentoLnTable)

    Private _downPaymentBody As DownPaymentBodyTable

    ' Other Required Tables
    Private _seller As FuncionariosTable
    ''' <summary>
    ''' Checked together with _taxExemption: the VAT rate decides whether an exemption id must be
    ''' present or absent.
    ''' </summary>
    Private _vatType As TiposIvaTable
    Private _taxExemption As IsencoesIvaTable

    Private _currency As TipoMoedaTable
    Private _construction As ObrasTable
    Private _customer As ClientesTable
    Private _zone As ZonasTable
    Private _country As PaisesTable

    ''' <summary>
    ''' Filled by __LoadDocumentSeries during _LoadInitialData.
    ''' </summary>
    Private _series As String()

    ''' <summary>
    ''' Only stores the inputs and clears the other fields. No database access happens until Load
    ''' and Shown run.
    ''' </summary>
    Sub New(ByVal downPaymentHeader As DownPaymentHeaderTable, Optional ByVal id As Long = 0)

        ' Esta chamada é exigida pelo designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        _modelContext = Nothing

        _downPaymentHeader = downPaymentHeader
        _id = id

        _documentoCb = Nothing
        _documentoLnList = Nothing
        _downPaymentBody = Nothing

        _seller = Nothing
        _vatType = Nothing
        _taxExemption = Nothing

        _currency = Nothing
        _construction = Nothing
        _customer = Nothing
        _zone = Nothing
        _country = Nothing

        _series = Nothing
    End Sub

    ''' <summary>
    ''' The context is only constructed here with the configured connection string. Open is called
    ''' later in Shown, so any failure to connect shows up there, not during Load.
    ''' </summary>
    Private Sub FrmDPInvoice_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Create Model Context
        _modelContext = New ModelContext(My.Settings.BrirobexConnectionString)
    End Sub

    ''' <summary>
    ''' Steps run in a fixed order: open the context, log INICIO, load the lookups, then load the
    ''' invoice. Each step's failure closes the form and returns, so later steps never run against a
    ''' missing context or missing lookups.
    ''' </summary>
    Private Sub FrmDPInvoice_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Set Wait Cursor
        Cursor.Current = Cursors.WaitCursor

        ' Open Model Context
        If _modelContext.Open() = False Then
            MessageBox.Show("Erro Inesperado ao aceder a base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            ' Closing here still raises FormClosing and FormClosed, so FECHO is logged even though
            ' INICIO was not.
            Me.Close()
            Return
        End If

        ' Log format shared by every entry in this form: "<user> : <short date> - <long time> @
        ' <form title> - <event>", with "ERRO - <message>" as the event for failures.
        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "INICIO")

        ' Load Initial Data
        If _LoadInitialData() = False Then
            ' Stopping here means _LoadData never runs when a lookup failed, so the body and
            ' document are never read.
            Me.Close()
            Return
        End If

        ' Load Process Data
        If _LoadData(True) = False Then
            Me.Close()
            Return
        End If

        ' Set Default Cursor
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Runs on every close, whether from Cancel or from a load failure in Shown.
    ''' </summary>
    Private Sub FrmDPInvoice_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "FECHO")
    End Sub

    ''' <summary>
    ''' Runs after FormClosing, so FECHO is written before the context is closed. Assigning Nothing
    ''' to the Long _id resets it to 0.
    ''' </summary>
    Private Sub FrmDPInvoice_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Close Model Context
        _modelContext.Close()
        _modelContext = Nothing

        _downPaymentHeader = Nothing
        _id = Nothing

        _documentoCb = Nothing
        _documentoLnList = Nothing

        _downPaymentBody = Nothing

        _seller = Nothing
        _vatType = Nothing
        _taxExemption = Nothing

        _currency = Nothing
        _construction = Nothing
        _customer = Nothing
        _zone = Nothing
        _country = Nothing

        _series = Nothing
    End Sub

    ''' <summary>
    ''' SAIR is logged first; Me.Close then raises FormClosing, which adds FECHO, so a normal exit
    ''' writes both entries.
    ''' </summary>
    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "SAIR")

        Me.Close()
    End Sub

    ''' <summary>
    ''' Only makes the Cancel button visible. It is called at the end of _LoadData.
    ''' </summary>
    Private Sub _ApplyFormMode()
        ' Setup Toolstrip Buttons
        BtnCancel.Visible = True
    End Sub

    ''' <summary>
    ''' Reads each lookup from the header in turn. The first missing one is logged, shown in a
    ''' message box, and makes the method return False. Fields assigned before that point keep their
    ''' values. Only after every check passes are the process labels filled.
    ''' </summary>
    Private Function _LoadInitialData() As Boolean
        ' System Date
        Dim systemDate As System.DateTime = Nothing

        With _downPaymentHeader
            ' _LoadData later reads GetDate.Value with no HasValue test, so this is the check that
            ' stops a missing date before then.
            If Not .GetDate.HasValue Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao obter data do servidor!")
                MessageBox.Show("Erro ao obter data do servidor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return False
            End If

            ' Seller (Employee for now)
            _seller = .GetSeller
            ' Two levels of checking are used for most lookups: a null object means the read
            ' failed, and a null EntityId means a record came back with no key.
            If IsNothing(_seller) = True Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler vendedor!")
                MessageBox.Show("Erro ao ler vendedor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return False
            End If

            If IsNothing(_seller.EntityId) = True Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler vendedor (vazio)!")
                MessageBox.Show("Erro ao ler vendedor (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return False
            End If

            ' VAT Type
            _vatType = .GetTax
            If IsNothing(_vatType) = True Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler Tipo de IVA!")
                MessageBox.Show("Erro ao ler Tipo de IVA!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return False
            End If

            If IsNothing(_vatType.EntityId) = True Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler Tipo de IVA (vazio)!")
                MessageBox.Show("Erro ao ler Tipo de IVA (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return False
            End If

            ' The rate must be present because the two exemption rules below compare it with 0.
            If IsNothing(_vatType.Taxa) = True Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler Taxa de IVA (vazio)!")
                MessageBox.Show("Erro ao ler Taxa de IVA (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return False
            End If

            ' Tax Exemption
            _taxExemption = .GetTaxExemption
            ' Only the object is required here, since its EntityId may legitimately be empty. The
            ' rules below pair rate and exemption: rate 23 with no exemption id passes, rate 23
            ' with an id fails, rate 0 with an id passes, and rate 0 with no id fails.
            If IsNothing(_taxExemption) = True Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler Regime de Isenção de IVA!")
                MessageBox.Show("Erro ao ler Regime de Isenção de IVA!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return False
            End If

            ' If VAT Tax != 0%, Tax Exemption = Null
            If _vatType.Taxa <> 0 And (Not IsNothing(_taxExemption.EntityId)) Then
                ' And evaluates both operands, which is harmless here because _taxExemption is
                ' already known to be non-null.
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler Regime de Isenção de IVA (taxa!=0 => regime=nulo)!")
                MessageBox.Show("Erro ao ler Regime de Isenção de IVA (taxa!=0 => regime=nulo)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return False
            End If

            ' If VAT Tax = 0%, Tax Exemption != Null
            If _vatType.Taxa = 0 And (IsNothing(_taxExemption.EntityId)) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler Regime de Isenção de IVA (taxa=0 => regime=nulo)!")
                MessageBox.Show("Erro ao ler Regime de Isenção de IVA (taxa=0 => regime=nulo)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return False
            End If

            ' Currency
            _currency = .GetCurrency
            If IsNothing(_currency) = True Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler Moeda!")
                MessageBox.Show("Erro ao ler Moeda!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return False
            End If

            If IsNothing(_currency.EntityId) = True Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler Moeda (vazio)!")
                MessageBox.Show("Erro ao ler Moeda (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return False
            End If

            ' Construction
            _construction = .GetConstruction
            ' Only the object is tested for the construction; its EntityId is not checked, unlike
            ' the seller, currency, customer, zone and country.
            If IsNothing(_construction) = True Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler Obra!")
                MessageBox.Show("Erro ao ler Obra!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return False
            End If

            ' Customer
            _customer = .GetCustomer
            If IsNothing(_customer) = True Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler Cliente!")
                MessageBox.Show("Erro ao ler Cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return False
            End If

            If IsNothing(_customer.EntityId) = True Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler Cliente (vazio)!")
                MessageBox.Show("Erro ao ler Cliente (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return False
            End If

            ' Zone
            _zone = .GetZone
            If IsNothing(_zone) = True Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler Zona!")
                MessageBox.Show("Erro ao ler Zona!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return False
            End If

            If IsNothing(_zone.EntityId) = True Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler Zona (vazio)!")
                MessageBox.Show("Erro ao ler Zona (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return False
            End If

            ' Country
            _country = .GetCustomerCountry
            ' The country is taken from the customer record through GetCustomerCountry, not from
            ' the process itself.
            If IsNothing(_country) = True Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler País!")
                MessageBox.Show("Erro ao ler País!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return False
            End If

            If IsNothing(_country.EntityId) = True Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler País (vazio)!")
                MessageBox.Show("Erro ao ler País (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return False
            End If

            ' Load Document Series
            _series = __LoadDocumentSeries()
        End With

        ' Fill Formularies Fields
        ' -----------------------------------------------------------------------------------------------
        With _downPaymentHeader
            ' Process
            LblProcessCode.Text = .EntityId2
            ' The process block is filled directly from the header's own properties. Only tax,
            ' exemption, seller and construction use the lookups loaded above.
            LblProcessName.Text = .Name
            LblProcessBeginDate.Text = .BeginDate.ToShortDateString
            LblProcessEndDate.Text = .EndDate.ToShortDateString

            ' Customer
            LblCustomer.Text = .CustomerCode & " - " & .CustomerName

            ' The address is built over four lines, for example "Rua A" / "Lisboa" / "1000-001
            ' Lisboa" / "PT": street, city, postal code followed by region, then country id.
            LblCustomerAddress.Text = .CustomerAddress & vbCrLf
            LblCustomerAddress.Text &= .CustomerCity & vbCrLf
            LblCustomerAddress.Text &= .CustomerPostalCode & " "
            LblCustomerAddress.Text &= .CustomerRegion & vbCrLf
            LblCustomerAddress.Text &= .CustomerCountryID

            ' Process Data
            LblProcessTaxPercentage.Text = _vatType.Descricao
            ' Shown as "<code> => <mention>" straight from the exemption record, whichever case of
            ' the rate rules applied.
            LblProcessTaxExemption.Text = _taxExemption.Codigo & " => " & _taxExemption.Mencao_Doc

            LblProcessSeller.Text = _seller.Nome
            LblProcessConstruction.Text = _construction.CodManual & " - " & _construction.Descricao
            LblProcessCurrency.Text = .CurrencyID

            ' Process Default Values
            LblProcessDownPaymentInvoiceCount.Text = CType(.DownPaymentInvoiceCount, Integer)
            ' Counts are converted to Integer so they display as whole numbers. Amounts and totals
            ' are assigned directly and rely on implicit conversion to text.
            LblProcessDownPaymentInvoiceNCount.Text = CType(.DownPaymentInvoiceNCount, Integer)
            LblProcessDownPaymentInvoiceACount.Text = CType(.DownPaymentInvoiceACount, Integer)
            LblProcessDownPaymentInvoiceAmount.Text = .DownPaymentInvoiceAmount
            LblProcessDownPaymentInvoiceTaxAmount.Text = .DownPaymentInvoiceTaxAmount
            LblProcessDownPaymentInvoiceTotal.Text = .DownPaymentInvoiceTotal

            LblProcessDownPaymentCreditNoteCount.Text = CType(.DownPaymentCreditNoteCount, Integer)
            LblProcessDownPaymentCreditNoteNCount.Text = CType(.DownPaymentCreditNoteNCount, Integer)
            LblProcessDownPaymentCreditNoteACount.Text = CType(.DownPaymentCreditNoteACount, Integer)
            LblProcessDownPaymentCreditNoteAmount.Text = .DownPaymentCreditNoteAmount
            LblProcessDownPaymentCreditNoteTaxAmount.Text = .DownPaymentCreditNoteTaxAmount
            LblProcessDownPaymentCreditNoteTotal.Text = .DownPaymentCreditNoteTotal

            LblProcessInvoiceCount.Text = CType(.InvoiceCount, Integer)
            LblProcessInvoiceNCount.Text = CType(.InvoiceNCount, Integer)
            LblProcessInvoiceACount.Text = CType(.InvoiceACount, Integer)
            LblProcessInvoiceAmount.Text = .InvoiceAmount
            LblProcessInvoiceTaxAmount.Text = .InvoiceTaxAmount
            LblProcessInvoiceTotal.Text = .InvoiceTotal

            ' Set Version & Status
            LblProcessIsActive.BackColor = If(.IsActive = False, Color.DarkGray, New Color)
            ' An inactive process gets a dark gray background with white text. An active one gets
            ' an empty Color (the default background) with silver text.
            LblProcessIsActive.ForeColor = If(.IsActive = True, Color.Silver, Color.White)

            ' Status "N" gets an empty background with silver text. Any other status is
            ' highlighted in dark orange with black text.
            LblProcessStatus.BackColor = If(.Status <> "N", Color.DarkOrange, New Color)
            LblProcessStatus.ForeColor = If(.Status = "N", Color.Silver, Color.Black)

            ' Document
            LblDocumentSerie.Text = String.Empty
            ' Cleared so nothing stale shows. _LoadData fills it again from the body when
            ' refreshForm is True.
            LblValuesIssueDate.Text = String.Empty
        End With

        Return True
    End Function
    ''' <summary>
    ''' Follows a chain where each read needs the previous one: the body by _id, then the document
    ''' header by the body's DocumentID, then that header's lines. refreshForm only controls the
    ''' labels and grid; the aborted flag and form mode are applied on every successful call.
    ''' Returns False at the first failed read.
    ''' </summary>
    Private Function _LoadData(ByVal refreshForm As Boolean) As Boolean
        ' Local Members
        ' -------------------------------------------------------------------------------------------------------------------------------------------------
        Dim systemDate As DateTime = Nothing

        ' Load Data
        ' -------------------------------------------------------------------------------------------------------------------------------------------------
        ' Try Reading System Date
        ' --------------------------------------------------------------------------------------------------------------
        systemDate = _downPaymentHeader.GetDate.Value

        If IsNothing(systemDate) = True Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao obter data do servidor!")
            MessageBox.Show("Erro ao obter data do servidor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return False
        End If

        ' Try Loading Body Table
        ' --------------------------------------------------------------------------------------------------------------
        _downPaymentBody = New DownPaymentBodyTable(_modelContext, _id, Nothing)

        ' A False from Refresh is treated as a failed read of the process body.
        If _downPaymentBody.Refresh() = False Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler corpo de Processo!")
            MessageBox.Show("Erro ao ler corpo de Processo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return False
        End If

        ' Try Loading Document Header
        ' --------------------------------------------------------------------------------------------------------------
        _documentoCb = New DocumentoCbTable(_modelContext, _downPaymentBody.DocumentID, Nothing)

        ' Keyed by the body's DocumentID, which is why the body has to be refreshed first.
        If _documentoCb.Refresh() = False Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler Fatura!")
            MessageBox.Show("Erro ao ler Fatura!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return False
        End If

        ' Try Loading Document Body Lines 
        ' --------------------------------------------------------------------------------------------------------------
        Dim documentoLnList As Dictionary(Of String, DocumentoLnTable) = _documentoCb.GetLines()

        ' Null means the lines could not be read. An empty result is rejected separately below, so
        ' the invoice must have at least one line.
        If IsNothing(documentoLnList) Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler corpo de Fatura!")
            MessageBox.Show("Erro ao ler corpo de Fatura!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return False
        End If

        If documentoLnList.Count = 0 Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler corpo de Fatura (número de linhas = 0)!")
            MessageBox.Show("Erro ao ler corpo de Fatura (número de linhas = 0)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return False
        End If

        ' Assigned only after both checks, so a failed read leaves the previous list in the field.
        _documentoLnList = documentoLnList

        ' Fill Form Fields (Only on Screen Load)
        ' --------------------------------------------------------------------------------------------------------------
        If refreshForm = True Then
            ' The Try covers only form filling. Any conversion or grid error turns into one
            ' generic message and a False return.
            Try
                ' Get Data View
                With _downPaymentBody
                    LblDocumentCode.Text = .DocumentCode
                    LblDocumentSerie.Text = _documentoCb.Serie

                    LblValuesIssueDate.Text = .IssueDate.ToShortDateString
                    LblValuesAmount.Text = .Amount
                    LblValuesTaxAmount.Text = .TaxAmount
                    LblValuesTotal.Text = .Total

                    TxtComments.Text = .Comments
                End With

                ' Get Data Lines View
                With DgvDocumentLines
                    ' Clear Rows
                    .Rows.Clear()

                    ' Rows follow the dictionary's enumeration order. No sorting is done here.
                    For Each documentoLnItem As DocumentoLnTable In _documentoLnList.Values
                        ' Values must stay in the grid's column order: id, product code,
                        ' description, area, quantity, VAT value, base price, total. Lines whose
                        ' product code is "REFDOC" keep their first three cells and leave the
                        ' numeric ones blank.
                        .Rows.Add(documentoLnItem.Codigo_Auto, _
                                  documentoLnItem.Cod_Prod, _
                                  documentoLnItem.Descricao, _
                                  If(documentoLnItem.Cod_Prod = "REFDOC", "", documentoLnItem.Area), _
                                  If(documentoLnItem.Cod_Prod = "REFDOC", "", documentoLnItem.Quantidade), _
                                  If(documentoLnItem.Cod_Prod = "REFDOC", "", documentoLnItem.Valor_Iva), _
                                  If(documentoLnItem.Cod_Prod = "REFDOC", "", documentoLnItem.PrecoBase), _
                                  If(documentoLnItem.Cod_Prod = "REFDOC", "", documentoLnItem.Preco_Total))
                    Next
                End With
            Catch ex As Exception
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao preencher o formulário de Fatura (erro inesperado)!")
                MessageBox.Show("Erro ao preencher o formulário de Fatura (erro inesperado)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return False
            End Try
        End If

        ' Sets Visibles
        ' ------------------------------------------------------------------------------------------------------------------------------------------------
        If _downPaymentBody.Status = "A" Then
            ' The aborted label is only ever made visible, never hidden again, when the body
            ' status is "A".
            LblStatusAborted.Visible = True
        End If

        ' Apply Form Mode
        _ApplyFormMode()

        Return True
    End Function
    ''' <summary>
    ''' Returns a one-element array holding "Normal", which _LoadInitialData stores in _series.
    ''' </summary>
    Private Function __LoadDocumentSeries() As String()
        ' Load Series
        ' -------------------------------------------------------------------------------------------------------------------------------------------------
        Return New String() {"Normal"}
    End Function
End Class
