Option Explicit On
Option Infer Off

''' <summary>
''' Read-only view of one down-payment settlement. The header object comes from the caller. The
''' body, the payment and its lines are read here, keyed by the id given to the constructor. The
''' only user action is closing the form.
''' </summary>
Public Class FrmDPPayment

#Region "Public Class Instance Variables"

    ''' <summary>
    ''' The Model Context instance.
    ''' </summary>
    Private _modelContext As Model.ModelContext = Nothing
    ''' <summary>
    ''' The Down Payment Header instance.
    ''' </summary>
    Private _downPaymentHeader As Model.DownPaymentHeaderTable
    ''' <summary>
    ''' The Down Payment Header EntityId instance.
    ''' </summary>
    Private _id As Long
    ''' <summary>
    ''' The Automatic Payment Customer instance.
    ''' </summary>
    Private _pagamentoAutoCliCb As Model.PagamentoAutoCliCbTable = Nothing
    ''' <summary>
    ''' The Automatic Payment Customer Lines list.
    ''' </summary>
    Private _pagamentoAutoCliLnList As Dictionary(Of String, Model.PagamentoAutoCliLnTable) = Nothing
    ''' <summary>
    ''' The Down Payment Body instance.
    ''' </summary>
    Private _downPaymentBody As Model.DownPaymentBodyTable = Nothing
    ''' <summary>
    ''' The Employee Person instance.
    ''' </summary>
    Private _seller As Model.FuncionariosTable = Nothing
    ''' <summary>
    ''' The VAT Type instance.
    ''' </summary>
    Private _vatType As Model.TiposIvaTable = Nothing
    ''' <summary>
    ''' The VAT TaxExemption instance.
    ''' </summary>
    Private _taxExemption As Model.IsencoesIvaTable = Nothing
    ''' <summary>
    ''' The Currency instance.
    ''' </summary>
    Private _currency As Model.TipoMoedaTable = Nothing
    ''' <summary>
    ''' The Construction instance.
    ''' </summary>
    Private _construction As Model.ObrasTable = Nothing
    ''' <summary>
    ''' The Customer instance.
    ''' </summary>
    Private _customer As Model.ClientesTable = Nothing
    ''' <summary>
    ''' The Customer Zone instance.
    ''' </summary>
    Private _zone As Model.ZonasTable = Nothing
    ''' <summary>
    ''' The Customer Country instance.
    ''' </summary>
    Private _country As Model.PaisesTable = Nothing
    ''' <summary>
    ''' The Company Document Series array.
    ''' </summary>
    Private _series() As String = Nothing

#End Region

#Region "Constructor & Destructor"

    ''' <summary>
    ''' Creates a new instance Down Payment form handlers for the specified Down Payment data object.
    ''' </summary>
    ''' <param name="downPaymentHeader">The Down Payment to be handled by this form.</param>
    Public Sub New(downPaymentHeader As Model.DownPaymentHeaderTable, Optional id As Long = 0)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _downPaymentHeader = downPaymentHeader
        ' Key of the Down Payment Body read in _LoadData. It defaults to 0 when the caller passes
        ' none.
        _id = id

    End Sub

#End Region

