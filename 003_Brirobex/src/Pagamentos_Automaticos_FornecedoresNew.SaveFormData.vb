' Saves a supplier payment from this form. When a payment record is already loaded, only its
' description and modification stamp are written and the form goes back to master mode. Otherwise
' the entered payment type, document number, bank and amounts are checked, the amount is written
' out in words for the company's country, and a transaction is opened. Inside it a new code is
' taken from a serial and checked, client and server clocks are compared, and the header is saved,
' then the grid lines and the joined document codes. After commit, the list filters move to the
' new payment's month and year.
Imports DevComponents.DotNetBar
Imports System.Data.Common

Imports Brirobex.Utils
Imports Brirobex.Model
Imports BrirobexComponents

Partial Public Class Pagamentos_Automaticos_FornecedoresNew
    Inherits Office2007Form

#Region "Methods"
    Private Sub SaveFormData()

        If Not IsNothing(_pagamentoAutoFornCb) Then
            _pagamentoAutoFornCb.Cod_Letra = TxtPagamentoDescricao.Text
            ' The stamp is "user : day/month/year - hour:minute". Only the minutes are
            ' zero-padded, so 9 hours and 7 minutes gives "9:07".
            _pagamentoAutoFornCb.Modificado = Principal.lblUser.Text & " : " & Date.Now.Date.Day.ToString() & "/" & Date.Now.Date.Month.ToString() & "/" & Date.Now.Date.Year.ToString() & " - " & Date.Now.Hour.ToString() & ":" & Date.Now.Minute.ToString.PadLeft(2, "0")

            ' Only the column names in the array are passed to Save. On failure the toolbar is
            ' re-enabled so the user can retry.
            If _pagamentoAutoFornCb.Save(New String() {"Cod_Letra", "Modificado"}) = False Then
                TstPagamentos.Enabled = True
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao atualizar pagamento!")
                MessageBox.Show("Erro ao atualizar pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ATUALIZADO - Pagamento " & _pagamentoAutoFornCb.Codigo & " Gravado!")

            ' Exit Sub keeps the edit path from falling into the new-payment code below.
            ChangeFormMode(FormModeEnum.Master, Nothing)
            Exit Sub
        End If

        ' With nothing assigned to documents and no payment value, there is nothing to record.
        If _pagamentoValorAtribuido = 0.0 And _pagamentoValor = 0.0 Then
            Dim msg As String = "Não tem documentos a descontar nem valor em crédito a usar!"
            MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' A bill-of-exchange payment needs a number, and a LetrasCbTable built from that code must
        ' load through Refresh, otherwise the payment is refused.
        If RadPagamentoTipoLetra.Checked Then
            If TxtPagamentoDocumentoCodigo.Text.Trim.Length = 0 Then
                Dim msg As String = "Tem de introduzir o nº da letra!"
                MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            Else
                Dim oLetrasCb As New LetrasCbTable(_modelContext, Nothing, TxtPagamentoDocumentoCodigo.Text.Trim)
                If oLetrasCb.Refresh = False Then
                    Dim msg As String = "Letra inexistente!"
                    MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            End If
        End If

        ' A cheque payment needs a cheque number; the bank is checked separately below.
        If RadPagamentoTipoCheque.Checked And TxtPagamentoDocumentoCodigo.Text.Trim.Length = 0 Then
            Dim msg As String = "Tem de introduzir o nº de cheque!"
            MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If (RadPagamentoTipoCheque.Checked Or RadPagamentoTipoTransferencia.Checked) And CmbPagamentoDocumentoBanco.SelectedIndex < 1 Then
            Dim msg As String = "Tem de introduzir o banco correspondente!"
            MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' A leftover unassigned amount is later stored in both Credito and NaoReconciliado, so the
        ' user must confirm it.
        If _pagamentoValorNaoAtribuido > 0.0 Then
            Dim msg As String = "Ainda existe saldo por atribuir." & ControlChars.NewLine &
                "Se continuar vai ficar com um crédito em conta-corrente." & ControlChars.NewLine &
                "Deseja continuar?"

            If MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                Exit Sub
            End If
        End If

        ' The toolbar stays disabled while saving. It is re-enabled at the end of a committed
        ' save.
        TstPagamentos.Enabled = False
        ' ValidateControlData checks the document grid before any transaction is opened.
        If ValidateControlData(DgvPagamentoDocumentos, Nothing) = False Then
            Exit Sub
        Else

