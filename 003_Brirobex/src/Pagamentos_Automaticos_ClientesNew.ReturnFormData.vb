' Checks the selected automatic client payment and, after the user confirms and passes a
' security-code prompt, creates a payment-return document for it inside a database transaction.
' ReturnFormData first gathers the date from the payment, the list of return reasons, the client,
' the client's sales rep and the payment's return and return-settlement documents, and stops with
' a warning if any of these is missing or the totals disagree. The reason names feed
' FrmReturnPayment, and the reason and dates chosen there are copied into a new DocumentoCbTable.
' The same checks are run again after BeginTransaction. Every failure after that calls
' RollbackTransaction before exiting, and success commits, logs and disables the return button.
Imports Brirobex.ModelView
Imports Brirobex.Model
Imports Brirobex.Utils
Imports System.Web
Imports BrirobexComponents


Partial Public Class Pagamentos_Automaticos_ClientesNew
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Devolver Pagamento"
    ''' <summary>
    ''' Works on the form's current payment in _pagamentoAutoCliCb and the shared _modelContext.
    ''' Each precondition failure shows a warning and leaves with nothing written. Only the final
    ''' save inside the transaction changes data.
    ''' </summary>
    Private Sub ReturnFormData()

        ' No payment selected means nothing to return. Every later step reads from this object.
        If IsNothing(_pagamentoAutoCliCb) Then
            MessageBox.Show("Não existe pagamento selecionado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' GetDate returns a nullable date. GetValueOrDefault turns Nothing into Date.MinValue,
        ' which is why the next check compares against MinValue to detect a failed read.
        Dim date_now As Date = _pagamentoAutoCliCb.GetDate().GetValueOrDefault()

        If date_now = Date.MinValue Then
            MessageBox.Show("Erro ao obter data do servidor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim return_payment_reasons_dict As Dictionary(Of String, ReturnPaymentReasonTable) = Nothing
        ' Loads every return reason into a dictionary keyed by string. Only the Name of each entry
        ' is used, as the choices offered by the return dialog.
        return_payment_reasons_dict = New EntityContext(Of ReturnPaymentReasonTable)(_modelContext, New ReturnPaymentReasonTable(_modelContext)).List()
        If IsNothing(return_payment_reasons_dict) Then
            MessageBox.Show("Erro ao obter lista de razões de devolução de pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' An empty list is refused as well as a missing one, so the dialog always has at least one
        ' reason to offer.
        If return_payment_reasons_dict.Count = 0 Then
            MessageBox.Show("Erro ao obter lista de razões de devolução de pagamento (0)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim i As Integer = 0
        ' In VB the array bound is the upper index, so Count - 1 gives exactly Count slots. For 3
        ' reasons that is indexes 0 to 2, filled in dictionary enumeration order by the loop
        ' below.
        Dim return_payment_reasons(return_payment_reasons_dict.Count - 1) As String
        For Each kvp As ReturnPaymentReasonTable In return_payment_reasons_dict.Values
            return_payment_reasons(i) = kvp.Name
            i += 1
        Next

        ' The client record supplies the address, tax number, currency and zone copied onto the
        ' new document, so a missing client stops the process.
        Dim client_db As ClientesTable = _pagamentoAutoCliCb.GetCliente()

        If IsNothing(client_db) Then
            MessageBox.Show("Erro ao obter cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' Only the sales rep's CodContabilistico is used later, as the document's Vendedor. The
        ' rep must still exist for the process to continue.
        Dim salesrepdb As FuncionariosTable = client_db.GetVendedor()

        If IsNothing(salesrepdb) Then
            MessageBox.Show("Erro ao obter vendedor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' Existing return documents already linked to this payment. A null result is treated as a
        ' read error, not as an empty list.
        Dim returns_table_dict As Dictionary(Of String, DocumentoCbTable) = _pagamentoAutoCliCb.GetDevolucoesList

        If IsNothing(returns_table_dict) Then
            MessageBox.Show("Erro ao obter lista de devoluções do pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim returns_table_dict_active As New Dictionary(Of String, DocumentoCbTable)
        For Each kvp As KeyValuePair(Of String, DocumentoCbTable) In returns_table_dict
            ' A document counts as active when Emitir is True and InvoiceStatus is anything other
            ' than "A". VB's And evaluates both sides. The new document created below is saved
            ' with Emitir True and status "N", so it will pass this same filter on any later run.
            If kvp.Value.Emitir = True And Not kvp.Value.InvoiceStatus = "A" Then
                returns_table_dict_active.Add(kvp.Key, kvp.Value)
            End If
        Next

        ' One active return is enough to refuse, so a payment can carry at most one active return
        ' document created through this method.
        If returns_table_dict_active.Count > 0 Then
            MessageBox.Show("Erro: Existe mais que uma devolução ativa para este pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' Settlement documents recorded against the payment's returns, filtered below with the
        ' same active rule.
        Dim settled_returns_table_dict As Dictionary(Of String, DocumentoCbTable) = _pagamentoAutoCliCb.GetLiquidacaoDevolucoesList

        If IsNothing(settled_returns_table_dict) Then
            MessageBox.Show("Erro ao obter lista de liquidação de devoluções do pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim settled_returns_table_dict_active As New Dictionary(Of String, DocumentoCbTable)
        For Each kvp As KeyValuePair(Of String, DocumentoCbTable) In settled_returns_table_dict
            If kvp.Value.Emitir = True And Not kvp.Value.InvoiceStatus = "A" Then
                settled_returns_table_dict_active.Add(kvp.Key, kvp.Value)
            End If
        Next

        ' The check above has already stopped on any active return, so reaching this point with
        ' any active settlement triggers this refusal.
        If returns_table_dict_active.Count = 0 And settled_returns_table_dict_active.Count > 0 Then
            MessageBox.Show("Erro: Existem liquidações ativas sem devolução ativa para este pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim total_returns_table_value As Decimal = 0
        For Each returntableitem As DocumentoCbTable In returns_table_dict_active.Values
            ' A null GrandTotal adds 0. For example, active items of 50 and Nothing sum to 50.
            total_returns_table_value += If(IsNothing(returntableitem.GrandTotal), 0D, returntableitem.GrandTotal)
        Next

        Dim total_settled_returns_table_value As Decimal = 0
        For Each returntableitem As DocumentoCbTable In settled_returns_table_dict_active.Values
            total_settled_returns_table_value += If(IsNothing(returntableitem.GrandTotal), 0D, returntableitem.GrandTotal)
        Next

        ' The active returns may not add up to more than the payment's own GrandTotal.
        If total_returns_table_value > _pagamentoAutoCliCb.GrandTotal Then
            MessageBox.Show("Erro ao obter lista de liquidação de devoluções do pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' Settled value may not exceed the returned value. With returns of 100 and settlements of
        ' 30 this passes, and the balance below becomes 70.
        If total_settled_returns_table_value > total_returns_table_value Then
            MessageBox.Show("Erro: O valor das liquidações de devolução é superior ao valor das devoluções do pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim total_diff As Decimal = total_returns_table_value - total_settled_returns_table_value

        If returns_table_dict_active.Count > 0 Then
            ' The first active return's VPendente must equal that balance. Continuing the example,
            ' a VPendente of 70 passes and 60 stops.
            If Not returns_table_dict_active.First.Value.VPendente = total_diff Then
                MessageBox.Show("O saldo de devolução é diferente do valor pendente da devolução!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        End If

        Dim return_reason As String = Nothing
        ' The cheque date from the payment is the default deposit date offered in the dialog. The
        ' server date is the default return date.
        Dim deposit_date As Date = _pagamentoAutoCliCb.DataCheque
        Dim return_Date As Date = date_now
        Dim return_form As FrmReturnPayment = Nothing

        ' A cheque dated after the date obtained from the payment object is refused before any
        ' prompt is shown.
        If deposit_date > date_now Then
            MessageBox.Show("A data do cheque é superior à data atual!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If MessageBox.Show("Deseja emitir documento de devolução para o pagamento seleccionado?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' The security prompt is opened only after the Yes answer. Declining either prompt
            ' falls through both End Ifs and does nothing.
            If ((New OptionPWD("MarcaDocContencioso", "Digite o código de segurança :")).ShowDialog() = Windows.Forms.DialogResult.OK) Then
                ' open dialog to enter all values for 
                return_form = New FrmReturnPayment(return_payment_reasons, deposit_date, return_Date)
                ' Any result other than OK disposes the dialog and jumps to JustExit, so no
                ' transaction has started and nothing is logged.
                If Not DialogResult.OK = return_form.ShowDialog() Then
                    return_form.Dispose()
                    GoTo JustExit
                End If
                ' get return values 
                return_reason = return_form.Reason

                ' A null or whitespace-only reason becomes "Outro", so Observacoes on the new
                ' document is never left blank.
                If IsNothing(return_reason) Then
                    return_reason = String.Empty
                End If
                If return_reason.Trim().Length = 0 Then
                    return_reason = "Outro"
                End If

                ' The dialog's values replace the defaults set before it was shown.
                deposit_date = return_form.DepositDate
                If IsNothing(deposit_date) Then
                    deposit_date = date_now
                End If
                return_Date = return_form.ReturnDate
                If IsNothing(return_Date) Then
                    return_Date = date_now
                End If

                ' The dialog is closed and disposed here, because only its three values are needed
                ' from this point on.
                return_form.Close()
                return_form.Dispose()
                return_form = Nothing

                ' Start-of-return log entry identified by the payment's EntityId and EntityId2.
                ' The matching end entry is written only after a successful commit.
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Início de Devolução de Pagamento " & _pagamentoAutoCliCb.EntityId & " - " & _pagamentoAutoCliCb.EntityId2)

                ' If the transaction cannot start, only a log line is written and no message is
                ' shown. There is nothing to roll back.
                If BeginTransaction() = False Then
                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao Iniciar Transação!")
                    Exit Sub
                End If
                ' Get existent returns (again) and get calculations correctly!!!
                returns_table_dict = _pagamentoAutoCliCb.GetDevolucoesList

                ' From here on, each failure rolls back first, then logs, then warns, so the
                ' transaction is closed before the modal message appears.
                If IsNothing(returns_table_dict) Then
                    RollbackTransaction()
                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter lista de devoluções do pagamento!")
                    MessageBox.Show("Erro ao obter lista de devoluções do pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                ' The active filter and the following checks repeat the pre-dialog validation. The
                ' decision to save therefore rests on data read after the transaction began, not
                ' on what was read before the prompts.
                returns_table_dict_active = New Dictionary(Of String, DocumentoCbTable)

                For Each kvp As KeyValuePair(Of String, DocumentoCbTable) In returns_table_dict
                    If kvp.Value.Emitir = True And Not kvp.Value.InvoiceStatus = "A" Then
                        returns_table_dict_active.Add(kvp.Key, kvp.Value)
                    End If
                Next

                If returns_table_dict_active.Count > 0 Then
                    RollbackTransaction()
                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Existe mais que uma devolução ativa para este pagamento!")
                    MessageBox.Show("Erro: Existe mais que uma devolução ativa para este pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                settled_returns_table_dict = _pagamentoAutoCliCb.GetLiquidacaoDevolucoesList

                If IsNothing(settled_returns_table_dict) Then
                    RollbackTransaction()
                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter lista de liquidação de devoluções do pagamento!")
                    MessageBox.Show("Erro ao obter lista de liquidação de devoluções do pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                settled_returns_table_dict_active = New Dictionary(Of String, DocumentoCbTable)
                For Each kvp As KeyValuePair(Of String, DocumentoCbTable) In settled_returns_table_dict
                    If kvp.Value.Emitir = True And Not kvp.Value.InvoiceStatus = "A" Then
                        settled_returns_table_dict_active.Add(kvp.Key, kvp.Value)
                    End If
                Next

                If returns_table_dict_active.Count = 0 And settled_returns_table_dict_active.Count > 0 Then
                    RollbackTransaction()
                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Existem liquidações ativas sem devolução ativa para este pagamento!")
                    MessageBox.Show("Erro: Existem liquidações ativas sem devolução ativa para este pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                total_returns_table_value = 0
                For Each returntableitem As DocumentoCbTable In returns_table_dict_active.Values
                    total_returns_table_value += If(IsNothing(returntableitem.GrandTotal), 0D, returntableitem.GrandTotal)
                Next

                total_settled_returns_table_value = 0
                For Each returntableitem As DocumentoCbTable In settled_returns_table_dict_active.Values
                    total_settled_returns_table_value += If(IsNothing(returntableitem.GrandTotal), 0D, returntableitem.GrandTotal)
                Next

                If total_returns_table_value > _pagamentoAutoCliCb.GrandTotal Then
                    RollbackTransaction()
                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter lista de liquidação de devoluções do pagamento!")
                    MessageBox.Show("Erro ao obter lista de liquidação de devoluções do pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                If total_settled_returns_table_value > total_returns_table_value Then
                    RollbackTransaction()
                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O valor das liquidações de devolução é superior ao valor das devoluções do pagamento!")
                    MessageBox.Show("Erro: O valor das liquidações de devolução é superior ao valor das devoluções do pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                ' Same balance rule as before the dialog, now applied to the re-read documents.
                total_diff = total_returns_table_value - total_settled_returns_table_value

                If returns_table_dict_active.Count > 0 Then
                    If Not returns_table_dict_active.First.Value.VPendente = total_diff Then
                        RollbackTransaction()
                        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O saldo de devolução é diferente do valor pendente da devolução!")
                        MessageBox.Show("O saldo de devolução é diferente do valor pendente da devolução!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If
                End If

                ' A fresh document. Init is called before any property is set.
                Dim dctable As DocumentoCbTable = New DocumentoCbTable(_modelContext)
                Dim n As Integer = 0
                dctable.Init()

                ' Three separate checks follow: the series object, its ID and its Code must all be
                ' present before a document number can be issued.
                Dim serial_for_dp As SerialTable = GetSerialForDP()
                If IsNothing(serial_for_dp) Then
                    RollbackTransaction()
                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Série de documento não definida!!")
                    MessageBox.Show("Série de documento não definida!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                If IsNothing(serial_for_dp.ID) Then
                    RollbackTransaction()
                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Série de documento não definida!")
                    MessageBox.Show("Série de documento não definida!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                If String.IsNullOrWhiteSpace(serial_for_dp.Code) Then
                    RollbackTransaction()
                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Série de documento não definida!")
                    MessageBox.Show("Série de documento não definida!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                Dim return_code As String = Nothing

                With dctable
                    .Tipo_Doc = 28 ' documento de devolucao É O Nº 28
                    .Serie = serial_for_dp.Code

                    'Atribui o codigo automático
                    return_code = dctable.GetEmissaoNextCode2(True, n)
                    .Codigo = return_code

                    .intNumero = n

                    .Cod_Cliente = _pagamentoAutoCliCb.Cod_Cliente
                    .Nome_Cliente = _pagamentoAutoCliCb.Nome_Cliente

                    .Nome = _pagamentoAutoCliCb.Nome_Cliente

                    .Morada = client_db.Morada
                    .Localidade = client_db.Localidade
                    .Cod_Postal = client_db.Cod_Postal
                    .Cidade = client_db.Cidade
                    .Pais = client_db.Pais
                    .NIF = client_db.NIF
                    ' Secondary currency is the same as the main one, so the exchange rate is
                    ' fixed at 1.
                    .Moeda = client_db.Moeda
                    .MoedaSec = client_db.Moeda
                    .Cambio = 1
                    .Zona_Cliente = client_db.Zona_Cliente

                    ' Audit stamp of the user followed by day/month/year and hour:minute. Only the
                    ' minute is zero-padded, so minute 7 appears as "07" while hour 9 stays "9".
                    .Modificado = My.Forms.Principal.lblUser.Text & " : " & Date.Now.Date.Day.ToString & "/" & Date.Now.Date.Month.ToString & "/" & Date.Now.Date.Year.ToString & " - " & Date.Now.Hour.ToString & ":" & Date.Now.Minute.ToString.PadLeft(2, "0"c)

                    ' The deposit date and return date chosen in the dialog go into Data_Entrega
                    ' and Data_Conclusao, and the reason goes into Observacoes.
                    .Data_Entrega = deposit_date

                    .Observacoes = return_reason

                    .Data_Conclusao = return_Date

                    .OPrinted = False

                    ' The return is always for the full payment amount, and VPendente starts equal
                    ' to it. This is what the balance check compares on a later run: returns minus
                    ' settlements must equal the pending value.
                    .GrandTotal = _pagamentoAutoCliCb.GrandTotal

                    ' Issue date comes from the document's own GetDate, not from the return date
                    ' chosen in the dialog.
                    .DataEmissao = .GetDate()

                    ' The cheque number is stored in both CodRecibo and Requisicao, and the bank
                    ' in Local_Descarga.
                    .CodRecibo = _pagamentoAutoCliCb.Num_Cheque
                    .Requisicao = _pagamentoAutoCliCb.Num_Cheque
                    .Local_Descarga = _pagamentoAutoCliCb.Banco
                    .Criado = My.Forms.Principal.lblUser.Text & " : " & Date.Now.Date.Day.ToString & "/" & Date.Now.Date.Month.ToString & "/" & Date.Now.Date.Year.ToString & " - " & Date.Now.Hour.ToString & ":" & Date.Now.Minute.ToString.PadLeft(2, "0"c)
                    .Pronto = True

                    .Executing = False
                    .Liquidado = False
                    ' Emitir True with InvoiceStatus "N" marks this as an active return under the
                    ' filter used above, which blocks a second return for the same payment.
                    .Emitir = True
                    .InvoiceStatus = "N"
                    .Contencioso = False

                    .VPendente = _pagamentoAutoCliCb.GrandTotal
                    .DataVencimento = _pagamentoAutoCliCb.DataCheque

                    .DataPago = Nothing

                    .PagoPor = Nothing
                    ' Links the return back to the payment's Codigo.
                    .CodPagamento = _pagamentoAutoCliCb.Codigo

                    .EstOrcamento = Nothing
                    .BLOQUEIA_EXPORTACOES = False
                    .Vendedor = If(IsNothing(salesrepdb.CodContabilistico), Nothing, salesrepdb.CodContabilistico)

                    ' A failed save rolls back, so neither the document nor anything else done in
                    ' this transaction is kept.
                    If .Save = False Then
                        RollbackTransaction()
                        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao criar devolução de pagamento!")
                        MessageBox.Show("Erro ao criar devolução de pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If
                End With

                ' CommitTransaction shows a commit failure and always ends the transaction.
                If CommitTransaction() = False Then
                    ' No RollbackTransaction call follows here, and the return button stays
                    ' enabled.
                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao submeter Transação!")
                    Exit Sub
                End If

                ' After a committed return, the button is disabled so the same payment cannot be
                ' returned again from this form instance.
                BtnToolbarReturn.Enabled = False

                ' End log pairs the payment identifiers with the new document's Codigo_Auto and
                ' Codigo, which can only be read once the save has succeeded.
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Fim de Devolução de Pagamento " & _pagamentoAutoCliCb.EntityId & " - " & _pagamentoAutoCliCb.EntityId2 & " | " & dctable.Codigo_Auto & " - " & dctable.Codigo)
                MessageBox.Show("Pagamento " & _pagamentoAutoCliCb.EntityId2 & " Devolvido" & vbNewLine & "Documento: " & dctable.Codigo & "!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

' Reached after a successful return and when the return dialog is cancelled. Both paths end the
' method here.
JustExit:
            End If
        End If

    End Sub
#End Region

End Class
