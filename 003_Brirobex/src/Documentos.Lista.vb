Imports System.Data.SqlClient

' Opening of the document editor and its document list: the form's first showing (document
' type, data context, product lists, year/month filters), the list refresh and its filters, and
' the buttons that start a new line of each product type.
Partial Public Class Documentos

    ''' <summary>
    ''' First showing: takes the document type that the menu set (Principal.TipoDocumento), opens
    ''' the data context, fills the product lists of the glass and spacer boxes and the calculation
    ''' modes, builds the year/month filters and lists the documents.
    ''' </summary>
    Private Sub Documentos_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        lblTipoDoc.Text = If(Principal.TipoDocumento, "").Trim
        TpDoc = CInt(Val(lblTipoDoc.Text))
        Dim descricao As String = Doc_String(Doc_Scalar("SELECT TOP 1 Descricao FROM TIPOS_DOCUMENTOS WHERE Codigo = @p0", lblTipoDoc.Text))
        If descricao <> "" Then Me.Text = descricao

        _modelContext = New Model.ModelContext(My.Settings.BrirobexConnectionString)
        If Not _modelContext.Open() Then
            MessageBox.Show("Erro ao aceder a base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Close()
            Exit Sub
        End If
        _stockManagementV2 = Funcoes_Partilhadas.GetStockManagementV2Config()

        Try
            PRODUTOSTableAdapter.Fill(BrirobexDataSet.PRODUTOS)
            MODO_CALCULOTableAdapter.Fill(BrirobexDataSet.MODO_CALCULO)
        Catch ex As Exception
            LogException(ex)
        End Try
        ' Each box gets its own view, so choosing a glass in one does not move the others.
        For Each combo As ComboBox In New ComboBox() {Vd1, Cx1, Vd2, Cx2, Vd3}
            combo.DataSource = New DataView(BrirobexDataSet.PRODUTOS)
            combo.DisplayMember = "Codigo"
            combo.ValueMember = "Codigo"
        Next
        MdCalcComboBox.DataSource = New DataView(BrirobexDataSet.MODO_CALCULO)
        MdCalcComboBox.DisplayMember = "Descricao"
        MdCalcComboBox.ValueMember = "Cod_Modo"

        Preenche_cbo_Anos_Meses(lblTipoDoc.Text)
        _isFormLoaded = True
        ToolStripButton2_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Lists the documents of the form's type for the chosen year and month ("+" is any) and
    ''' state (TDocs: all, issued, not issued), then applies the seller filter and the export
    ''' marks.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        If Not _isFormLoaded Then Exit Sub

        Dim campoData As String = If(IsClienteByTipoDoc(lblTipoDoc.Text) OrElse {"15", "20", "23"}.Contains(lblTipoDoc.Text), "DataEmissao", "DataDocFor")
        Dim sql As String = "SELECT * FROM DOCUMENTO_CB WHERE Tipo_Doc = @Tipo"
        If cboAnos1.Text <> "+" AndAlso IsNumeric(cboAnos1.Text) Then sql &= " AND YEAR(" & campoData & ") = @Ano"
        If cboMeses1.SelectedIndex > 0 Then sql &= " AND MONTH(" & campoData & ") = @Mes"
        Select Case TDocs.SelectedIndex
            Case 1
                sql &= " AND ISNULL(Emitir, 0) = 1"
            Case 2
                sql &= " AND ISNULL(Emitir, 0) = 0"
        End Select
        sql &= " ORDER BY Codigo_Auto DESC"

        Try
            Using adapter As New SqlDataAdapter(sql, My.Settings.BrirobexConnectionString)
                adapter.SelectCommand.Parameters.AddWithValue("@Tipo", lblTipoDoc.Text)
                adapter.SelectCommand.Parameters.AddWithValue("@Ano", CInt(Val(cboAnos1.Text)))
                adapter.SelectCommand.Parameters.AddWithValue("@Mes", cboMeses1.SelectedIndex)
                BrirobexDataSet.DOCUMENTO_CB.Clear()
                adapter.Fill(BrirobexDataSet.DOCUMENTO_CB)
            End Using
        Catch ex As Exception
            LogException(ex)
            MessageBox.Show("Erro ao carregar documentos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        DOCUMENTO_CBBindingSource.Filter = String.Empty
        MasterFind()
        SecurityFilterRowsAccess()
        DocumentExportListDataTableUpdate(True)
    End Sub

    Private Sub cboAnos1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAnos1.SelectedIndexChanged
        ToolStripButton2_Click(sender, e)
    End Sub

    Private Sub cboMeses1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMeses1.SelectedIndexChanged
        ToolStripButton2_Click(sender, e)
    End Sub

    Private Sub TDocs_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TDocs.SelectedIndexChanged
        ToolStripButton2_Click(sender, e)
    End Sub

#Region "Nova linha"

    ''' <summary>
    ''' Starts a new line of the product type on the open document: a blank line row, quantity 1,
    ''' the glass and spacer boxes the type uses, and the save and cancel buttons.
    ''' </summary>
    Private Sub Nova_Linha(ByVal Tipo As String)
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Abre_Linha(Tipo)
    End Sub

    ''' <summary>Starts the new line (once the licence is valid).</summary>
    Private Sub Abre_Linha(ByVal Tipo As String)
        If Codigo_AutoTextBox.Text.Trim = "" OrElse isDocumentIssued(CLng(Val(Codigo_AutoTextBox.Text))) Then Exit Sub

        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Nova Linha " & Tipo & " - Documento " & CodigoTextBox2.Text)

        DOCUMENTO_LNBindingSource.Filter = Nothing
        DOCUMENTO_LNBindingSource.AddNew()
        DOCUMENTO_LNBindingSource.Current("BLOQUEIA_EXPORTACOES") = False
        ' A new line is not optimised yet, as one added from a customer's external code
        ' (DocumentosController.AdicionarCodigoExternoCliente).
        DOCUMENTO_LNBindingSource.Current("Optimizado") = False
        DOCUMENTO_LNBindingSource.Current("Optimizado2") = False
        DOCUMENTO_LNBindingSource.Current("Optimizado3") = False
        ' Nor shaped, and its edges start at 0 like its other numbers (its boxes show them).
        DOCUMENTO_LNBindingSource.Current("Forma") = "0"
        DOCUMENTO_LNBindingSource.Current("ArestaMM") = 0
        DOCUMENTO_LNBindingSource.Current("ArestaMM_2") = 0
        DOCUMENTO_LNBindingSource.Current("ArestaMM_3") = 0
        DOCUMENTO_LNBindingSource.Current("NArestasLarg") = 0
        DOCUMENTO_LNBindingSource.Current("NArestasAlt") = 0
        DOCUMENTO_LNBindingSource.ResetCurrentItem()
        NovoPedido = True
        EditReg = True
        TProd = Tipo
        TpProdTextBox.Text = Tipo
        CodigoTextBox1.Text = Codigo_AutoTextBox.Text
        QuantidadeTextBox.Text = "1"
        LarguraTextBox.Text = "0"
        AlturaTextBox.Text = "0"
        Preco_M2TextBox.Text = "0"
        Desconto_1TextBox.Text = "0"
        Desconto_2TextBox.Text = "0"
        Desconto_3TextBox.Text = "0"
        DGridAgravamentos.Rows.Clear()

        QuantidadeTextBox.ReadOnly = False
        LarguraTextBox.ReadOnly = (Tipo = "PC")
        AlturaTextBox.ReadOnly = (Tipo = "PC")
        ReferenciaTextBox.ReadOnly = False
        NotasTextBox.ReadOnly = False
        Vd1.Enabled = True
        Cx1.Enabled = (Tipo = "VD" OrElse Tipo = "VT")
        Vd2.Enabled = (Tipo = "VD" OrElse Tipo = "VT")
        Cx2.Enabled = (Tipo = "VT")
        Vd3.Enabled = (Tipo = "VT")
        ToolStripButton4.Enabled = True
        ToolStripButton5.Enabled = True
        AdvTree1.Enabled = False
        QuantidadeTextBox.Focus()
    End Sub

    Private Sub btnNovo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNovo.Click
        Nova_Linha("VS")
    End Sub

    Private Sub BindingNavigatorAddNewItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingNavigatorAddNewItem2.Click
        Nova_Linha("VD")
    End Sub

    Private Sub ToolStripButton8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        Nova_Linha("VT")
    End Sub

    Private Sub ToolStripButton9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click
        Nova_Linha("PC")
    End Sub

#End Region

End Class
