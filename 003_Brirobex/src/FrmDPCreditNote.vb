' Displays one credit note that belongs to a down-payment process. The header object passed to the
' constructor supplies the customer, tax, currency, seller, construction and process totals, and
' the stored id selects the body record whose document header and lines are shown. The
' ModelContext is built on Load and opened on Shown, and only then do _LoadInitialData and
' _LoadData(True) run, in that order. If either returns False, the form closes after a warning.
' FormClosed closes the context and drops every cached reference. Each lookup failure is written
' to the log and shown to the user with the same Portuguese message.
Imports Brirobex.Model
Imports MessageBox = BrirobexComponents.MessageBox

Public Class FrmDPCreditNote

#Region " Constructors & Destructors "

    ''' <summary>
    ''' No database work happens here, because the context is only created in Load. Every cached
    ''' lookup starts as Nothing, so all state comes from the two load methods. Leaving id at its
    ''' default passes 0 on to _LoadData as the body record to read.
    ''' </summary>
    Public Sub New(downPaymentHeader As DownPaymentHeaderTable, Optional id As Long = 0)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _modelContext = Nothing
        ' The header is kept as given. Its Get* lookups are not called until _LoadInitialData runs
        ' from Shown.
        _downPaymentHeader = downPaymentHeader
        ' This id is passed straight to the DownPaymentBodyTable constructor in _LoadData. It
        ' selects which credit-note body of the process is displayed.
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

#End Region

#Region " Form Control "

    ''' <summary>
    ''' The context is only constructed here and is opened in Shown. Between the two events it
    ''' exists but is not open.
    ''' </summary>
    Private Sub FrmDPCreditNote_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        'Open Model Context
        _modelContext = New ModelContext(My.Settings.BrirobexConnectionString)

    End Sub

    ''' <summary>
    ''' The context must be open before the loads run, and _LoadInitialData must run before
    ''' _LoadData. _LoadInitialData blanks the series and issue-date labels that _LoadData then
    ''' fills, so reversing the order would leave them empty.
    ''' </summary>
    Private Sub FrmDPCreditNote_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown

        'Change Default Cursor
        Windows.Forms.Cursor.Current = Cursors.WaitCursor

        'Open Model Context
        If _modelContext.Open = False Then
            ' Close still raises FormClosing and FormClosed. So this path logs "FECHO" and calls
            ' Close on the context that failed to open.
            MessageBox.Show("Erro Inesperado ao aceder a base de dados!", Application.ProductName,
                            MessageBoxButtons.OK, MessageBoxIcon.Warning)

            'Close This Form
            Me.Close()

            Exit Sub

        End If

        'Log
        Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - " & "INICIO")

        'Load Current Document Initial Date 
        If Not _LoadInitialData() Then
            'Close This Form
            Me.Close()

            'Exit
            Exit Sub

        End If

        'Load Current Document Initial Date 
        If Not _LoadData(True) Then
            'Close This Form
            Me.Close()

            'Exit
            Exit Sub

        End If

        'Change Default Cursor
        Windows.Forms.Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' This runs on every close path, so each session ends with one "FECHO" entry. That includes a
    ''' Cancel click, which logs "SAIR" first, and the early closes from Shown.
    ''' </summary>
    Private Sub FrmDPCreditNote_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        'Log
        Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - " & "FECHO")

    End Sub

    ''' <summary>
    ''' This is the end of the context's lifetime that started in Load. Resetting the fields to
    ''' Nothing, and _id to 0, releases the header and every cached lookup together with the
    ''' context.
    ''' </summary>
    Private Sub FrmDPCreditNote_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        'Close Model Connection
        _modelContext.Close()
        _modelContext = Nothing
        _downPaymentHeader = Nothing
        _id = 0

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
    ''' A Cancel produces two log entries: "SAIR" here, then "FECHO" from FormClosing.
    ''' </summary>
    Private Sub BtnCancel_Click(sender As System.Object, e As System.EventArgs) Handles BtnCancel.Click

        'Log
        Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - " & "SAIR")

        'Close form
        Me.Close()

    End Sub

    ''' <summary>
    ''' This is called at the end of every successful _LoadData, whether or not refreshForm is set.
    ''' It only makes the Cancel button visible.
    ''' </summary>
    Private Sub _ApplyFormMode()
        'Default Buttons
        BtnCancel.Visible = True

    End Sub

#End Region

#Region " Private Data Properties "

    ''' <summary>
    ''' The context is shared with the body and document-header table objects created in _LoadData.
    ''' </summary>
    Private _modelContext As ModelContext
    Private _downPaymentHeader As DownPaymentHeaderTable
    Private _id As Int64

    Private _documentoCb As DocumentoCbTable
    ''' <summary>
    ''' This keeps the line dictionary returned by the document header's GetLines. It is assigned
    ''' only after that result passes the Nothing and empty checks.
    ''' </summary>
    Private _documentoLnList As Dictionary(Of String, DocumentoLnTable)
    Private _downPaymentBody As DownPaymentBodyTable

    Private _seller As FuncionariosTable
    Private _vatType As TiposIvaTable
    Private _taxExemption As IsencoesIvaTable
    Private _currency As TipoMoedaTable
    Private _construction As ObrasTable
    Private _customer As ClientesTable
    Private _zone As ZonasTable
    Private _country As PaisesTable

    ''' <summary>
    ''' This holds the array returned by __LoadDocumentSeries.
    ''' </summary>
    Private _series As String()

#End Region

#Region " Initial Data "

    ''' <summary>
    ''' Each lookup on the header is validated in a fixed order, and the method returns False at the
    ''' first failure. Lookups that succeeded before the failure stay in their fields. Most lookups
    ''' are checked twice: first for a missing object, then for a missing EntityId, which produces
    ''' the separate "(vazio)" message. Only after every check passes are the header labels filled,
    ''' and then the method returns True.
    ''' </summary>
    Private Function _LoadInitialData() As Boolean

        'Clear Data
        Dim startDate As Date = Nothing

        'Current Document Date
        With _downPaymentHeader
            ' Only the presence of a date is tested here. Its value is not used by this method.
            If Not .GetDate.HasValue Then
                Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao obter data do servidor!")

                MessageBox.Show("Erro ao obter data do servidor!", Application.ProductName,
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Return False

            End If

            'Current Document Seller
            _seller = .GetSeller
            If IsNothing(_seller) = True Then
                Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler vendedor!")

                MessageBox.Show("Erro ao ler vendedor!", Application.ProductName,
                        MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Return False

            End If

            ' An object can come back non-Nothing yet still lack an EntityId. That case is
            ' reported separately from the missing object.
            If IsNothing(_seller.EntityId) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler vendedor (vazio)!")

                MessageBox.Show("Erro ao ler vendedor (vazio)!", Application.ProductName,
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Return False

            End If

            'Current Document Tax Type
            _vatType = .GetTax
            If IsNothing(_vatType) = True Then
                Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler Tipo de IVA!")

                MessageBox.Show("Erro ao ler Tipo de IVA!", Application.ProductName,
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Return False

            End If

            If IsNothing(_vatType.EntityId) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler Tipo de IVA (vazio)!")

                MessageBox.Show("Erro ao ler Tipo de IVA (vazio)!", Application.ProductName,
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Return False

            End If

            ' Taxa is confirmed non-Nothing here because the two exemption rules below compare it
            ' with zero.
            If IsNothing(_vatType.Taxa) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler Taxa de IVA (vazio)!")

                MessageBox.Show("Erro ao ler Taxa de IVA (vazio)!", Application.ProductName,
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Return False

            End If

            'Current Document Tax Exemption
            _taxExemption = .GetTaxExemption
            If IsNothing(_taxExemption) = True Then
                Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler Regime de Isenção de IVA!")

                MessageBox.Show("Erro ao ler Regime de Isenção de IVA!", Application.ProductName,
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Return False

            End If

            'Check Current Document Tax Exemption vs Tax Index
            If _vatType.Taxa <> 0 And Not IsNothing(_taxExemption.EntityId) Then
                ' This fails when the VAT rate is non-zero but the exemption has an EntityId,
                ' because a taxed document must carry no exemption. For example, a non-zero Taxa
                ' with the exemption EntityId set stops here, while the same rate with an empty
                ' EntityId passes. "And" evaluates both sides, which is harmless because Taxa and
                ' _taxExemption were checked above.
                Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler Regime de Isenção de IVA (taxa!=0 => regime=nulo)!")

                MessageBox.Show("Erro ao ler Regime de Isenção de IVA (taxa!=0 => regime=nulo)!", Application.ProductName,
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Return False

            End If

            ' This is the mirror rule: a zero rate requires an exemption with an EntityId.
            ' Together with the previous check, a valid document has either a non-zero rate with
            ' no exemption id, or a zero rate with one.
            If _vatType.Taxa = 0 And IsNothing(_taxExemption.EntityId) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler Regime de Isenção de IVA (taxa=0 => regime=nulo)!")

                MessageBox.Show("Erro ao ler Regime de Isenção de IVA (taxa=0 => regime=nulo)!", Application.ProductName,
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Return False

            End If

            'Current Document Currency
            _currency = .GetCurrency
            If IsNothing(_currency) = True Then
                Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler Moeda!")

                MessageBox.Show("Erro ao ler Moeda!", Application.ProductName,
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Return False

            End If

            If IsNothing(_currency.EntityId) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler Moeda (vazio)!")

                MessageBox.Show("Erro ao ler Moeda (vazio)!", Application.ProductName,
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Return False

            End If

            'Current Document Construction
            _construction = .GetConstruction
            ' The construction is only checked for Nothing, with no EntityId test. Its CodManual
            ' and Descricao are read for the label below.
            If IsNothing(_construction) = True Then
                Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler Obra!")

                MessageBox.Show("Erro ao ler Obra!", Application.ProductName,
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Return False

            End If

            'Get Current Document Customer
            _customer = .GetCustomer
            If IsNothing(_customer) = True Then
                Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler Cliente!")

                MessageBox.Show("Erro ao ler Cliente!", Application.ProductName,
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Return False

            End If

            If IsNothing(_customer.EntityId) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler Cliente (vazio)!")

                MessageBox.Show("Erro ao ler Cliente (vazio)!", Application.ProductName,
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Return False

            End If

            'Get Current Document Customer Zone
            _zone = .GetZone
            If IsNothing(_zone) = True Then
                Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler Zona!")

                MessageBox.Show("Erro ao ler Zona!", Application.ProductName,
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Return False

            End If

            If IsNothing(_zone.EntityId) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler Zona (vazio)!")

                MessageBox.Show("Erro ao ler Zona (vazio)!", Application.ProductName,
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Return False

            End If

            'Get Current Document Customer Country
            _country = .GetCustomerCountry
            If IsNothing(_country) = True Then
                Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler País!")

                MessageBox.Show("Erro ao ler País!", Application.ProductName,
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Return False

            End If

            If IsNothing(_country.EntityId) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler País (vazio)!")

                MessageBox.Show("Erro ao ler País (vazio)!", Application.ProductName,
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Return False

            End If

            'Load Document Serie
            _series = __LoadDocumentSeries()

            'Header
            With _downPaymentHeader

                'Document Title
                LblProcessCode.Text = .EntityId2
                LblProcessName.Text = .Name

                'Document Title
                LblProcessBeginDate.Text = .BeginDate.ToShortDateString
                LblProcessEndDate.Text = .EndDate.ToShortDateString

                'Document Customer
                LblCustomer.Text = .CustomerCode & " - " & .CustomerName

                ' The address label is built on four lines: street address, city, postal code and
                ' region separated by a space, and country id.
                LblCustomerAddress.Text = .CustomerAddress & vbNewLine
                LblCustomerAddress.Text &= .CustomerCity & vbNewLine
                LblCustomerAddress.Text &= .CustomerPostalCode & " "
                LblCustomerAddress.Text &= .CustomerRegion & vbNewLine
                LblCustomerAddress.Text &= .CustomerCountryID

                'Current Document Tax Type & Exemption
                LblProcessTaxPercentage.Text = _vatType.Descricao
                ' The exemption text is shown as Codigo, then " => ", then Mencao_Doc.
                LblProcessTaxExemption.Text = _taxExemption.Codigo & " => " & _taxExemption.Mencao_Doc

                'Current Document Seller
                LblProcessSeller.Text = _seller.Nome

                'Current Document Construction
                LblProcessConstruction.Text = _construction.CodManual & " - " & _construction.Descricao

                'Current Document Currency
                LblProcessCurrency.Text = .CurrencyID

                'Document Status

                '--> Invoice
                LblProcessInvoiceCount.Text = .InvoiceCount
                ' These counts and amounts are assigned to Text directly. They appear in whatever
                ' form the default string conversion of their types produces.
                LblProcessInvoiceNCount.Text = .InvoiceNCount
                LblProcessInvoiceACount.Text = .InvoiceACount

                LblProcessInvoiceAmount.Text = .InvoiceAmount
                LblProcessInvoiceTaxAmount.Text = .InvoiceTaxAmount
                LblProcessInvoiceTotal.Text = .InvoiceTotal

                '--> Credit Note
                LblProcessCreditNoteCount.Text = .CreditNoteCount
                LblProcessCreditNoteNCount.Text = .CreditNoteNCount
                LblProcessCreditNoteACount.Text = .CreditNoteACount

                LblProcessCreditNoteAmount.Text = .CreditNoteAmount
                LblProcessCreditNoteTaxAmount.Text = .CreditNoteTaxAmount
                LblProcessCreditNoteTotal.Text = .CreditNoteTotal

                ' An inactive process gets a DarkGray background with White text. An active one
                ' keeps the default background (Nothing becomes Color.Empty) with Silver text.
                LblProcessIsActive.BackColor = If(.IsActive = False, Color.DarkGray, Nothing)
                LblProcessIsActive.ForeColor = If(.IsActive = True, Color.Silver, Color.White)

                ' Status "N" keeps the default background with Silver text. Any other status gets
                ' a DarkOrange background with Black text.
                LblProcessStatus.BackColor = If(.Status <> "N", Color.DarkOrange, Nothing)
                LblProcessStatus.ForeColor = If(.Status = "N", Color.Silver, Color.Black)

            End With

            'Current Document
            LblDocumentSerie.Text = String.Empty
            ' These two labels are blanked here and filled by _LoadData only when refreshForm is
            ' True.
            LblValuesIssueDate.Text = String.Empty

            'Exit
            Return True

        End With

    End Function

    ''' <summary>
    ''' Each record is read in dependency order: the body by _id, then the document header by the
    ''' body's DocumentID, then that header's lines. It returns False at the first failure. With
    ''' refreshForm False, the data is reloaded but no label or grid is touched, although the status
    ''' check and _ApplyFormMode still run.
    ''' </summary>
    Private Function _LoadData(refreshForm As Boolean) As Boolean

        'Current Document Date
        If Not _downPaymentHeader.GetDate.HasValue Then
            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao obter data do servidor!")

            MessageBox.Show("Erro ao obter data do servidor!", Application.ProductName,
                            MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Return False

        End If

        '--> Load Current Document Body 
        _downPaymentBody = New DownPaymentBodyTable(_modelContext, _id, Nothing)
        ' A False result from Refresh is treated as a failed read. The DocumentID needed below
        ' comes from this body.
        If _downPaymentBody.Refresh = False Then
            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler corpo de Processo!")

            MessageBox.Show("Erro ao ler corpo de Processo!", Application.ProductName,
                            MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Return False

        End If

        '--> Load Current Document Header
        _documentoCb = New DocumentoCbTable(_modelContext, _downPaymentBody.DocumentID, Nothing)
        ' This depends on the body loaded just above, since the document id comes from
        ' _downPaymentBody.
        If _documentoCb.Refresh = False Then
            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler Nota de Crédito!")

            MessageBox.Show("Erro ao ler Nota de Crédito!", Application.ProductName,
                            MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Return False

        End If

        '--> Load Current Document Lines
        Dim documentoLnList As Dictionary(Of String, DocumentoLnTable) = _documentoCb.GetLines
        ' A Nothing result and an empty dictionary are reported as two different errors.
        If IsNothing(documentoLnList) Then
            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler corpo de Nota de Crédito!")

            MessageBox.Show("Erro ao ler corpo de Nota de Crédito!", Application.ProductName,
                            MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Return False

        End If

        ' Only an empty dictionary is rejected here. Any dictionary with one or more lines passes.
        If documentoLnList.Count = 0 Then
            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler corpo de Nota de Crédito (número de linhas != 1)!")

            MessageBox.Show("Erro ao ler corpo de Nota de Crédito (número de linhas != 1)!", Application.ProductName,
                            MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Return False

        End If

        ' The field is only replaced after both checks pass. On failure it keeps whatever it held
        ' before.
        _documentoLnList = documentoLnList

        'Current Document
        If refreshForm Then
            ' The Try covers only filling the form. Any exception while writing labels or grid
            ' rows returns False, which makes Shown close the form.
            Try
                With _downPaymentBody
                    LblDocumentCode.Text = .DocumentCode

                    LblDocumentSerie.Text = _documentoCb.Serie

                    LblValuesIssueDate.Text = .IssueDate.ToShortDateString

                    LblValuesAmount.Text = .Amount
                    LblValuesTaxAmount.Text = .TaxAmount
                    LblValuesTotal.Text = .Total

                    TxtComments.Text = .Comments

                End With

                'Current Document Lines
                With DgvDocumentLines
                    ' The rows are cleared first so that a repeated refresh replaces the grid
                    ' content instead of appending duplicate rows.
                    .Rows.Clear()

                    For Each docLine As DocumentoLnTable In _documentoLnList.Values

                        ' Each line becomes one row with eight cells. For a line whose Cod_Prod is
                        ' "REFDOC", the last five cells (Area, Quantidade, Valor_Iva, PrecoBase,
                        ' Preco_Total) are written as empty strings, leaving only the id, product
                        ' code and description visible.
                        .Rows.Add(docLine.Codigo_Auto,
                                  docLine.Cod_Prod,
                                  docLine.Descricao,
                                  If(docLine.Cod_Prod = "REFDOC", "", docLine.Area),
                                  If(docLine.Cod_Prod = "REFDOC", "", docLine.Quantidade),
                                  If(docLine.Cod_Prod = "REFDOC", "", docLine.Valor_Iva),
                                  If(docLine.Cod_Prod = "REFDOC", "", docLine.PrecoBase),
                                  If(docLine.Cod_Prod = "REFDOC", "", docLine.Preco_Total))

                    Next

                End With

            Catch ex As Exception
                ' The exception details are not logged. Only the fixed message is written.
                Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao preencher o formulário de Nota de Crédito (erro inesperado)!")

                MessageBox.Show("Erro ao preencher o formulário de Nota de Crédito (erro inesperado)!", Application.ProductName,
                    MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Return False

            End Try

        End If

        'Check Status
        If _downPaymentBody.Status = "A" Then
            ' Status "A" makes the aborted label visible. This method never hides it, and the
            ' check runs whether or not refreshForm is set.
            LblStatusAborted.Visible = True

        End If

        'Apply Form Mode
        _ApplyFormMode()

        'Exit
        Return True

    End Function

    ''' <summary>
    ''' This always returns a one-element array holding "Normal".
    ''' </summary>
    Private Function __LoadDocumentSeries() As String()

        Return {"Normal"}

    End Function

#End Region

End Class
