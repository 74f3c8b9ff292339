' Event handlers of the document editor that no piece of Documentos held: the save button, the
' trace and export menu items, and the handlers that other pieces call by name.
Partial Public Class Documentos

    ''' <summary>
    ''' Saves the document header and recomputes its totals. With Emitir checked on a document
    ''' not yet issued (BtnDocumentClose checks it and calls this to close the document), the
    ''' header is saved unissued and then issued through DocumentosController.EmitirDocumento,
    ''' which gives it its final number.
    ''' </summary>
    Private Sub DOCUMENTO_CBBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DOCUMENTO_CBBindingNavigatorSaveItem.Click
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If Not ValidateData() Then Exit Sub

        Dim id As Long = CLng(Val(Codigo_AutoTextBox.Text))
        Dim emitir As Boolean = EmitirCheckBox.Checked AndAlso id > 0 AndAlso Not isDocumentIssued(id)
        If emitir Then EmitirCheckBox.Checked = False

        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Gravar Documento " & CodigoTextBox2.Text)
        Try
            Me.Validate()
            DOCUMENTO_CBBindingSource.EndEdit()
            DOCUMENTO_CBTableAdapter.Update(BrirobexDataSet.DOCUMENTO_CB)
        Catch ex As Exception
            LogException(ex)
            BrirobexComponents.MessageBox.Show("Erro ao gravar documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
        Calcula_Totais_Documento(Codigo_AutoTextBox.Text, Cod_ClienteTextBox.Text)

        If emitir Then
            Dim processo As Integer = 0
            If CmbDownPaymentProcess.SelectedValue IsNot Nothing AndAlso IsNumeric(CmbDownPaymentProcess.SelectedValue) Then processo = CInt(CmbDownPaymentProcess.SelectedValue)
            Dim fs2ft As Boolean = False
            Dim controller As New DocumentosController(My.Settings.BrirobexConnectionString, Principal.lblUser.Text)
            Dim codigo As String = controller.EmitirDocumento(id, processo, fs2ft)
            If IsNothing(codigo) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Documento #" & id & " não foi emitido")
                MessageBox.Show("Ocorreram erros. O documento não foi emitido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Documento #" & id & " => " & codigo & " Emitido com sucesso!")
                MessageBox.Show("Documento Emitido (" & codigo & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            DOCUMENTO_CBTableAdapter.FillByCodigoAuto(BrirobexDataSet.DOCUMENTO_CB, id)
        End If
    End Sub

    ''' <summary>
    ''' Opens the trace of the current document (FrmTraceDocumentosV2).
    ''' </summary>
    Private Sub RastrearV2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RastrearV2ToolStripMenuItem.Click
        If Val(Codigo_AutoTextBox.Text) = 0 Then Exit Sub
        Principal.AddChildFormArgs(GetType(FrmTraceDocumentosV2), sender, New Object() {CLng(Codigo_AutoTextBox.Text)}, True, Nothing)
    End Sub

    Private Sub RastrearToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RastrearToolStripMenuItem.Click
        RastrearV2ToolStripMenuItem_Click(sender, e)
    End Sub

#Region "Exportar"

    ''' <summary>
    ''' Opens Tree_Export_Doc to export the document to the destination type: the sale type for
    ''' sale documents, the purchase type for purchase documents (as the sibling export items).
    ''' </summary>
    Private Sub Exportar_Para(ByVal sender As Object, ByVal descricao As String, ByVal destinoVenda As Integer, ByVal destinoCompra As Integer)
        Call Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - " & "Exportar Documento para " & descricao)
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If IsClienteByTipoDoc(lblTipoDoc.Text) Then
            Principal.TpDocDestino = destinoVenda
        Else
            Principal.TpDocDestino = destinoCompra
        End If
        Principal.TpDocOrigem = lblTipoDoc.Text
        Call Principal.AddChildFormArgs(GetType(Tree_Export_Doc), sender, New Object() {"EXPORTA", CodigoTextBox2.Text}, True, Nothing)
    End Sub

    ''' <summary>
    ''' Opens Tree_Export_Doc_FC to turn issued documents of this type into a new sale document
    ''' of the destination type (the "Documentos de Venda" items).
    ''' </summary>
    Private Sub Exportar_Para_Venda(ByVal sender As Object, ByVal descricao As String, ByVal destino As Integer)
        Call Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - " & "Exportar Documentos para " & descricao)
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Principal.TpDocOrigem_FC = CInt(Val(lblTipoDoc.Text))
        Principal.TpDocDestino_FC = destino
        Principal.AddChildForm(Of Tree_Export_Doc_FC)(sender, True, Nothing)
    End Sub

    Private Sub FacturaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FacturaToolStripMenuItem1.Click
        Exportar_Para_Venda(sender, "Factura", DocumentoEnum.Venda_Fatura)
    End Sub

    Private Sub GuiaDeRemessaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GuiaDeRemessaToolStripMenuItem1.Click
        Exportar_Para_Venda(sender, "Guia de Remessa", DocumentoEnum.Venda_GuiaRemessa)
    End Sub

    Private Sub GuiaDeTransporteToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GuiaDeTransporteToolStripMenuItem1.Click
        Exportar_Para_Venda(sender, "Guia de Transporte", DocumentoEnum.Venda_GuiaTransporte)
    End Sub

    Private Sub GuiaDeTransporteObraToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GuiaDeTransporteObraToolStripMenuItem1.Click
        Exportar_Para_Venda(sender, "Guia de Transporte Obra", DocumentoEnum.Venda_GuiaObras)
    End Sub

    Private Sub VendaADinheiroToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VendaADinheiroToolStripMenuItem.Click
        Exportar_Para_Venda(sender, "Venda a Dinheiro", DocumentoEnum.Venda_FaturaSimplificada)
    End Sub

    Private Sub VendasADinheiroToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VendasADinheiroToolStripMenuItem.Click
        Exportar_Para(sender, "Vendas a Dinheiro", DocumentoEnum.Venda_FaturaSimplificada, DocumentoEnum.Compra_FaturaSimplificada)
    End Sub

    Private Sub FacturasReciboToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FacturasReciboToolStripMenuItem.Click
        Exportar_Para(sender, "Facturas Recibo", DocumentoEnum.Venda_FaturaRecibo, DocumentoEnum.Compra_Fatura)
    End Sub

    Private Sub OrdemDeProduçãoManualToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrdemDeProduçãoManualToolStripMenuItem.Click
        Exportar_Para(sender, "Ordens de Produção Manuais", DocumentoEnum.Venda_OrdemProducaoManual, DocumentoEnum.Venda_OrdemProducaoManual)
    End Sub

    ''' <summary>
    ''' Search by the customer's order reference (Requisicao), like the sibling search options.
    ''' </summary>
    Private Sub RequisiçãoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RequisiçãoToolStripMenuItem.Click
        CódigoClienteToolStripMenuItem1.Checked = False
        NomeClienteToolStripMenuItem1.Checked = False
        DataDeEmissaoToolStripMenuItem1.Checked = False
        CódigoDaFacturaToolStripMenuItem1.Checked = False
        RequisiçãoToolStripMenuItem.Checked = True
        FacturaFornecedorToolStripMenuItem.Checked = False
    End Sub

#End Region

#Region "Árvore de linhas e entrada de linha"

    ''' <summary>
    ''' Loads the line of the selected tree node (its Codigo_Auto is in cell 11) into the line
    ''' inputs, as the right click does.
    ''' </summary>
    Private Sub AdvTree1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdvTree1.Click
        AdvTree1_MouseUp(AdvTree1, New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0))
    End Sub

    ''' <summary>
    ''' Enter in a glass or spacer box moves to the next input, as Tab does.
    ''' </summary>
    Private Sub Vd1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Vd1.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            SelectNextControl(CType(sender, Control), True, True, True, True)
        End If
    End Sub

    Private Sub Vd2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Vd2.KeyPress
        Vd1_KeyPress(sender, e)
    End Sub

    Private Sub Vd3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Vd3.KeyPress
        Vd1_KeyPress(sender, e)
    End Sub

    Private Sub Cx1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cx1.KeyPress
        Vd1_KeyPress(sender, e)
    End Sub

    Private Sub Cx2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cx2.KeyPress
        Vd1_KeyPress(sender, e)
    End Sub

    ''' <summary>
    ''' A double click on the quantity opens the loaded line for editing: unlocks the line inputs
    ''' (the reverse of DisableTXTs) and keeps the sizes the edit starts from, which the line save
    ''' compares to decide whether the jobs are priced again.
    ''' </summary>
    Private Sub QuantidadeTextBox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles QuantidadeTextBox.MouseDoubleClick
        If Codigo_AutoTextBox2.Text.Trim = "" OrElse isDocumentIssued(CLng(Val(Codigo_AutoTextBox.Text))) Then Exit Sub
        EditReg = True
        EditLargura = LarguraTextBox.Text
        EditAltura = AlturaTextBox.Text
        QuantidadeTextBox.ReadOnly = False
        LarguraTextBox.ReadOnly = False
        AlturaTextBox.ReadOnly = False
        ReferenciaTextBox.ReadOnly = False
        NotasTextBox.ReadOnly = False
        Vd1.Enabled = True
        Cx1.Enabled = True
        Vd2.Enabled = True
        Cx2.Enabled = True
        Vd3.Enabled = True
        ToolStripButton4.Enabled = True
        ToolStripButton5.Enabled = True
        QuantidadeTextBox.Focus()
    End Sub

#End Region

End Class
