' Switches the supplier payment form between its list (Master), supplier and document picking
' (Transition) and payment editing (Detail) layouts, and keeps a payment's running totals correct
' while its amount and per-document lines are edited. ChangeFormMode sets the toolbar and panel
' controls for each mode, then calls LoadFormStruct and LoadFormData, so _formMode must already
' hold the new mode when those run. In Detail, _pagamentoAutoFornCb being Nothing marks a payment
' still being created, which unlocks the type, description and amount. The amount handlers keep
' _pagamentoValor and _pagamentoValorNaoAtribuido in step. CellBeginEdit snapshots a document
' line's old payment and discount, and CellEndEdit clamps the new values and adds only the
' difference to the shared totals.
Imports BrirobexComponents

' Mode switching and payment-detail handlers of the supplier payments form. The form has the
' same layout as Pagamentos_Automaticos_FornecedoresNew; these members follow that form's own
' (ChangeFormMode, LoadFormStruct and the Detail handlers), for the supplier's fields.
Partial Public Class Pagamentos_Automaticos_FornecedoresNew
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' For a saved payment in Detail mode, any selection in the documents grid is cleared as soon
    ''' as it happens, so no row stays highlighted.
    ''' </summary>
    Private Sub DgvPagamentoDocumentos_SelectionChanged(sender As Object, e As EventArgs) Handles DgvPagamentoDocumentos.SelectionChanged

        ' Check DaterGridView Container
        If (_formMode = FormModeEnum.Detail) AndAlso (Not IsNothing(_pagamentoAutoFornCb)) Then

            DgvPagamentoDocumentos.ClearSelection()

        End If

    End Sub


    ''' <summary>
    ''' Each branch sets every toolbar button and every list, detail and transition control it
    ''' manages, so the result does not depend on the mode the form came from. The branch stores
    ''' formMode into _formMode before LoadFormStruct runs, because LoadFormStruct picks the grid
    ''' layout from _formMode.
    ''' </summary>
    Private Sub ChangeFormMode(formMode As FormModeEnum, Optional parameters As Dictionary(Of String, Object) = Nothing)

        ' Parse Form View Mode
        Select Case formMode

            ' Master shows the payment list with its text, month and year filters. Only Create,
            ' Print, Email and Report are visible on the toolbar, and the detail and transition
            ' controls are locked.
            Case FormModeEnum.Master
                _formMode = FormModeEnum.Master

                ' Toolbar Buttons
                BtnToolbarCreate.Visible = True
                BtnToolbarRemove.Visible = False
                BtnToolbarSave.Visible = False
                BtnToolbarCompute.Visible = False
                BtnToolbarCompute.Enabled = False
                BtnToolbarPrint.Visible = True
                BtnToolbarEmail.Visible = True
                BtnToolbarReport.Visible = True
                BtnToolbarCancel.Visible = False

                ' List Panels
                PnlList.Visible = True
                DgvPagamentos.Enabled = True
                LblPagamentosFind.Enabled = True
                TxtPagamentosFilter.Enabled = True
                CmbPagamentosMesesFilter.Enabled = True
                CmbPagamentosAnosFilter.Enabled = True

                ' Detail Panels
                PnlDetail.Visible = False
                TxtPagamentoCodigo.ReadOnly = True
                TxtPagamentoEntidadeCodigo.ReadOnly = True
                TxtPagamentoEntidadeNome.ReadOnly = True
                GrpPagamentoTipo.Enabled = False
                GrpPagamentoDocumento.Enabled = False
                GrpPagamentoTransferencia.Enabled = False
                TxtPagamentoDescricao.ReadOnly = True
                TxtPagamentoValor.ReadOnly = True
                BtnPagamentoValorUnlock.Visible = False
                TxtPagamentoCredito.ReadOnly = True
                TxtPagamentoValorAtribuido.ReadOnly = True
                TxtPagamentoValorNaoAtribuido.ReadOnly = True
                TxtPagamentoDescontos.ReadOnly = True
                DgvPagamentoDocumentos.Enabled = False
                TxtPagamentoCriado.ReadOnly = True
                TxtPagamentoModificado.ReadOnly = True

                ' Trasition Panels
                PnlTransition.Visible = False
                DgvFornecedores.Enabled = False
                LblFornecedoresFind.Enabled = False
                TxtFornecedoresFind.Enabled = False
                DgvFornecedorDocumentos.Enabled = False

                ' Set Focus
                TxtPagamentosFilter.Focus()

            ' Transition shows the supplier grid and that supplier's documents for picking.
            ' Compute is made visible but left disabled here, and Cancel is offered to leave the
            ' mode.
            Case FormModeEnum.Transition
                _formMode = FormModeEnum.Transition

                ' Toolbar Buttons
                BtnToolbarCreate.Visible = False
                BtnToolbarRemove.Visible = False
                BtnToolbarSave.Visible = False
                BtnToolbarCompute.Visible = True
                BtnToolbarCompute.Enabled = False
                BtnToolbarPrint.Visible = False
                BtnToolbarEmail.Visible = False
                BtnToolbarReport.Visible = False
                BtnToolbarCancel.Visible = True

                ' List Panels
                PnlList.Visible = False
                DgvPagamentos.Enabled = False
                LblPagamentosFind.Enabled = False
                TxtPagamentosFilter.Enabled = False
                CmbPagamentosMesesFilter.Enabled = False
                CmbPagamentosAnosFilter.Enabled = False

                ' Detail Panels
                PnlDetail.Visible = False
                TxtPagamentoCodigo.ReadOnly = True
                TxtPagamentoEntidadeCodigo.ReadOnly = True
                TxtPagamentoEntidadeNome.ReadOnly = True
                GrpPagamentoTipo.Enabled = False
                GrpPagamentoDocumento.Enabled = False
                GrpPagamentoTransferencia.Enabled = False
                TxtPagamentoDescricao.ReadOnly = True
                TxtPagamentoValor.ReadOnly = True
                BtnPagamentoValorUnlock.Visible = False
                TxtPagamentoCredito.ReadOnly = True
                TxtPagamentoValorAtribuido.ReadOnly = True
                TxtPagamentoValorNaoAtribuido.ReadOnly = True
                TxtPagamentoDescontos.ReadOnly = True
                DgvPagamentoDocumentos.Enabled = False
                TxtPagamentoCriado.ReadOnly = True
                TxtPagamentoModificado.ReadOnly = True

                ' Trasition Panels
                PnlTransition.Visible = True
                DgvFornecedores.Enabled = True
                LblFornecedoresFind.Enabled = True
                TxtFornecedoresFind.Enabled = True
                DgvFornecedorDocumentos.Enabled = True

                ' Set Focus
                TxtFornecedoresFind.Focus()

            ' In Detail, Remove appears only for a saved payment and Save only for a new one, so a
            ' payment cannot be both saved again and removed from this screen.
            Case FormModeEnum.Detail
                _formMode = FormModeEnum.Detail

                ' Toolbar Buttons
                BtnToolbarCreate.Visible = False
                BtnToolbarRemove.Visible = Not IsNothing(_pagamentoAutoFornCb)
                BtnToolbarSave.Visible = If(IsNothing(_pagamentoAutoFornCb), True, False)
                BtnToolbarCompute.Visible = False
                BtnToolbarCompute.Enabled = False
                BtnToolbarPrint.Visible = False
                BtnToolbarEmail.Visible = False
                BtnToolbarReport.Visible = False
                BtnToolbarCancel.Visible = True

                ' List Panels
                PnlList.Visible = False
                DgvPagamentos.Enabled = False
                LblPagamentosFind.Enabled = False
                TxtPagamentosFilter.Enabled = False
                CmbPagamentosMesesFilter.Enabled = False
                CmbPagamentosAnosFilter.Enabled = False

                ' Detail Panels
                PnlDetail.Visible = True
                TxtPagamentoCodigo.ReadOnly = True
                TxtPagamentoEntidadeCodigo.ReadOnly = True
                TxtPagamentoEntidadeNome.ReadOnly = True
                ' The payment type, the description and (below) the amount are editable only while
                ' _pagamentoAutoFornCb is Nothing, that is, for a payment being created.
                GrpPagamentoTipo.Enabled = If(IsNothing(_pagamentoAutoFornCb), True, False)
                TxtPagamentoDocumentoCodigo.ReadOnly = True
                BtnPagamentoDocumento.Visible = False
                CmbPagamentoDocumentoBanco.Enabled = False
                GrpPagamentoDocumento.Enabled = True
                GrpPagamentoTransferencia.Enabled = False
                TxtPagamentoDescricao.ReadOnly = If(IsNothing(_pagamentoAutoFornCb), False, True)
                BtnPagamentoValorUnlock.Visible = False
                ' A new payment with nothing left unassigned gets an editable amount straight
                ' away. If some value is still unassigned, the amount keeps the read-only state
                ' set by the earlier mode and can only be changed after BtnPagamentoValorUnlock is
                ' clicked.
                If (IsNothing(_pagamentoAutoFornCb)) Then
                    If (_pagamentoValorNaoAtribuido = 0) Then
                        TxtPagamentoValor.ReadOnly = False
                    Else
                        BtnPagamentoValorUnlock.Visible = True
                    End If
                Else
                    TxtPagamentoValor.ReadOnly = True
                End If
                TxtPagamentoCredito.ReadOnly = True
                TxtPagamentoValorAtribuido.ReadOnly = True
                TxtPagamentoValorNaoAtribuido.ReadOnly = True
                TxtPagamentoDescontos.ReadOnly = True
                DgvPagamentoDocumentos.Enabled = True
                TxtPagamentoCriado.ReadOnly = True
                TxtPagamentoModificado.ReadOnly = True

                ' Trasition Panels
                PnlTransition.Visible = False
                DgvFornecedores.Enabled = False
                LblFornecedoresFind.Enabled = False
                TxtFornecedoresFind.Enabled = False
                DgvFornecedorDocumentos.Enabled = False

                ' Set focus
                If (IsNothing(_pagamentoAutoFornCb)) Then
                    ' All of the amount text is selected so that the first keystroke replaces the
                    ' whole value instead of appending to it.
                    TxtPagamentoValor.SelectAll()
                    TxtPagamentoValor.Focus()
                Else
                    TxtPagamentoDescricao.Focus()
                End If

        End Select

        ' Refresh Data
        LoadFormStruct()
        ' Runs after every mode change, including the Detail branch that depends on whether
        ' _pagamentoAutoFornCb is set.
        LoadFormData(False)

    End Sub


    ''' <summary>
    ''' With init set, the filter combos, the grids and the bank combo get their structure once. On
    ''' later calls, only Detail mode reloads the documents grid, choosing its column layout by
    ''' whether the payment is new. Master and Transition do nothing here.
    ''' </summary>
    Private Sub LoadFormStruct(Optional ByVal init As Boolean = False)

        ' Check Init
        If ((init)) Then

            ' Load Controls
            LoadControlStruct(CmbPagamentosMesesFilter, Nothing)
            LoadControlStruct(CmbPagamentosAnosFilter, Nothing)
            LoadControlStruct(DgvPagamentos, Nothing)
            LoadControlStruct(DgvFornecedores, Nothing)
            LoadControlStruct(DgvFornecedorDocumentos, Nothing)
            LoadControlStruct(CmbPagamentoDocumentoBanco, Nothing)

        Else

            ' Parse Form View Mode
            Select Case _formMode

                ' Nothing in _pagamentoAutoFornCb means a payment being created, which gets the
                ' "create" grid layout. A saved payment gets the "detail" layout.
                Case FormModeEnum.Detail

                    ' Check Instance - Pagamento
                    If IsNothing(_pagamentoAutoFornCb) Then

                        ' Load Controls
                        LoadControlStruct(DgvPagamentoDocumentos, New Dictionary(Of String, Object) From {{"type", "create"}})

                    Else

                        ' Load Controls
                        LoadControlStruct(DgvPagamentoDocumentos, New Dictionary(Of String, Object) From {{"type", "detail"}})

                    End If

            End Select

        End If

    End Sub

    ''' <summary>
    ''' Every change first resets the document number, bank, NIB and both groups to a blank, locked
    ''' state. The branch for the sender then enables only the fields that payment type uses.
    ''' Nothing happens outside Detail mode or for a saved payment.
    ''' </summary>
    Private Sub RadPagamentoTipo_CheckedChanged(sender As Object, e As EventArgs) Handles RadPagamentoTipoNumerario.CheckedChanged, RadPagamentoTipoMultibanco.CheckedChanged,
        RadPagamentoTipoTransferencia.CheckedChanged, RadPagamentoTipoLetra.CheckedChanged, RadPagamentoTipoDebitoConta.CheckedChanged, RadPagamentoTipoConta.CheckedChanged,
        RadPagamentoTipoCheque.CheckedChanged, RadPagamentoTipoEncontroContas.CheckedChanged


        If _formMode = FormModeEnum.Detail Then

            ' When _pagamentoAutoFornCb is set, the payment-type controls are left as they are.
            If Not IsNothing(_pagamentoAutoFornCb) Then
                Exit Sub
            End If

            LblPagamentoDocumentoCodigo.Text = "----------"
            TxtPagamentoDocumentoCodigo.Text = ""
            TxtPagamentoDocumentoCodigo.ReadOnly = True
            CmbPagamentoDocumentoBanco.Enabled = False

            ' The combo is reset only when it has items, because setting SelectedIndex to 0 on an
            ' empty list throws.
            If CmbPagamentoDocumentoBanco.Items.Count > 0 Then
                CmbPagamentoDocumentoBanco.SelectedIndex = 0
            End If

            TxtPagamentoTransferenciaNib.Text = ""
            BtnPagamentoDocumento.Visible = False
            GrpPagamentoDocumento.Enabled = False
            GrpPagamentoTransferencia.Enabled = False

            TxtPagamentoDescricao.Focus()

            ' A cheque gets an editable number and a bank, and a transfer or direct debit gets the
            ' bank and the NIB group. A bill of exchange gets the picker button, "conta" and
            ' Multibanco get the bank only, and cash and account netting only enable the document
            ' group. Each choice is logged with the user and the time.
            If sender Is RadPagamentoTipoNumerario Then
                Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - Check: " + RadPagamentoTipoNumerario.Name)
                GrpPagamentoDocumento.Enabled = True
            ElseIf sender Is RadPagamentoTipoCheque Then
                Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - Check: " + RadPagamentoTipoCheque.Name)
                LblPagamentoDocumentoCodigo.Text = "Nº Cheque : "
                TxtPagamentoDocumentoCodigo.ReadOnly = False
                CmbPagamentoDocumentoBanco.Enabled = True
                GrpPagamentoDocumento.Enabled = True
                TxtPagamentoDocumentoCodigo.Focus()
            ElseIf sender Is RadPagamentoTipoTransferencia Then
                Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - Check: " + RadPagamentoTipoTransferencia.Name)
                CmbPagamentoDocumentoBanco.Enabled = True
                GrpPagamentoDocumento.Enabled = True
                GrpPagamentoTransferencia.Enabled = True
                CmbPagamentoDocumentoBanco.Focus()
            ElseIf sender Is RadPagamentoTipoLetra Then
                Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - Check: " + RadPagamentoTipoLetra.Name)
                LblPagamentoDocumentoCodigo.Text = "Nº Letra : "
                BtnPagamentoDocumento.Visible = True
                GrpPagamentoDocumento.Enabled = True
                BtnPagamentoDocumento.Focus()
            ElseIf sender Is RadPagamentoTipoDebitoConta Then
                Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - Check: " + RadPagamentoTipoDebitoConta.Name)
                CmbPagamentoDocumentoBanco.Enabled = True
                GrpPagamentoDocumento.Enabled = True
                GrpPagamentoTransferencia.Enabled = True
                CmbPagamentoDocumentoBanco.Focus()
            ElseIf sender Is RadPagamentoTipoEncontroContas Then
                Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - Check: " + RadPagamentoTipoEncontroContas.Name)
                GrpPagamentoDocumento.Enabled = True
            ElseIf sender Is RadPagamentoTipoConta Then
                Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - Check: " + RadPagamentoTipoConta.Name)
                CmbPagamentoDocumentoBanco.Enabled = True
                GrpPagamentoDocumento.Enabled = True
                CmbPagamentoDocumentoBanco.Focus()
            ElseIf sender Is RadPagamentoTipoMultibanco Then
                Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - Check: " + RadPagamentoTipoMultibanco.Name)
                CmbPagamentoDocumentoBanco.Enabled = True
                GrpPagamentoDocumento.Enabled = True
                CmbPagamentoDocumentoBanco.Focus()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Opens the Letras screen in "Pick" mode, seeded with the current document code, supplier name
    ''' and amount. Nothing is copied back unless that dialog returns OK.
    ''' </summary>
    Private Sub BtnPagamentoDocumento_Click(sender As Object, e As EventArgs) Handles BtnPagamentoDocumento.Click

        Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - Check: " + BtnPagamentoDocumento.Name)

        Dim docseletion As New Letras("Pick", TxtPagamentoDocumentoCodigo.Text, TxtPagamentoEntidadeNome.Text, TxtPagamentoValor.Text)

        If docseletion.ShowDialog() = DialogResult.OK Then
            ' The chosen row's second cell supplies the document number and its fourth cell the
            ' due date, and the bank is copied as text from the dialog's own combo.
            TxtPagamentoDocumentoCodigo.Text = docseletion.LETRAS_CBDataGridView.CurrentRow.Cells(1).Value.ToString
            Dim vencimento As Object = docseletion.LETRAS_CBDataGridView.CurrentRow.Cells(3).Value
            ' A bill with no due date (DBNull) falls back to the current date, so the date picker
            ' always receives a valid value.
            DtpPagamentoDocumentoData.Value = If(IsDBNull(vencimento), Date.Now, CDate(vencimento))
            CmbPagamentoDocumentoBanco.Text = docseletion.BancoComboBox.Text
        End If

        ' Focus moves to the description whether or not a bill was picked.
        TxtPagamentoDescricao.Focus()
    End Sub

    ''' <summary>
    ''' Only digits, comma, dot and control keys get through, and a second decimal separator is
    ''' refused. A typed dot is swallowed and resent as a comma, so the text always uses a comma as
    ''' its separator. For example, "12" then "." gives the sent comma, which passes because "12"
    ''' has no separator yet, and the text becomes "12,".
    ''' </summary>
    Private Sub TxtPagamentoValor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPagamentoValor.KeyPress
        If "0123456789,.".IndexOf(e.KeyChar) = -1 And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If

        If (e.KeyChar = "." Or e.KeyChar = ",") And (TxtPagamentoValor.Text.IndexOf(".") > -1 Or TxtPagamentoValor.Text.IndexOf(",") > -1) Then
            e.Handled = True
        End If

        If e.KeyChar = "." Then
            e.Handled = True
            SendKeys.Send(",")
        End If
    End Sub

    ''' <summary>
    ''' Recomputes _pagamentoValor and the unassigned total on each keystroke. This is skipped until
    ''' _modelContext is set, so filling the form during loading does not touch the totals.
    ''' </summary>
    Private Sub TxtPagamentoValor_TextChanged(sender As Object, e As EventArgs) Handles TxtPagamentoValor.TextChanged

        If Not IsNothing(_modelContext) Then

            Dim pagamentoText = TxtPagamentoValor.Text.Trim.Replace(".", ",")

            ' Atribui o valor do documento numa variavel global _pagamentoValor
            _pagamentoValor = 0
            ' When TxtPagamentoCodigo has text, or the text (pasted, say) is not a number, _pagamentoValor stays 0.
            If TxtPagamentoCodigo.Text.Trim = "" And pagamentoText <> "" And IsNumeric(TxtPagamentoValor.Text) Then
                ' A trailing comma means the user is still typing decimals, so the comma is
                ' dropped and the whole part is used. For example, "12," gives 12 and a lone ","
                ' gives 0.
                If pagamentoText.Substring(pagamentoText.Length - 1, 1) = "," Then

                    _pagamentoValor = If(pagamentoText = ",", 0.0, CDec(TxtPagamentoValor.Text.Trim.Replace(",", "")))

                ElseIf pagamentoText.IndexOf(",") > -1 And pagamentoText.Substring(pagamentoText.IndexOf(",") + 1).Length > 2 Then
                    ' With more than two decimals, the value is truncated (not rounded) to cents
                    ' and written back. For example, "12,345" gives 1234.5 cents, floored to 1234,
                    ' so 12.34. The rewrite raises TextChanged again, and that second pass takes
                    ' the plain branch.
                    _pagamentoValor = CDec(TxtPagamentoValor.Text)

                    _pagamentoValor = CDec(CInt(Math.Floor(_pagamentoValor * 100.0))) / 100.0
                    TxtPagamentoValor.Text = _pagamentoValor

                Else
                    _pagamentoValor = CDec(TxtPagamentoValor.Text)

                End If


            End If

            ' The unassigned total here is supplier credit plus the documents' own unassigned
            ' value plus the payment amount. For example, credit 10, documents 5 and amount 100
            ' give 115.00.
            _pagamentoValorNaoAtribuido = _fornecedorCredito + _documentosValorNaoAtribuido + _pagamentoValor

            TxtPagamentoValorNaoAtribuido.Text = Format(_pagamentoValorNaoAtribuido, "0.00")

        End If

    End Sub

    ''' <summary>
    ''' When an editable amount loses focus, it is rewritten from _pagamentoValor with two decimals
    ''' in the current culture's format. For example, "12," becomes 12 with two zero decimals.
    ''' </summary>
    Private Sub TxtPagamentoValor_Validated(sender As Object, e As EventArgs) Handles TxtPagamentoValor.Validated
        If Not TxtPagamentoValor.ReadOnly Then
            TxtPagamentoValor.Text = Format(_pagamentoValor, "0.00")
        End If
    End Sub

    ''' <summary>
    ''' Makes the locked amount editable until the next mode change or document line edit locks it
    ''' again.
    ''' </summary>
    Private Sub BtnPagamentoValorUnlock_Click(sender As Object, e As EventArgs) Handles BtnPagamentoValorUnlock.Click

        Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - Check: " + BtnPagamentoValorUnlock.Name)

        BtnPagamentoValorUnlock.Visible = False
        TxtPagamentoValor.ReadOnly = False
        TxtPagamentoValor.Focus()

    End Sub

    ''' <summary>
    ''' Save is disabled while a line is being edited and is turned back on only by CellEndEdit. The
    ''' line's payment and discount before the edit are kept in comma form. CellEndEdit uses them to
    ''' detect a no-op and to apply only the change to the totals.
    ''' </summary>
    Private Sub DgvPagamentoDocumentos_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles DgvPagamentoDocumentos.CellBeginEdit
        If _formMode = FormModeEnum.Detail Then

            BtnToolbarSave.Enabled = False

            ' When the payment amount is 0, the discount column is made read-only, in line with
            ' CellEndEdit forcing any discount back to 0 in that case.
            If _pagamentoValor = 0 Then
                DgvPagamentoDocumentos.Columns("VDesconto").ReadOnly = True
            End If

            Try
                _pagamentoLinhaPagamentoIni = CStr(DgvPagamentoDocumentos.CurrentCell.OwningRow.Cells("Pagamento").Value).Trim.Replace(".", ",")
                _pagamentoLinhaVDescontoIni = CStr(DgvPagamentoDocumentos.CurrentCell.OwningRow.Cells("VDesconto").Value).Trim.Replace(".", ",")

                ' The flag records whether the snapshot succeeded. For example, CStr on a DBNull
                ' cell throws, which leaves it False, and CellEndEdit then refuses to apply the
                ' edit.
                _pagamentoLinhaIni = True
            Catch ex As Exception
                _pagamentoLinhaIni = False
            End Try

        End If
    End Sub


    ''' <summary>
    ''' Takes the edited line through several steps: read the totals, parse the edited cell, expand
    ''' a percentage discount, skip if unchanged, validate, clamp against the pending value and the
    ''' unassigned money, write the cells back, and update the payment totals by the difference.
    ''' Every early exit except the unchanged case leaves Save disabled.
    ''' </summary>
    Private Sub DgvPagamentoDocumentos_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DgvPagamentoDocumentos.CellEndEdit
        If _formMode = FormModeEnum.Detail Then

            Dim _cellIdDocumento As Long = 0
            Dim _cellValorTotal As Decimal = 0
            Dim _cellGrandTotal As Decimal = 0
            Dim _cellVPendente As Decimal = 0
            Dim _cellVDesconto As Decimal = 0
            Dim strDesconto As String = "0"
            Dim _cellValorPagamento As Decimal = 0
            Dim _cellVPagar As Decimal = 0

            ' Once any document line is edited, the payment amount is locked and its unlock button
            ' hidden, because the line values are now measured against that amount.
            TxtPagamentoValor.ReadOnly = True
            BtnPagamentoValorUnlock.Visible = False

            If _pagamentoLinhaIni = False Then
                Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - ERRO - Erro ao obter valores iniciais da linha!")
                BrirobexComponents.MessageBox.Show("Erro ao obter valores iniciais da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' The cells are read as text with comma separators and converted implicitly to
            ' Decimal, so a cell that is empty or not numeric lands in the Catch.
            Try
                _cellValorTotal = CStr(DgvPagamentoDocumentos.CurrentCell.OwningRow.Cells("ValorTotal").Value).Trim.Replace(".", ",")
                _cellGrandTotal = CStr(DgvPagamentoDocumentos.CurrentCell.OwningRow.Cells("GrandTotal").Value).Trim.Replace(".", ",")
            Catch ex As Exception
                Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - ERRO - Erro ao obter totais da linha!")
                BrirobexComponents.MessageBox.Show("Erro ao obter totais da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End Try

            ' The raw discount text is kept in strDesconto before the numeric conversion. For
            ' input such as "10%", the conversion throws, the cell is set to 0, but strDesconto
            ' still holds "10%" for the percentage step below.
            If DgvPagamentoDocumentos.CurrentCell.OwningColumn.Name = "VDesconto" Then
                Try
                    strDesconto = CStr(DgvPagamentoDocumentos.CurrentCell.OwningRow.Cells("VDesconto").Value).Trim.Replace(".", ",")
                    _cellVDesconto = CStr(DgvPagamentoDocumentos.CurrentCell.OwningRow.Cells("VDesconto").Value).Trim.Replace(".", ",")
                Catch ex As Exception
                    _cellVDesconto = 0
                    DgvPagamentoDocumentos.CurrentCell.OwningRow.Cells("VDesconto").Value = _cellVDesconto
                End Try

            End If

            ' A payment cell that cannot be read as a number is reset to 0 instead of aborting the
            ' edit.
            If DgvPagamentoDocumentos.CurrentCell.OwningColumn.Name = "Pagamento" Then
                Try
                    _cellValorPagamento = CStr(DgvPagamentoDocumentos.CurrentCell.OwningRow.Cells("Pagamento").Value).Trim.Replace(".", ",")
                Catch ex As Exception
                    _cellValorPagamento = 0
                    DgvPagamentoDocumentos.CurrentCell.OwningRow.Cells("Pagamento").Value = _cellValorPagamento
                End Try
            End If

            Try
                _cellIdDocumento = CType(DgvPagamentoDocumentos.CurrentCell.OwningRow.Cells("Codigo_Auto").Value, Long)
                _cellVPendente = CDec(DgvPagamentoDocumentos.CurrentCell.OwningRow.Cells("VPendente").Value)


                ' strDesconto keeps its default "0" unless the discount column was edited, so only
                ' a discount edit ending in "%" takes this path. The discount is a share of
                ' ValorTotal and is allowed only while GrandTotal still equals VPendente. For
                ' example, ValorTotal 200 at 10% writes 20.00, and a rate outside 0 to 100 becomes
                ' 0.
                If strDesconto.Contains("%") Then

                    ' Se o cliente pagar 100% do documento, o desconto é calculado apenas sobre o valor pendente da documento
                    ' Assume-se que ao deixar 0 não pagar, vai atribuir desconto sobre o valor pendente

                    Dim valorDesconto As Decimal = strDesconto.Trim.Replace("%", "")
                    If _cellGrandTotal <> _cellVPendente Then
                        valorDesconto = 0
                        BrirobexComponents.MessageBox.Show("Não pode aplicar um desconto percentual quando o valor a pagar é diferente do valor do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If

                    If valorDesconto < 0 Or valorDesconto > 100 Then
                        valorDesconto = 0
                    End If

                    DgvPagamentoDocumentos.CurrentCell.OwningRow.Cells("VDesconto").Value = Math.Round((_cellValorTotal * valorDesconto / 100.0), 2, MidpointRounding.AwayFromZero)

                End If

                ' Both values are read again because the percentage step may have just rewritten
                ' the discount cell.
                _cellVDesconto = CStr(DgvPagamentoDocumentos.CurrentCell.OwningRow.Cells("VDesconto").Value).Trim.Replace(".", ",")
                _cellValorPagamento = CStr(DgvPagamentoDocumentos.CurrentCell.OwningRow.Cells("Pagamento").Value).Trim.Replace(".", ",")
            Catch ex As Exception
                Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - ERRO - Erro ao obter valores da linha!")
                BrirobexComponents.MessageBox.Show("Erro ao obter valores da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End Try

            ' If the edit left both values as they were when editing started, Save is re-enabled
            ' and the totals are left untouched.
            If _cellValorPagamento = _pagamentoLinhaPagamentoIni And _cellVDesconto = _pagamentoLinhaVDescontoIni Then

                BtnToolbarSave.Enabled = True

                Exit Sub

            End If

            ' The line's Codigo_Auto, as text, must be a key of _documentoCbPorLiquidarList, which
            ' supplies the pending value used for clamping.
            If Not _documentoCbPorLiquidarList.Keys.Contains(_cellIdDocumento.ToString) Then
                Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - ERRO - Erro ao obter documento da linha!")
                BrirobexComponents.MessageBox.Show("Erro ao obter documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            If Not IsNumeric(_cellVDesconto) Or Not IsNumeric(_cellValorPagamento) Then
                Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - ERRO - Erro ao obter valores numéricos da linha!")
                BrirobexComponents.MessageBox.Show("Erro ao obter valores numéricos da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' The limit comes from the document list entry, not from the grid's VPendente cell. A
            ' pending value of zero or less aborts the edit.
            _cellVPagar = _documentoCbPorLiquidarList(_cellIdDocumento.ToString).VPendente.Value

            If _cellVPagar <= 0 Then
                Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - ERRO - Erro ao obter valor pendente válido!")
                BrirobexComponents.MessageBox.Show("Erro ao obter valor pendente válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' All three values are rounded to cents, with midpoints away from zero, so the
            ' comparisons and subtractions below work on whole cents.
            _cellVDesconto = Math.Round(_cellVDesconto, 2, MidpointRounding.AwayFromZero)
            _cellValorPagamento = Math.Round(_cellValorPagamento, 2, MidpointRounding.AwayFromZero)
            _cellVPagar = Math.Round(_cellVPagar, 2, MidpointRounding.AwayFromZero)

            ' Caso edição do desconto
            If DgvPagamentoDocumentos.CurrentCell.OwningColumn.Name = "VDesconto" Then
                ' Discount edit: with no payment amount the discount is forced to 0, and a
                ' negative discount becomes 0. A discount above the pending value takes all of it
                ' and zeroes the payment. Otherwise the payment shrinks to make room. For example,
                ' pending 100, payment 90 and discount 20 leave the payment at 80.
                If _pagamentoValor = 0 Then
                    _cellVDesconto = 0
                    DgvPagamentoDocumentos.CurrentCell.OwningRow.Cells("VDesconto").Value = _cellVDesconto

                ElseIf _cellVDesconto < 0 Then
                    _cellVDesconto = 0
                ElseIf _cellVDesconto > _cellVPagar Then
                    _cellVDesconto = _cellVPagar
                    _cellValorPagamento = 0
                ElseIf _cellVDesconto > _cellVPagar - _cellValorPagamento Then
                    _cellValorPagamento = _cellVPagar - _cellVDesconto
                End If

            ElseIf DgvPagamentoDocumentos.CurrentCell.OwningColumn.Name = "Pagamento" Then
                ' Payment edit: the payment is kept between 0 and the pending value minus the
                ' discount. For example, pending 100, discount 20 and a typed 90 become 80.
                If _cellValorPagamento < 0 Then
                    _cellValorPagamento = 0
                ElseIf _cellValorPagamento > _cellVPagar - _cellVDesconto Then
                    _cellValorPagamento = _cellVPagar - _cellVDesconto

                End If
            End If

            ' The line may take no more than the money still unassigned plus what it already held,
            ' since that earlier amount is already counted as assigned. For example, unassigned 30
            ' and an earlier 50 cap the payment at 80.
            If _cellValorPagamento > _pagamentoValorNaoAtribuido + _pagamentoLinhaPagamentoIni Then
                _cellValorPagamento = _pagamentoValorNaoAtribuido + _pagamentoLinhaPagamentoIni
            End If

            ' VPagar becomes what is still owed after this payment and discount. For example, 100
            ' - (80 + 20) = 0.
            _cellVPagar = _cellVPagar - (_cellValorPagamento + _cellVDesconto)

            Try
                DgvPagamentoDocumentos.CurrentCell.OwningRow.Cells("VDesconto").Value = _cellVDesconto
                DgvPagamentoDocumentos.CurrentCell.OwningRow.Cells("Pagamento").Value = _cellValorPagamento
                DgvPagamentoDocumentos.CurrentCell.OwningRow.Cells("VPagar").Value = _cellVPagar

            Catch ex As Exception
                Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - ERRO - Erro ao atribuir valores na linha!")
                BrirobexComponents.MessageBox.Show("Erro ao atribuir valores na linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End Try


            ' Pagamentos
            _pagamentoDescontos += _cellVDesconto - _pagamentoLinhaVDescontoIni
            ' Only the change from the snapshot is added, so editing the same line several times
            ' does not count it twice. For example, a payment going from 50 to 80 adds 30 to the
            ' assigned total.
            _pagamentoValorAtribuido += _cellValorPagamento - _pagamentoLinhaPagamentoIni

            ' The unassigned total is the available money (credit plus the documents' unassigned
            ' value plus the amount) minus everything assigned to lines. For example, 115
            ' available and 80 assigned leave 35.
            _pagamentoValorNaoAtribuido = (_fornecedorCredito + _documentosValorNaoAtribuido + _pagamentoValor) - _pagamentoValorAtribuido


            TxtPagamentoDescontos.Text = Format(_pagamentoDescontos, "0.00")
            TxtPagamentoValorAtribuido.Text = Format(_pagamentoValorAtribuido, "0.00")
            TxtPagamentoValorNaoAtribuido.Text = Format(_pagamentoValorNaoAtribuido, "0.00")

            BtnToolbarSave.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Each formatting event scans every row and colours positive discounts dark goldenrod. Cells
    ''' that cannot be read as Decimal are skipped silently.
    ''' </summary>
    Private Sub DgvPagamentoDocumentos_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DgvPagamentoDocumentos.CellFormatting
        If _formMode = FormModeEnum.Detail Then
            For Each row As DataGridViewRow In DgvPagamentoDocumentos.Rows

                Try
                    If CType(row.Cells("VDesconto").Value, Decimal) > 0 Then
                        row.Cells("VDesconto").Style.ForeColor = Color.DarkGoldenrod
                    End If
                Catch

                End Try
            Next


        End If
    End Sub

    ''' <summary>
    ''' In Detail mode, keys reaching the grid go through the same digit and separator filter as the
    ''' amount box, with a dot resent as a comma. Enter calls EndEdit, which commits the cell and so
    ''' raises CellEndEdit.
    ''' </summary>
    Private Sub DgvPagamentoDocumentos_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DgvPagamentoDocumentos.KeyPress
        If _formMode = FormModeEnum.Detail Then

            If "0123456789,.".IndexOf(e.KeyChar) = -1 And Not Char.IsControl(e.KeyChar) Then
                e.Handled = True
            End If

            If e.KeyChar = "." Then
                e.Handled = True
                SendKeys.Send(",")
            End If

            If e.KeyChar = Chr(13) Then
                DgvPagamentoDocumentos.EndEdit()
            End If

        End If
    End Sub

End Class