#Region "CONVERTER VALOR NUMERICO PARA EXTENSO"
            ' The country matches either its name or its two-letter code. Any other value leaves
            ' _pagamentoValorExtenso as it was. ProperCase capitalises every word, and the Replace
            ' turns the connector back to lower case: "cem euros e dez" becomes "Cem Euros E Dez",
            ' then "Cem Euros e Dez".
            Select Case _empresa.Country
                Case "Portugal", "PT"
                    _pagamentoValorExtenso = StrConv(NumeroToEuro.NumberToEuro(_pagamentoValor), VbStrConv.ProperCase, 0).Replace(" E ", " e ")
                Case "Angola", "AO"
                    ' For Angola, a currency symbol of "$" selects the dollar wording; any other
                    ' symbol uses the kwanza wording.
                    If _tipoMoeda.SimbMoeda = "$" Then
                        _pagamentoValorExtenso = StrConv(NumeroToDollarKZ.NumberToDollarKZ(_pagamentoValor), VbStrConv.ProperCase, 0).Replace(" E ", " e ")
                    Else
                        _pagamentoValorExtenso = StrConv(NumeroToKwanza.NumberToKwanza(_pagamentoValor), VbStrConv.ProperCase, 0).Replace(" E ", " e ")
                    End If
                Case "Brasil", "BR"
                    _pagamentoValorExtenso = StrConv(NumeroToReal.NumberToReal(_pagamentoValor), VbStrConv.ProperCase, 0).Replace(" E ", " e ")
            End Select