#Region "Form & GUI Events"

    ''' <summary>
    ''' Handles form's Load event. Creates a new model context.
    ''' </summary>
    ''' <param name="sender">The caller.</param>
    ''' <param name="e">The <see cref="EventArgs"/> instance containing the event data.</param>
    Private Sub FrmDPPayment_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' Create a new model context
        _modelContext = New Model.ModelContext(My.Settings.BrirobexConnectionString)

    End Sub
    ''' <summary>
    ''' Handles form's Shown event. Connects to the database and sets initial form data.
    ''' </summary>
    ''' <param name="sender">The caller.</param>
    ''' <param name="e">The <see cref="EventArgs"/> instance containing the event data.</param>
    Private Sub FrmDPPayment_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        ' Reset to the default cursor only at the end of this handler, after every load step has
        ' succeeded.
        Cursor.Current = Cursors.WaitCursor

        ' Open the connection to the database
        If _modelContext.Open = False Then
            ' Closing from here still raises FormClosing and FormClosed. So a close entry is
            ' logged and _modelContext.Close is called, although no opening entry was written.
            BrirobexComponents.MessageBox.Show("Erro Inesperado ao aceder a base de dados!",
                                Application.ProductName, MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
            ' Close does not end this handler. Without the Return, logging and loading would carry
            ' on against a form that is closing.
            Me.Close()
            Return
        End If

        ' Write the form opening to the log file
        Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - INICIO")

        ' Read initial data
        If _LoadInitialData() = False Then
            ' Any failed lookup has already logged and shown its own message, so the form only
            ' closes here.
            Me.Close()
            Return
        End If

        ' Load Down Payment data
        If _LoadData(True) = False Then
            ' The body, payment or lines could not be read; the message was already shown inside
            ' _LoadData.
            Me.Close()
            Return
        End If

        ' Reached only when the connection, the initial data and the payment data all loaded.
        Cursor.Current = Cursors.Default

    End Sub
    ''' <summary>
    ''' Handles form's Closing event. Write the form retirement to the log.
    ''' </summary>
    ''' <param name="sender">The caller.</param>
    ''' <param name="e">The <see cref="FormClosingEventArgs"/> instance containing the event data.</param>
    Private Sub FrmDPPayment_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' Write the form closure to the log file
        Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - FECHO")

    End Sub
    ''' <summary>
    ''' Handles form's Closed event. Close the database connection and clear variables.
    ''' </summary>
    ''' <param name="sender">The caller.</param>
    ''' <param name="e">The <see cref="FormClosedEventArgs"/> instance containing the event data.</param>
    Private Sub FrmDPPayment_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        ' Close and destroy the model context
        _modelContext.Close()
        ' The context is closed before its reference is dropped. All other fields are then cleared
        ' so the form keeps no records after it closes.
        _modelContext = Nothing
        _downPaymentHeader = Nothing
        _id = 0
        _pagamentoAutoCliCb = Nothing
        _pagamentoAutoCliLnList = Nothing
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
    ''' Handles Cancel toolbar button action. Closes the form.
    ''' </summary>
    ''' <param name="sender">The caller.</param>
    ''' <param name="e">The <see cref="EventArgs"/> instance containing the event data.</param>
    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click

        ' Write the cancellation to the log file
        Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - SAIR")

        ' Close the form
        Me.Close()

    End Sub
    ''' <summary>
    ''' Applies the current form mode to the controls in the form.
    ''' </summary>
    Private Sub _ApplyFormMode()

        ' Cancel is the only toolbar button, and nothing on this form is editable. So no mode
        ' changes anything else.
        BtnCancel.Visible = True

    End Sub

#End Region

#Region "Form Initialization"

    ''' <summary>
    ''' Reads initial form data.
    ''' </summary>
    ''' <returns><c>true</c> if the initialization was successful, <c>false</c> otherwise.</returns>
    Private Function _LoadInitialData() As Boolean


        Dim documentDate As DateTime = New Date

        ' Every lookup below follows one rule. A missing object and an object whose EntityId is
        ' empty are each rejected separately. Each failure writes "user : date - time @ title -
        ' ERRO - message" to the log, shows the same message, and stops at the first failure.
        With _downPaymentHeader

            ' Check the server date against invalid value
            If (Not .GetDate.HasValue) Then

                Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter data do servidor!")
                BrirobexComponents.MessageBox.Show("Erro ao obter data do servidor!",
                                Application.ProductName, MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
                Return False

            End If

            ' Read the Employee Person assigned for sales
            _seller = .GetSeller

            ' Check the Employee Person for validity
            If IsNothing(_seller) Then

                Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler vendedor!")
                BrirobexComponents.MessageBox.Show("Erro ao ler vendedor!",
                                Application.ProductName, MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
                Return False

            ElseIf IsNothing(_seller.EntityId) Then

                Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler vendedor (vazio)!")
                BrirobexComponents.MessageBox.Show("Erro ao ler vendedor (vazio)!",
                                Application.ProductName, MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
                Return False

            End If

            ' Read the VAT type assigned to this Down Payment
            _vatType = .GetTax

            ' Check the VAT Type for validity
            If IsNothing(_vatType) Then

                Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler Tipo de IVA!")
                BrirobexComponents.MessageBox.Show("Erro ao ler Tipo de IVA!",
                                Application.ProductName, MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
                Return False

            ElseIf IsNothing(_vatType.EntityId) Then

                Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler Tipo de IVA (vazio)!")
                BrirobexComponents.MessageBox.Show("Erro ao ler Tipo de IVA (vazio)!",
                                Application.ProductName, MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
                Return False

            ElseIf IsNothing(_vatType.Taxa) Then

                ' Taxa must be present before the exemption checks below compare it with 0.
                Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler Taxa de IVA (vazio)!")
                BrirobexComponents.MessageBox.Show("Erro ao ler Taxa de IVA (vazio)!",
                                Application.ProductName, MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
                Return False

            End If

            ' Read the VAT tax exemption assigned to this Down Payment
            _taxExemption = .GetTaxExemption

            ' Check the VAT tax exemption for validity
            If IsNothing(_taxExemption) Then

                ' The exemption object must exist even for a taxed rate. Only its EntityId tells
                ' whether an exemption is set.
                Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler Regime de Isenção de IVA!")
                BrirobexComponents.MessageBox.Show("Erro ao ler Regime de Isenção de IVA!",
                                Application.ProductName, MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
                Return False

            ElseIf _vatType.Taxa <> 0 And Not IsNothing(_taxExemption.EntityId) Then

                ' Rule: a non-zero rate must have no exemption, and a zero rate must have one. For
                ' example, Taxa 23 with an exemption EntityId set is rejected here, and Taxa 0
                ' with no EntityId is rejected next. "And" evaluates both sides, which is only
                ' possible because _taxExemption is already known to be non-null.
                Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler Regime de Isenção de IVA (taxa!=0 => regime=nulo)!")
                BrirobexComponents.MessageBox.Show("Erro ao ler Regime de Isenção de IVA (taxa!=0 => regime=nulo)!",
                                Application.ProductName, MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
                Return False

            ElseIf _vatType.Taxa = 0 And IsNothing(_taxExemption.EntityId) Then

                Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler Regime de Isenção de IVA (taxa=0 => regime=nulo)!")
                BrirobexComponents.MessageBox.Show("Erro ao ler Regime de Isenção de IVA (taxa=0 => regime=nulo)!",
                                Application.ProductName, MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
                Return False

            End If

            ' Read the Currency assigned to this Down Payment
            _currency = .GetCurrency

            ' Check the Currency for validity
            If IsNothing(_currency) Then

                Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler Moeda!")
                BrirobexComponents.MessageBox.Show("Erro ao ler Moeda!",
                                Application.ProductName, MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
                Return False

            ElseIf IsNothing(_currency.EntityId) Then

                Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler Moeda (vazio)!")
                BrirobexComponents.MessageBox.Show("Erro ao ler Moeda (vazio)!",
                                Application.ProductName, MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
                Return False

            End If

            ' Read the Construction assigned to this Down Payment
            _construction = .GetConstruction

            ' Check the Construction for validity
            If IsNothing(_construction) Then

                ' Only the object is checked for the Construction; its EntityId is not tested,
                ' unlike the other lookups.
                Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler Obra!")
                BrirobexComponents.MessageBox.Show("Erro ao ler Obra!",
                                Application.ProductName, MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
                Return False

            End If

            ' Read the Customer (Entity) assigned to this Down Payment
            _customer = .GetCustomer

            ' Check the Customer (Entity) for validity
            If IsNothing(_customer) Then

                Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler Cliente!")
                BrirobexComponents.MessageBox.Show("Erro ao ler Cliente!",
                                Application.ProductName, MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
                Return False

            ElseIf IsNothing(_customer.EntityId) Then

                Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler Cliente (vazio)!")
                BrirobexComponents.MessageBox.Show("Erro ao ler Cliente (vazio)!",
                                Application.ProductName, MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
                Return False

            End If

            ' Read the Customer Zone assigned to this Down Payment
            _zone = .GetZone

            ' Check the Customer Zone for validity
            If IsNothing(_zone) Then

                Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler Zona!")
                BrirobexComponents.MessageBox.Show("Erro ao ler Zona!",
                                Application.ProductName, MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
                Return False

            ElseIf IsNothing(_zone.EntityId) Then

                Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler Zona (vazio)!")
                BrirobexComponents.MessageBox.Show("Erro ao ler Zona (vazio)!",
                                Application.ProductName, MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
                Return False

            End If

            ' Read the Customer Country assigned to this Down Payment
            _country = .GetCustomerCountry

            ' Check the Customer Country for validity
            If IsNothing(_country) Then

                Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler País!")
                BrirobexComponents.MessageBox.Show("Erro ao ler País!",
                                Application.ProductName, MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
                Return False

            ElseIf IsNothing(_country.EntityId) Then

                Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler País (vazio)!")
                BrirobexComponents.MessageBox.Show("Erro ao ler País (vazio)!",
                                Application.ProductName, MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
                Return False

            End If

            ' Load the document series
            _series = __LoadDocumentSeries()

        End With

        ' Load Down Payment data
        With _downPaymentHeader

            ' Every lookup above has passed at this point. So _vatType, _taxExemption, _seller and
            ' _construction are all non-null below.
            LblProcessCode.Text = .EntityId2
            LblProcessName.Text = .Name
            LblProcessBeginDate.Text = .BeginDate.ToShortDateString
            LblProcessEndDate.Text = .EndDate.ToShortDateString

            LblCustomer.Text = .CustomerCode & " - " & .CustomerName
            ' The address block has four lines: street, city, postal code followed by region, and
            ' country id.
            LblCustomerAddress.Text = .CustomerAddress & vbCrLf
            LblCustomerAddress.Text &= .CustomerCity & vbCrLf
            LblCustomerAddress.Text &= .CustomerPostalCode & " "
            LblCustomerAddress.Text &= .CustomerRegion & vbCrLf
            LblCustomerAddress.Text &= .CustomerCountryID

            LblProcessTaxPercentage.Text = _vatType.Descricao
            LblProcessTaxExemption.Text = _taxExemption.Codigo & " => " & _taxExemption.Mencao_Doc

            LblProcessSeller.Text = _seller.Nome
            LblProcessConstruction.Text = _construction.CodManual & " - " & _construction.Descricao

            LblProcessCurrency.Text = .CurrencyID

            ' Each row shows three counts, painted navy, green and maroon in the designer, then
            ' amount, tax and total. Values go straight into Text, so their format follows the
            ' value's own string conversion, not the "0.000" placeholder.
            LblProcessInvoiceCount.Text = .InvoiceCount
            LblProcessInvoiceNCount.Text = .InvoiceNCount
            LblProcessInvoiceACount.Text = .InvoiceACount
            LblProcessInvoiceAmount.Text = .InvoiceAmount
            LblProcessInvoiceTaxAmount.Text = .InvoiceTaxAmount
            LblProcessInvoiceTotal.Text = .InvoiceTotal

            LblProcessCreditNoteCount.Text = .CreditNoteCount
            LblProcessCreditNoteNCount.Text = .CreditNoteNCount
            LblProcessCreditNoteACount.Text = .CreditNoteACount
            LblProcessCreditNoteAmount.Text = .CreditNoteAmount
            LblProcessCreditNoteTaxAmount.Text = .CreditNoteTaxAmount
            LblProcessCreditNoteTotal.Text = .CreditNoteTotal

            LblProcessPaymentCount.Text = .PaymentCount
            LblProcessPaymentNCount.Text = .PaymentNCount
            LblProcessPaymentACount.Text = .PaymentACount
            LblProcessPaymentAmount.Text = .PaymentAmount
            LblProcessPaymentTaxAmount.Text = .PaymentTaxAmount
            LblProcessPaymentTotal.Text = .PaymentTotal

            ' An inactive process gets a dark gray background with white text. An active one keeps
            ' the default background (Nothing here is Color.Empty) with silver text.
            LblProcessIsActive.BackColor = If(.IsActive = False, Color.DarkGray,
                                              Nothing)
            LblProcessIsActive.ForeColor = If(.IsActive = True, Color.Silver,
                                              Color.White)
            ' Any status other than "N" is highlighted dark orange with black text. "N" keeps the
            ' default background with silver text.
            LblProcessStatus.BackColor = If(.Status <> "N", Color.DarkOrange,
                                            Nothing)
            LblProcessStatus.ForeColor = If(.Status = "N", Color.Silver,
                                            Color.Black)

            ' Set the header information
            LblDocumentSerie.Text = String.Empty

            ' Cleared here and filled by _LoadData. They stay empty if that load fails.
            LblValuesIssueDate.Text = String.Empty

        End With

        Return True

    End Function
    ''' <summary>
    ''' Reads data from the given Down Payment object.
    ''' </summary>
    ''' <param name="refreshForm">if set to <c>true</c> loads the data from the database to the form.</param>
    ''' <returns><c>true</c> if the data was successfully loaded, <c>false</c> otherwise.</returns>
    Private Function _LoadData(ByVal refreshForm As Boolean) As Boolean

        ' Check the server date
        If Not _downPaymentHeader.GetDate.HasValue Then

            Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter data do servidor!")
            BrirobexComponents.MessageBox.Show("Erro ao obter data do servidor!",
                            Application.ProductName, MessageBoxButtons.OK,
                            MessageBoxIcon.Exclamation)
            Return False

        End If

        ' Reads the Down Payment Body header
        ' As we're dealing with an existing record we need to read all tables in order to get the
        ' id of the other Down Payment Type tables.
        ' Read the Down Payment Body from DB
        _downPaymentBody = New Model.DownPaymentBodyTable(_modelContext, _id, Nothing)

        ' The body is read by _id, not taken from the header object. Its PaymentID is the key for
        ' the payment read next, so this read must come first.
        If (Not _downPaymentBody.Refresh()) Then

            Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler corpo de Processo!")
            BrirobexComponents.MessageBox.Show("Erro ao ler corpo de Processo!",
                            Application.ProductName, MessageBoxButtons.OK,
                            MessageBoxIcon.Exclamation)
            Return False

        End If

        ' Read the Automatic Payment Customer Header from DB
        _pagamentoAutoCliCb = New Model.PagamentoAutoCliCbTable(_modelContext, _downPaymentBody.PaymentID, Nothing)

        ' Keyed by the body's PaymentID, so it depends on the body refresh above having succeeded.
        If (Not _pagamentoAutoCliCb.Refresh()) Then

            Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler Pagamento!")
            BrirobexComponents.MessageBox.Show("Erro ao ler Pagamento!",
                            Application.ProductName, MessageBoxButtons.OK,
                            MessageBoxIcon.Exclamation)
            Return False

        End If

        ' Loads the Automatic Payment Customer Lines list
        Dim pagamentoAutoCliLnList As Dictionary(Of String, Model.PagamentoAutoCliLnTable) = _pagamentoAutoCliCb.GetLines

        ' Checks the Automatic Payment Customer Lines list
        If IsNothing(pagamentoAutoCliLnList) Then

            Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler corpo de Pagamento!")
            BrirobexComponents.MessageBox.Show("Erro ao ler corpo de Pagamento!",
                            Application.ProductName, MessageBoxButtons.OK,
                            MessageBoxIcon.Exclamation)
            Return False

        ElseIf pagamentoAutoCliLnList.Count = 0 Then

            ' An empty line list is treated as an error: a payment shown here must have at least
            ' one line.
            Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler corpo de Pagamento (número de linhas != 0)!")
            BrirobexComponents.MessageBox.Show("Erro ao ler corpo de Pagamento (número de linhas != 0)!",
                            Application.ProductName, MessageBoxButtons.OK,
                            MessageBoxIcon.Exclamation)
            Return False

        End If

        ' Stored only after both checks, so the field never holds a null or empty list from this
        ' read.
        _pagamentoAutoCliLnList = pagamentoAutoCliLnList

        ' All tables read - create/update form

        ' Check if form must be refreshed with the data loaded
        If refreshForm = True Then

            ' Only the form filling is guarded. Failures in the reads above are handled by their
            ' own checks, not by this Catch.
            Try

                ' Update header information
                With _downPaymentBody

                    LblDocumentCode.Text = .DocumentCode
                    ' Matches the single series returned by __LoadDocumentSeries.
                    LblDocumentSerie.Text = "Normal"

                    LblValuesIssueDate.Text = .IssueDate.ToShortDateString
                    LblValuesAmount.Text = .Amount
                    LblValuesTaxAmount.Text = .TaxAmount
                    LblValuesTotal.Text = .Total

                    TxtComments.Text = .Comments

                End With

                ' Update body information
                With DgvDocumentLines

                    ' Cleared first so a reload does not duplicate the lines.
                    .Rows.Clear()

                    ' Lines appear in the order the dictionary enumerates them; no sort is
                    ' applied.
                    For Each _downPaymentBodyLnItem As Model.PagamentoAutoCliLnTable In _pagamentoAutoCliLnList.Values

                        ' The four values fill the grid columns in order: the hidden ID,
                        ' Documento, Desconto and Pago. Changing the column order in the designer
                        ' would misplace them.
                        .Rows.Add(_downPaymentBodyLnItem.Codigo_Auto,
                                  _downPaymentBodyLnItem.Cod_Recibo,
                                  _downPaymentBodyLnItem.VDesconto,
                                  _downPaymentBodyLnItem.VPago)

                    Next

                End With

            Catch ex As Exception

                Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao preencher o formulário de Pagamento (erro inesperado)!")
                BrirobexComponents.MessageBox.Show("Erro ao preencher o formulário de Pagamento (erro inesperado)!",
                                Application.ProductName, MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
                Return False

            End Try

        End If

        ' Runs whether or not the form was refreshed. It only shows the ANULADO label and never
        ' hides it, so once shown it stays for the life of the form.
        If _downPaymentBody.Status = "A" Then LblStatusAborted.Visible = True

        ' Applied on every successful load.
        _ApplyFormMode()

        ' Everything is fine, return success
        Return True

    End Function
    ''' <summary>
    ''' Loads the company document series.
    ''' </summary>
    ''' <returns>An array with the document series defined for this document type.</returns>
    Private Function __LoadDocumentSeries() As String()

        ' One-element array (upper bound 0). This local shares its name with the field but does
        ' not assign it; the caller stores the result.
        Dim _series(0) As String
        _series(0) = "Normal"
        Return _series

    End Function

#End Region

End Class
