' Handles the customer or supplier code box of the document form and the start of a new document.
' Typing or picking a code looks up the party in CLIENTES or FORNECEDORES, chosen by the document
' type shown in lblTipoDoc. It fills the name, seller, zone, payment condition and retention. The
' address fields are filled too, unless the document is issued or the same-destination box is
' ticked. The picker button only sets the code text, so it reaches the lookup through the
' TextChanged handler. Adding a new record checks the licence, turns away types that must come
' through document export, adds a row with status "N" and unlocks the form for editing.
Imports BrirobexComponents.Mail
Imports BrirobexComponents
Imports Brirobex.Model

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every change of the code, including an assignment from the picker. Before any lookup
    ''' it clears the NIF-validation flag and hides the down-payment notice, so the notice from the
    ''' previous party is not left showing.
    ''' </summary>
    Private Sub Cod_ClienteTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cod_ClienteTextBox.TextChanged
        _isNifValidationOn = False
        LblDownPaymentProcess.Visible = False
        PicDownPaymentProcess.Visible = False
        ' An empty code wipes the party fields and returns early, which skips the
        ' payment-condition, retention and down-payment steps below.
        If Cod_ClienteTextBox.Text = "" Then
            'Limpa texto
            NomeTextBox.Clear()
            MoradaTextBox.Clear()
            LocalidadeTextBox.Clear()
            Cod_PostalTextBox.Clear()
            CidadeTextBox.Clear()
            NIFTextBox.Clear()
            Mesmo_DestinoCheckBox.Enabled = False
            txtNomeCliente.Clear()
            Exit Sub
        Else
            Select Case lblTipoDoc.Text
                ' These are the customer document types; the party is read from CLIENTES by
                ' CODIGO_MANUAL. Types outside both Case lists skip all lookups but still run the
                ' same-destination and down-payment step after End Select.
                Case "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "19", "28", "33", "34", "45"
                    'Entro aqui caso seja o cliente, 0 nome vai logo para o cliente
                    If Mesmo_DestinoCheckBox.Checked = False Then
                        ' The name is filled only when same-destination is unticked. The tick
                        ' still holds its state from before this change, because it is cleared
                        ' only after the Select.
                        txtNomeCliente.Text = CLIENTESTableAdapter.GetNome(Cod_ClienteTextBox.Text)
                    End If

                    VendedorComboBox.SelectedValue = GetVendedorCliente(Cod_ClienteTextBox.Text)
                    Try
                        ' The zone falls back to "0" when the column is null. Any failure while
                        ' setting the combo is ignored, so a zone missing from the list does not
                        ' stop the rest of the lookup.
                        cboZona.SelectedValue = Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_String("SELECT ISNULL(ZONA_CLIENTE,0) AS ZONA_CLIENTE FROM CLIENTES WHERE CODIGO_MANUAL = '" & Cod_ClienteTextBox.Text.Replace("'", "''") & "'", "", "Erro ao verificar zona do cliente!", "0")
                    Catch
                    End Try

                    Try
                        cboCondPagamento.SelectedValue = Ver_Cond_Pagamento_Cliente(Cod_ClienteTextBox.Text)
                    Catch ex As Exception
                    End Try

                    ' For types 13 and 45, the customer's own condition is kept only if some
                    ' condition with that description has Pago set. CInt is safe here because the
                    ' Case match above only admits numeric strings.
                    If {13, 45}.Contains(CInt(lblTipoDoc.Text)) Then
                        Dim blnHasCredito As Boolean = False
                        ' One context serves both queries below; it is rebuilt only for the final
                        ' fallback.
                        Dim _modelContextCPPagador As New EntityContext(Of CondPagamentoTable)(_modelContext, New CondPagamentoTable(_modelContext, Nothing, Nothing))
                        If Not IsNothing(cboCondPagamento.SelectedValue) Then
                            Dim _condPagFilters As New Dictionary(Of String, Object)
                            _condPagFilters.Add("Descricao", cboCondPagamento.SelectedValue)

                            Dim _condPagOrderBy As New Dictionary(Of String, String)
                            _condPagOrderBy.Add("Descricao", "ASC")

                            Dim _condPagRegs As Dictionary(Of String, CondPagamentoTable) = _modelContextCPPagador.List(_condPagFilters, _condPagOrderBy, Nothing)

                            If Not IsNothing(_condPagRegs) Then
                                For Each _condPagValue In _condPagRegs
                                    If _condPagValue.Value.Pago Then
                                        blnHasCredito = True
                                        Exit For
                                    End If
                                Next
                            End If
                        End If

                        ' The fallback order is: clear the selection, then try "Pronto Pagamento",
                        ' then take the first Pago condition by Descricao ascending. Example: the
                        ' customer's condition has Pago false and no "Pronto Pagamento" row
                        ' exists, so the alphabetically first paid condition is chosen.
                        If Not blnHasCredito Then
                            cboCondPagamento.SelectedValue = String.Empty
                            Dim _condPagFilters As New Dictionary(Of String, Object)
                            _condPagFilters.Add("Descricao", "Pronto Pagamento")

                            Dim _condPagOrderBy As New Dictionary(Of String, String)
                            _condPagOrderBy.Add("Descricao", "ASC")

                            Dim _condPagRegs As Dictionary(Of String, CondPagamentoTable) = _modelContextCPPagador.List(_condPagFilters, _condPagOrderBy, Nothing)

                            If Not IsNothing(_condPagRegs) Then
                                For Each _condPagValue In _condPagRegs
                                    If Not IsNothing(_condPagValue.Value.Descricao) Then
                                        cboCondPagamento.SelectedValue = _condPagValue.Value.Descricao
                                        Exit For
                                    End If
                                Next

                                ' This last fallback runs only when the "Pronto Pagamento" query
                                ' returned a dictionary. If that query returns Nothing, the
                                ' selection stays empty.
                                If IsNothing(cboCondPagamento.SelectedValue) Then
                                    _modelContextCPPagador = New EntityContext(Of CondPagamentoTable)(_modelContext, New CondPagamentoTable(_modelContext, Nothing, Nothing))

                                    _condPagFilters = New Dictionary(Of String, Object)
                                    _condPagFilters.Add("Pago", True)

                                    _condPagOrderBy = New Dictionary(Of String, String)
                                    _condPagOrderBy.Add("Descricao", "ASC")

                                    _condPagRegs = _modelContextCPPagador.List(_condPagFilters, _condPagOrderBy, Nothing)

                                    If Not IsNothing(_condPagRegs) Then
                                        For Each _condPagValue In _condPagRegs
                                            If Not IsNothing(_condPagValue.Value.Descricao) Then
                                                cboCondPagamento.SelectedValue = _condPagValue.Value.Descricao
                                                Exit For
                                            End If
                                        Next
                                    End If
                                End If
                            End If
                        End If
                    End If

                    ' The retention defaults to 0 when the column is null, and is shown as the
                    ' text of the double.
                    Percent_RetencaoTextbox.Text = Executa_Query_Retorna_Scalar_Double("SELECT ISNULL(PERCENT_RETENCAO,0) AS PERCENT_RETENCAO FROM CLIENTES WHERE CODIGO_MANUAL = '" & Cod_ClienteTextBox.Text.Replace("'", "''") & "'", "", "Erro ao verificar percentagem de retenção do cliente!", 0)
                    Desconto_PPCheckBox.Checked = False
                    PercentDescontoPPTextBox.Text = 0
                    ' Copies whatever NomeTextBox holds at this point. When the address load below
                    ' is skipped, this keeps the name already loaded for the document.
                    txtNomeCliente.Text = NomeTextBox.Text

                    ' Issued documents and same-destination ones keep their stored name and
                    ' address; only open documents with the tick off are refreshed.
                    If isDocumentIssued(Codigo_AutoTextBox.Text) OrElse Mesmo_DestinoCheckBox.Checked Then

                    Else
                        ' Each field comes from a separate query with no error message. An unknown
                        ' code gives empty strings, and the country then defaults to "Portugal".
                        NomeTextBox.Text = Executa_Query_Retorna_Scalar_String_No_ErrorMsg("SELECT Nome_Cliente FROM CLIENTES WHERE CODIGO_MANUAL = '" & Cod_ClienteTextBox.Text.Replace("'", "''") & "'", "", "", "")
                        txtNomeCliente.Text = NomeTextBox.Text
                        MoradaTextBox.Text = Executa_Query_Retorna_Scalar_String_No_ErrorMsg("SELECT Morada FROM CLIENTES WHERE CODIGO_MANUAL = '" & Cod_ClienteTextBox.Text.Replace("'", "''") & "'", "", "", "")
                        LocalidadeTextBox.Text = Executa_Query_Retorna_Scalar_String_No_ErrorMsg("SELECT Localidade FROM CLIENTES WHERE CODIGO_MANUAL = '" & Cod_ClienteTextBox.Text.Replace("'", "''") & "'", "", "", "")
                        Cod_PostalTextBox.Text = Executa_Query_Retorna_Scalar_String_No_ErrorMsg("SELECT Cod_Postal FROM CLIENTES WHERE CODIGO_MANUAL = '" & Cod_ClienteTextBox.Text.Replace("'", "''") & "'", "", "", "")
                        CidadeTextBox.Text = Executa_Query_Retorna_Scalar_String_No_ErrorMsg("SELECT Cidade FROM CLIENTES WHERE CODIGO_MANUAL = '" & Cod_ClienteTextBox.Text.Replace("'", "''") & "'", "", "", "")
                        PaisComboBox.Text = Executa_Query_Retorna_Scalar_String_No_ErrorMsg("SELECT Pais FROM CLIENTES WHERE CODIGO_MANUAL = '" & Cod_ClienteTextBox.Text.Replace("'", "''") & "'", "", "", "Portugal")
                        NIFTextBox.Text = Executa_Query_Retorna_Scalar_String_No_ErrorMsg("SELECT NIF FROM CLIENTES WHERE CODIGO_MANUAL = '" & Cod_ClienteTextBox.Text.Replace("'", "''") & "'", "", "", "")
                    End If

                ' These are the supplier document types, read from FORNECEDORES. Unlike the
                ' customer branch, zone and seller are not set here, and payment-condition errors
                ' are shown to the user.
                Case "14", "15", "16", "17", "18", "20", "21", "22", "23", "24", "25"
                    If Mesmo_DestinoCheckBox.Checked = False Then
                        txtNomeCliente.Text = FORNECEDORESTableAdapter.GetNome(Cod_ClienteTextBox.Text)
                    End If

                    Try
                        ' The payment condition is looked up only when a supplier name was found,
                        ' so an unknown code leaves the combo unchanged.
                        If txtNomeCliente.Text.Trim.Length > 0 Then
                            cboCondPagamento.SelectedValue = Ver_Cond_Pagamento_Fornecedor(Cod_ClienteTextBox.Text)
                        End If
                    Catch ex As Exception
                        System.Windows.Forms.MessageBox.Show(ex.Message)
                    End Try

                    Percent_RetencaoTextbox.Text = Executa_Query_Retorna_Scalar_Double("SELECT ISNULL(PERCENT_RETENCAO,0) AS PERCENT_RETENCAO FROM FORNECEDORES WHERE CODIGO_MANUAL = '" & Cod_ClienteTextBox.Text.Replace("'", "''") & "'", "", "Erro ao verificar percentagem de retenção do fornecedor!", 0)
                    Desconto_PPCheckBox.Checked = False
                    PercentDescontoPPTextBox.Text = 0
                    txtNomeCliente.Text = NomeTextBox.Text

                    ' Here only issuance blocks the refresh; the same-destination tick is checked
                    ' inside the Else branch.
                    If isDocumentIssued(Codigo_AutoTextBox.Text) Then

                    Else
                        If Mesmo_DestinoCheckBox.Checked = False Then
                            NomeTextBox.Text = Executa_Query_Retorna_Scalar_String_No_ErrorMsg("SELECT Nome FROM FORNECEDORES WHERE CODIGO_MANUAL = '" & Cod_ClienteTextBox.Text.Replace("'", "''") & "'", "", "", "")
                            txtNomeCliente.Text = NomeTextBox.Text
                            MoradaTextBox.Text = Executa_Query_Retorna_Scalar_String_No_ErrorMsg("SELECT Morada FROM FORNECEDORES WHERE CODIGO_MANUAL = '" & Cod_ClienteTextBox.Text.Replace("'", "''") & "'", "", "", "")
                            LocalidadeTextBox.Text = Executa_Query_Retorna_Scalar_String_No_ErrorMsg("SELECT Localidade FROM FORNECEDORES WHERE CODIGO_MANUAL = '" & Cod_ClienteTextBox.Text.Replace("'", "''") & "'", "", "", "")
                            Cod_PostalTextBox.Text = Executa_Query_Retorna_Scalar_String_No_ErrorMsg("SELECT Cod_Postal FROM FORNECEDORES WHERE CODIGO_MANUAL = '" & Cod_ClienteTextBox.Text.Replace("'", "''") & "'", "", "", "")
                            CidadeTextBox.Text = Executa_Query_Retorna_Scalar_String_No_ErrorMsg("SELECT Cidade FROM FORNECEDORES WHERE CODIGO_MANUAL = '" & Cod_ClienteTextBox.Text.Replace("'", "''") & "'", "", "", "")
                            PaisComboBox.Text = Executa_Query_Retorna_Scalar_String_No_ErrorMsg("SELECT Pais FROM FORNECEDORES WHERE CODIGO_MANUAL = '" & Cod_ClienteTextBox.Text.Replace("'", "''") & "'", "", "", "Portugal")
                            NIFTextBox.Text = Executa_Query_Retorna_Scalar_String_No_ErrorMsg("SELECT NIF FROM FORNECEDORES WHERE CODIGO_MANUAL = '" & Cod_ClienteTextBox.Text.Replace("'", "''") & "'", "", "", "")
                        End If
                    End If
            End Select

            ' This runs after the Select, so the tick read above is the one from before this
            ' change. On an open document the tick is cleared and is enabled only for the code
            ' "0".
            If isDocumentIssued(Codigo_AutoTextBox.Text) Then
                Mesmo_DestinoCheckBox.Enabled = False
            Else
                Mesmo_DestinoCheckBox.Checked = False
                If Cod_ClienteTextBox.Text.Trim <> "0" Then
                    Mesmo_DestinoCheckBox.Enabled = False
                Else
                    Mesmo_DestinoCheckBox.Enabled = True
                End If

                ' The down-payment notice is rebuilt for the new party. The combo's data source is
                ' dropped so that no processes from the earlier party stay selectable.
                AvailableDownPaymentsAlert()
                CmbDownPaymentProcess.DataSource = Nothing
                CmbDownPaymentProcess.Visible = False

            End If
        End If
    End Sub

    ''' <summary>
    ''' The code "0" locks the box once focus leaves it; the picker button enables it again when
    ''' another code is chosen.
    ''' </summary>
    Private Sub Cod_ClienteTextBox_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cod_ClienteTextBox.Validated

        If Cod_ClienteTextBox.Text.Trim = "0" Then
            Cod_ClienteTextBox.Enabled = False
        Else
            Cod_ClienteTextBox.Enabled = True
        End If
    End Sub


    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' The picker receives the document type, and the first cell of its current row holds the
        ' chosen code.
        Dim f As PickCliente = New PickCliente(lblTipoDoc.Text)
        If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If f.CLIENTESDataGridView.CurrentRow.Cells(0).Value.ToString.Trim <> "0" Then
                ' The tick is cleared before the code is written, so the TextChanged handler,
                ' which reads the tick, loads the new party's name and address.
                Mesmo_DestinoCheckBox.Checked = False
                Cod_ClienteTextBox.Enabled = True
            Else
                Cod_ClienteTextBox.Enabled = False
            End If

            ' Setting Text raises TextChanged, which performs the whole lookup.
            Cod_ClienteTextBox.Text = f.CLIENTESDataGridView.CurrentRow.Cells(0).Value.ToString
        End If
    End Sub

    Private Sub BindingNavigatorAddNewItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click
        'Verifica validade da Licença
        If Val(Funcoes_Partilhadas.Verifica_Validade_Licensa) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Novo_Documento()
    End Sub

    ''' <summary>Starts a new document of the form's type (New, once the licence is valid).</summary>
    Private Sub Novo_Documento()
        ' These types are not created here; the user is sent to document export instead. CDbl
        ' throws if lblTipoDoc is not numeric.
        If CDbl(lblTipoDoc.Text) = 10 Or CDbl(lblTipoDoc.Text) = 11 Or CDbl(lblTipoDoc.Text) = 32 Or CDbl(lblTipoDoc.Text) = 17 Or CDbl(lblTipoDoc.Text) = 18 Or CDbl(lblTipoDoc.Text) = 22 Or CDbl(lblTipoDoc.Text) = 16 Or CDbl(lblTipoDoc.Text) = 20 Or CDbl(lblTipoDoc.Text) = 8 Or CDbl(lblTipoDoc.Text) = 7 Or CDbl(lblTipoDoc.Text) = 19 Or CDbl(lblTipoDoc.Text) = 5 Then
            BrirobexComponents.MessageBox.Show("Utilize, por favor, a função de Exportação de Documentos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' bloqueia e desbloqueia botões e tools strip
        BrirobexDataSet.DOCUMENTO_CB.Clear()
        ' The log line records the user, date, time and form caption.
        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Novo Documento")

        ' If the combos cannot be loaded, the form closes rather than open a half-built document.
        Dim success As Boolean = LoadInitialCombos()

        If success = False Then
            Me.Close()
            Exit Sub
        End If

        Cod_ClienteTextBox.Enabled = True

        ' The combos take their text from the current textbox values before AddNew. The budget
        ' state is then forced to "Pendente" and locked.
        PaisComboBox.Text = TextBox3.Text
        cboEstOrcamento.Text = EstOrcamentoTextBox.Text
        cboEstOrcamento.Enabled = False
        cboEstOrcamento.Text = "Pendente"
        cboCondPagamento.Text = Cond_PagamentoTextBox.Text

        cboZona.Text = GetNomeZonaCliente(Zona_ClienteTextBox.Text)
        VendedorComboBox.Text = Get_Nome_Vendedor(VendedorTextBox.Text)
        Application.DoEvents()

        ' The new row starts with InvoiceStatus "N". The DoEvents calls around it let the UI
        ' process pending messages between these steps.
        DOCUMENTO_CBBindingSource.AddNew()
        DOCUMENTO_CBBindingSource.Current("InvoiceStatus") = "N"

        Application.DoEvents()

        Painel_DocCB.Visible = False

        Desbloqueia_Campos()

        NewReg = True
        btnOutroDestino.Enabled = True
        Button2.Enabled = True
        TextBox2.ReadOnly = False

        ' The document type is written after AddNew, when the new row is current.
        Tipo_DocTextBox.Text = lblTipoDoc.Text
        DOCUMENTO_CBBindingNavigatorSaveItem.Enabled = True

        ToolStripButton1.Enabled = True
        ToolStripButton2.Enabled = False
        ToolStripButton3.Enabled = True
        ToolStripButton10.Enabled = False
        ToolStripDropDownButton2.Enabled = False
        BtnSendEmail.Enabled = False

        Cod_ClienteTextBox.Focus()

        ' Desbloqueios - Estes é que são sempre bloqueados
        cboCondPagamento.Enabled = True
        ' The address fields stay read-only and the country stays disabled; the code box handler
        ' fills them from the party record.
        NomeTextBox.ReadOnly = True
        MoradaTextBox.ReadOnly = True
        LocalidadeTextBox.ReadOnly = True
        Cod_PostalTextBox.ReadOnly = True
        CidadeTextBox.ReadOnly = True
        PaisComboBox.Enabled = False
        NIFTextBox.ReadOnly = True

        btnIsencaoIva.Enabled = True

        Data_PedidoDateTimePicker.Value = Date.Now.Date
        Data_EntregaDateTimePicker.Value = Date.Now.Date
        DataEmissaoDateTimePicker.Value = Date.Now.Date
        Data_CargaDateTimePicker.Value = Date.Now.Date

        cboEstOrcamento.Text = "Pendente"

        ' The load time is now plus 10 minutes, as HH:mm. Example: 9:05 is padded to "09:05" and
        ' becomes "09:15"; 23:55 wraps to "00:05".
        Dim hora As String = Date.Now.Hour.ToString
        Dim min As String = Date.Now.Minute.ToString
        If hora.Length = 1 Then hora = "0" & hora
        If min.Length = 1 Then min = "0" & min

        Dim horacomp As String = hora & ":" & min
        Dim d As Date
        d = CDate(horacomp)

        horacomp = d.AddMinutes(10).ToString("HH:mm")
        horacomp = horacomp.Substring(0, 5)

        If horacomp.Length = 4 Then
            horacomp = "0" & horacomp
        End If

        Hora_CargaMaskedTextBox.Text = horacomp


        ' The retention field is editable for every type when the company does retention;
        ' otherwise only for the listed types.
        If Executa_Query_Retorna_Scalar_Boolean("SELECT FAZ_RETENCAO FROM EMPRESA", "", "Erro ao verificar se empresa pode fazer retenção na fonte!", False) = True Then
            Percent_RetencaoTextbox.ReadOnly = False
        Else

            Select Case lblTipoDoc.Text
                Case "14", "16", "17", "18", "20", "22"
                    Percent_RetencaoTextbox.ReadOnly = False
                Case Else
                    Percent_RetencaoTextbox.ReadOnly = True
            End Select

        End If


        'os botoes estao invertidos por alguma razão !
        BindingNavigatorAddNewItem.Enabled = False
        btnDeleteFactura.Enabled = False
        ToolStripDropDownButton1.Enabled = False
        ToolStripButton4.Enabled = False
        ToolStripButton5.Enabled = False


        btnDeleteLinha.Enabled = False

        ' The flag ends up False, and that value is passed with the window handle to
        ' EnableCloseButton.
        m_blnCloseEnabled = True
        m_blnCloseEnabled = Not m_blnCloseEnabled
        EnableCloseButton(Me.Handle.ToInt32, m_blnCloseEnabled)

        ' The tree is emptied, then the series and address-to selections are set for the fresh
        ' document.
        AdvTree1.Nodes.Clear()
        SelectCmbSerialValue()
        SelectCmbAddressTo()
    End Sub


End Class
