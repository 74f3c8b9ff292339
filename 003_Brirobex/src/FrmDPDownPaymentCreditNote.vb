' Shows one down-payment credit note of a process and lets the user preview and print it with a
' FastReport template. The constructor only stores the caller's header and the body id. Load
' creates the ModelContext, and Shown opens it, then runs _LoadInitialData (header lookups, checks
' and labels) and then _LoadData (body, document head, lines and grid), closing the form at the
' first failure. The toolbar buttons call _PrintData with or without the logo, and FormClosed
' closes the context and clears every field. _ApplyFormMode reads _downPaymentBody, so it runs
' only at the end of _LoadData, after the body has loaded.
Imports Brirobex.Model

Public Class FrmDPDownPaymentCreditNote

#Region "Declarations"

    'Data Properties
    Private _modelContext As ModelContext
    ''' <summary>
    ''' Supplied by the caller and never reloaded here; every lookup and header label in
    ''' _LoadInitialData comes from it, and _ApplyFormMode reads its IsActive.
    ''' </summary>
    Private _downPaymentHeader As DownPaymentHeaderTable
    ''' <summary>
    ''' Key of the down-payment body that _LoadData reads; it defaults to 0 when the caller omits
    ''' it.
    ''' </summary>
    Private _id As Int64

    ''' <summary>
    ''' Document head found through the body's DocumentID; its Serie fills the series label.
    ''' </summary>
    Private _documentoCb As DocumentoCbTable
    ''' <summary>
    ''' Lines of the document head, keyed by string, as returned by GetLines; only the values are
    ''' used, to fill DgvDocumentLines.
    ''' </summary>
    Private _documentoLnList As Dictionary(Of String, DocumentoLnTable)
    Private _downPaymentBody As DownPaymentBodyTable

    ''' <summary>
    ''' _seller through _country are filled by _LoadInitialData, and each must be non-null before
    ''' the form is shown.
    ''' </summary>
    Private _seller As FuncionariosTable
    Private _vatType As TiposIvaTable
    Private _taxExemption As IsencoesIvaTable
    Private _currency As TipoMoedaTable
    Private _construction As ObrasTable
    Private _customer As ClientesTable
    Private _zone As ZonasTable
    Private _country As PaisesTable
    Private _series As String()

#End Region

#Region "Form Event Handlers"

    ''' <summary>
    ''' Stores the inputs and resets every field; no database access happens here because the model
    ''' context does not exist until Load.
    ''' </summary>
    Public Sub New(ByVal downPaymentHeader As DownPaymentHeaderTable, Optional ByVal id As Int64 = 0)
        InitializeComponent()

        ' Data properties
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

    'Form Open
    Private Sub FrmDPDownPaymentCreditNote_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The context is only constructed here; it is opened in the Shown handler, which reports a
        ' failure and closes the form.
        _modelContext = New ModelContext(My.Settings.BrirobexConnectionString)
    End Sub

    Private Sub FrmDPDownPaymentCreditNote_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        Cursor.Current = Cursors.WaitCursor

        ' If the connection cannot open, the form closes before anything is logged or loaded, so
        ' no INICIO entry is written for that attempt.
        If Not _modelContext.Open() Then
            BrirobexComponents.MessageBox.Show("Erro Inesperado ao aceder a base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Close()
            Exit Sub
        End If

        ' Log entries share one layout: user, date, time, form title, then the event word (INICIO,
        ' FECHO, SAIR or an ERRO message).
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "INICIO")

        ' Header lookups are checked and shown first; _LoadData then reads the body, whose state
        ' drives the print button.
        If Not Me._LoadInitialData() Then
            Close()
            Exit Sub
        End If

        ' True makes _LoadData also fill the document labels, comments and line grid, not only
        ' check the data.
        If Not Me._LoadData(True) Then
            Close()
            Exit Sub
        End If

        Cursor.Current = Cursors.Default
    End Sub

    Private Sub FrmDPDownPaymentCreditNote_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close path, including the early closes in Shown, so each close writes a
        ' FECHO entry.
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "FECHO")
    End Sub

    ''' <summary>
    ''' The context is closed here; it was created in Load, so it exists whenever this runs after a
    ''' normal Load.
    ''' </summary>
    Private Sub FrmDPDownPaymentCreditNote_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Close and delete the model context
        _modelContext.Close()
        _modelContext = Nothing
        _downPaymentHeader = Nothing
        ' Setting an Int64 to Nothing stores 0.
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

    'Toolbar   
    Private Sub BtnPrintLogo1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrintLogo1.Click
        ' With the logo: the logo image is added to the first-print watermark; a reprint always
        ' carries the image whatever the button.
        _PrintData(True)
    End Sub

    Private Sub BtnPrintLogo0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrintLogo0.Click
        ' Without the logo; this only matters for the first print, because the reprint branch
        ' always sets the image.
        _PrintData(False)
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As System.EventArgs) Handles BtnCancel.Click

        ' Logs SAIR; the Close that follows also triggers FormClosing, so a cancel writes both
        ' SAIR and FECHO.
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "SAIR")

        Close()
    End Sub

#End Region

#Region "Form Logic"

    ''' <summary>
    ''' Print is hidden by default and shown only when the header is active and the body is active
    ''' and not deleted; Cancel is always visible.
    ''' </summary>
    Private Sub _ApplyFormMode()
        ' Update navigator magnets and buttons enable/visibility
        BtnPrint.Visible = False
        BtnCancel.Visible = True

        ' Needs _downPaymentBody already loaded, which is why this is called only from the end of
        ' _LoadData.
        If (_downPaymentHeader.IsActive AndAlso (_downPaymentBody.IsActive And Not _downPaymentBody.IsDeleted)) Then
            BtnPrint.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Checks each header lookup in a fixed order and stops at the first failure with a log entry,
    ''' a message and False; only when every check passes does it fill the header labels.
    ''' </summary>
    Private Function _LoadInitialData() As Boolean
        Dim idate As New DateTime

        With _downPaymentHeader
            ' Date
            If Not .GetDate.HasValue Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO - Erro ao obter data do servidor!")
                BrirobexComponents.MessageBox.Show("Erro ao obter data do servidor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            ' Seller            
            _seller = .GetSeller
            If IsNothing(_seller) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO - Erro ao ler vendedor!")
                BrirobexComponents.MessageBox.Show("Erro ao ler vendedor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            ' A lookup object that exists but has no EntityId counts as empty and is rejected as
            ' well.
            If IsNothing(_seller.EntityId) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO - Erro ao ler vendedor (vazio)!")
                BrirobexComponents.MessageBox.Show("Erro ao ler vendedor (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            ' VAT Type
            _vatType = .GetTax
            If IsNothing(_vatType) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO - Erro ao ler Tipo de IVA!")
                BrirobexComponents.MessageBox.Show("Erro ao ler Tipo de IVA!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            If IsNothing(_vatType.EntityId) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO - Erro ao ler Tipo de IVA (vazio)!")
                BrirobexComponents.MessageBox.Show("Erro ao ler Tipo de IVA (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            ' Taxa must be present because the exemption checks below compare it with 0.
            If IsNothing(_vatType.Taxa) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO - Erro ao ler Taxa de IVA (vazio)!")
                BrirobexComponents.MessageBox.Show("Erro ao ler Taxa de IVA (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            ' Tax Exemption
            _taxExemption = .GetTaxExemption
            If IsNothing(_taxExemption) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO - Erro ao ler Regime de Isenção de IVA!")
                BrirobexComponents.MessageBox.Show("Erro ao ler Regime de Isenção de IVA!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            ' Rate and exemption must agree: a non-zero rate must have no exemption entity. For
            ' example, Taxa 23 with an exemption EntityId set fails here.
            If _vatType.Taxa <> 0 And Not IsNothing(_taxExemption.EntityId) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO - Erro ao ler Regime de Isenção de IVA (taxa!=0 => regime=nulo)!")
                BrirobexComponents.MessageBox.Show("Erro ao ler Regime de Isenção de IVA (taxa!=0 => regime=nulo)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            ' A zero rate must have an exemption entity; Taxa 0 with EntityId Nothing fails here,
            ' so exactly one of the two cases passes for any rate.
            If _vatType.Taxa = 0 And IsNothing(_taxExemption.EntityId) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO - Erro ao ler Regime de Isenção de IVA (taxa=0 => regime=nulo)!")
                BrirobexComponents.MessageBox.Show("Erro ao ler Regime de Isenção de IVA (taxa=0 => regime=nulo)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            ' Currency
            _currency = .GetCurrency
            If IsNothing(_currency) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO - Erro ao ler Moeda!")
                BrirobexComponents.MessageBox.Show("Erro ao ler Moeda!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            If IsNothing(_currency.EntityId) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO - Erro ao ler Moeda (vazio)!")
                BrirobexComponents.MessageBox.Show("Erro ao ler Moeda (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            ' Contruction
            _construction = .GetConstruction
            ' Only the construction object is checked; unlike the other lookups, its EntityId is
            ' not required.
            If IsNothing(_construction) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO - Erro ao ler Obra!")
                BrirobexComponents.MessageBox.Show("Erro ao ler Obra!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            ' Customer
            _customer = .GetCustomer
            If IsNothing(_customer) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO - Erro ao ler Cliente!")
                BrirobexComponents.MessageBox.Show("Erro ao ler Cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            If IsNothing(_customer.EntityId) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO - Erro ao ler Cliente (vazio)!")
                BrirobexComponents.MessageBox.Show("Erro ao ler Cliente (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            ' Zone
            _zone = .GetZone()
            If IsNothing(_zone) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO - Erro ao ler Zona!")
                BrirobexComponents.MessageBox.Show("Erro ao ler Zona!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            If IsNothing(_zone.EntityId) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO - Erro ao ler Zona (vazio)!")
                BrirobexComponents.MessageBox.Show("Erro ao ler Zona (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            ' Country
            _country = .GetCustomerCountry()
            If IsNothing(_country) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO - Erro ao ler País!")
                BrirobexComponents.MessageBox.Show("Erro ao ler País!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            If IsNothing(_country.EntityId) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO - Erro ao ler País (vazio)!")
                BrirobexComponents.MessageBox.Show("Erro ao ler País (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            ' Series
            _series = __LoadDocumentSeries()

            ' Process
            LblProcessCode.Text = .EntityId2
            LblProcessName.Text = .Name
            LblProcessBeginDate.Text = .BeginDate.ToShortDateString
            LblProcessEndDate.Text = .EndDate.ToShortDateString
            ' Customer
            LblCustomer.Text = .CustomerCode & " - " & .CustomerName
            ' The address label is built over lines: street, city, then postal code and region on
            ' one line, then the country ID.
            LblCustomerAddress.Text = .CustomerAddress & vbNewLine
            LblCustomerAddress.Text &= .CustomerCity & vbNewLine
            LblCustomerAddress.Text &= .CustomerPostalCode & " "
            LblCustomerAddress.Text &= .CustomerRegion & vbNewLine
            LblCustomerAddress.Text &= .CustomerCountryID
            ' Tax
            LblProcessTaxPercentage.Text = _vatType.Descricao
            ' Shows the exemption code and its document text joined by " => ".
            LblProcessTaxExemption.Text = _taxExemption.Codigo & " => " & _taxExemption.Mencao_Doc
            ' Seller
            LblProcessSeller.Text = _seller.Nome
            ' Construction
            LblProcessConstruction.Text = _construction.CodManual & " - " & _construction.Descricao
            ' Currency
            LblProcessCurrency.Text = .CurrencyID
            ' Down Payment Invoice
            LblProcessDownPaymentInvoiceCount.Text = .DownPaymentInvoiceCount
            LblProcessDownPaymentInvoiceNCount.Text = .DownPaymentInvoiceNCount
            LblProcessDownPaymentInvoiceACount.Text = .DownPaymentInvoiceACount
            LblProcessDownPaymentInvoiceAmount.Text = .DownPaymentInvoiceAmount
            LblProcessDownPaymentInvoiceTaxAmount.Text = .DownPaymentInvoiceTaxAmount
            LblProcessDownPaymentInvoiceTotal.Text = .DownPaymentInvoiceTotal
            ' Down Payment Credit Note
            LblProcessDownPaymentCreditNoteCount.Text = .DownPaymentCreditNoteCount
            LblProcessDownPaymentCreditNoteNCount.Text = .DownPaymentCreditNoteNCount
            LblProcessDownPaymentCreditNoteACount.Text = .DownPaymentCreditNoteACount
            LblProcessDownPaymentCreditNoteAmount.Text = .DownPaymentCreditNoteAmount
            LblProcessDownPaymentCreditNoteTaxAmount.Text = .DownPaymentCreditNoteTaxAmount
            LblProcessDownPaymentCreditNoteTotal.Text = .DownPaymentCreditNoteTotal
            ' Process Identification
            LblProcessIsActive.BackColor = If(.IsActive = False, Color.DarkGray, Nothing)
            LblProcessIsActive.ForeColor = If(.IsActive = True, Color.Silver, Color.White)
            ' Any status other than "N" is highlighted in dark orange with black text.
            LblProcessStatus.BackColor = If(.Status <> "N", Color.DarkOrange, Nothing)
            LblProcessStatus.ForeColor = If(.Status = "N", Color.Silver, Color.Black)
            ' Document
            LblDocumentSerie.Text = String.Empty
            LblValuesIssueDate.Text = String.Empty
        End With

        Return True
    End Function

    ''' <summary>
    ''' Loads the chain body → document head (by the body's DocumentID) → lines, returning False at
    ''' the first missing link; refreshForm only decides whether labels and grid are refilled, and
    ''' the aborted label and form mode are applied either way.
    ''' </summary>
    Private Function _LoadData(ByVal refreshForm As Boolean) As Boolean
        Dim documentoLnList As Dictionary(Of String, DocumentoLnTable)

        If Not _downPaymentHeader.GetDate.HasValue Then
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO - Erro ao obter data do servidor!")
            BrirobexComponents.MessageBox.Show("Erro ao obter data do servidor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        ' Down Payment Body
        _downPaymentBody = New DownPaymentBodyTable(_modelContext, _id, Nothing)
        If Not _downPaymentBody.Refresh() Then
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO - Erro ao ler corpo de Processo!")
            BrirobexComponents.MessageBox.Show("Erro ao ler corpo de Processo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        ' Document Head
        _documentoCb = New DocumentoCbTable(_modelContext, _downPaymentBody.DocumentID, Nothing)
        If Not _documentoCb.Refresh() Then
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO - Erro ao ler Nota de Crédito de Adiantamento!")
            BrirobexComponents.MessageBox.Show("Erro ao ler Nota de Crédito de Adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        ' Document Body
        documentoLnList = _documentoCb.GetLines
        ' Both Nothing and an empty dictionary are rejected; any count of one or more lines is
        ' accepted.
        If IsNothing(documentoLnList) Then
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO - Erro ao ler corpo de Nota de Crédito de Adiantamento!")
            BrirobexComponents.MessageBox.Show("Erro ao ler corpo de Nota de Crédito de Adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        ElseIf documentoLnList.Count = 0 Then
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO - Erro ao ler corpo de Nota de Crédito de Adiantamento (número de linhas != 1)!")
            BrirobexComponents.MessageBox.Show("Erro ao ler corpo de Nota de Crédito de Adiantamento (número de linhas != 1)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        ' Assigned only after the checks pass, so a failed load leaves the previous list in the
        ' field.
        _documentoLnList = documentoLnList

        If refreshForm Then
            Try
                With _downPaymentBody
                    LblDocumentCode.Text = .DocumentCode
                    LblDocumentSerie.Text = _documentoCb.Serie
                    ' Document values
                    LblValuesIssueDate.Text = .IssueDate.ToShortDateString
                    LblValuesAmount.Text = .Amount
                    LblValuesTaxAmount.Text = .TaxAmount
                    LblValuesTotal.Text = .Total
                    TxtComments.Text = .Comments
                End With

                ' Document Lines
                With DgvDocumentLines
                    ' Rows are cleared first so that repeated loads do not duplicate lines.
                    .Rows.Clear()
                    ' Column order is Codigo_Auto, Cod_Prod, Descricao, Preco_Total, Valor_Iva and
                    ' must match the grid's column layout.
                    For Each documentoLn As DocumentoLnTable In _documentoLnList.Values
                        .Rows.Add(New Object() {documentoLn.Codigo_Auto, _
                                                 documentoLn.Cod_Prod, _
                                                 documentoLn.Descricao, _
                                                 documentoLn.Preco_Total, _
                                                 documentoLn.Valor_Iva})
                    Next
                End With
            Catch ex As Exception
                ' Any exception while filling the controls is reported with one generic message,
                ' and the load fails.
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO - Erro ao preencher o formulário de Nota de Crédito de Adiantamento (erro inesperado)!")
                BrirobexComponents.MessageBox.Show("Erro ao preencher o formulário de Nota de Crédito de Adiantamento (erro inesperado)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End Try
        End If

        '---------- Update navigator magnets and buttons enable/vsibility
        If _downPaymentBody.Status = "A" Then
            LblStatusAborted.Visible = True
        End If
        Call _ApplyFormMode()

        Return True
    End Function

    ''' <summary>
    ''' Builds the queries keyed by the document code, loads the template and points it at the
    ''' application's database, then sets data sources, watermark, void and footer text depending on
    ''' whether the note was printed before. It previews, asks whether to print, and marks issued
    ''' notes as printed. Returns False only when the template fails to load.
    ''' </summary>
    Private Function _PrintData(ByVal logo As Boolean) As Boolean
        ' The template path is the Reports setting followed by the fixed file name.
        Dim reprtFile As String = My.Settings.Reports.ToString & "\NotaCredito_Adiant.frx"
        Dim copies As Integer
        ' Single quotes are doubled so the code can sit inside SQL string literals; O'X becomes
        ' O''X.
        Dim documentCode As String = Replace(_downPaymentBody.DocumentCode, "'", "''")

        ' Number of copies for the print dialog, read from the document-type table for code 32.
        copies = CInt(Executa_Query_Retorna_Scalar_Integer("SELECT NCOPIAS FROM TIPOS_DOCUMENTOS WHERE CODIGO = '" & 32 & "'", "", "Erro ao verificar número de cópias a imprimir!", 1))
        ' OPRINTED chooses between the first-print branch and the "2ª VIA" reprint branch below.
        Dim oprinted As Boolean = CBool(Executa_Query_Retorna_Scalar_Boolean("SELECT OPRINTED FROM DOCUMENTO_CB WHERE Codigo = '" & documentCode & "'", "", "Erro ao verificar documento impresso!", False))

        Dim documentoCbQuery As String = "SELECT * FROM VW_CABEC_DOCS " & _
                                " WHERE Codigo LIKE ('" & documentCode & "')"

        ' Lines are those whose Codigo equals the header's Codigo_Auto, ordered by LINHA for
        ' printing.
        Dim documentoLnQuery = "SELECT * FROM VIEW_LINHAS_DOCS" & _
                                " WHERE Codigo = (SELECT Codigo_Auto " & _
                                                 "FROM VW_CABEC_DOCS " & _
                                                 "WHERE Codigo LIKE ('" & documentCode & "')" & _
                                                ") ORDER BY LINHA"

        ' Sums Quantidade from VW_Perfil_1 over every line of this document, for the template's
        ' Perfil source.
        Dim perfilQuery As String = "SELECT SUM(Quantidade) AS Quantidade FROM dbo.VW_Perfil_1 " & _
                                "WHERE (CodLinhaDocumento IN (SELECT Codigo_Auto " & _
                                "FROM dbo.DOCUMENTO_LN " & _
                                "WHERE (Codigo = (SELECT Codigo_Auto " & _
                                "FROM dbo.DOCUMENTO_CB " & _
                                "WHERE (Codigo = '" & documentCode & "')))))"

        Dim imagensLinhaQuery As String = "SELECT * FROM IMAGENS_LINHA WHERE ID_LINHA IN " &
                                "(SELECT CODIGO_AUTO FROM DOCUMENTO_LN WHERE CODIGO = " &
                                    "(SELECT CODIGO_AUTO FROM DOCUMENTO_CB WHERE CODIGO = '" & documentCode & "'))"

        ' Documento Anulado
        Dim invoiceStatus As String = CStr(Executa_Query_Retorna_Scalar_String("SELECT INVOICESTATUS FROM DOCUMENTO_CB WHERE Codigo = '" & documentCode & "'", "", "Erro ao verificar estado do documento!", ""))

        'hash 
        Dim Hash As String = CStr(Executa_Query_Retorna_Scalar_String_No_ErrorMsg("select substring(hash,1,1) + substring(hash,11,1) + substring(hash,21,1) + substring(hash,31,1) from documento_cb where Codigo = '" + documentCode + "'", "", "", "####"))

        'CERTIFICACAO
        Dim OATvalue As String
        OATvalue = CStr(Executa_Query_Retorna_Scalar_String("SELECT ISNULL(ATDocCodeID,'VAZIO') FROM DOCUMENTO_CB WHERE Codigo = '" & documentCode & "'", "", "Erro ao verificar código AT do documento!", ""))

        Dim worksLinhaQuery = "SELECT * FROM ViewWorksLinha " & _
                            "WHERE CodLinhaDocumento IN " & _
                            "(SELECT Codigo_Auto  FROM DOCUMENTO_LN  WHERE CODIGO =(SELECT CODIGO_AUTO " & _
                            "FROM VW_CABEC_DOCS WHERE CODIGO = '" & documentCode & "'))"

        Dim report As New FastReport.Report
        ' A load failure is reported as a missing report file, and the report is disposed before
        ' returning False.
        Try
            report.Load(reprtFile)
            ' Every connection defined in the template is pointed at the form's connection string,
            ' so the report reads the same database as the form.
            For i As Integer = 0 To report.Dictionary.Connections.Count - 1 Step 1
                report.Dictionary.Connections(i).ConnectionString = My.Settings.BrirobexConnectionString
            Next
        Catch
            BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!",
                            Application.ProductName,
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Exclamation)
            report.Dispose()
            Return False
        End Try

        ' The two branches differ only in the "2ª VIA" mark and in the logo image: here the image
        ' depends on the logo argument, while a reprint always carries it.
        If Not oprinted Then
            ' 1ª vez que se imprime o documento
            CType(report.GetDataSource("DOCUMENTO_CB"), FastReport.Data.TableDataSource).SelectCommand = documentoCbQuery
            CType(report.GetDataSource("DOCUMENTO_LN"), FastReport.Data.TableDataSource).SelectCommand = CStr(documentoLnQuery)
            CType(report.GetDataSource("Perfil"), FastReport.Data.TableDataSource).SelectCommand = perfilQuery

            'Via 2
            CType(report.FindObject("s2Via"), FastReport.TextObject).Text = " "

            ' Imgem de fundo da página
            Dim watermark1 As New FastReport.Watermark
            ' The watermark is enabled in both cases; an issued note gets blank text, while an
            ' unissued one is stamped as a data-check print.
            If _downPaymentBody.IsIssued Then
                watermark1.Enabled = True
                watermark1.Text = " "
            Else
                watermark1.Enabled = True
                watermark1.Text = "IMPRESSÃO APENAS PARA CONFERÊNCIA DE DADOS"
            End If
            watermark1.TextRotation = FastReport.WatermarkTextRotation.ForwardDiagonal
            watermark1.Image = Nothing
            If logo Then
                watermark1.Image = Get_Imagem_Doc()
                watermark1.ImageSize = FastReport.WatermarkImageSize.Stretch
            End If
            ' The watermark is set on the first page only.
            CType(report.Pages(0), FastReport.ReportPage).Watermark = watermark1

            'Documento anulado?
            Dim Textobj As FastReport.TextObject = CType(report.FindObject("mmAnulado"), FastReport.TextObject)
            ' INVOICESTATUS "A" prints the void mark; any other value, including an empty result,
            ' leaves a blank.
            If invoiceStatus = "A" Then
                Textobj.Text = ("DOCUMENTO ANULADO")
            Else
                Textobj.Text = " "
            End If

            'Rodape
            Dim Textobj1 As FastReport.TextObject = CType(report.FindObject("mmNCert"), FastReport.TextObject)
            ' Val turns the year text into a number, so an empty result gives 0 and takes the else
            ' path. Year 2015 gives the hash footer; 2009 gives plain text and replaces the
            ' watermark above with a disabled one.
            If Val(CStr(Executa_Query_Retorna_Scalar_String("SELECT YEAR(DATAEMISSAO) FROM DOCUMENTO_CB WHERE Codigo = '" & documentCode & "'", "", "Erro ao verificar data do documento!", ""))) > 2010 Then
                ' Hash holds the stored hash's characters at positions 1, 11, 21 and 31, placed in
                ' front of the certification footer.
                Textobj1.Text = Hash & "-Processado por Programa Certificado n.º 666/AT     -     Exemplo Software, Lda"
            Else
                Textobj1.Text = "Documento Processado por Computador"
                Dim watermark3 As New FastReport.Watermark
                watermark3.Enabled = False
                watermark3.Text = "IMPRESSÃO APENAS PARA CONFERÊNCIA DE DADOS"
                watermark3.TextRotation = FastReport.WatermarkTextRotation.ForwardDiagonal
                CType(report.Pages(0), FastReport.ReportPage).Watermark = watermark3
            End If
        Else
            ' Já foi impresso pelo menos uma vez
            CType(report.GetDataSource("DOCUMENTO_CB"), FastReport.Data.TableDataSource).SelectCommand = documentoCbQuery
            CType(report.GetDataSource("DOCUMENTO_LN"), FastReport.Data.TableDataSource).SelectCommand = CStr(documentoLnQuery)
            CType(report.GetDataSource("Perfil"), FastReport.Data.TableDataSource).SelectCommand = perfilQuery

            'Via 2
            CType(report.FindObject("s2Via"), FastReport.TextObject).Text = "2ª VIA"

            ' Imgem de fundo da página
            Dim watermark2 As New FastReport.Watermark
            If _downPaymentBody.IsIssued Then
                watermark2.Enabled = True
                watermark2.Text = " "
            Else
                watermark2.Enabled = True
                watermark2.Text = "IMPRESSÃO APENAS PARA CONFERÊNCIA DE DADOS"
            End If
            watermark2.TextRotation = FastReport.WatermarkTextRotation.ForwardDiagonal
            ' The logo image is set without checking the logo argument, so both toolbar buttons
            ' give the same reprint.
            watermark2.Image = Get_Imagem_Doc()
            watermark2.ImageSize = FastReport.WatermarkImageSize.Stretch
            CType(report.Pages(0), FastReport.ReportPage).Watermark = watermark2

            'Documento anulado?
            Dim Textobj As FastReport.TextObject = CType(report.FindObject("mmAnulado"), FastReport.TextObject)
            If invoiceStatus = "A" Then
                Textobj.Text = ("DOCUMENTO ANULADO")
            Else
                Textobj.Text = " "
            End If

            'Rodape
            Dim Textobj1 As FastReport.TextObject = CType(report.FindObject("mmNCert"), FastReport.TextObject)
            If Val(CStr(Executa_Query_Retorna_Scalar_String("SELECT YEAR(DATAEMISSAO) FROM DOCUMENTO_CB WHERE Codigo = '" & documentCode & "'", "", "Erro ao verificar data do documento!", ""))) > 2010 Then
                Textobj1.Text = Hash & "-Processado por Programa Certificado n.º 666/AT     -     Exemplo Software, Lda"
            Else
                Textobj1.Text = "Documento Processado por Computador"
                Dim watermark3 As New FastReport.Watermark
                watermark3.Enabled = False
                watermark3.Text = "IMPRESSÃO APENAS PARA CONFERÊNCIA DE DADOS"
                watermark3.TextRotation = FastReport.WatermarkTextRotation.ForwardDiagonal
                CType(report.Pages(0), FastReport.ReportPage).Watermark = watermark3
            End If
        End If

        ' A process-wide FastReport setting that picks the preview toolbar buttons; it also
        ' affects other previews opened later in the application.
        FastReport.Utils.Config.PreviewSettings.Buttons = CType(3124, FastReport.PreviewButtons)
        report.Show()

        ' Printing is offered only after the preview, and only a Yes answer continues.
        If BrirobexComponents.MessageBox.Show("Deseja imprimir os documentos?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Dim printDocument As Boolean = CBool(Executa_Query_Retorna_Scalar_Boolean("SELECT PRINTDOCSECCAO FROM CONFIGURACOES", "", "Erro ao verificar impressão de documentos por secção!", False))

            ' The print dialog is shown, with the copy count read from the document-type table.
            report.PrintSettings.ShowDialog = True
            report.PrintSettings.Copies = copies
            Dim printerSettings As Drawing.Printing.PrinterSettings = Nothing
            ' Cancelling the print dialog prints nothing and leaves the note unmarked. Only issued
            ' notes are marked as printed. Check-only prints of an unissued note therefore never
            ' turn a later print into a "2ª VIA".
            If report.Prepare() AndAlso report.ShowPrintDialog(printerSettings) Then
                report.PrintPrepared(printerSettings)
                If _downPaymentBody.IsIssued Then
                    ' Setting OPrinted sends every later print of this note into the "2ª VIA"
                    ' branch.
                    Executa_Query_Sem_Retorno_Sem_OK("UPDATE DOCUMENTO_CB SET OPrinted = 1 WHERE (Codigo IN('" & documentCode & "'))", "", "Erro ao marcar documento como impresso!")
                End If
            End If
        End If

        ' Reached after both a printed and an unprinted preview, so the report is disposed on
        ' every path once the template has loaded.
        report.Dispose()
        Return True
    End Function

#End Region

#Region "Helper Methods"

    ''' <summary>
    ''' Returns a fixed one-element array holding "Normal"; no database is read.
    ''' </summary>
    Private Function __LoadDocumentSeries() As String()
        Return New String() {"Normal"}
    End Function

#End Region
End Class
