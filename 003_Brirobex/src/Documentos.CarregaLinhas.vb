' Loads a document's header and lines into the form's dataset and sets which header and line
' controls the user may change. Carrega_Linhas first calls Delete_Linhas_Cod_Zero, then refills
' the calculation modes, the document's lines, the orders and the seller profiles, and stores the
' grid's current row in Nrow. After that it either locks every control, when isDocumentIssued
' returns True for the code, or unlocks the form for editing. Desbloqueia_Campos repeats most of
' the unlock path. The grid click handlers keep Nrow in step with the selected row, and a
' single-row click checks the document's notification email.
Imports System.IO.Ports
Imports QRCoder
Imports System.Drawing.Imaging


Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Finds the header by both the given code and the type shown in lblTipoDoc, so the label must
    ''' already hold the right type before this is called.
    ''' </summary>
    Public Sub Carrega_Cabecalho(ByVal CodigoDoc As String)
        Me.DOCUMENTO_CBTableAdapter.PesquisaCodDoc(Me.BrirobexDataSet.DOCUMENTO_CB, CodigoDoc, Me.lblTipoDoc.Text)
    End Sub

    ''' <summary>
    ''' ToolStripDropDownButton2 and BtnSendEmail are disabled first and are not re-enabled anywhere
    ''' below, on either the locked or the editable path.
    ''' </summary>
    Public Sub Carrega_Linhas(ByVal CodigoAuto As String)
        Me.ToolStripDropDownButton2.Enabled = False
        Me.BtnSendEmail.Enabled = False
        ' Runs before the DOCUMENTO_LN fill below, so the lines loaded next reflect whatever it
        ' changed.
        Delete_Linhas_Cod_Zero()
        Me.MODO_CALCULOTableAdapter.Fill(Me.BrirobexDataSet.MODO_CALCULO) 'DADOS PARA O CÁLCULO DO NR LINHAS
        ' Lines are fetched by CodigoAuto, the same key that isDocumentIssued checks below.
        Me.DOCUMENTO_LNTableAdapter.FillLinhasDoc(Me.BrirobexDataSet.DOCUMENTO_LN, CodigoAuto)
        Me.DOCUMENTO_BTableAdapter.Fill(Me.BrirobexDataSet.DOCUMENTO_B) 'Carrega os PEDIDOS        
        Me.PERFIL_VD_DOCUMENTOTableAdapter.Fill(Me.BrirobexDataSet.PERFIL_VD_DOCUMENTO)

        ' Guard so the row index is only read when the grid has rows; Nrow keeps its old value
        ' otherwise.
        If DOCUMENTO_CBDataGridView.RowCount > 0 Then
            Me.Nrow = DOCUMENTO_CBDataGridView.CurrentRow.Index
        End If

        'SE O DOCUMENTO JÁ ESTIVER EMITIDO VAI BLOQUEASR TODOS OS CAMPOS DO CABEÇALHO
        If (isDocumentIssued(CodigoAuto)) Then

            ' Issued branch: header, address and line controls become read-only or disabled, and
            ' saving and adding are turned off, while ToolStripDropDownButton1 and
            ' ToolStripButton3 stay enabled. EditDoc is not set here, and the Exit Sub at the end
            ' skips all of the unlock code below.
            Me.NomeTextBox.ReadOnly = True
            Me.MoradaTextBox.ReadOnly = True
            Me.LocalidadeTextBox.ReadOnly = True
            Me.Cod_PostalTextBox.ReadOnly = True
            Me.CidadeTextBox.ReadOnly = True
            Me.PaisComboBox.Enabled = False
            Me.NIFTextBox.ReadOnly = True
            Me.cboEstOrcamento.Enabled = False

            Me.btnCodExterno.Enabled = False
            Me.btnGroupedExternalCode.Enabled = False
            ' Both branches hide this panel and move focus to the code box.
            Me.Painel_DocCB.Visible = False
            Me.Codigo_AutoTextBox1.Focus()
            Me.DOCUMENTO_CBBindingNavigatorSaveItem.Enabled = False
            Me.BindingNavigatorAddNewItem.Enabled = False
            Me.btnDeleteFactura.Enabled = False
            Me.ToolStripDropDownButton1.Enabled = True
            Me.ToolStripButton3.Enabled = True
            Me.ToolStripButton2.Enabled = False
            Me.ToolStripButton1.Enabled = False
            Me.Button6.Enabled = False
            Me.Button7.Enabled = False
            Me.Button9.Enabled = False

            Me.Cod_ClienteTextBox.ReadOnly = True
            Me.RequisicaoTextBox.ReadOnly = True
            Me.ObservacoesTextBox.ReadOnly = True
            Me.Data_PedidoDateTimePicker.Enabled = False
            Me.Data_EntregaDateTimePicker.Enabled = False
            Me.Data_CargaDateTimePicker.Enabled = False
            Me.CstTranspTextBox.ReadOnly = True
            Me.PercentDescontoGlobalTextBox.ReadOnly = True
            Me.PercentDescontoPPTextBox.ReadOnly = True
            Me.Desconto_PPCheckBox.Enabled = False
            Me.DescontosGlobaisCheckBox.Enabled = False
            Me.Mesmo_DestinoCheckBox.Enabled = False
            Me.OPrintedCheckBox.Enabled = False
            Me.EmitirCheckBox.Enabled = False
            Me.BtnDocumentClose.Visible = False
            Me.BtnDocumentClose.Visible = False

            Me.ViaturaTextBox.Enabled = False
            Me.Local_CargaTextBox.ReadOnly = True
            Me.Local_DescargaTextBox.ReadOnly = True
            Me.Hora_CargaMaskedTextBox.ReadOnly = True

            Me.btnNovo.Enabled = False
            Me.BindingNavigatorAddNewItem2.Enabled = False
            Me.ToolStripButton4.Enabled = False
            Me.ToolStripButton8.Enabled = False
            Me.ToolStripButton9.Enabled = False
            Me.BtnGroupedProducts.Enabled = False
            Me.btnDeleteLinha.Enabled = False
            Me.Cod_ObraTextBox.ReadOnly = True
            Me.VendedorComboBox.Enabled = False
            Me.BindingNavigator2.Enabled = False
            Me.RIsencaoComboBox.Enabled = False
            Me.BtnRIsencaoUnlock.Enabled = False
            Me.TipoDespesaComboBox.Enabled = False
            Me.CodDocForTextBox.ReadOnly = True
            Me.DataDocForDateTimePicker.Enabled = False
            Exit Sub

        End If

        ' On the editable path the address fields follow Mesmo_DestinoCheckBox: checked makes them
        ' editable, unchecked makes them read-only.
        If Me.Mesmo_DestinoCheckBox.Checked = True Then
            Me.NomeTextBox.ReadOnly = False
            Me.MoradaTextBox.ReadOnly = False
            Me.LocalidadeTextBox.ReadOnly = False
            Me.Cod_PostalTextBox.ReadOnly = False
            Me.CidadeTextBox.ReadOnly = False
            Me.PaisComboBox.Enabled = True
            Me.NIFTextBox.ReadOnly = False
        Else
            Me.NomeTextBox.ReadOnly = True
            Me.MoradaTextBox.ReadOnly = True
            Me.LocalidadeTextBox.ReadOnly = True
            Me.Cod_PostalTextBox.ReadOnly = True
            Me.CidadeTextBox.ReadOnly = True
            Me.PaisComboBox.Enabled = False
            Me.NIFTextBox.ReadOnly = True
        End If

        Me.btnCodExterno.Enabled = True
        Me.btnGroupedExternalCode.Enabled = True
        ' When NewReg is True this combo is left in whatever state it had before, which may be the
        ' disabled state from an earlier issued document.
        If Me.NewReg = False Then
            Me.cboEstOrcamento.Enabled = True
        End If

        Me.EtiquetasToolStripMenuItem.Enabled = True

        ' EditDoc is set to True only on the editable path, never for an issued document.
        Me.EditDoc = True
        Me.Painel_DocCB.Visible = False
        Me.Codigo_AutoTextBox1.Focus()
        Me.DOCUMENTO_CBBindingNavigatorSaveItem.Enabled = True
        Me.BindingNavigatorAddNewItem.Enabled = False
        Me.btnDeleteFactura.Enabled = False
        Me.ToolStripDropDownButton1.Enabled = True
        Me.ToolStripButton3.Enabled = True
        Me.ToolStripButton2.Enabled = False
        Me.ToolStripButton1.Enabled = True
        Me.Button6.Enabled = True
        Me.Button7.Enabled = True
        Me.Button9.Enabled = True

        Me.Cod_ClienteTextBox.ReadOnly = False
        Me.RequisicaoTextBox.ReadOnly = False
        Me.ObservacoesTextBox.ReadOnly = False
        Me.Data_PedidoDateTimePicker.Enabled = True
        Me.Data_EntregaDateTimePicker.Enabled = True
        Me.Data_CargaDateTimePicker.Enabled = True
        Me.CstTranspTextBox.ReadOnly = False
        Me.PercentDescontoGlobalTextBox.ReadOnly = False
        Me.PercentDescontoPPTextBox.ReadOnly = False
        Me.Desconto_PPCheckBox.Enabled = True
        Me.DescontosGlobaisCheckBox.Enabled = True
        ' The code is trimmed before the comparison, so " 0 " enables the checkbox, while "00" or
        ' an empty code disables it.
        If Me.Cod_ClienteTextBox.Text.Trim = "0" Then ' CLIENTE MULTI-ENTREGAS - PERMITIR CAMPOS' DE MORADA '
            Me.Mesmo_DestinoCheckBox.Enabled = True
        Else ' NÃO, BLOQUEAR CAMPOS DA MORADA '
            Me.Mesmo_DestinoCheckBox.Enabled = False
        End If

        Me.OPrintedCheckBox.Enabled = True
        ' The label text is compared with integers, so Visual Basic converts it to a number, and a
        ' non-numeric text raises an exception. Or evaluates all four tests. Example: "4" disables
        ' EmitirCheckBox and shows BtnDocumentClose, while "7" enables the checkbox and hides the
        ' button.
        If Me.lblTipoDoc.Text = 3 Or Me.lblTipoDoc.Text = 4 Or Me.lblTipoDoc.Text = 5 Or Me.lblTipoDoc.Text = 6 Then
            'ORÇAMENTOS ESCONDE OS CHECKBOXES
            Me.EmitirCheckBox.Enabled = False
            Me.BtnDocumentClose.Visible = True
        Else
            Me.EmitirCheckBox.Enabled = True
            Me.BtnDocumentClose.Visible = False
        End If
        Me.ViaturaTextBox.Enabled = True
        Me.Local_CargaTextBox.ReadOnly = False
        Me.Local_DescargaTextBox.ReadOnly = False
        Me.Hora_CargaMaskedTextBox.ReadOnly = False

        Me.btnNovo.Enabled = True
        Me.BindingNavigatorAddNewItem2.Enabled = True
        Me.ToolStripButton4.Enabled = True
        Me.ToolStripButton8.Enabled = True
        Me.ToolStripButton9.Enabled = True
        Me.BtnGroupedProducts.Enabled = True
        Me.btnDeleteLinha.Enabled = True
        Me.Cod_ObraTextBox.ReadOnly = False
        Me.VendedorComboBox.Enabled = True
        Me.BindingNavigator2.Enabled = True
        ' These two stay disabled even on the editable path; nothing in this method enables them.
        Me.RIsencaoComboBox.Enabled = False
        Me.BtnRIsencaoUnlock.Enabled = False
        Me.TipoDespesaComboBox.Enabled = True
        Me.CodDocForTextBox.ReadOnly = False
        Me.DataDocForDateTimePicker.Enabled = True
    End Sub

    ''' <summary>
    ''' Applies the same unlock as the editable path of Carrega_Linhas, except that the address
    ''' fields become editable whatever Mesmo_DestinoCheckBox says. cboEstOrcamento, btnCodExterno,
    ''' btnGroupedExternalCode, RIsencaoComboBox and BtnRIsencaoUnlock are left as they were.
    ''' </summary>
    Private Sub Desbloqueia_Campos()

        Me.EtiquetasToolStripMenuItem.Enabled = True

        Me.EditDoc = True
        Me.Painel_DocCB.Visible = False
        Me.Codigo_AutoTextBox1.Focus()
        Me.DOCUMENTO_CBBindingNavigatorSaveItem.Enabled = True
        Me.BindingNavigatorAddNewItem.Enabled = False
        Me.btnDeleteFactura.Enabled = False
        Me.ToolStripDropDownButton1.Enabled = True
        Me.ToolStripButton3.Enabled = True
        Me.ToolStripButton2.Enabled = False
        Me.ToolStripButton1.Enabled = True
        Me.Button6.Enabled = True
        Me.Button7.Enabled = True
        Me.Button9.Enabled = True

        Me.Cod_ClienteTextBox.ReadOnly = False
        Me.RequisicaoTextBox.ReadOnly = False
        Me.ObservacoesTextBox.ReadOnly = False
        Me.Data_PedidoDateTimePicker.Enabled = True
        Me.Data_EntregaDateTimePicker.Enabled = True
        Me.Data_CargaDateTimePicker.Enabled = True
        Me.CstTranspTextBox.ReadOnly = False
        Me.PercentDescontoGlobalTextBox.ReadOnly = False
        Me.PercentDescontoPPTextBox.ReadOnly = False
        Me.Desconto_PPCheckBox.Enabled = True
        Me.DescontosGlobaisCheckBox.Enabled = True
        ' Same rule as in Carrega_Linhas: only a trimmed client code of "0" lets the user toggle
        ' Mesmo_DestinoCheckBox.
        If Me.Cod_ClienteTextBox.Text.Trim = "0" Then ' CLIENTE MULTI-ENTREGAS - PERMITIR CAMPOS' DE MORADA '
            Me.Mesmo_DestinoCheckBox.Enabled = True
        Else ' NÃO, BLOQUEAR CAMPOS DA MORADA '
            Me.Mesmo_DestinoCheckBox.Enabled = False
        End If

        Me.OPrintedCheckBox.Enabled = True
        ' Same type test as in Carrega_Linhas, so types 3 to 6 show BtnDocumentClose and disable
        ' EmitirCheckBox.
        If Me.lblTipoDoc.Text = 3 Or Me.lblTipoDoc.Text = 4 Or Me.lblTipoDoc.Text = 5 Or Me.lblTipoDoc.Text = 6 Then
            'ORÇAMENTOS ESCONDE OS CHECKBOXES
            Me.EmitirCheckBox.Enabled = False
            Me.BtnDocumentClose.Visible = True
        Else
            Me.EmitirCheckBox.Enabled = True
            Me.BtnDocumentClose.Visible = False
        End If
        Me.ViaturaTextBox.Enabled = True
        Me.Local_CargaTextBox.ReadOnly = False
        Me.Local_DescargaTextBox.ReadOnly = False
        Me.Hora_CargaMaskedTextBox.ReadOnly = False

        'DESBLOQUEANDO CAMPOS DA MORADA
        Me.NomeTextBox.ReadOnly = False
        ' The address fields are unlocked here without checking Mesmo_DestinoCheckBox.
        Me.MoradaTextBox.ReadOnly = False
        Me.Cod_PostalTextBox.ReadOnly = False
        Me.LocalidadeTextBox.ReadOnly = False
        Me.CidadeTextBox.ReadOnly = False
        Me.PaisComboBox.Enabled = True
        Me.NIFTextBox.ReadOnly = False
        Me.btnNovo.Enabled = True
        Me.BindingNavigatorAddNewItem2.Enabled = True
        Me.ToolStripButton4.Enabled = True
        Me.ToolStripButton8.Enabled = True
        Me.ToolStripButton9.Enabled = True
        Me.BtnGroupedProducts.Enabled = True
        Me.btnDeleteLinha.Enabled = True
        Me.Cod_ObraTextBox.ReadOnly = False
        Me.VendedorComboBox.Enabled = True
        Me.BindingNavigator2.Enabled = True
        Me.TipoDespesaComboBox.Enabled = True
        Me.CodDocForTextBox.ReadOnly = False
        Me.DataDocForDateTimePicker.Enabled = True
    End Sub

    ''' <summary>
    ''' First syncs Nrow. Then, with exactly one selected row, it reads the document code and type,
    ''' picks the client or supplier lookup by type and validates the email it returns. Any failure
    ''' reading either cell ends the handler silently.
    ''' </summary>
    Private Sub DOCUMENTO_CBDataGridView_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DOCUMENTO_CBDataGridView.CellClick

        If DOCUMENTO_CBDataGridView.RowCount > 0 Then
            Try
                ' If reading the current row fails, for example when CurrentRow is Nothing, Nrow
                ' falls back to 0.
                Nrow = CInt(DOCUMENTO_CBDataGridView.CurrentRow.Index)
            Catch
                Nrow = 0
            End Try
        End If


        ' With no selected row or with several selected rows, no email lookup happens.
        If Me.DOCUMENTO_CBDataGridView.SelectedRows.Count = 1 Then


            Dim CodInternoDocumento As String = Nothing
            Try
                ' The cell value is converted to String; a failure here exits before any lookup.
                CodInternoDocumento = Me.DOCUMENTO_CBDataGridView.SelectedRows(0).Cells("CodDoc").Value
            Catch ex As Exception
                Exit Sub
            End Try

            Dim tipoDoc As Integer = 0
            Try
                ' The value is converted to Integer, so a null or non-numeric cell throws and the
                ' handler exits.
                tipoDoc = Me.DOCUMENTO_CBDataGridView.SelectedRows(0).Cells("TipoDocDataGridViewTextBoxColumn").Value
            Catch ex As Exception
                Exit Sub
            End Try
            Dim EMAILNOTIFICAR As String = Nothing
            ' Example: type 7 uses the client lookup and type 14 the supplier lookup. Type 29
            ' matches neither list, so EMAILNOTIFICAR stays Nothing and nothing is validated.
            Select Case tipoDoc
                Case 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 19, 26, 28, 30, 32, 33, 34, 45 'documentos de CLIENTES

                    EMAILNOTIFICAR = Get_Cliente_EMAILNOTIFICAR(CodInternoDocumento)

                Case 14, 15, 16, 17, 18, 20, 21, 22, 23, 24, 25, 27, 31 'documentos de FORNECEDORES

                    EMAILNOTIFICAR = Get_Fornecedor_EMAILNOTIFICAR(CodInternoDocumento)

                Case Else

                    'No more NOTIFICATIONS WILL SENT
                    ' NO VALIDATION WILL MADE

            End Select

            ' A Nothing, empty or whitespace-only address is skipped; only a non-blank address
            ' reaches ValidateEmail.
            If Not IsNothing(EMAILNOTIFICAR) Then
                If EMAILNOTIFICAR.Trim.Length > 0 Then
                    ValidateEmail(EMAILNOTIFICAR)
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Only refreshes Nrow, using the same fallback to 0 as CellClick, without the email check.
    ''' </summary>
    Private Sub DOCUMENTO_CBDataGridView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DOCUMENTO_CBDataGridView.CellContentClick
        If DOCUMENTO_CBDataGridView.RowCount > 0 Then
            Try
                Nrow = CInt(DOCUMENTO_CBDataGridView.CurrentRow.Index)
            Catch
                Nrow = 0
            End Try
        End If

    End Sub

End Class
