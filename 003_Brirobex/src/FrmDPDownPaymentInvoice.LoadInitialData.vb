' Handles cancelling a down-payment invoice, the two print buttons and the exit button, sets which
' controls can be edited, and loads the reference data shown in the header labels. Deleting runs a
' chain of checks first: the licence, a header refresh, the header status and active flag, a
' document refresh, the sent flag and any existing credit notes. It then asks for confirmation, a
' security code and a reason before calling _DeleteData. After a successful delete the form
' reloads in a fixed order (_LoadInitialData, then _LoadData(True), then _ApplyFormMode) and
' closes itself if any step fails. _downPaymentHeader, _downPaymentBody and _documentoCb are
' shared state, and _LoadInitialData fills the lookup fields from the header.
Imports BrirobexComponents

Partial Public Class FrmDPDownPaymentInvoice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each check exits without changing anything. The header and the document must both return
    ''' True from Refresh before their flags are read, so a failed refresh stops the delete instead
    ''' of letting it act on the values loaded when the form opened.
    ''' </summary>
    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        ' Val turns the returned text into a number, and any result of zero or more is treated as
        ' an expired licence. Only a negative value lets the delete go on; a non-numeric result
        ' becomes 0 under Val and also blocks it.
        If Val(Funcoes_Partilhadas.Verifica_Validade_Licensa()) >= 0 Then
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub
        End If

        If _downPaymentHeader.Refresh() = False Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao atualizar Processo!")

            MessageBox.Show("Erro ao atualizar Processo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub
        End If

        ' A header whose Status is "A" is reported to the user as annulled, and one with IsActive
        ' False as closed. The header has to pass both checks before the document is looked at.
        If _downPaymentHeader.Status = "A" Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "O processo encontra-se anulado!")

            MessageBox.Show("Erro: O processo encontra-se anulado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub
        End If

        If _downPaymentHeader.IsActive = False Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "O processo encontra-se fechado!")

            MessageBox.Show("Erro: O processo encontra-se fechado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub
        End If

        ' A failed refresh stops the delete before SentAT is read. Once the document is flagged as
        ' sent, this routine never annuls it.
        If _documentoCb.Refresh() = False Then
            MessageBox.Show("Erro ao atualizar documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub
        Else
            If _documentoCb.SentAT Then
                MessageBox.Show("O documento já foi comunicado para a AT. Documento NÃO Anulado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Exit Sub
            End If
        End If

        'Verifica existência de Nota de crédito de adiantamento emitindo
        If _documentoCb.Emitir Then
            ' This check runs only when Emitir is True and is skipped entirely otherwise. A count
            ' of -1 is treated as a lookup error and any positive count blocks the delete, so only
            ' 0 lets it continue.
            Dim existsDownPaymentCreditNote As Integer = _downPaymentHeader.GetDownPaymentCreditNoteNCount

            If existsDownPaymentCreditNote = -1 Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Ao verificar existência de Notas de Crédito de Adiantamento!")

                MessageBox.Show("Erro ao verificar existência de Notas de Crédito de Adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Exit Sub
            ElseIf existsDownPaymentCreditNote > 0 Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Não é possível anular o documento, pois já existe uma Nota de Crédito de Adiantamento!")

                MessageBox.Show("Não é possível anular o documento, pois já existe uma Nota de Crédito de Adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Exit Sub
            End If
        End If

        ' Only an answer of Yes continues; No ends the routine with nothing deleted.
        If MessageBox.Show("Deseja anular a fatura de adiantamento " & _downPaymentBody.DocumentCode & "?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            Exit Sub
        End If

        ' The dialog is opened with the key "DeleteDoc". Any result other than OK cancels the
        ' delete, including closing the window, and the dialog is disposed on both paths.
        Dim objForm As New OptionPWD("DeleteDoc", "Digite o código de segurança :")

        If objForm.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
            objForm.Dispose()

            Exit Sub
        End If

        objForm.Dispose()

        ' Cancelling the InputBox returns an empty string, which does not abort the delete. Like a
        ' reason made only of spaces, it falls back to "Engano" through the Trim check below.
        Dim strMotivo As String = InputBox("Qual o motivo para anular o documento?", Application.ProductName, "Engano")

        If Trim(strMotivo).Length = 0 Then
            strMotivo = "Engano"
        End If

        ' If _DeleteData fails, the form closes instead of reloading, so no further steps run on
        ' the current data.
        If _DeleteData(strMotivo) = False Then
            Me.Close()

            Exit Sub
        End If

        ' An EntityId of Nothing on the body after the delete leaves no record to show again, so
        ' the form closes.
        If IsNothing(_downPaymentBody.EntityId) Then
            Me.Close()

            Exit Sub
        End If

        ' The reload order matters. _LoadInitialData refills the lookup fields and header labels,
        ' _LoadData(True) reloads the document, and _ApplyFormMode runs last because it reads the
        ' body flags those loads set.
        If _LoadInitialData() = False Then
            Me.Close()

            Exit Sub
        End If

        If _LoadData(True) = False Then
            Me.Close()

            Exit Sub
        End If

        _ApplyFormMode()
    End Sub

    ''' <summary>
    ''' The two print buttons differ only in the Boolean they pass to _PrintData.
    ''' </summary>
    Private Sub BtnPrintLogo1_Click(sender As Object, e As EventArgs) Handles BtnPrintLogo1.Click
        _PrintData(True)
    End Sub

    Private Sub BtnPrintLogo0_Click(sender As Object, e As EventArgs) Handles BtnPrintLogo0.Click
        _PrintData(False)
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        ' Logs the exit and closes the form without saving anything.
        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - SAIR")

        Me.Close()
    End Sub

    ''' <summary>
    ''' Starts from a fully locked state, with everything read-only and only Cancel visible, then
    ''' unlocks controls case by case. When _id is 0, the fields become editable and only Save
    ''' appears. For an existing record, the header must be active and the body active and not
    ''' deleted. Print then appears, an unissued body adds editing, Save and Issue, and a Status
    ''' other than "A" adds Delete. Example: an issued, active body with Status "N" shows Print and
    ''' Delete with its fields locked.
    ''' </summary>
    Private Sub _ApplyFormMode()
        TxtDocumentDescription.ReadOnly = True
        CmbDocumentSerie.Enabled = False
        NumValuesAmount.ReadOnly = True
        ' An Increment of 0 stops the spin arrows from changing the amount while the control is
        ' read-only; cases that allow editing set it back to 1.
        NumValuesAmount.Increment = 0
        TxtComments.ReadOnly = True
        BtnSave.Visible = False
        BtnIssue.Visible = False
        BtnDelete.Visible = False
        BtnPrint.Visible = False
        BtnCancel.Visible = True

        If _id = 0 Then
            TxtDocumentDescription.ReadOnly = False
            CmbDocumentSerie.Enabled = True
            NumValuesAmount.ReadOnly = False
            NumValuesAmount.Increment = 1
            TxtComments.ReadOnly = False

            BtnSave.Visible = True

            Exit Sub
        End If

        If _downPaymentHeader.IsActive AndAlso (_downPaymentBody.IsActive And _downPaymentBody.IsDeleted = False) Then
            BtnPrint.Visible = True

            If _downPaymentBody.IsIssued = False Then
                TxtDocumentDescription.ReadOnly = False
                CmbDocumentSerie.Enabled = True
                NumValuesAmount.ReadOnly = False
                NumValuesAmount.Increment = 1
                TxtComments.ReadOnly = False

                BtnSave.Visible = True
                BtnIssue.Visible = True
            End If

            If _downPaymentBody.Status <> "A" Then
                BtnDelete.Visible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each lookup is taken from the header and must not be Nothing. Most must also have a
    ''' non-Nothing EntityId, while _construction is checked only for Nothing. The first failure
    ''' logs, shows a message and returns False, leaving later fields and all labels untouched. Only
    ''' when every check passes are the labels filled and True returned.
    ''' </summary>
    Private Function _LoadInitialData() As Boolean
        Dim datServerDate As Date = Nothing
        ' The two-argument If turns a Nothing date into Date.MinValue, so the single comparison
        ' below catches both a missing date and a MinValue date.
        datServerDate = If(_downPaymentHeader.GetDate, Date.MinValue)

        If datServerDate = Date.MinValue Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao obter data do servidor!")

            MessageBox.Show("Erro ao obter data do servidor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Return False
        End If

        _seller = _downPaymentHeader.GetSeller

        If IsNothing(_seller) Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao ler vendedor!")

            MessageBox.Show("Erro ao ler vendedor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Return False
        End If

        If IsNothing(_seller.EntityId) Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao ler vendedor (vazio)!")

            MessageBox.Show("Erro ao ler vendedor (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Return False
        End If

        _vatType = _downPaymentHeader.GetTax

        If IsNothing(_vatType) Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao ler Tipo de IVA!")

            MessageBox.Show("Erro ao ler Tipo de IVA!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Return False
        End If

        If IsNothing(_vatType.EntityId) Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao ler Tipo de IVA (vazio)!")

            MessageBox.Show("Erro ao ler Tipo de IVA (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Return False
        End If

        If IsNothing(_vatType.Taxa) Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao ler Taxa de IVA (vazio)!")

            MessageBox.Show("Erro ao ler Taxa de IVA (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Return False
        End If

        _taxExemption = _downPaymentHeader.GetTaxExemption

        If IsNothing(_taxExemption) Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao ler Regime de Isenção de IVA!")

            MessageBox.Show("Erro ao ler Regime de Isenção de IVA!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Return False
        End If

        ' The rate and the exemption regime must agree. A non-zero rate must have no regime
        ' (EntityId is Nothing), and a zero rate must have one. For example, a rate of 6 with a
        ' regime set fails here, and a rate of 0 without a regime fails at the next check. The
        ' _taxExemption object itself must exist in both cases.
        If _vatType.Taxa <> 0 And IsNothing(_taxExemption.EntityId) = False Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao ler Regime de Isenção de IVA (taxa!=0 => regime=nulo)!")

            MessageBox.Show("Erro ao ler Regime de Isenção de IVA (taxa!=0 => regime=nulo)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Return False
        End If

        If _vatType.Taxa = 0 And IsNothing(_taxExemption.EntityId) Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao ler Regime de Isenção de IVA (taxa=0 => regime=nulo)!")

            MessageBox.Show("Erro ao ler Regime de Isenção de IVA (taxa=0 => regime=nulo)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Return False
        End If

        _currency = _downPaymentHeader.GetCurrency

        If IsNothing(_currency) Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao ler Moeda!")

            MessageBox.Show("Erro ao ler Moeda!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Return False
        End If

        If IsNothing(_currency.EntityId) Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao ler Moeda (vazio)!")

            MessageBox.Show("Erro ao ler Moeda (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Return False
        End If

        _construction = _downPaymentHeader.GetConstruction

        If IsNothing(_construction) Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao ler Obra!")

            MessageBox.Show("Erro ao ler Obra!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Return False
        End If

        _customer = _downPaymentHeader.GetCustomer

        If IsNothing(_customer) Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao ler Cliente!")

            MessageBox.Show("Erro ao ler Cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Return False
        End If

        If IsNothing(_customer.EntityId) Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao ler Cliente (vazio)!")

            MessageBox.Show("Erro ao ler Cliente (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Return False
        End If

        _zone = _downPaymentHeader.GetZone

        If IsNothing(_zone) Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao ler Zona!")

            MessageBox.Show("Erro ao ler Zona!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Return False
        End If

        If IsNothing(_zone.EntityId) Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao ler Zona (vazio)!")

            MessageBox.Show("Erro ao ler Zona (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Return False
        End If

        _country = _downPaymentHeader.GetCustomerCountry

        If IsNothing(_country) Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao ler País!")

            MessageBox.Show("Erro ao ler País!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Return False
        End If

        If IsNothing(_country.EntityId) Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao ler País (vazio)!")

            MessageBox.Show("Erro ao ler País (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Return False
        End If

        ' The address label is built over four lines: street, then city, then postal code and
        ' region together, then country ID. The exemption label is built as "Codigo => Mencao_Doc"
        ' even when the rate is non-zero.
        With _downPaymentHeader
            LblProcessCode.Text = .EntityId2
            LblProcessName.Text = .Name
            LblProcessBeginDate.Text = .BeginDate.ToShortDateString
            LblProcessEndDate.Text = .EndDate.ToShortDateString
            LblCustomer.Text = .CustomerCode & " - " & .CustomerName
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
            LblProcessDownPaymentInvoiceCount.Text = .DownPaymentInvoiceCount
            LblProcessDownPaymentInvoiceNCount.Text = .DownPaymentInvoiceNCount
            LblProcessDownPaymentInvoiceACount.Text = .DownPaymentInvoiceACount
            LblProcessDownPaymentInvoiceAmount.Text = .DownPaymentInvoiceAmount
            LblProcessDownPaymentInvoiceTaxAmount.Text = .DownPaymentInvoiceTaxAmount
            LblProcessDownPaymentInvoiceTotal.Text = .DownPaymentInvoiceTotal
            ' An inactive header gets a DarkGray background with white text. An active one gets
            ' the empty colour (Nothing) as its background, with silver text. Any status other
            ' than "N" gets a DarkOrange background with black text, and "N" gets silver text.
            LblProcessIsActive.BackColor = If(.IsActive = False, Color.DarkGray, Nothing)
            LblProcessIsActive.ForeColor = If(.IsActive = True, Color.Silver, Color.White)
            LblProcessStatus.BackColor = If(.Status <> "N", Color.DarkOrange, Nothing)
            LblProcessStatus.ForeColor = If(.Status = "N", Color.Silver, Color.Black)
            ' The issue date shown is the server date from GetDate, not the local clock.
            LblValuesIssueDate.Text = datServerDate.ToShortDateString
        End With

        Return True
    End Function
End Class
