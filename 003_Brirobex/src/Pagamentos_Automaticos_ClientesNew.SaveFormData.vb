' Saves a customer payment from the form, either updating the description of an existing payment
' or issuing a new one inside a database transaction. A new payment first passes form checks and
' an optional rebalancing of credit-note rows in the grid, then gets a serial code, a server issue
' date and an ATCUD, is inserted, has its grid lines saved, optionally posts an adjustment row to
' a down-payment process, fills per-line QR tax totals and stores the QR code before committing.
' The form fields _pagamentoValor, _pagamentoValorAtribuido, _pagamentoValorNaoAtribuido and
' _clienteCredito drive the checks and are copied into the header. Failures after BeginTransaction
' roll back, log and return.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports FastReport
Imports FastReport.Data
Imports FastReport.Export.Pdf
Imports BrirobexComponents
Imports Brirobex.Model.ObjectModel
Imports Microsoft.Reporting.WinForms
Imports QRCoder

Partial Public Class Pagamentos_Automaticos_ClientesNew
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' A non-Nothing _pagamentoAutoCliCb means the form is editing a payment that already exists,
    ''' and only its description and modification stamp are saved. When it is Nothing, a new payment
    ''' is validated, built and written in one transaction. Both paths end by switching the form
    ''' back to Master mode on success.
    ''' </summary>
    Private Sub SaveFormData()

        'Editar Pagamento
        If Not IsNothing(_pagamentoAutoCliCb) Then

            ' The description box is stored in Cod_Letra. The named-column Save below writes only
            ' Cod_Letra and Modificado, with no transaction, so amounts, lines and codes of the
            ' existing payment are never touched here.
            _pagamentoAutoCliCb.Cod_Letra = TxtPagamentoDescricao.Text
            ' The stamp is the user label, " : ", then day/month/year without zero padding, " - ",
            ' then the unpadded hour and the minute padded to two digits. Seven minutes past nine
            ' therefore reads "9:07". New payments below build Criado and Modificado with the same
            ' pattern.
            _pagamentoAutoCliCb.Modificado = My.Forms.Principal.lblUser.Text & " : " &
                                          Date.Now.Date.Day.ToString() & "/" &
                                          Date.Now.Date.Month.ToString() & "/" &
                                          Date.Now.Date.Year.ToString() & " - " &
                                          Date.Now.Hour.ToString() & ":" &
                                          Date.Now.Minute.ToString().PadLeft(2, "0")

            ' On failure the payments toolbar is enabled again, the error is written to the log
            ' and shown, and the form keeps its current mode so the user can retry.
            If _pagamentoAutoCliCb.Save("Cod_Letra", "Modificado") = False Then
                TstPagamentos.Enabled = True

                Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString() & " - " & DateTime.Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao atualizar pagamento!")
                MessageBox.Show("Erro ao atualizar pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

            ' The success log names the payment by its Codigo, the same identifier used in the
            ' insert log of the new-payment path.
            Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString() & " - " & DateTime.Now.ToLongTimeString() & " @ " & Me.Text & " - ATUALIZADO - Pagamento " & _pagamentoAutoCliCb.Codigo & " Gravado!")

            ' Returning right after the mode change keeps the edit path from falling into the
            ' new-payment validation and transaction below.
            ChangeFormMode(FormModeEnum.Master, Nothing)
            Return
        End If

        'Check values
        If _pagamentoValorAtribuido = 0 And _pagamentoValor = 0 Then
            ' This message covers the case where both the assigned total and the payment amount
            ' are zero. A zero assigned total with a non-zero amount passes here and is caught
            ' further down with the advice to use the advance section instead.
            MessageBox.Show("Não tem documentos a descontar nem valor em crédito a usar!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        ' For the Letra payment type the document code must be filled and must match an existing
        ' record: LetrasCbTable is keyed by the trimmed code, and Refresh returning False means
        ' nothing loaded.
        If RadPagamentoTipoLetra.Checked Then
            If TxtPagamentoDocumentoCodigo.Text.Trim().Length = 0 Then
                MessageBox.Show("Tem de introduzir o nº da letra!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            Else
                ' The record is loaded only to prove it exists; it is not used after the check.
                Dim letrasCb As New Model.LetrasCbTable(_modelContext, Nothing, TxtPagamentoDocumentoCodigo.Text.Trim())
                If letrasCb.Refresh() = False Then
                    MessageBox.Show("Letra inexistente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return
                End If
            End If
        End If

        ' A cheque payment must carry its cheque number in the same document code box used for
        ' Letra.
        If RadPagamentoTipoCheque.Checked And TxtPagamentoDocumentoCodigo.Text.Trim().Length = 0 Then
            MessageBox.Show("Tem de introduzir o nº de cheque!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        ' SelectedIndex below 1 treats both no selection (-1) and the first item (0) as no bank.
        ' The same rule decides later whether Banco is stored as Nothing.
        If (RadPagamentoTipoCheque.Checked Or RadPagamentoTipoTransferencia.Checked) And CmbPagamentoDocumentoBanco.SelectedIndex < 1 Then
            MessageBox.Show("Tem de introduzir o banco correspondente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        ' At least some amount must be assigned to documents; pure advances are sent to the other
        ' section rather than saved as a payment here.
        If _pagamentoValorAtribuido = 0 Then
            MessageBox.Show("Não tem qualquer valor atribuído! Caso se trate de um adiantamento, utilize a secção de Adiantamentos.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        ' Only when part of the payment remains unassigned do the credit-note rebalancing and the
        ' credit warnings run. A fully assigned payment goes straight to validation.
        If _pagamentoValorNaoAtribuido > 0 Then

            Dim hasChanged As Boolean = False

            'Recalcular valores a descontar para colocar Nota de Crédito a zero se for superior ao valor das faturas
            Dim valorNcAPagar As Decimal = 0
            Dim valorFActualPagar As Decimal = 0

            ' Rows of either credit-note kind add the absolute value of their Pagamento cell to
            ' valorNcAPagar, while every other row adds its Pagamento as is to valorFActualPagar.
            ' An invoice paying 100 with credit notes at -80 and -50 gives 130 in notes against
            ' 100 in invoices.
            For Each row As DataGridViewRow In DgvPagamentoDocumentos.Rows
                If row.Cells("Tipo_Doc").Value = Model.DocumentoCbTable.TipoDocumento.NotaCreditoCliente Or row.Cells("Tipo_Doc").Value = Model.DocumentoCbTable.TipoDocumento.NotaCreditoAdiantamentoCliente Then
                    valorNcAPagar += Math.Abs(row.Cells("Pagamento").Value)
                Else
                    valorFActualPagar += row.Cells("Pagamento").Value
                End If
            Next row

            ' The rebalancing runs only when notes exceed invoices. Answering No leaves the grid
            ' untouched and saves nothing.
            If valorNcAPagar - valorFActualPagar > 0 Then

                If MessageBox.Show("O valor das Notas de Crédito usadas é superior ao valor das Faturas a pagamento." & vbCrLf & "Se continuar os valores a descontar das Notas de Crédito serão ajustados." & vbCrLf & "Deseja continuar?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                    Return
                End If

                ' Setting hasChanged forces the early return after the loop, so the user reviews
                ' the adjusted grid and saves again, and the next call recomputes both totals from
                ' the new cell values.
                hasChanged = True

                ' The rows are walked in grid order, and valorFActualPagar is the invoice amount
                ' still left to offset. With 100 left, the -80 note fits entirely and leaves 20.
                ' The -50 note does not fit: its Pagamento becomes -20, its VPagar becomes -50 +
                ' 20 = -30, nothing is left, and the unassigned total changes by -30. Any later
                ' note gets Pagamento 0 and VPagar reset to its pending value.
                For Each row As DataGridViewRow In DgvPagamentoDocumentos.Rows
                    If row.Cells("Tipo_Doc").Value = Model.DocumentoCbTable.TipoDocumento.NotaCreditoCliente Or row.Cells("Tipo_Doc").Value = Model.DocumentoCbTable.TipoDocumento.NotaCreditoAdiantamentoCliente Then

                        If valorFActualPagar > 0 Then
                            If valorFActualPagar >= Math.Abs(row.Cells("Pagamento").Value) Then

                                ' A note that fits keeps its cells, and adding its negative
                                ' Pagamento lowers the amount still to offset.
                                valorFActualPagar += row.Cells("Pagamento").Value

                            Else

                                ' VPagar must be computed from the old Pagamento before the next
                                ' line overwrites Pagamento with the remaining invoice amount,
                                ' negated.
                                row.Cells("VPagar").Value = row.Cells("Pagamento").Value + valorFActualPagar
                                row.Cells("Pagamento").Value = -1 * valorFActualPagar

                                valorFActualPagar += row.Cells("Pagamento").Value

                                ' The unassigned total and its text box move with every adjusted
                                ' note; the box shows it with two decimals.
                                _pagamentoValorNaoAtribuido += row.Cells("VPagar").Value
                                TxtPagamentoValorNaoAtribuido.Text = Format(_pagamentoValorNaoAtribuido, "0.00")

                            End If

                        Else
                            ' Once invoices are fully offset, a remaining note is taken out of the
                            ' payment: nothing is paid from it, and its whole pending value goes
                            ' back into VPagar and into the unassigned total.
                            row.Cells("VPagar").Value = row.Cells("VPendente").Value
                            row.Cells("Pagamento").Value = 0

                            _pagamentoValorNaoAtribuido += row.Cells("VPagar").Value
                            TxtPagamentoValorNaoAtribuido.Text = Format(_pagamentoValorNaoAtribuido, "0.00")
                        End If
                    End If
                Next row
            End If

            ' After any adjustment the method stops so nothing is saved with values the user has
            ' not seen.
            If hasChanged Then
                MessageBox.Show("Verifique a nova configuração do pagamento antes de continuar.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If

            ' This warning applies when credit notes are used, an amount stays unassigned, and a
            ' positive amount is paid. It fires when the unassigned amount is larger than the
            ' credit the customer already had.
            If valorNcAPagar > 0 And _pagamentoValorNaoAtribuido > 0 And _pagamentoValor > 0 Then
                'deixar criar crédito e situação anterior
                If _pagamentoValorNaoAtribuido > _clienteCredito Then
                    Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString() & " - " & DateTime.Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Não são permitidas Notas de Crédito num pagamento com valor > 0 e que crie Crédito de Conta-Corrente!")
                    MessageBox.Show("Não são permitidas Notas de Crédito num pagamento com valor > 0 e que crie Crédito de Conta-Corrente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If

            ' The final confirmation turns any remaining unassigned amount into current-account
            ' credit. Answering No aborts before anything is written.
            If _pagamentoValorNaoAtribuido > 0 Then
                If MessageBox.Show("Ainda existe saldo por atribuir." & vbCrLf & "Se continuar vai ficar com um crédito em conta-corrente." & vbCrLf & "Deseja continuar?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                    Return
                End If
            End If
        End If

        ' The toolbar is disabled before the database work. On the new-payment path, this method
        ' turns it back on only after a successful commit.
        TstPagamentos.Enabled = False

        ' ValidateControlData checks the grid rows before any conversion or transaction. When it
        ' returns False, nothing below runs.
        If ValidateControlData(DgvPagamentoDocumentos, Nothing) Then

            'DEPOIS DE VALIDAR OS ELEMENTOS VERIFICA-SE SE É PRECISO CONVERTER O VALOR PARA EUROS
            'SE FOR ESSE O CASO PASSA O VALOR PELO CONVERSOR AUTOMÁTICO
            Select Case _empresa.Country
                ' The payment amount in words depends on the company country. StrConv with
                ' vbProperCase capitalises every word, so the standalone connective is lowered
                ' back by replacing " E " with " e ". For a country not listed,
                ' _pagamentoValorExtenso keeps whatever value it already had.
                Case "Portugal", "PT"
                    _pagamentoValorExtenso = StrConv(NumeroToEuro.NumberToEuro(_pagamentoValor), vbProperCase).Replace(" E ", " e ")
                Case "Angola", "AO"
                    ' For Angola, a currency symbol of "$" selects the dollar wording; any other
                    ' symbol uses the kwanza wording.
                    If _tipoMoeda.SimbMoeda = "$" Then
                        _pagamentoValorExtenso = StrConv(NumeroToDollarKZ.NumberToDollarKZ(_pagamentoValor), vbProperCase).Replace(" E ", " e ")
                    Else
                        _pagamentoValorExtenso = StrConv(NumeroToKwanza.NumberToKwanza(_pagamentoValor), vbProperCase).Replace(" E ", " e ")
                    End If
                Case "Brasil", "BR"
                    _pagamentoValorExtenso = StrConv(NumeroToReal.NumberToReal(_pagamentoValor), vbProperCase).Replace(" E ", " e ")
            End Select

            ' The header, lines, down-payment rows and QR data below are all written inside this
            ' transaction. ValidateDatabaseChanges runs inside it before the header is created.
            If BeginTransaction() Then
                If ValidateDatabaseChanges() Then

                    ' A fresh header object replaces the reference, which was Nothing on this
                    ' path. Init runs before any property is set.
                    _pagamentoAutoCliCb = New Model.PagamentoAutoCliCbTable(_modelContext, Nothing, Nothing)
                    _pagamentoAutoCliCb.Init()

                    'Criar código definitivo
                    Dim serialCb As Model.SerialTable = GetSerialForPGC()
                    ' atcudNumber starts at zero and is handed to GetNextCode2 together with the
                    ' serial. The same serial and number later feed BuildATCUD and the check on
                    ' the ATCUD suffix, so all three must use this serialCb.
                    Dim atcudNumber As Integer = 0

                    ' A Nothing Codigo means no code could be produced from the serial, and the
                    ' transaction is rolled back.
                    _pagamentoAutoCliCb.Codigo = _pagamentoAutoCliCb.GetNextCode2(serialCb, True, atcudNumber)

                    If IsNothing(_pagamentoAutoCliCb.Codigo) Then
                        RollbackTransaction()
                        Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString() & " - " & DateTime.Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao obter código de pagamento!")
                        MessageBox.Show("Erro ao obter código de pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return
                    End If

                    'Novo
                    'Obter novo código definitivo de BO (apenas validação)
                    If Not _pagamentoAutoCliCb.CheckCodeNumberSequenceMin Then
                        ' The new code is checked against the lower bound of the sequence first,
                        ' then for an existing record with that code, then against the upper
                        ' bound. Each failure rolls back, logs and returns before any row is
                        ' written.
                        RollbackTransaction()
                        Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString() & " - " & DateTime.Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O código definitivo para emissão do documento não passou na validação da sequencia (Min)!")
                        MessageBox.Show("Erro: o código definitivo para emissão do documento não passou na validação da sequencia (Min)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return
                    End If

                    If _pagamentoAutoCliCb.CheckIfCodeExists Then
                        RollbackTransaction()
                        Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString() & " - " & DateTime.Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O código definitivo para emissão do documento já existe!")
                        MessageBox.Show("Erro: o código definitivo para emissão do documento já existe!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return
                    End If

                    If Not _pagamentoAutoCliCb.CheckCodeNumberSequenceMax Then
                        RollbackTransaction()
                        Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString() & " - " & DateTime.Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O código definitivo para emissão do documento não passou na validação da sequencia (Max)!")
                        MessageBox.Show("Erro: o código definitivo para emissão do documento não passou na validação da sequencia (Max)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return
                    End If
                    '-------------------------------------------------------------------------------------------------------

                    'New - Gerar data de criação na tabela DocumentosCb para ficar igual à do servidor
                    Dim serverDocDateP As DateTime = DateTime.Now
                    ' serverDocDateP is read from the workstation clock with DateTime.Now and
                    ' serves as the local side of the clock comparison below.
                    If IsNothing(serverDocDateP) Then
                        RollbackTransaction()
                        Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString() & " - " & DateTime.Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - não é possível obter data do cliente!")
                        MessageBox.Show("Erro ao obter data do cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return
                    End If

                    ' GetDate supplies the issue date. A Nothing result falls back to
                    ' DateTime.MinValue, which is the failure sentinel tested on the next line.
                    ' docDateP later becomes Data_Emissao, PaymentStatusDate and the down-payment
                    ' CreatedAt.
                    Dim docDateP As DateTime = If(_pagamentoAutoCliCb.GetDate(), DateTime.MinValue)
                    If docDateP = DateTime.MinValue Then
                        RollbackTransaction()
                        Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString() & " - " & DateTime.Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - não é possível obter data do servidor!")
                        MessageBox.Show("Erro ao obter data do servidor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return
                    End If
                    'New - validar data do servidor para não emitir documentos desactualizados
                    Dim lastDocDate As DateTime = _pagamentoAutoCliCb.GetLastDataEmissao()
                    ' GetLastDataEmissao supplies the latest issue date already stored. The test
                    ' after the clock check compares it with the new issue date.
                    If IsNothing(lastDocDate) Then
                        RollbackTransaction()
                        Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString() & " - " & DateTime.Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - não é possível obter data do último documento do servidor!")
                        MessageBox.Show("Erro ao obter data do último documento do servidor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return
                    End If
                    'New - validação se relógio local não estiver certo
                    Dim timeSpanD As TimeSpan = docDateP - serverDocDateP
                    ' The workstation and the issue-date source may differ by at most two minutes
                    ' in either direction. A workstation three minutes ahead gives an absolute
                    ' difference of 3 and is rejected; ninety seconds or exactly two minutes
                    ' passes.
                    If Math.Abs(timeSpanD.TotalMinutes) > 2 Then
                        RollbackTransaction()
                        Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString() & " - " & DateTime.Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - a data do servidor e do posto não estão sincronizadas!")
                        MessageBox.Show("Erro: a data do servidor e do posto não estão sincronizadas!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return
                    End If
                    ' A stored issue date later than the new one by even one second is rejected,
                    ' while an equal date is allowed. Issue dates therefore never go backwards in
                    ' the sequence.
                    Dim timeSpanLastDoc As TimeSpan = lastDocDate - docDateP
                    If timeSpanLastDoc.TotalSeconds > 0 Then
                        RollbackTransaction()
                        Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString() & " - " & DateTime.Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - a data do último documento no servidor é superior à data atual!")
                        MessageBox.Show("Erro: a data do último documento no servidor é superior à data atual!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return
                    End If

                    ' Customer data comes from _cliente, using Codigo_Manual as the customer code
                    ' and copying the name onto the payment.
                    _pagamentoAutoCliCb.Cod_Cliente = _cliente.Codigo_Manual
                    _pagamentoAutoCliCb.Data_Emissao = docDateP
                    _pagamentoAutoCliCb.Nome_Cliente = _cliente.Nome_Cliente
                    _pagamentoAutoCliCb.Cheque = RadPagamentoTipoCheque.Checked
                    ' Num_Cheque stores the trimmed document code for any payment type, including
                    ' the Letra number, and Nothing when the box is empty. DataCheque is copied
                    ' from the date picker whatever the type.
                    _pagamentoAutoCliCb.Num_Cheque = If(TxtPagamentoDocumentoCodigo.Text.Trim().Length = 0, Nothing, TxtPagamentoDocumentoCodigo.Text.Trim())
                    _pagamentoAutoCliCb.DataCheque = DtpPagamentoDocumentoData.Value
                    'New
                    _pagamentoAutoCliCb.Banco = If(CmbPagamentoDocumentoBanco.SelectedIndex < 1, Nothing, CmbPagamentoDocumentoBanco.Text)
                    _pagamentoAutoCliCb.Numerario = RadPagamentoTipoNumerario.Checked
                    'New
                    _pagamentoAutoCliCb.Transferencia = RadPagamentoTipoTransferencia.Checked
                    ' The transfer account text is trimmed and stored as Nothing when empty,
                    ' whatever payment type is selected.
                    _pagamentoAutoCliCb.Num_Conta_Trf = If(TxtPagamentoTransferenciaNib.Text.Trim().Length = 0, Nothing, TxtPagamentoTransferenciaNib.Text.Trim())
                    _pagamentoAutoCliCb.Letras = RadPagamentoTipoLetra.Checked
                    _pagamentoAutoCliCb.OPrinted = Nothing
                    ' Valor_Pagamento and GrandTotal both receive _pagamentoValor, and Desconto
                    ' takes the discount total kept by the form.
                    _pagamentoAutoCliCb.Valor_Pagamento = _pagamentoValor
                    _pagamentoAutoCliCb.Extenso = _pagamentoValorExtenso
                    _pagamentoAutoCliCb.Desconto = _pagamentoDescontos
                    _pagamentoAutoCliCb.GrandTotal = _pagamentoValor
                    _pagamentoAutoCliCb.Debito = RadPagamentoTipoDebitoConta.Checked

                    _pagamentoAutoCliCb.ENCCONTAS = RadPagamentoTipoEncontroContas.Checked
                    _pagamentoAutoCliCb.DescPercent = False
                    ' Credito and NaoReconciliado both take the unassigned amount; CreditoAnterior
                    ' keeps the customer credit before this payment, and VAtribuido the amount
                    ' assigned to documents.
                    _pagamentoAutoCliCb.Credito = _pagamentoValorNaoAtribuido
                    _pagamentoAutoCliCb.Cod_Letra = TxtPagamentoDescricao.Text
                    _pagamentoAutoCliCb.CreditoAnterior = _clienteCredito
                    _pagamentoAutoCliCb.VAtribuido = _pagamentoValorAtribuido
                    _pagamentoAutoCliCb.PgPConta = RadPagamentoTipoConta.Checked
                    _pagamentoAutoCliCb.ExportCont = False
                    ' Documentos starts as Nothing and is filled only after the grid lines are
                    ' saved, through the one-column update further down.
                    _pagamentoAutoCliCb.Documentos = Nothing
                    _pagamentoAutoCliCb.Multibanco = RadPagamentoTipoMultibanco.Checked

                    ' Criado and Modificado use the workstation clock, not docDateP, in the same
                    ' stamp format as the edit path.
                    _pagamentoAutoCliCb.Criado = My.Forms.Principal.lblUser.Text & " : " &
                                          Date.Now.Date.Day.ToString() & "/" &
                                          Date.Now.Date.Month.ToString() & "/" &
                                          Date.Now.Date.Year.ToString() & " - " &
                                          Date.Now.Hour.ToString() & ":" &
                                          Date.Now.Minute.ToString().PadLeft(2, "0")


                    _pagamentoAutoCliCb.Modificado = My.Forms.Principal.lblUser.Text & " : " &
                                                  Date.Now.Date.Day.ToString() & "/" &
                                                  Date.Now.Date.Month.ToString() & "/" &
                                                  Date.Now.Date.Year.ToString() & " - " &
                                                  Date.Now.Hour.ToString() & ":" &
                                                  Date.Now.Minute.ToString().PadLeft(2, "0")

                    'New - estado de pagamento
                    _pagamentoAutoCliCb.NaoReconciliado = _pagamentoValorNaoAtribuido
                    ' A new payment starts with status "N", not deposited, with the status dated
                    ' docDateP and sourced as "P" under the current user.
                    _pagamentoAutoCliCb.Depositado = False
                    _pagamentoAutoCliCb.PaymentStatus = "N"
                    _pagamentoAutoCliCb.PaymentStatusDate = docDateP
                    _pagamentoAutoCliCb.PaymentStatusReason = Nothing
                    _pagamentoAutoCliCb.PaymentStatusSourceID = My.Forms.Principal.lblUser.Text
                    _pagamentoAutoCliCb.PaymentStatusSource = "P"
                    ' The ATCUD is built from the serial Code and the atcudNumber returned with
                    ' the payment code.
                    _pagamentoAutoCliCb.ATCUD = _pagamentoAutoCliCb.BuildATCUD(serialCb.Code, atcudNumber)

                    'Validar QRCODE de ATCUD
                    If (Date.Now.Year > 2022 And docDateP.Year > 2022) Or Not String.IsNullOrWhiteSpace(_pagamentoAutoCliCb.ATCUD) Then
                        ' These checks run when both the current year and the issue year are past
                        ' the year in the condition, or when BuildATCUD produced non-blank text.
                        ' Before that year a blank ATCUD skips the whole block. After it, a
                        ' Nothing ATCUD aborts.
                        If IsNothing(_pagamentoAutoCliCb.ATCUD) Then
                            RollbackTransaction()
                            MessageBox.Show("A série de documento para emissão do pagamento não contém um código AT!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return
                        End If

                        ' The trimmed ATCUD must be 10 to 46 characters long, both ends inclusive.
                        If _pagamentoAutoCliCb.ATCUD.Trim.Length < 10 Or _pagamentoAutoCliCb.ATCUD.Trim.Length > 46 Then
                            RollbackTransaction()
                            MessageBox.Show("A série de documento para emissão do pagamento não contém um código AT válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return
                        End If

                        ' The first hyphen must have at least eight characters before it. A
                        ' missing hyphen gives IndexOf -1 and fails too.
                        If _pagamentoAutoCliCb.ATCUD.IndexOf("-") < 8 Then
                            RollbackTransaction()
                            MessageBox.Show("A série de documento para emissão do pagamento não contém um código AT válido (-)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return
                        End If

                        ' Exactly one hyphen is allowed, so splitting must yield two parts.
                        Dim arrayT As String() = _pagamentoAutoCliCb.ATCUD.Split("-"c)
                        If arrayT.Length <> 2 Then
                            RollbackTransaction()
                            MessageBox.Show("A série de documento para emissão do pagamento não contém um código AT válido (-2)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return
                        End If

                        Dim itemT As Object = arrayT(1)
                        ' IsNumeric can accept forms that Integer.TryParse rejects, so the suffix
                        ' must also parse as an Integer and equal atcudNumber. A suffix "0012"
                        ' passes when atcudNumber is 12.
                        If Not IsNumeric(itemT) Then
                            RollbackTransaction()
                            MessageBox.Show("A série de documento para emissão do pagamento não contém um código AT válido (não numérico)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return
                        End If

                        Dim numericT As Integer = 0
                        If Integer.TryParse(itemT, numericT) = False Or atcudNumber.Equals(numericT) = False Then
                            RollbackTransaction()
                            MessageBox.Show("A série de documento para emissão do pagamento não contém um código AT válido (atcudNumber)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return
                        End If
                    End If

                    ' The first full Save inserts the header. The grid lines, the Documentos
                    ' update and the down-payment row all rely on the saved header, so this must
                    ' precede SaveControlData.
                    If _pagamentoAutoCliCb.Save() = False Then
                        RollbackTransaction()
                        Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString() & " - " & DateTime.Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao gravar pagamento!")
                        MessageBox.Show("Erro ao gravar pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return
                    End If

                    '============================================================================================================
                    'New 16-04-2018 - bloco de código deslocado para aqui do fim do método, em virtude de os ids de linha serem necessários para relacionar com os impostos de iva
                    '19-02-2018 - Save the Lines here
                    If SaveControlData(DgvPagamentoDocumentos, Nothing) Then

                        ' _documentoCbCodigos is a form field of codes joined by ", ". A trailing
                        ' separator is cut, so "A, B, " becomes "A, B", and then only the
                        ' Documentos column is saved.
                        If _documentoCbCodigos.Trim().Length > 0 Then
                            If _documentoCbCodigos.Substring(_documentoCbCodigos.Length - 2) = ", " Then
                                _documentoCbCodigos = _documentoCbCodigos.Substring(0, _documentoCbCodigos.Length - 2)
                            End If

                            _pagamentoAutoCliCb.Documentos = _documentoCbCodigos
                            If _pagamentoAutoCliCb.Save("Documentos") = False Then
                                RollbackTransaction()
                                Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString() & " - " & DateTime.Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao gravar pagamento!")
                                MessageBox.Show("Erro ao gravar pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Return
                            End If
                        End If

                        'CALCULAR A SOMA POR LINHA ANTES DE ACTUALIZAR VALOR DE PAGAMENTOAUTOCLILNTABLE
                        Dim pagamentoAutoCliLnCollection As Dictionary(Of String, Model.PagamentoAutoCliLnTable) = _pagamentoAutoCliCb.GetLines()
                        ' GetLines reloads the saved payment lines as a dictionary. The same
                        ' collection feeds both the down-payment totals and the QR tax loop, and
                        ' Nothing aborts the payment.
                        If IsNothing(pagamentoAutoCliLnCollection) Then
                            RollbackTransaction()
                            Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString() & " - " & DateTime.Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao obter linhas de pagamento!")
                            MessageBox.Show("Erro ao obter linhas de pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return
                        End If

                        'Actualizar QRCodes 

                        'New - adiantamento
                        If _downPaymentHeaderID > 0 Then
                            ' A positive _downPaymentHeaderID ties this payment to an advance
                            ' process whose header must load. If it does not, the whole payment is
                            ' rolled back.
                            Dim dpHead As New Model.DownPaymentHeaderTable(_modelContext, _downPaymentHeaderID, Nothing)
                            If dpHead.Refresh() = False Then
                                RollbackTransaction()
                                Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString() & " - " & DateTime.Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao obter processo de adiantamento!")
                                MessageBox.Show("Erro ao obter processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Return
                            End If

                            'Calcular valores a partir de totais de linha e do cabeçalho para inserir nova linha de acerto 
                            Dim valorProcessoLiq As Decimal = 0
                            Dim valorProcessoVat As Decimal = 0
                            Dim valorProcessoTot As Decimal = 0

                            'percentagem do pagamento sobre o total
                            For Each pagamentoLn As Model.PagamentoAutoCliLnTable In pagamentoAutoCliLnCollection.Values

                                ' For each payment line, the paid document must load and have an
                                ' EntityId. Its totals split the amount paid into net and VAT.
                                Dim documentoCb1 As Model.DocumentoCbTable = pagamentoLn.GetDocumentoCb()
                                If IsNothing(documentoCb1) Then
                                    RollbackTransaction()
                                    Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString() & " - " & DateTime.Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao obter documento a pagamento!")
                                    MessageBox.Show("Erro ao obter documento a pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Return
                                End If
                                If IsNothing(documentoCb1.EntityId) Then
                                    RollbackTransaction()
                                    Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString() & " - " & DateTime.Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao obter documento a pagamento (não encontrado)!")
                                    MessageBox.Show("Erro ao obter documento a pagamento (não encontrado)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Return
                                End If

                                ' GrandTotal, ValorTotal and ValorIva of the paid document give
                                ' the shares used to split VPago.
                                Dim vTot As Decimal = documentoCb1.GrandTotal
                                Dim vLiq As Decimal = documentoCb1.ValorTotal
                                Dim vIva As Decimal = documentoCb1.ValorIva

                                ' The total adds each line's VPago; VAT and net add VPago scaled
                                ' by the document's VAT and net share. All three are rounded to
                                ' three decimals, away from zero, after every line. Paying 61.5 of
                                ' a document of 123 total, 100 net and 23 VAT adds 61.5 total,
                                ' 11.5 VAT and 50 net.
                                valorProcessoTot = Math.Round(valorProcessoTot + CDec(pagamentoLn.VPago), 3, MidpointRounding.AwayFromZero)

                                ' When the running total is exactly zero, the VAT and net totals
                                ' are reset to zero rather than accumulated.
                                If valorProcessoTot = 0 Then
                                    valorProcessoVat = 0
                                    valorProcessoLiq = 0
                                Else
                                    'New 29-11-2022
                                    valorProcessoVat = Math.Round(valorProcessoVat + CDec(pagamentoLn.VPago) * vIva / vTot, 3, MidpointRounding.AwayFromZero)

                                    valorProcessoLiq = Math.Round(valorProcessoLiq + CDec(pagamentoLn.VPago) * vLiq / vTot, 3, MidpointRounding.AwayFromZero)
                                End If
                                'Se o valor de ajuste for negativo colocar a zero, pois provavelmente devido a arredondamentos ficou essa sobra
                                If valorProcessoVat < 0 Then
                                    valorProcessoVat = 0
                                End If

                                If valorProcessoLiq < 0 Then
                                    valorProcessoLiq = 0
                                End If

                            Next

                            ' The adjustment row is of type "PC". It is linked to the process
                            ' header by ID and Code, and to the new payment by Codigo_Auto and
                            ' Codigo read from the saved header. It is marked issued on the
                            ' payment issue date and carries the three totals from the loop.
                            Dim dpLnAcerto = New Model.DownPaymentBodyTable(_modelContext, Nothing, Nothing)
                            With dpLnAcerto
                                .Init()
                                .HeaderID = dpHead.ID
                                .HeaderCode = dpHead.Code
                                .Type = "PC"
                                .DocumentID = Nothing
                                .PaymentID = _pagamentoAutoCliCb.Codigo_Auto
                                .SourceDocumentID = Nothing
                                .SourceDocumentCode = Nothing
                                .DocumentCode = _pagamentoAutoCliCb.Codigo
                                .TaxAmount = valorProcessoVat
                                .Amount = valorProcessoLiq
                                .Total = valorProcessoTot
                                .IsIssued = True
                                .IssueDate = _pagamentoAutoCliCb.Data_Emissao
                                .Comments = Nothing
                                .Status = "N"
                                .IsActive = True
                                .IsDeleted = False
                                .CreatedAt = docDateP
                                .CreatedBy = My.Forms.Principal.lblUser.Text
                                .UpdatedAt = Nothing
                                .UpdatedBy = Nothing
                                .DeletedAt = Nothing
                                .DeletedBy = Nothing
                            End With

                            ' On failure the transaction is rolled back first, and then the model
                            ' context's last exception is logged alongside the application log
                            ' entry.
                            If dpLnAcerto.Save() = False Then
                                RollbackTransaction()
                                dpLnAcerto.ModelContext.LogException(dpLnAcerto.ModelContext.LastException)
                                Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString() & " - " & DateTime.Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao criar corpo de pagamento (adiantamento)!")
                                MessageBox.Show("Erro ao criar corpo de pagamento (adiantamento)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Return
                            End If

                            'Calcular e actualizar estatísticas
                            With dpHead
                                ' The counts and sums are taken again after the new body row has been
                                ' saved, so they include it. A value of -1 from any of them
                                ' aborts and rolls back the whole payment.
                                .PaymentCount = .GetPaymentCount()
                                .PaymentNCount = .GetPaymentNCount()
                                .PaymentACount = .GetPaymentACount()
                                .PaymentAmount = .GetPaymentAmount()
                                .PaymentTaxAmount = .GetPaymentTaxAmount()
                                .PaymentTotal = .GetPaymentTotal()
                                If .PaymentCount = -1 Or .PaymentNCount = -1 Or .PaymentACount = -1 Or .PaymentAmount = -1 Or .PaymentTaxAmount = -1 Or .PaymentTotal = -1 Then
                                    RollbackTransaction()
                                    Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString() & " - " & DateTime.Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Não é possível calcular estatística de processo de adiantamento!")
                                    MessageBox.Show("Não é possível calcular estatística de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Return
                                End If

                                ' Only the six statistics columns are written back to the process
                                ' header.
                                If .Save("PaymentCount", "PaymentNCount", "PaymentACount", "PaymentAmount", "PaymentTaxAmount", "PaymentTotal") = False Then
                                    RollbackTransaction()
                                    Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString() & " - " & DateTime.Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao atualizar estatística de processo de adiantamento!")
                                    MessageBox.Show("Erro ao atualizar estatística de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Return
                                End If

                            End With

                            ' The payment header is saved again in full, now carrying links to the
                            ' process and to the adjustment row, including the ID assigned when
                            ' that row was saved.
                            _pagamentoAutoCliCb.DownPaymentHeaderID = dpHead.ID
                            _pagamentoAutoCliCb.DownPaymentHeaderCode = dpHead.Code
                            _pagamentoAutoCliCb.DownPaymentBodyID = dpLnAcerto.ID
                            If _pagamentoAutoCliCb.Save() = False Then
                                RollbackTransaction()
                                Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString() & " - " & DateTime.Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao atualizar pagamento com informações de adiantamento!")
                                MessageBox.Show("Erro ao atualizar pagamento com informações de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Return
                            End If
                        End If

                        ' The QR tax totals are filled only when the payment has lines.
                        ' mainTaxCountryRegionList collects tax regions across every line of every
                        ' paid document in this payment.
                        If pagamentoAutoCliLnCollection.Count() > 0 Then
                            'Atualizar linhas, calcular cada linhas<> 0 e inserir as seus códigos
                            'inserir valores de QRCode_I
                            Dim mainTaxCountryRegionList As New List(Of String)
                            For Each pagamentoLn As Model.PagamentoAutoCliLnTable In pagamentoAutoCliLnCollection.Values
                                'I1, I2, I3, I4, I5, I6, I7, I8
                                Dim sum1 As Decimal = 0
                                Dim sum2 As Decimal = 0
                                Dim sum3 As Decimal = 0
                                Dim sum4 As Decimal = 0
                                Dim sum5 As Decimal = 0
                                Dim sum6 As Decimal = 0
                                Dim sum7 As Decimal = 0

                                ' The paid document must load and exist, and its Tipo_Doc must be
                                ' non-blank and belong to the customer or supplier type lists.
                                ' Otherwise the payment is rolled back.
                                Dim documentoCb1 As Model.DocumentoCbTable = pagamentoLn.GetDocumentoCb()
                                If IsNothing(documentoCb1) Then
                                    RollbackTransaction()
                                    'Erro ao obter documento de linha de pagamento.
                                    Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString() & " - " & DateTime.Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao obter documento de linha de pagamento para cálculo de impostos. Pagamento não gravado!")
                                    MessageBox.Show("Erro ao obter documento de linha de pagamento para cálculo de impostos. Pagamento não gravado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Return
                                ElseIf IsNothing(documentoCb1.EntityId) Then
                                    RollbackTransaction()
                                    Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString() & " - " & DateTime.Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao obter documento de linha de pagamento para cálculo de impostos (não encontrado). Pagamento não gravado!")
                                    MessageBox.Show("Erro ao obter documento de linha de pagamento para cálculo de impostos (não encontrado). Pagamento não gravado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Return
                                ElseIf IsNothing(documentoCb1.Tipo_Doc) Then
                                    RollbackTransaction()
                                    Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString() & " - " & DateTime.Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao obter tipo de documento de linha de pagamento para cálculo de impostos (não encontrado). Pagamento não gravado!")
                                    MessageBox.Show("Erro ao obter tipo de documento de linha de pagamento para cálculo de impostos (não encontrado). Pagamento não gravado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Return
                                ElseIf documentoCb1.Tipo_Doc.ToString().Trim.Length = 0 Then
                                    RollbackTransaction()
                                    Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString() & " - " & DateTime.Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao obter tipo de documento de linha de pagamento para cálculo de impostos (não encontrado). Pagamento não gravado!")
                                    MessageBox.Show("Erro ao obter tipo de documento de linha de pagamento para cálculo de impostos (não encontrado). Pagamento não gravado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Return
                                ElseIf Model.DocumentoCbTable.TipoDocumentosCliente.Contains(documentoCb1.Tipo_Doc) = False And Model.DocumentoCbTable.TipoDocumentosFornecedor.Contains(documentoCb1.Tipo_Doc) = False Then
                                    RollbackTransaction()
                                    Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString() & " - " & DateTime.Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao obter tipo de documento de linha de pagamento para cálculo de impostos (não encontrado). Pagamento não gravado!")
                                    MessageBox.Show("Erro ao obter tipo de documento de linha de pagamento para cálculo de impostos (não encontrado). Pagamento não gravado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Return
                                End If
                                Dim documentoLnCollection As Dictionary(Of String, Model.DocumentoLnTable) = documentoCb1.GetLines()
                                If documentoLnCollection.Count() = 0 Then
                                    RollbackTransaction()
                                    Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString() & " - " & DateTime.Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao obter linhas de documento de linha de pagamento para cálculo de impostos (não encontrado). Pagamento não gravado!")
                                    MessageBox.Show("Erro ao obter linhas de documento de linha de pagamento para cálculo de impostos (não encontrado). Pagamento não gravado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Return
                                ElseIf Model.DocumentoCbTable.TipoDocumentosPrecos.Contains(documentoCb1.Tipo_Doc) Then

                                    ' countQrLn stays 1 throughout the loop, so each scaled value
                                    ' enters its sum unchanged.
                                    Dim countQrLn As Integer = 1
                                    For Each docLn In documentoLnCollection.Values
                                        ' A document line with a blank tax region or tax code has
                                        ' both looked up through GetTipoIva3. An error message or
                                        ' a Nothing result aborts. Otherwise only those two
                                        ' columns are written back to the document line, inside
                                        ' this transaction, before the line is summed.
                                        If (If(IsNothing(docLn.TaxCountryRegion), String.Empty, docLn.TaxCountryRegion.Trim()) = String.Empty) Or (If(IsNothing(docLn.TaxCode), String.Empty, docLn.TaxCode.Trim()) = String.Empty) Then
                                            Dim errorMessage1 As String = String.Empty
                                            Dim tipoIva1 = docLn.GetTipoIva3(errorMessage1)

                                            If errorMessage1.Length > 0 Then
                                                RollbackTransaction()
                                                Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString() & " - " & DateTime.Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - " & errorMessage1 & ". Pagamento não gravado!")
                                                MessageBox.Show(errorMessage1, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                                Return
                                            End If
                                            If IsNothing(tipoIva1) Then
                                                RollbackTransaction()
                                                'Erro ao obter Tipo de IVA de linha de documento.
                                                Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString() & " - " & DateTime.Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao obter Tipo de IVA de linha do documento! Pagamento não gravado!")
                                                MessageBox.Show("Erro ao obter Tipo de IVA de linha do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                                Return
                                            End If
                                            'Atualizar Tipo de IVA apenas
                                            docLn.TaxCountryRegion = tipoIva1.TaxCountryRegion
                                            docLn.TaxCode = tipoIva1.Tipo
                                            If Not docLn.Save(New String() {"TaxCountryRegion", "TaxCode"}) Then
                                                RollbackTransaction()
                                                Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString() & " - " & DateTime.Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao obter TaxCountryRegion / TaxCode de IVA de linha do documento!")
                                                MessageBox.Show("Erro ao obter TaxCountryRegion / TaxCode de IVA de linha do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                                Return
                                            End If
                                        End If
                                        'Criar códigos de IVA base e importância de IVA
                                        If Not mainTaxCountryRegionList.Contains(docLn.TaxCountryRegion) Then
                                            ' Each region is recorded once, so the list ends up
                                            ' holding the distinct regions found across the whole
                                            ' payment.
                                            mainTaxCountryRegionList.Add(docLn.TaxCountryRegion)
                                        End If

                                        'TaxCodes need to be Post Value of Line
                                        Select Case docLn.TaxCode
                                            ' "ISE" adds base only to sum1, "RED" adds base and
                                            ' VAT to sum2 and sum3, "INT" to sum4 and sum5, and
                                            ' any other code to sum6 and sum7.
                                            Case "ISE"
                                                ' Each amount is scaled by VPago / Valor_Recibo, the
                                                ' share of the document settled by this line, so
                                                ' Valor_Recibo must be non-zero. A "RED" line of 200
                                                ' base and 12 VAT, paid 50 of a 100 receipt, adds
                                                ' 100 to sum2 and 6 to sum3.
                                                sum1 += countQrLn * (docLn.Preco_Total * pagamentoLn.VPago / pagamentoLn.Valor_Recibo)
                                            Case "RED"
                                                sum2 += countQrLn * (docLn.Preco_Total * pagamentoLn.VPago / pagamentoLn.Valor_Recibo)
                                                sum3 += countQrLn * (docLn.Valor_Iva * pagamentoLn.VPago / pagamentoLn.Valor_Recibo)
                                            Case "INT"
                                                sum4 += countQrLn * (docLn.Preco_Total * pagamentoLn.VPago / pagamentoLn.Valor_Recibo)
                                                sum5 += countQrLn * (docLn.Valor_Iva * pagamentoLn.VPago / pagamentoLn.Valor_Recibo)
                                            Case Else
                                                'OUT
                                                'OUT-RED
                                                'OUT-INT (probably not possible)
                                                sum6 += countQrLn * (docLn.Preco_Total * pagamentoLn.VPago / pagamentoLn.Valor_Recibo)
                                                sum7 += countQrLn * (docLn.Valor_Iva * pagamentoLn.VPago / pagamentoLn.Valor_Recibo)
                                        End Select
                                    Next
                                End If
                                ' I1 takes the first region collected so far across the payment,
                                ' which can be Nothing when no earlier line yielded one. I2 to I8
                                ' are the sums rounded to three decimals, away from zero.
                                pagamentoLn.QRCode_I1 = mainTaxCountryRegionList.FirstOrDefault()
                                pagamentoLn.QRCode_I2 = Math.Round(sum1, 3, MidpointRounding.AwayFromZero)
                                pagamentoLn.QRCode_I3 = Math.Round(sum2, 3, MidpointRounding.AwayFromZero)
                                pagamentoLn.QRCode_I4 = Math.Round(sum3, 3, MidpointRounding.AwayFromZero)
                                pagamentoLn.QRCode_I5 = Math.Round(sum4, 3, MidpointRounding.AwayFromZero)
                                pagamentoLn.QRCode_I6 = Math.Round(sum5, 3, MidpointRounding.AwayFromZero)
                                pagamentoLn.QRCode_I7 = Math.Round(sum6, 3, MidpointRounding.AwayFromZero)
                                pagamentoLn.QRCode_I8 = Math.Round(sum7, 3, MidpointRounding.AwayFromZero)
                                pagamentoLn.QRCode_J1 = Nothing
                                pagamentoLn.QRCode_J2 = Nothing 'resumo IVA (desnecessario)
                                pagamentoLn.QRCode_J3 = Nothing 'resumo IVA (desnecessario)
                                pagamentoLn.QRCode_J4 = Nothing 'resumo IVA (desnecessario)
                                pagamentoLn.QRCode_J5 = Nothing 'resumo IVA (desnecessario)
                                pagamentoLn.QRCode_J6 = Nothing 'resumo IVA (desnecessario)
                                pagamentoLn.QRCode_J7 = Nothing 'resumo IVA (desnecessario)
                                pagamentoLn.QRCode_J8 = Nothing 'resumo IVA (desnecessario)
                                pagamentoLn.QRCode_K1 = Nothing
                                pagamentoLn.QRCode_K2 = Nothing 'resumo IVA (desnecessario)
                                pagamentoLn.QRCode_K3 = Nothing 'resumo IVA (desnecessario)
                                pagamentoLn.QRCode_K4 = Nothing 'resumo IVA (desnecessario)
                                pagamentoLn.QRCode_K5 = Nothing 'resumo IVA (desnecessario)
                                pagamentoLn.QRCode_K6 = Nothing 'resumo IVA (desnecessario)
                                pagamentoLn.QRCode_K7 = Nothing 'resumo IVA (desnecessario)
                                pagamentoLn.QRCode_K8 = Nothing 'resumo IVA (desnecessario)

                                ' This Save lists only the QRCode_I1 to QRCode_I8 columns.
                                If pagamentoLn.Save("QRCode_I1", "QRCode_I2", "QRCode_I3", "QRCode_I4", "QRCode_I5", "QRCode_I6", "QRCode_I7", "QRCode_I8") = False Then
                                    RollbackTransaction()
                                    Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString() & " - " & DateTime.Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao actualizar linha de pagamento (QRCode_I)!. Pagamento não gravado!")
                                    MessageBox.Show("Erro ao actualizar linha de pagamento (QRCode_I. Pagamento não gravado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Return
                                End If
                            Next

                            ' The whole payment must resolve to exactly one tax region. No region
                            ' at all, or more than one, rolls back the payment.
                            If mainTaxCountryRegionList.Count() <> 1 Then
                                RollbackTransaction()
                                Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString() & " - " & DateTime.Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Missing or too many Main Tax Country Region. Pagamento não gravado!")
                                MessageBox.Show("Erro: Missing or too many Main Tax Country Region. Pagamento não gravado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Return
                            End If
                        End If

                        'New - QRCode with QRCoder.dll - BEGIN-----------------------------------------------------
                        Dim fatSimpTable4 As Model.DocumentoCbTable = Nothing

                        ' AtQrCode is built from the payment header, with no document passed in. A
                        ' non-empty ErrorMessage means the QR content could not be produced.
                        Dim qrCode As New AtQrCode(fatSimpTable4, _pagamentoAutoCliCb)
                        If qrCode.ErrorMessage.Length > 0 Then
                            _modelContext.RollbackTransaction()
                            Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString() & " - " & DateTime.Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro na Criação de QRCode: " & qrCode.ErrorMessage & ". Pagamento não gravado!")
                            MessageBox.Show("Erro na Criação de QRCode: " & qrCode.ErrorMessage & ". Pagamento não gravado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return
                        End If

                        ' The QR text and image bytes are stored inside the same transaction, so a
                        ' failure here undoes the header, lines and down-payment rows as well.
                        If qrCode.SaveMessageTextAndBytesToDatabase = False Then
                            _modelContext.RollbackTransaction()
                            Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString() & " - " & DateTime.Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro na Criação de QRCode: " & qrCode.ErrorMessage & ". Pagamento não gravado!")
                            MessageBox.Show("Erro na Criação de QRCode: " & qrCode.ErrorMessage & ". Pagamento não gravado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return
                        End If

                        'New - QRCode with QRCoder.dll -- END--- --------------------------------------------------

                        If CommitTransaction() Then

                            ' Logging, remembering the new id and resetting the list filters
                            ' happen only after the commit succeeds.
                            Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString() & " - " & DateTime.Now.ToLongTimeString() & " @ " & Me.Text & " - INSERIDO - Pagamento " & _pagamentoAutoCliCb.Codigo & " Gravado!")

                            ' _lastPagamentoAutoCliCbId keeps the EntityId of the payment just
                            ' created.
                            _lastPagamentoAutoCliCbId = _pagamentoAutoCliCb.EntityId

                            _pagamentosFilterText = ""
                            ' The list filter is moved to the issue year and month of the new
                            ' payment, with the text filter cleared, so the new payment shows in
                            ' the list.
                            _pagamentosFilterAno = Year(_pagamentoAutoCliCb.Data_Emissao)
                            _pagamentosFilterMes = Month(_pagamentoAutoCliCb.Data_Emissao)
                            TxtPagamentosFilter.Text = _pagamentosFilterText

                            ' The month combo index is set to the month number, from 1 to 12.
                            CmbPagamentosMesesFilter.SelectedIndex = _pagamentosFilterMes
                            ' The year combo first falls back to its first item, then moves to the
                            ' item whose text matches the issue year. If no item matches, IndexOf
                            ' returns -1 and the first item stays selected; any exception while
                            ' selecting is swallowed.
                            CmbPagamentosAnosFilter.SelectedIndex = 0
                            Try                            'set value in combo
                                Dim anoIndex As Integer = CmbPagamentosAnosFilter.Items.IndexOf(_pagamentosFilterAno.ToString())
                                If anoIndex >= 0 Then CmbPagamentosAnosFilter.SelectedIndex = anoIndex
                            Catch
                            End Try

                            ' The form returns to Master mode, and the toolbar disabled before the
                            ' transaction is enabled again.
                            ChangeFormMode(FormModeEnum.Master, Nothing)
                            TstPagamentos.Enabled = True
                        End If
                    End If

                End If
            End If
        End If
    End Sub

End Class
