Imports System.Data.SqlClient
Imports MessageBox = BrirobexComponents.MessageBox

' The products form's load and the handlers of its navigator, search, tree, grid and fields: the
' designer creates the controls and nothing else joined them. Editing unlocks exactly what
' Gravar_Artigo locks again after a save.
Partial Public Class Produtos
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>Column the search box filters on (description by default).</summary>
    Private _campoPesquisa As String = "Descricao"

    ''' <summary>
    ''' Runs once before the form is shown: it opens the model context, reads the glass weight
    ''' multiplier and fills every table the form binds to, and only then builds the unit lists and
    ''' the tree, which read those tables.
    ''' </summary>
    Private Sub Produtos_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ToolStripTextBoxes.Widen(Me)
        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "INICIO")
        ' PRODUTOSDataGridView_SelectionChanged exits while _modelContext is Nothing, so price
        ' lookups start only once this assignment has run.
        _modelContext = New Model.ModelContext(My.Settings.BrirobexConnectionString)
        _modelContext.Open()
        ' Replaces the initial -1 of _pesoVidroMultiplicador; ISNULL turns a null Var_Peso_Vidro
        ' into 0, and TOP 1 means only the first CONFIGURACOES row counts.
        _pesoVidroMultiplicador = CDec(Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_Double("SELECT TOP 1 ISNULL(Var_Peso_Vidro, 0) FROM CONFIGURACOES", "", "Erro ao ler multiplicador do peso do vidro!", 0))

        ' The lookup tables are filled first, then PRODUTOS, then the three lists that the
        ' constructor ties to a product through a relation, so each product exists before its
        ' supplier, customer and lot rows arrive.
        Me.CATEGORIASTableAdapter.Fill(Me.BrirobexDataSet.CATEGORIAS)
        Me.CORESTableAdapter.Fill(Me.BrirobexDataSet.CORES)
        Me.ARMAZENSTableAdapter.Fill(Me.BrirobexDataSet.ARMAZENS)
        Me.CAVALETESTableAdapter.Fill(Me.BrirobexDataSet.CAVALETES)
        Me.UMEDIDATableAdapter.Fill(Me.BrirobexDataSet.UMEDIDA)
        Me.TIPOS_IVATableAdapter.Fill(Me.BrirobexDataSet.TIPOS_IVA)
        Me.MODO_CALCULOTableAdapter.Fill(Me.BrirobexDataSet.MODO_CALCULO)
        Me.TIPOS_PRODUTOSTableAdapter.Fill(Me.BrirobexDataSet.TIPOS_PRODUTOS)
        Me.CLIENTESTableAdapter.Fill(Me.BrirobexDataSet.CLIENTES)
        Me.FORNECEDORESTableAdapter.Fill(Me.BrirobexDataSet.FORNECEDORES)
        Me.PRODUTOSTableAdapter.Fill(Me.BrirobexDataSet.PRODUTOS)
        Me.PRODUTOS_CLIENTESTableAdapter.Fill(Me.BrirobexDataSet.PRODUTOS_CLIENTES)
        Me.PRODUTOS_FORNECEDORESTableAdapter.Fill(Me.BrirobexDataSet.PRODUTOS_FORNECEDORES)
        Me.STOCKLOTESTableAdapter.Fill(Me.BrirobexDataSet.STOCKLOTES)

        ' Preenche_cbos_UMedida and Arvore both run after the fills, so they see the loaded
        ' tables.
        Preenche_cbos_UMedida()
        Arvore()
        m_blnCloseEnabled = True
    End Sub

#Region "Edição"

    ''' <summary>Opens the current product for editing (the inverse of the lock at the end of Gravar_Artigo).</summary>
    Private Sub Desbloqueia_Campos()
        ' EditReg is the gate read by Espessuras_TextChanged, TipoVidro_CheckedChanged,
        ' ComboBox1_SelectedIndexChanged and PesoTextBox_TextChanged; outside editing those
        ' handlers do nothing.
        EditReg = True
        GrupoContabTextBox.ReadOnly = False
        ' The grid, the tree, add, delete, reload and the other navigator buttons are switched off
        ' so the current product cannot change while its fields are being edited; only save and
        ' cancel stay usable.
        PRODUTOSDataGridView.Enabled = False
        BindingNavigatorAddNewItem.Enabled = False
        btnApagarArtigo.Enabled = False
        Me.PRODUTOSBindingNavigatorSaveItem.Enabled = True
        ToolStripButton1.Enabled = False
        ToolStripDropDownButton1.Enabled = False
        ToolStripButton2.Enabled = False
        ToolStripButton3.Enabled = True
        TreeView1.Enabled = False
        CodigoTextBox.ReadOnly = False
        DescricaoTextBox.ReadOnly = False
        Tipo_Prod_1CheckBox.Enabled = True
        Tipo_Prod_2CheckBox.Enabled = True
        Tipo_Prod_3CheckBox.Enabled = True
        Tipo_Prod_4CheckBox.Enabled = True
        PrioritarioTextBox.ReadOnly = False
        Tipo_Prod_5CheckBox.Enabled = True
        TpPecaCheckBox.Enabled = True
        Tipo_Prod_6CheckBox.Enabled = True
        chkTemperado.Enabled = True
        PesoTextBox.ReadOnly = False
        EspessuraTextBox.ReadOnly = False
        PeliculaTextBox.ReadOnly = False
        Espessura2TextBox.ReadOnly = False
        ExistenciasTextBox.ReadOnly = False
        Existen_DisponTextbox.ReadOnly = False
        ChkPesoAuto.Enabled = True
        Med_XTextBox.ReadOnly = False
        Med_YTextBox.ReadOnly = False
        ' ComboBox1 carries the priority list; its choice is written to the row by
        ' ComboBox1_SelectedIndexChanged while EditReg is True.
        ComboBox1.Visible = True
        DesperdicioCheckBox.Enabled = True
        Existen_MinTextBox.ReadOnly = False
        Recorte_X1TextBox.ReadOnly = False
        Recorte_Y1TextBox.ReadOnly = False
        Recorte_X2TextBox.ReadOnly = False
        Recorte_Y2TextBox.ReadOnly = False
        Distancia_MinTextBox.ReadOnly = False
        Transv_XTextBox.ReadOnly = False
        Transv_YTextBox.ReadOnly = False
        Transv_XYTextBox.ReadOnly = False
        CategoriaComboBox.Enabled = True
        Desperdicio_XTextBox.ReadOnly = False
        Desperdicio_YTextBox.ReadOnly = False
        DesperdicioRetCh_XTextBox.ReadOnly = False
        DesperdicioRetCh_YTextBox.ReadOnly = False
        NotasTextBox.ReadOnly = False
        TipoProdComboBox.Enabled = True
        GrpStock.Enabled = True
        CorComboBox.Enabled = True
        IVAComboBox.Enabled = True
        ArmazemComboBox.Enabled = True
        CavaleteComboBox.Enabled = True
        UM_CompraComboBox.Enabled = True
        UM_VendaComboBox.Enabled = True
        Move_StockCheckBox.Enabled = True
        ModoCalculoComboBox.Enabled = True
        chkActivo.Enabled = True
        ' The double glass consumption group opens only when Tipo_Prod_4CheckBox is already ticked
        ' on the product being edited.
        GrpConsumosVidroDuplo.Enabled = Tipo_Prod_4CheckBox.Checked
        Me.PRODUTOSBindingNavigatorSaveItem.Enabled = True
    End Sub

    ' Editar
    Private Sub ToolStripButton1_Click(sender As Object, e As System.EventArgs) Handles ToolStripButton1.Click
        ' With no current product (an empty or fully filtered list) there is nothing to edit.
        If Me.PRODUTOSBindingSource.Current Is Nothing Then Exit Sub
        novoprod = False
        Desbloqueia_Campos()
        ' Desbloqueia_Campos opens the code field, so it is locked again here: an existing product
        ' keeps its code, and only a new one (BindingNavigatorAddNewItem_Click) may set it.
        CodigoTextBox.ReadOnly = True
        DescricaoTextBox.Focus()
    End Sub

    ' Cancelar: the pending changes are dropped and the fields locked again.
    Private Sub ToolStripButton3_Click(sender As Object, e As System.EventArgs) Handles ToolStripButton3.Click
        ' CancelEdit drops the pending edit of the current row, including a row just added by
        ' AddNew; RejectChanges then rolls back every other unsaved change in PRODUTOS to the
        ' values last read or saved.
        Me.PRODUTOSBindingSource.CancelEdit()
        Me.BrirobexDataSet.PRODUTOS.RejectChanges()
        ' Clearing EditReg stops the field handlers from recalculating; the grid, tree and buttons
        ' return to browsing, and the save item goes off.
        EditReg = False
        novoprod = False
        PRODUTOSDataGridView.Enabled = True
        TreeView1.Enabled = True
        BindingNavigatorAddNewItem.Enabled = True
        btnApagarArtigo.Enabled = True
        ToolStripButton1.Enabled = True
        ToolStripButton3.Enabled = False
        Me.PRODUTOSBindingNavigatorSaveItem.Enabled = False
    End Sub

    Private Sub BindingNavigatorAddNewItem_Click(sender As Object, e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click
        ' AddNew makes the new row current before the fields are opened, so the unlocked controls
        ' edit that new row.
        Me.PRODUTOSBindingSource.AddNew()
        novoprod = True
        Desbloqueia_Campos()
        CodigoTextBox.ReadOnly = False
        CodigoTextBox.Focus()
    End Sub

    Private Sub btnApagarArtigo_Click(sender As Object, e As System.EventArgs) Handles btnApagarArtigo.Click
        If Me.PRODUTOSBindingSource.Current Is Nothing Then Exit Sub
        ' Anything but Yes leaves the product untouched.
        If MessageBox.Show("Pretende apagar o artigo " & CodigoTextBox.Text & "?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> System.Windows.Forms.DialogResult.Yes Then Exit Sub
        Try
            ' RemoveCurrent only marks the row deleted in the dataset; Update sends the delete to
            ' the database, and the tree is rebuilt only when that succeeds.
            Me.PRODUTOSBindingSource.RemoveCurrent()
            Me.PRODUTOSTableAdapter.Update(Me.BrirobexDataSet.PRODUTOS)
            Arvore()
        Catch ex As Exception
            ' When the database refuses the delete, RejectChanges brings the row back, so the list
            ' does not show a product that still exists in the database.
            Me.BrirobexDataSet.PRODUTOS.RejectChanges()
            MessageBox.Show("Não é possível apagar o artigo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub PRODUTOSDataGridView_DataError(sender As Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles PRODUTOSDataGridView.DataError
        ' A cell value the grid cannot show or parse is ignored rather than raised as an
        ' exception.
        e.ThrowException = False
    End Sub

#End Region

#Region "Pesquisa"

    Private Sub CódigoToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles CódigoToolStripMenuItem.Click
        ' Only the column changes here; the new column is used the next time Aplica_Filtro runs,
        ' that is, when the search text or a switch changes.
        _campoPesquisa = "Codigo"
        CódigoToolStripMenuItem.Checked = True
        DescriçãoToolStripMenuItem.Checked = False
        ToolStripTextBox1.Focus()
    End Sub

    Private Sub DescriçãoToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles DescriçãoToolStripMenuItem.Click
        _campoPesquisa = "Descricao"
        CódigoToolStripMenuItem.Checked = False
        DescriçãoToolStripMenuItem.Checked = True
        ToolStripTextBox1.Focus()
    End Sub

    ''' <summary>Search text, inactive and out-of-stock switches together make the list's filter.</summary>
    Private Sub Aplica_Filtro()
        ' Each active condition adds one clause, and the clauses are joined with AND.
        Dim partes As New List(Of String)
        ' The text is escaped for a DataColumn expression: quotes are doubled, and [, % and * are
        ' wrapped in brackets so they match literally. "[" is replaced first, otherwise the
        ' brackets added around % and * would be escaped again. For example, 50% becomes 50[%],
        ' giving Descricao LIKE '%50[%]%'.
        Dim texto As String = ToolStripTextBox1.Text.Trim.Replace("'", "''").Replace("[", "[[]").Replace("%", "[%]").Replace("*", "[*]")
        ' Blank or all-space text adds no clause, so it does not narrow the list.
        If texto.Length > 0 Then partes.Add(_campoPesquisa & " LIKE '%" & texto & "%'")
        If ChkHideInactive.Checked Then partes.Add("Activo = True")
        If ChkHideStock.Checked Then partes.Add("Existencias > 0")
        ' With text abc and inactive products hidden, the filter is Descricao LIKE '%abc%' AND
        ' Activo = True; with nothing active it is an empty string, which shows every product.
        m_filter = String.Join(" AND ", partes)
        Me.PRODUTOSBindingSource.Filter = m_filter
    End Sub

    Private Sub ToolStripTextBox1_TextChanged(sender As Object, e As System.EventArgs) Handles ToolStripTextBox1.TextChanged
        Aplica_Filtro()
    End Sub

    Private Sub ChkHideInactive_CheckedChanged(sender As Object, e As System.EventArgs) Handles ChkHideInactive.CheckedChanged
        Aplica_Filtro()
    End Sub

    Private Sub ChkHideStock_CheckedChanged(sender As Object, e As System.EventArgs) Handles ChkHideStock.CheckedChanged
        Aplica_Filtro()
    End Sub

    ''' <summary>A product node shows that product; a category node lists its products.</summary>
    Private Sub TreeView1_NodeMouseClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles TreeView1.NodeMouseClick
        ' Quotes in the node text are doubled so the filter expression stays valid.
        Dim texto As String = e.Node.Text.Replace("'", "''")
        ' Root nodes are categories and child nodes are products. The filter set here replaces the
        ' one built by Aplica_Filtro until the search text or a switch changes again. A product is
        ' found by description, so all products sharing that description are listed.
        If e.Node.Parent Is Nothing Then
            Me.PRODUTOSBindingSource.Filter = "Categoria = '" & texto & "'"
        Else
            Me.PRODUTOSBindingSource.Filter = "Descricao = '" & texto & "'"
        End If
    End Sub

#End Region

#Region "Campos"

    ''' <summary>Only digits, comma, dot and control keys; a dot is typed as a comma (as in the price tables).</summary>
    Private Sub Numero_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles _
        PrecoTextBox.KeyPress, PrecoTextBox1.KeyPress, QuantDisponivelTextBox.KeyPress, QuantEntradaTextBox.KeyPress, StockTextBox.KeyPress
        ' Any other printable key is swallowed; control keys such as backspace still pass.
        If "0123456789,.".IndexOf(e.KeyChar) = -1 And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
        ' The dot is swallowed and a comma is sent in its place; that comma comes back through
        ' this handler and passes the first check, so typing 1.5 leaves 1,5 in the box.
        If e.KeyChar = "." Then
            e.Handled = True
            System.Windows.Forms.SendKeys.Send(",")
        End If
    End Sub

    ''' <summary>While editing, the automatic weight follows the thicknesses.</summary>
    Private Sub Espessuras_TextChanged(sender As Object, e As System.EventArgs) Handles _
        EspessuraTextBox.TextChanged, Espessura2TextBox.TextChanged, PeliculaTextBox.TextChanged
        ' Text set by the binding while browsing does not recalculate; only edits made while
        ' EditReg is True do.
        If EditReg Then Calcula_Preco_Peso()
    End Sub

    Private Sub CodigoTextBox_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles CodigoTextBox.KeyPress
        ' Only typed keys are upper-cased; pasted text reaches the field unchanged.
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

#End Region

#Region "Tipos de vidro, cópia e listagens"

    ''' <summary>
    ''' Single, double and triple glass follow the rule of Tipo_Prod_3CheckBox_CheckedChanged: the
    ''' size and thickness fields are open while any glass type is ticked, and ticking one checks
    ''' whether the stored weight is the automatic one.
    ''' </summary>
    Private Sub TipoVidro_CheckedChanged(sender As Object, e As System.EventArgs) Handles _
        Tipo_Prod_1CheckBox.CheckedChanged, Tipo_Prod_2CheckBox.CheckedChanged, Tipo_Prod_6CheckBox.CheckedChanged
        ' Ticks set by the binding while browsing must not change the auto weight flag.
        If EditReg = False Then Exit Sub
        Campos_Tipo()
        If CType(sender, CheckBox).Checked Then
            ' Both values are compared as numbers after a comma is turned into a dot, because Val
            ' reads only a dot as the decimal separator: "12,5" becomes Val("12.5") = 12.5, where
            ' Val("12,5") would give 12. The flag stays on only if the stored weight equals
            ' GetPesoAuto.
            ChkPesoAuto.Checked = (Val(PesoTextBox.Text.Trim.Replace(",", ".")) = Val(GetPesoAuto().ToString.Trim.Replace(",", ".")))
        Else
            ' Unticking a glass type always clears the automatic weight.
            ChkPesoAuto.Checked = False
        End If
    End Sub

    ''' <summary>Duplicates the current product in CopiarArtigo (its code and sizes proposed).</summary>
    Private Sub DuplicarProdutoToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles DuplicarProdutoToolStripMenuItem.Click
        ' The dialog receives the current product's automatic code, code and sizes. After it
        ' closes, the products and the tree are read again whatever the outcome, so a copy it made
        ' appears in the list.
        If Me.PRODUTOSBindingSource.Current Is Nothing Then Exit Sub
        Using frm As New CopiarArtigo(Cod_AutoTextBox.Text, CodigoTextBox.Text, Med_XTextBox.Text, Med_YTextBox.Text)
            frm.ShowDialog(Me)
        End Using
        Me.PRODUTOSTableAdapter.Fill(Me.BrirobexDataSet.PRODUTOS)
        Arvore()
    End Sub

    ''' <summary>Previews a layout of the Reports folder on the application's database.</summary>
    Private Sub Mostra_Listagem(ByVal ficheiro As String)
        Dim report As New FastReport.Report
        Try
            ' The file is taken from the Reports folder of the settings, and every connection in
            ' the layout is pointed at the application's database. Any failure while loading or
            ' reassigning shows the warning, releases the report and stops.
            report.Load(My.Settings.Reports.ToString & "\" & ficheiro)
            For i As Integer = 0 To report.Dictionary.Connections.Count - 1
                report.Dictionary.Connections(i).ConnectionString = My.Settings.BrirobexConnectionString
            Next
        Catch ex As Exception
            MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            report.Dispose()
            Exit Sub
        End Try
        FastReport.Utils.Config.PreviewSettings.Buttons = CType(8191, FastReport.PreviewButtons)
        ' The report is released right after the preview returns.
        report.Show()
        report.Dispose()
    End Sub

    ' The article price list, as the ribbon's RPT.MAPAS.LISTAGEM_ARTIGOS.
    Private Sub ListagemGeralDePreçosToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles ListagemGeralDePreçosToolStripMenuItem.Click
        Mostra_Listagem("Listagem_Artigos.frx")
    End Sub

    Private Sub ListagemVendaDeArtigosToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles ListagemVendaDeArtigosToolStripMenuItem.Click
        Mostra_Listagem("Listagem_Vendas_Artigos.frx")
    End Sub

#End Region

#Region "Fornecedores, clientes e lotes do artigo"

    ''' <summary>New, delete, save and cancel of one of the product's detail lists.</summary>
    Private Sub Detalhe_Novo(ByVal fonte As BindingSource)
        ' A supplier, customer or lot line is only added when there is a current product for it to
        ' belong to.
        If Me.PRODUTOSBindingSource.Current Is Nothing Then Exit Sub
        fonte.AddNew()
    End Sub

    Private Sub Detalhe_Apagar(ByVal fonte As BindingSource, ByVal tabela As DataTable, ByVal gravar As Action)
        If fonte.Current Is Nothing Then Exit Sub
        If MessageBox.Show("Pretende apagar a linha seleccionada?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> System.Windows.Forms.DialogResult.Yes Then Exit Sub
        ' The removal is saved at once through Detalhe_Gravar, so a delete reaches the database as
        ' soon as it is confirmed, and a failed delete is undone.
        fonte.RemoveCurrent()
        Detalhe_Gravar(fonte, tabela, gravar)
    End Sub

    Private Sub Detalhe_Gravar(ByVal fonte As BindingSource, ByVal tabela As DataTable, ByVal gravar As Action)
        Try
            ' Validate pushes the focused control's value into its binding, so EndEdit commits
            ' that last typed value too.
            Me.Validate()
            fonte.EndEdit()
            ' gravar is the table adapter Update passed in by the toolbar handler of that list.
            gravar()
        Catch ex As Exception
            ' RejectChanges undoes every unsaved change in the whole table, not only the current
            ' line.
            tabela.RejectChanges()
            MessageBox.Show("Erro ao gravar!" & vbNewLine & ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub Detalhe_Cancelar(ByVal fonte As BindingSource, ByVal tabela As DataTable)
        ' The pending edit is dropped, then every unsaved change in the table is rolled back.
        fonte.CancelEdit()
        tabela.RejectChanges()
    End Sub

    ' Suppliers of the product (ToolStrip1).
    Private Sub ToolStripButton5_Click(sender As Object, e As System.EventArgs) Handles ToolStripButton5.Click
        Detalhe_Novo(Me.PRODUTOS_FORNECEDORESBindingSource)
    End Sub

    Private Sub ToolStripButton6_Click(sender As Object, e As System.EventArgs) Handles ToolStripButton6.Click
        ' Each detail toolbar passes its own binding source, table and adapter update, so all
        ' three lists share the same new, delete, save and cancel steps.
        Detalhe_Apagar(Me.PRODUTOS_FORNECEDORESBindingSource, Me.BrirobexDataSet.PRODUTOS_FORNECEDORES, Sub() Me.PRODUTOS_FORNECEDORESTableAdapter.Update(Me.BrirobexDataSet.PRODUTOS_FORNECEDORES))
    End Sub

    Private Sub ToolStripButton7_Click(sender As Object, e As System.EventArgs) Handles ToolStripButton7.Click
        Detalhe_Gravar(Me.PRODUTOS_FORNECEDORESBindingSource, Me.BrirobexDataSet.PRODUTOS_FORNECEDORES, Sub() Me.PRODUTOS_FORNECEDORESTableAdapter.Update(Me.BrirobexDataSet.PRODUTOS_FORNECEDORES))
    End Sub

    Private Sub ToolStripButton8_Click(sender As Object, e As System.EventArgs) Handles ToolStripButton8.Click
        Detalhe_Cancelar(Me.PRODUTOS_FORNECEDORESBindingSource, Me.BrirobexDataSet.PRODUTOS_FORNECEDORES)
    End Sub

    ' Customers of the product (ToolStrip2).
    Private Sub ToolStripButton9_Click(sender As Object, e As System.EventArgs) Handles ToolStripButton9.Click
        Detalhe_Novo(Me.PRODUTOS_CLIENTESBindingSource1)
    End Sub

    Private Sub ToolStripButton10_Click(sender As Object, e As System.EventArgs) Handles ToolStripButton10.Click
        Detalhe_Apagar(Me.PRODUTOS_CLIENTESBindingSource1, Me.BrirobexDataSet.PRODUTOS_CLIENTES, Sub() Me.PRODUTOS_CLIENTESTableAdapter.Update(Me.BrirobexDataSet.PRODUTOS_CLIENTES))
    End Sub

    Private Sub ToolStripButton11_Click(sender As Object, e As System.EventArgs) Handles ToolStripButton11.Click
        Detalhe_Gravar(Me.PRODUTOS_CLIENTESBindingSource1, Me.BrirobexDataSet.PRODUTOS_CLIENTES, Sub() Me.PRODUTOS_CLIENTESTableAdapter.Update(Me.BrirobexDataSet.PRODUTOS_CLIENTES))
    End Sub

    Private Sub ToolStripButton12_Click(sender As Object, e As System.EventArgs) Handles ToolStripButton12.Click
        Detalhe_Cancelar(Me.PRODUTOS_CLIENTESBindingSource1, Me.BrirobexDataSet.PRODUTOS_CLIENTES)
    End Sub

    ' Stock lots of the product (ToolStrip3).
    Private Sub ToolStripButton13_Click(sender As Object, e As System.EventArgs) Handles ToolStripButton13.Click
        Detalhe_Novo(Me.STOCKLOTESBindingSource)
    End Sub

    Private Sub ToolStripButton14_Click(sender As Object, e As System.EventArgs) Handles ToolStripButton14.Click
        Detalhe_Apagar(Me.STOCKLOTESBindingSource, Me.BrirobexDataSet.STOCKLOTES, Sub() Me.STOCKLOTESTableAdapter.Update(Me.BrirobexDataSet.STOCKLOTES))
    End Sub

    Private Sub ToolStripButton15_Click(sender As Object, e As System.EventArgs) Handles ToolStripButton15.Click
        Detalhe_Gravar(Me.STOCKLOTESBindingSource, Me.BrirobexDataSet.STOCKLOTES, Sub() Me.STOCKLOTESTableAdapter.Update(Me.BrirobexDataSet.STOCKLOTES))
    End Sub

    Private Sub ToolStripButton16_Click(sender As Object, e As System.EventArgs) Handles ToolStripButton16.Click
        Detalhe_Cancelar(Me.STOCKLOTESBindingSource, Me.BrirobexDataSet.STOCKLOTES)
    End Sub

    Private Sub Detalhe_Numero_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles CodClienteTextBox.KeyPress, CodFornecedorTextBox.KeyPress, CodFornecedorTextBox1.KeyPress
        ' Customer and supplier codes accept digits and control keys only.
        If Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then e.Handled = True
    End Sub

#End Region

#Region "Lista, árvore e barra de navegação"

    ''' <summary>F2 stands in for the Add button wherever the focus is (levels 1 and 2), as Produtos_KeyDown.</summary>
    Private Sub Lista_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles _
        PRODUTOSBindingNavigator.KeyDown, PRODUTOSDataGridView.KeyDown, SplitContainer1.KeyDown, TabControl1.KeyDown, TreeView1.KeyDown
        ' The access level is read from the first character of the main window's level text; only
        ' levels 1 and 2 get the F2 shortcut.
        Select Case Principal.User_Level.Text.Substring(0, 1)
            Case 1, 2
                If e.KeyCode = Keys.F2 Then BindingNavigatorAddNewItem.PerformClick()
        End Select
    End Sub

    ''' <summary>Level 3 sees the products read-only: save, add and delete stay off.</summary>
    Private Sub Lista_SoLeitura(sender As Object, e As System.EventArgs) Handles _
        PRODUTOSBindingNavigator.MouseEnter, PRODUTOSBindingNavigator.MouseHover, PRODUTOSDataGridView.CellClick,
        PRODUTOSDataGridView.CellContentClick, PRODUTOSDataGridView.MouseDown, PRODUTOSDataGridView.MouseUp
        ' Cancel and the end of editing switch add and delete back on, so for level 3 they are
        ' switched off again whenever the mouse reaches the navigator or the grid.
        If Principal.User_Level.Text.Substring(0, 1) = "3" Then
            Me.PRODUTOSBindingNavigatorSaveItem.Enabled = False
            BindingNavigatorAddNewItem.Enabled = False
            btnApagarArtigo.Enabled = False
        End If
    End Sub

    ''' <summary>A double click opens the product for editing, as the Edit button (not for level 3).</summary>
    Private Sub PRODUTOSDataGridView_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles _
        PRODUTOSDataGridView.CellDoubleClick, PRODUTOSDataGridView.CellContentDoubleClick
        ' A row index below 0 is the header row. PerformClick reuses the Edit handler, with its
        ' own check for a current product.
        If e.RowIndex < 0 OrElse Principal.User_Level.Text.Substring(0, 1) = "3" Then Exit Sub
        ToolStripButton1.PerformClick()
    End Sub

    ' Reload (navigator): products, their detail lists and the category tree are read again.
    Private Sub ToolStripButton2_Click(sender As Object, e As System.EventArgs) Handles ToolStripButton2.Click
        ' PRODUTOS is read before its three detail tables, and the tree is rebuilt from the new
        ' rows.
        Me.PRODUTOSTableAdapter.Fill(Me.BrirobexDataSet.PRODUTOS)
        Me.PRODUTOS_CLIENTESTableAdapter.Fill(Me.BrirobexDataSet.PRODUTOS_CLIENTES)
        Me.PRODUTOS_FORNECEDORESTableAdapter.Fill(Me.BrirobexDataSet.PRODUTOS_FORNECEDORES)
        Me.STOCKLOTESTableAdapter.Fill(Me.BrirobexDataSet.STOCKLOTES)
        Arvore()
    End Sub

    ' Labels (navigator): the article labels window.
    Private Sub ToolStripButton4_Click(sender As Object, e As System.EventArgs) Handles ToolStripButton4.Click
        ' The labels window is modal and is released when it closes.
        Using frm As New Etiquetas_Artigos
            frm.ShowDialog(Me)
        End Using
    End Sub

#End Region

#Region "Listagens"

    Private Sub ListagemGeralPorCategoriasToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles ListagemGeralPorCategoriasToolStripMenuItem.Click
        Mostra_Listagem("Listagem_Artigos_Categorias.frx")
    End Sub

    Private Sub ListagemGeralDePreçosDeCompraToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles ListagemGeralDePreçosDeCompraToolStripMenuItem.Click
        Mostra_Listagem("Listagem_Precos_Compra.frx")
    End Sub

    ''' <summary>The article list of the category chosen in the tree (a product node stands for its category).</summary>
    Private Sub ImprimirCategoriaToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles ImprimirCategoriaToolStripMenuItem.Click
        ' With nothing selected there is nothing to print; a product node is swapped for its
        ' parent, so the category is printed.
        Dim no As TreeNode = TreeView1.SelectedNode
        If no Is Nothing Then Exit Sub
        If no.Parent IsNot Nothing Then no = no.Parent
        Dim report As New FastReport.Report
        Try
            report.Load(My.Settings.Reports.ToString & "\Listagem_Artigos_Categorias.frx")
            For i As Integer = 0 To report.Dictionary.Connections.Count - 1
                report.Dictionary.Connections(i).ConnectionString = My.Settings.BrirobexConnectionString
            Next
        Catch ex As Exception
            MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            report.Dispose()
            Exit Sub
        End Try
        ' The layout's ADOQuery1 source gets a new query limited to one category. The category
        ' name goes in as the @Categoria parameter rather than into the SQL text.
        Dim fonte As FastReport.Data.TableDataSource = CType(report.GetDataSource("ADOQuery1"), FastReport.Data.TableDataSource)
        fonte.SelectCommand = "SELECT Codigo, Descricao, Categoria, Existencias, Existen_Dispon FROM PRODUTOS WHERE Categoria = @Categoria ORDER BY Descricao"
        fonte.Parameters.Add(New FastReport.Data.CommandParameter With {.Name = "@Categoria", .DataType = SqlDbType.VarChar, .Value = no.Text})
        report.Show()
        report.Dispose()
    End Sub

#End Region

#Region "Campos do artigo e dos seus fornecedores, clientes e lotes"

    ''' <summary>The racks offered are those of the product's warehouse.</summary>
    Private Sub ArmazemComboBox_TextChanged(sender As Object, e As System.EventArgs) Handles ArmazemComboBox.TextChanged
        ' An empty warehouse shows every rack; otherwise only the racks of that warehouse are
        ' offered, with quotes doubled for the filter.
        If ArmazemComboBox.Text.Trim.Length = 0 Then
            Me.CAVALETESBindingSource.RemoveFilter()
        Else
            Me.CAVALETESBindingSource.Filter = "Armazem = '" & ArmazemComboBox.Text.Trim.Replace("'", "''") & "'"
        End If
    End Sub

    ''' <summary>The priority chosen in the list (1 to 4) goes to the product while editing.</summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' A negative index means nothing is chosen; outside editing, a change in the list is not
        ' written to the product.
        If ComboBox1.SelectedIndex < 0 OrElse Not EditReg Then Exit Sub
        Dim linha As DataRowView = TryCast(Me.PRODUTOSBindingSource.Current, DataRowView)
        ' The priority is written straight into the current row, so saving or cancelling handles
        ' it like any other edited field.
        If linha IsNot Nothing Then linha("Prioritario") = CInt(ComboBox1.Text)
    End Sub

    ''' <summary>A weight typed by hand clears "weight automatic" unless it equals the computed one.</summary>
    Private Sub PesoTextBox_TextChanged(sender As Object, e As System.EventArgs) Handles PesoTextBox.TextChanged
        ' Focused limits this to typing: text set by the binding or by the weight calculation does
        ' not touch the flag. The numbers are compared as in TipoVidro_CheckedChanged.
        If EditReg AndAlso PesoTextBox.Focused Then
            ChkPesoAuto.Checked = (Val(PesoTextBox.Text.Trim.Replace(",", ".")) = Val(GetPesoAuto().ToString.Trim.Replace(",", ".")))
        End If
    End Sub

    ''' <summary>Name of the customer or supplier whose code (Codigo_Manual) is typed; empty when unknown.</summary>
    Private Function Nome_Entidade(ByVal tabela As DataTable, ByVal campoNome As String, ByVal codigo As String) As String
        ' A blank code gives an empty name without searching.
        If codigo.Trim.Length = 0 Then Return String.Empty
        ' The code is matched on Codigo_Manual with quotes doubled. When several rows share a
        ' code, the first row Select returns is used; with no match the name is empty.
        Dim linhas() As DataRow = tabela.Select("Codigo_Manual = '" & codigo.Trim.Replace("'", "''") & "'")
        If linhas.Length = 0 Then Return String.Empty
        Return linhas(0)(campoNome).ToString
    End Function

    ''' <summary>Typing a supplier's code on a supplier line writes its name on the line.</summary>
    Private Sub CodFornecedorTextBox_TextChanged(sender As Object, e As System.EventArgs) Handles CodFornecedorTextBox.TextChanged
        ' Only typing writes the name; moving between lines also sets this box's text through its
        ' binding, and that must not overwrite the stored name.
        If Not CodFornecedorTextBox.Focused Then Exit Sub
        Dim linha As DataRowView = TryCast(Me.PRODUTOS_FORNECEDORESBindingSource.Current, DataRowView)
        If linha IsNot Nothing Then linha("NomeFornecedor") = Nome_Entidade(Me.BrirobexDataSet.FORNECEDORES, "Nome", CodFornecedorTextBox.Text)
    End Sub

    ''' <summary>Typing a customer's code on a customer line writes its name on the line.</summary>
    Private Sub CodClienteTextBox_TextChanged(sender As Object, e As System.EventArgs) Handles CodClienteTextBox.TextChanged
        If Not CodClienteTextBox.Focused Then Exit Sub
        Dim linha As DataRowView = TryCast(Me.PRODUTOS_CLIENTESBindingSource1.Current, DataRowView)
        If linha IsNot Nothing Then linha("NomeCliente") = Nome_Entidade(Me.BrirobexDataSet.CLIENTES, "Nome_Cliente", CodClienteTextBox.Text)
    End Sub

    ''' <summary>The lot's supplier name is shown beside its code.</summary>
    Private Sub CodFornecedorTextBox1_TextChanged(sender As Object, e As System.EventArgs) Handles CodFornecedorTextBox1.TextChanged
        ' txtForn only shows the name, so it is refreshed on every change, including when moving
        ' between lots.
        txtForn.Text = Nome_Entidade(Me.BrirobexDataSet.FORNECEDORES, "Nome", CodFornecedorTextBox1.Text)
    End Sub

    ''' <summary>
    ''' The two radio buttons are bound to two columns (VALOR, DESCNT); the one that is unticked
    ''' never validates, so both columns are written here to stay opposite (as the origin of a customer).
    ''' </summary>
    Private Sub VALORRadioButton_CheckedChanged(sender As Object, e As System.EventArgs) Handles VALORRadioButton.CheckedChanged
        ' Without a current customer line there is no row to write.
        Dim linha As DataRowView = TryCast(Me.PRODUTOS_CLIENTESBindingSource1.Current, DataRowView)
        If linha Is Nothing Then Exit Sub
        ' When neither button is ticked there is no choice to copy, so the row is left alone.
        If Not VALORRadioButton.Checked AndAlso Not DESCNTRadioButton.Checked Then Exit Sub
        ' Each column is written only when it differs, so just showing a line does not mark the
        ' row as modified.
        If Not linha("VALOR").Equals(VALORRadioButton.Checked) Then linha("VALOR") = VALORRadioButton.Checked
        If Not linha("DESCNT").Equals(DESCNTRadioButton.Checked) Then linha("DESCNT") = DESCNTRadioButton.Checked
    End Sub

    ''' <summary>A lot's expiry date is only given when the lot has one.</summary>
    Private Sub TemValidadeCheckBox_CheckedChanged(sender As Object, e As System.EventArgs) Handles TemValidadeCheckBox.CheckedChanged
        ' The expiry date can only be picked while the lot is marked as having one.
        ValidadeDateTimePicker.Enabled = TemValidadeCheckBox.Checked
    End Sub

    ''' <summary>A double click on a detail line opens it at its code.</summary>
    Private Sub PRODUTOS_FORNECEDORESDataGridView_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles _
        PRODUTOS_FORNECEDORESDataGridView.CellDoubleClick, PRODUTOS_FORNECEDORESDataGridView.CellContentDoubleClick
        ' Header clicks (row -1) are ignored; the focus goes to the line's code box.
        If e.RowIndex >= 0 Then CodFornecedorTextBox.Focus()
    End Sub

    Private Sub PRODUTOS_CLIENTESDataGridView_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles _
        PRODUTOS_CLIENTESDataGridView.CellDoubleClick, PRODUTOS_CLIENTESDataGridView.CellContentDoubleClick
        If e.RowIndex >= 0 Then CodClienteTextBox.Focus()
    End Sub

    Private Sub STOCKLOTESDataGridView_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles _
        STOCKLOTESDataGridView.CellDoubleClick, STOCKLOTESDataGridView.CellContentDoubleClick
        If e.RowIndex >= 0 Then CodLoteTextBox.Focus()
    End Sub

#End Region

    ''' <summary>The price tables' lines of the product chosen in the list are shown beside the tree.</summary>
    Private Sub PRODUTOSDataGridView_SelectionChanged(sender As Object, e As System.EventArgs) Handles PRODUTOSDataGridView.SelectionChanged
        ' SelectionChanged can fire while the grid is bound, before Produtos_Load has created
        ' _modelContext; the price lookup waits until both a current product and the context
        ' exist.
        Dim linha As DataRowView = TryCast(Me.PRODUTOSBindingSource.Current, DataRowView)
        If linha Is Nothing OrElse _modelContext Is Nothing Then Exit Sub
        Dim precos As New DataTable
        Try
            Using connectionObj As New SqlConnection(My.Settings.BrirobexConnectionString)
                ' Each price table header is joined to its lines for this product's code, which
                ' goes in as a parameter, giving one row per table, ordered by the table's
                ' description.
                Using cmd As New SqlDataAdapter("SELECT cb.Descricao, ln.Preco, ln.Preco_Duplo, ln.Preco_Triplo, ln.Preco_Chapa, ln.DESCONTO FROM TBPRECOS_LN ln INNER JOIN TBPRECOS_CB cb ON cb.ID = ln.Id_CB WHERE ln.CodProduto = @Codigo ORDER BY cb.Descricao", connectionObj)
                    cmd.SelectCommand.Parameters.AddWithValue("@Codigo", linha("Codigo").ToString)
                    cmd.Fill(precos)
                End Using
            End Using
        Catch ex As Exception
            ' On any database error the price grid keeps what it was showing.
            Exit Sub
        End Try
        ' A new table is bound on each selection, so the grid shows only the current product's
        ' prices.
        DGPrecos_CB.DataSource = precos
    End Sub

End Class