#End Region

            ' The transaction starts only after every user prompt has passed, so a "No" answer
            ' above never leaves one open.
            If BeginTransaction() = False Then
                Exit Sub
            End If

            If ValidateDatabaseChanges() = False Then
                Exit Sub
            End If

            ' A fresh record replaces the field, and Init prepares it before its code is assigned.
            _pagamentoAutoFornCb = New PagamentoAutoFornCbTable(_modelContext, Nothing, Nothing)
            _pagamentoAutoFornCb.Init()

            Dim _serial As SerialTable = GetSerialForPGF()

            Dim count As Integer = 0
            ' The code comes from the serial returned by GetSerialForPGF. A Nothing result is
            ' treated below as failure to obtain a code.
            _pagamentoAutoFornCb.Codigo = _pagamentoAutoFornCb.GetNextCode2(_serial, True, count)

            If IsNothing(_pagamentoAutoFornCb.Codigo) Then
                RollbackTransaction()
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter código de pagamento!")
                MessageBox.Show("Erro ao obter código de pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' The code goes through three checks in this order: minimum sequence, not already
            ' present, maximum sequence. Any failure rolls back and stops.
            If _pagamentoAutoFornCb.CheckCodeNumberSequenceMin() = False Then
                RollbackTransaction()
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O código definitivo para emissão do documento não passou na validação da sequencia (Min)!")
                MessageBox.Show("Erro: o código definitivo para emissão do documento não passou na validação da sequencia (Min)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            If _pagamentoAutoFornCb.CheckIfCodeExists() = True Then
                RollbackTransaction()
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O código definitivo para emissão do documento já existe!")
                MessageBox.Show("Erro: o código definitivo para emissão do documento já existe!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            If _pagamentoAutoFornCb.CheckCodeNumberSequenceMax() = False Then
                RollbackTransaction()
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O código definitivo para emissão do documento não passou na validação da sequencia (Max)!")
                MessageBox.Show("Erro: o código definitivo para emissão do documento não passou na validação da sequencia (Max)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' The client time is read here and the server time from GetDate, so the two can be
            ' compared.
            Dim dClientPostDate As DateTime = Date.Now

            If IsNothing(dClientPostDate) Then
                RollbackTransaction()
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - não é possível obter data do cliente!")
                MessageBox.Show("Erro ao obter data do cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            Dim dServerPostDate As DateTime = _pagamentoAutoFornCb.GetDate().Value

            If IsNothing(dServerPostDate) Then
                RollbackTransaction()
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - não é possível obter data do servidor!")
                MessageBox.Show("Erro ao obter data do servidor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            Dim dServerLastPostDate As DateTime = _pagamentoAutoFornCb.GetLastDataEmissao().Value

            If IsNothing(dServerLastPostDate) Then
                RollbackTransaction()
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - não é possível obter data do último documento do servidor!")
                MessageBox.Show("Erro ao obter data do último documento do servidor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            Dim diff As TimeSpan = dServerPostDate - dClientPostDate

            ' A gap of more than two minutes either way is refused. A server at 10:03 against a
            ' client at 10:00 gives 3 minutes and fails; 10:01:30 against 10:00 gives 1.5 and
            ' passes.
            If Math.Abs(diff.TotalMinutes) > 2 Then
                RollbackTransaction()
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - a data do servidor e do posto não estão sincronizadas!")
                MessageBox.Show("Erro: a data do servidor e do posto não estão sincronizadas!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' A last issue date after the server's current time is refused. An equal time gives 0
            ' seconds and is accepted.
            diff = dServerLastPostDate - dServerPostDate

            If diff.TotalSeconds > 0 Then
                RollbackTransaction()
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - a data do último documento no servidor é superior à data atual!")
                MessageBox.Show("Erro: a data do último documento no servidor é superior à data atual!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            _pagamentoAutoFornCb.Cod_Fornecedor = _fornecedor.Codigo_Manual
            ' The server time, not the client clock, becomes the issue date and, further down, the
            ' status date.
            _pagamentoAutoFornCb.Data_Emissao = dServerPostDate
            _pagamentoAutoFornCb.Nome_Fornecedor = _fornecedor.Nome
            _pagamentoAutoFornCb.Cheque = RadPagamentoTipoCheque.Checked
            _pagamentoAutoFornCb.Num_Cheque = If(TxtPagamentoDocumentoCodigo.Text.Trim.Length = 0, Nothing, TxtPagamentoDocumentoCodigo.Text.Trim)
            _pagamentoAutoFornCb.DataCheque = DtpPagamentoDocumentoData.Value
            _pagamentoAutoFornCb.Banco = If(CmbPagamentoDocumentoBanco.SelectedIndex < 1, Nothing, CmbPagamentoDocumentoBanco.Text)
            _pagamentoAutoFornCb.Numerario = RadPagamentoTipoNumerario.Checked
            _pagamentoAutoFornCb.Transferencia = RadPagamentoTipoTransferencia.Checked
            _pagamentoAutoFornCb.Num_Conta_Trf = If(TxtPagamentoTransferenciaNib.Text.Trim.Length = 0, Nothing, TxtPagamentoTransferenciaNib.Text.Trim)
            _pagamentoAutoFornCb.Letras = RadPagamentoTipoLetra.Checked
            _pagamentoAutoFornCb.OPrinted = Nothing
            ' The payment value fills both Valor_Pagamento and GrandTotal, and discounts go to
            ' Desconto separately.
            _pagamentoAutoFornCb.Valor_Pagamento = _pagamentoValor
            _pagamentoAutoFornCb.Extenso = _pagamentoValorExtenso
            _pagamentoAutoFornCb.Desconto = _pagamentoDescontos
            _pagamentoAutoFornCb.GrandTotal = _pagamentoValor
            _pagamentoAutoFornCb.Debito = RadPagamentoTipoDebitoConta.Checked
            _pagamentoAutoFornCb.ENCCONTAS = RadPagamentoTipoEncontroContas.Checked
            _pagamentoAutoFornCb.DescPercent = False
            _pagamentoAutoFornCb.Credito = _pagamentoValorNaoAtribuido
            _pagamentoAutoFornCb.Cod_Letra = TxtPagamentoDescricao.Text
            _pagamentoAutoFornCb.CreditoAnterior = _fornecedorCredito
            _pagamentoAutoFornCb.VAtribuido = _pagamentoValorAtribuido
            _pagamentoAutoFornCb.PgPConta = RadPagamentoTipoConta.Checked
            _pagamentoAutoFornCb.ExportCont = False
            ' Documentos starts empty. It is filled by a second Save after the grid lines are
            ' saved, using _documentoCbCodigos.
            _pagamentoAutoFornCb.Documentos = Nothing
            _pagamentoAutoFornCb.Multibanco = RadPagamentoTipoMultibanco.Checked

            _pagamentoAutoFornCb.Criado = Principal.lblUser.Text & " : " & Date.Now.Date.Day.ToString() & "/" & Date.Now.Date.Month.ToString() & "/" & Date.Now.Date.Year.ToString() & " - " & Date.Now.Hour.ToString() & ":" & Date.Now.Minute.ToString.PadLeft(2, "0")
            _pagamentoAutoFornCb.Modificado = Principal.lblUser.Text & " : " & Date.Now.Date.Day.ToString() & "/" & Date.Now.Date.Month.ToString() & "/" & Date.Now.Date.Year.ToString() & " - " & Date.Now.Hour.ToString() & ":" & Date.Now.Minute.ToString.PadLeft(2, "0")

            _pagamentoAutoFornCb.NaoReconciliado = _pagamentoValorNaoAtribuido
            ' The status fields start from fixed codes, with the server date and the current user
            ' as source id.
            _pagamentoAutoFornCb.PaymentStatus = "N"
            _pagamentoAutoFornCb.PaymentStatusDate = dServerPostDate
            _pagamentoAutoFornCb.PaymentStatusReason = Nothing
            _pagamentoAutoFornCb.PaymentStatusSourceID = Principal.lblUser.Text
            _pagamentoAutoFornCb.PaymentStatusSource = "P"

            If _pagamentoAutoFornCb.Save(Nothing) = False Then
                RollbackTransaction()
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao gravar pagamento!")
                MessageBox.Show("Erro ao gravar pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' The commit below runs only when SaveControlData returns True.
            If SaveControlData(DgvPagamentoDocumentos, Nothing) Then

                If _documentoCbCodigos.Trim.Length > 0 Then
                    ' A trailing ", " separator is removed, so "A1, B2, " becomes "A1, B2" before
                    ' it is stored.
                    If _documentoCbCodigos.Substring(_documentoCbCodigos.Length - 2) = ", " Then
                        _documentoCbCodigos = _documentoCbCodigos.Substring(0, _documentoCbCodigos.Length - 2)
                    End If

                    _pagamentoAutoFornCb.Documentos = _documentoCbCodigos

                    If _pagamentoAutoFornCb.Save(New String() {"Documentos"}) = False Then
                        RollbackTransaction()
                        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao gravar pagamento!")
                        MessageBox.Show("Erro ao gravar pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                End If

                ' The success log, the remembered id and the filter reset run only when the commit
                ' succeeds.
                If CommitTransaction() Then
                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - INSERIDO - Pagamento " & _pagamentoAutoFornCb.Codigo & " Gravado!")

                    ' The new record's EntityId is kept in _lastPagamentoAutoFornCbId. The filter
                    ' text is cleared, and the year and month are taken from the saved issue date.
                    _lastPagamentoAutoFornCbId = _pagamentoAutoFornCb.EntityId
                    _pagamentosFilterText = ""
                    _pagamentosFilterAno = Year(_pagamentoAutoFornCb.Data_Emissao.Value)
                    _pagamentosFilterMes = Month(_pagamentoAutoFornCb.Data_Emissao.Value)

                    TxtPagamentosFilter.Text = _pagamentosFilterText
                    ' The month number is used directly as the combo index, so an issue date in
                    ' March selects index 3.
                    CmbPagamentosMesesFilter.SelectedIndex = _pagamentosFilterMes

                    ' Index 0 is set first as the fallback, and is kept when the year is not found
                    ' as a string item (IndexOf returns -1). The empty Catch ignores any exception
                    ' from the lookup.
                    CmbPagamentosAnosFilter.SelectedIndex = 0
                    Try
                        Dim anoIndex As Integer = CmbPagamentosAnosFilter.Items.IndexOf(_pagamentosFilterAno.ToString)
                        If anoIndex >= 0 Then CmbPagamentosAnosFilter.SelectedIndex = anoIndex
                    Catch
                    End Try

                    ' Going back to master mode after the commit leaves the form out of editing,
                    ' and the toolbar is then re-enabled.
                    ChangeFormMode(FormModeEnum.Master, Nothing)
                    TstPagamentos.Enabled = True
                End If
            End If

        End If

    End Sub
#End Region
End Class
