' Validates and saves a product article on the Produtos form, then returns the form to a read-only
' browse state and makes sure a StockZero row exists for the article. The save button runs a
' licence check first and only then calls Gravar_Artigo. Gravar_Artigo reads and changes shared
' form state: the novoprod and EditReg flags, the PRODUTOS binding source and table adapter, and
' _modelContext, which is used for the StockZero reads and writes. The other handlers log the
' form's closing, map F2 to "add new" by user level, fill the two unit-of-measure combos, and
' close _modelContext once the form has closed.
Imports System.Data.SqlClient
Imports MessageBox = BrirobexComponents.MessageBox

Partial Public Class Produtos
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Each check shows a warning, moves focus to the offending control and stops, so only the
    ''' first problem is reported and nothing is saved until every check passes.
    ''' </summary>
    Private Sub Gravar_Artigo()

        ' CODIGO
        If CodigoTextBox.Text.Trim().Length = 0 Then
            MessageBox.Show("Tem que especificar um Código para o Artigo.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            CodigoTextBox.Focus()
            Exit Sub
        End If

        ' DESCRICAO
        If DescricaoTextBox.Text.Trim().Length = 0 Then
            MessageBox.Show("Tem que especificar uma Descrição para o Artigo.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            DescricaoTextBox.Focus()
            Exit Sub
        End If

        ' CATEGORIA
        If IsNothing(CategoriaComboBox.SelectedValue) Then
            MessageBox.Show("Tem que especificar uma Categoria para o Artigo.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            CategoriaComboBox.Focus()
            Exit Sub
        End If

        If CategoriaComboBox.SelectedValue.ToString.Trim.Length = 0 Then
            MessageBox.Show("Tem que especificar uma Categoria válida para o Artigo.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            CategoriaComboBox.Focus()
            Exit Sub
        End If

        ' At least one of the eight product-type boxes must be ticked.
        If Not Tipo_Prod_1CheckBox.Checked And Not Tipo_Prod_2CheckBox.Checked And _
        Not Tipo_Prod_3CheckBox.Checked And Not chkTemperado.Checked And Not Tipo_Prod_5CheckBox.Checked And Not Tipo_Prod_6CheckBox.Checked And Not Tipo_Prod_4CheckBox.Checked And Not TpPecaCheckBox.Checked Then
            MessageBox.Show("Tem que especificar um Tipo de Produto para o Artigo.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            GroupBox1.Focus()
            Exit Sub
        End If

        ' PESO
        If PesoTextBox.Text.Trim().Length = 0 Then
            MessageBox.Show("Tem que especificar um Peso para o Artigo.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            PesoTextBox.Focus()
            Exit Sub
        End If

        If Not IsNumeric(PesoTextBox.Text.Trim()) Then
            MessageBox.Show("Tem que especificar um Peso válido para o Artigo.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            PesoTextBox.Focus()
            Exit Sub
        End If

        'Tipo
        If IsNothing(TipoProdComboBox.SelectedValue) Then
            MessageBox.Show("Tem que especificar um Tipo para o Artigo.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TipoProdComboBox.Focus()
            Exit Sub
        End If

        If TipoProdComboBox.SelectedValue.ToString.Trim.Length = 0 Then
            MessageBox.Show("Tem que especificar um Tipo válido para o Artigo.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TipoProdComboBox.Focus()
            Exit Sub
        End If

        ' Unidade de Compra
        If IsNothing(UM_CompraComboBox.SelectedValue) Then
            MessageBox.Show("Tem que especificar uma Unidade de Compra para o Artigo.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            UM_CompraComboBox.Focus()
            Exit Sub
        End If

        ' A value that is not positive is rejected, so a selection with code 0 counts as no unit.
        If UM_CompraComboBox.SelectedValue <= 0 Then
            MessageBox.Show("Tem que especificar uma Unidade de Compra válida para o Artigo.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            UM_CompraComboBox.Focus()
            Exit Sub
        End If

        ' Unidade de Venda
        If IsNothing(UM_VendaComboBox.SelectedValue) Then
            MessageBox.Show("Tem que especificar uma Unidade de Venda para o Artigo.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            UM_VendaComboBox.Focus()
            Exit Sub
        End If

        If UM_VendaComboBox.SelectedValue <= 0 Then
            MessageBox.Show("Tem que especificar uma Unidade de Venda válida para o Artigo.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            UM_VendaComboBox.Focus()
            Exit Sub
        End If

        ' Modo de Cálculo
        If Move_StockCheckBox.Checked = True Then
            If ModoCalculoComboBox.SelectedValue <= 0 Then
                MessageBox.Show("Tem que especificar um Modo de Cálculo para Stock para o Artigo.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ModoCalculoComboBox.Focus()
                Exit Sub
            End If
        End If

        ' X, Y, thickness and rack are only required when types 1, 2 and 3 are all ticked and
        ' chkTemperado and type 6 are both clear.
        If Tipo_Prod_1CheckBox.Checked = True And Tipo_Prod_2CheckBox.Checked = True And _
        Tipo_Prod_3CheckBox.Checked = True And chkTemperado.Checked = False And Tipo_Prod_6CheckBox.Checked = False Then

            ' Medida X
            If Med_XTextBox.Text.Trim().Length = 0 Then
                MessageBox.Show("Tem que especificar uma Medida X para o Artigo.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Med_XTextBox.Focus()
                Exit Sub
            End If

            If Not IsNumeric(Med_XTextBox.Text.Trim()) Then
                MessageBox.Show("Tem que especificar uma Medida X válida para o Artigo.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Med_XTextBox.Focus()
                Exit Sub
            End If

            ' Medida Y
            If Med_YTextBox.Text.Trim().Length = 0 Then
                MessageBox.Show("Tem que especificar uma Medida Y para o Artigo.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Med_YTextBox.Focus()
                Exit Sub
            End If

            If Not IsNumeric(Med_YTextBox.Text.Trim()) Then
                MessageBox.Show("Tem que especificar uma Medida Y válida para o Artigo.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Med_YTextBox.Focus()
                Exit Sub
            End If

            ' Espessura
            If EspessuraTextBox.Text.Trim().Length = 0 Then
                MessageBox.Show("Tem que especificar uma Espessura para o Artigo.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                EspessuraTextBox.Focus()
                Exit Sub
            End If

            If Not IsNumeric(EspessuraTextBox.Text.Trim()) Then
                MessageBox.Show("Tem que especificar uma Espessura válida para o Artigo.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                EspessuraTextBox.Focus()
                Exit Sub
            End If

            If CavaleteComboBox.SelectedValue <= 0 Then
                MessageBox.Show("Tem que especificar um Cavalete para Stock para o Artigo.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                CavaleteComboBox.Focus()
                Exit Sub
            End If

        End If

        ' Type 2 on its own, whatever the other boxes say, requires the second thickness and the
        ' film value.
        If Tipo_Prod_2CheckBox.Checked = True Then
            If Espessura2TextBox.Text.Trim().Length = 0 Then
                MessageBox.Show("Tem que especificar uma Espessura #2 para o Artigo.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Espessura2TextBox.Focus()
                Exit Sub
            End If

            If Not IsNumeric(Espessura2TextBox.Text.Trim()) Then
                MessageBox.Show("Tem que especificar uma Espessura #2 válida para o Artigo.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Espessura2TextBox.Focus()
                Exit Sub
            End If

            ' Pelicula
            If PeliculaTextBox.Text.Trim().Length = 0 Then
                MessageBox.Show("Tem que especificar o valor da Película para o Artigo.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                PeliculaTextBox.Focus()
                Exit Sub
            End If

            If Not IsNumeric(PeliculaTextBox.Text.Trim()) Then
                MessageBox.Show("Tem que especificar o valor válido da Película para o Artigo.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                PeliculaTextBox.Focus()
                Exit Sub
            End If

        End If

        ' Taken before the code is upper-cased and saved, and later passed to
        ' Verifica_Tabela_Precos.
        Dim codigoAnterior = CodigoTextBox.Text
        Dim categoriaAnterior = CategoriaComboBox.Text

        Dim rowid As Long = -1
        Dim codigo = String.Empty

        Calcula_Preco_Peso()

        CodigoTextBox.Text = CodigoTextBox.Text.ToUpper

        ' For example, Cod_Auto 15 and code "abc" give "*15-ABC*", because the code was
        ' upper-cased on the previous line.
        CBarrasLabel1.Text = "*" & Cod_AutoTextBox.Text & "-" & CodigoTextBox.Text & "*"

        ' This id is both the product row id and the StockZero ID used below (a new article's is
        ' read again once its insert has given it one).
        rowid = CLng(Cod_AutoTextBox.Text.Trim())
        codigo = CodigoTextBox.Text

        ' X and Y were only checked inside the type 1+2+3 block; here they may be empty but not
        ' non-numeric, so that the CDec calls below cannot fail on text.
        If Med_YTextBox.Text.Trim().Length > 0 AndAlso Not IsNumeric(Med_YTextBox.Text.Trim()) Then
            MessageBox.Show("Tem que especificar uma Medida Y válida para o Artigo.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Med_YTextBox.Focus()
            Exit Sub
        End If

        If Med_XTextBox.Text.Trim().Length > 0 AndAlso Not IsNumeric(Med_XTextBox.Text.Trim()) Then
            MessageBox.Show("Tem que especificar uma Medida X válida para o Artigo.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Med_XTextBox.Focus()
            Exit Sub
        End If

        ' An empty box becomes 0.
        Dim novaMedY As Decimal = CDec(If(Med_YTextBox.Text.Trim().Length = 0, 0, Med_YTextBox.Text.Trim()))
        Dim novaMedX As Decimal = CDec(If(Med_XTextBox.Text.Trim().Length = 0, 0, Med_XTextBox.Text.Trim()))

        ' Verificar Medidas Originais
        If Not novoprod Then
            Dim stock = New Model.StockZeroTable(_modelContext, rowid, Nothing)
            If Not stock.Refresh Then
                _modelContext.LogException(_modelContext.LastException)
                MessageBox.Show("Erro ao ler Stock Inicial de Produto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If IsNothing(stock.EntityId) Then
                MessageBox.Show("O Produto ainda não tem Stock Inicial definido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' A blank stored height or width counts as 0.
            Dim divH As Decimal = If(String.IsNullOrWhiteSpace(stock.Height), 0, stock.Height)
            Dim divW As Decimal = If(String.IsNullOrWhiteSpace(stock.Width), 0, stock.Width)

            Dim ymenormedida As Decimal = 0
            Dim xmenormedida As Decimal = 0
            Dim yMaiorMedida As Decimal = 0
            Dim xMaiorMedida As Decimal = 0

            ' Both pairs are put in order, so ymenormedida/yMaiorMedida hold each pair's smaller
            ' side and xmenormedida/xMaiorMedida its larger side. Turning a piece therefore
            ' passes: new X=2000, Y=1000 against stored Height=2000, Width=1000 gives 1000/1000
            ' and 2000/2000.
            If novaMedY < novaMedX Then
                ymenormedida = novaMedY
                xmenormedida = novaMedX
            Else
                ymenormedida = novaMedX
                xmenormedida = novaMedY
            End If

            If divH < divW Then
                yMaiorMedida = divH
                xMaiorMedida = divW
            Else
                yMaiorMedida = divW
                xMaiorMedida = divH
            End If

            ' Any real change of size fails, e.g. 1000x2500 against stored 1000x2000, and the save
            ' stops.
            If (ymenormedida <> yMaiorMedida) Or (xmenormedida <> xMaiorMedida) Then
                MessageBox.Show("Não pode alterar as medidas do Produto! Deverá criar novo Produto.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
        End If

        ' Only for a new article: quotes are doubled inside the literal, so O'REILLY becomes
        ' 'O''REILLY'. AndAlso asks the question only when the code already exists; answering Yes
        ' carries on and saves the duplicate.
        If (novoprod AndAlso Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_Integer("SELECT COUNT(*) FROM PRODUTOS WHERE CODIGO = '" & CodigoTextBox.Text.Replace("'", "''") & "'", "", "Erro ao verificar existencia deste artigo!", 0) > 0) AndAlso _
           (MessageBox.Show("Código de produto já existente. Deseja continuar?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No) Then

            Exit Sub
        End If

        ' These are set after the measure and duplicate checks above, so a check that exits
        ' without saving leaves the form in edit mode.
        EditReg = False
        MenuStrip2.Enabled = True

        ' From here on, a later save of this article is treated as existing, so the StockZero size
        ' check above applies to it.
        novoprod = False

        ' Validate pushes the focused control's pending value into the binding. The row is taken
        ' from Current before EndEdit commits it, and Update sends every pending change in the
        ' PRODUTOS table, not only this row.
        Me.Validate()
        Dim artigo As DataRow = CType(Me.PRODUTOSBindingSource.Current, DataRowView).Row
        Me.PRODUTOSBindingSource.EndEdit()
        Me.PRODUTOSTableAdapter.Update(Me.BrirobexDataSet.PRODUTOS)
        ' The insert reads a new article's Cod_Auto back into its row.
        rowid = CLng(artigo("Cod_Auto"))

        ' Receives the code and category as they were before the save.
        Call Verifica_Tabela_Precos(codigoAnterior, categoriaAnterior)

        ' The article is saved at this point, so the form goes back to browse mode: navigation,
        ' the grid and the tree are enabled again, and every data field is made read-only or
        ' disabled.
        GrupoContabTextBox.ReadOnly = True
        PRODUTOSDataGridView.Enabled = True
        BindingNavigatorAddNewItem.Enabled = True
        btnApagarArtigo.Enabled = True

        Me.PRODUTOSBindingNavigatorSaveItem.Enabled = False
        ToolStripButton1.Enabled = True
        ToolStripDropDownButton1.Enabled = True
        ToolStripButton2.Enabled = True
        ToolStripButton3.Enabled = False

        TreeView1.Enabled = True

        CodigoTextBox.ReadOnly = True
        DescricaoTextBox.ReadOnly = True

        Tipo_Prod_1CheckBox.Enabled = False
        Tipo_Prod_2CheckBox.Enabled = False
        Tipo_Prod_3CheckBox.Enabled = False
        Tipo_Prod_4CheckBox.Enabled = False
        PrioritarioTextBox.ReadOnly = True
        Tipo_Prod_5CheckBox.Enabled = False
        TpPecaCheckBox.Enabled = False
        Tipo_Prod_6CheckBox.Enabled = False
        chkTemperado.Enabled = False
        PesoTextBox.ReadOnly = True
        EspessuraTextBox.ReadOnly = True
        PeliculaTextBox.ReadOnly = True
        Espessura2TextBox.ReadOnly = True
        ExistenciasTextBox.ReadOnly = True
        Existen_DisponTextbox.ReadOnly = True
        ChkPesoAuto.Enabled = False
        Med_XTextBox.ReadOnly = True
        Med_YTextBox.ReadOnly = True
        ComboBox1.Visible = False
        DesperdicioCheckBox.Enabled = False
        Existen_MinTextBox.ReadOnly = True
        Recorte_X1TextBox.ReadOnly = True
        Recorte_Y1TextBox.ReadOnly = True
        Recorte_X2TextBox.ReadOnly = True
        Recorte_Y2TextBox.ReadOnly = True
        Distancia_MinTextBox.ReadOnly = True
        Transv_XTextBox.ReadOnly = True
        Transv_YTextBox.ReadOnly = True
        Transv_XYTextBox.ReadOnly = True
        CategoriaComboBox.Enabled = False
        Desperdicio_XTextBox.ReadOnly = True
        Desperdicio_YTextBox.ReadOnly = True
        DesperdicioRetCh_XTextBox.ReadOnly = True
        DesperdicioRetCh_YTextBox.ReadOnly = True
        NotasTextBox.ReadOnly = True
        TipoProdComboBox.Enabled = False
        GrpStock.Enabled = False
        CorComboBox.Enabled = False
        IVAComboBox.Enabled = False
        ArmazemComboBox.Enabled = False
        CavaleteComboBox.Enabled = False
        UM_CompraComboBox.Enabled = False
        UM_VendaComboBox.Enabled = False
        Move_StockCheckBox.Enabled = False
        ModoCalculoComboBox.Enabled = False
        chkActivo.Enabled = False

        Me.GrpConsumosVidroDuplo.Enabled = False

        Call Arvore()

        PRODUTOSDataGridView.Focus()

        ' Re-enables the window's close button, which stays tied to the m_blnCloseEnabled field.
        m_blnCloseEnabled = True
        modCloseBtn.EnableCloseButton(Handle.ToInt32, m_blnCloseEnabled)

        ' Removes every product row with no code from the whole table, not only rows from this
        ' form.
        Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("DELETE FROM PRODUTOS WHERE CODIGO IS NULL", "", "Erro ao apagar artigos null!")

        ' These run after the add and delete buttons were enabled above, so a user without the
        ' right permission ends up with them disabled.
        If Not SecurityAppAccess("FRM.TABELAS.PRODUTOS", "C") Then
            BindingNavigatorAddNewItem.Enabled = False
        End If

        If Not SecurityAppAccess("FRM.TABELAS.PRODUTOS", "R") Then
            btnApagarArtigo.Enabled = False
        End If

        Dim success As Boolean = False
        Dim query = String.Empty
        Dim result As Object = Nothing
        Dim parameters As Dictionary(Of SqlParameter, Object) = Nothing

        ' An existing article got past the StockZero check above, so in practice a row is inserted
        ' here only for a new article, keyed by the id its insert produced.
        query = "SELECT COUNT(*) FROM StockZero WHERE ID = @ID"
        parameters = New Dictionary(Of SqlParameter, Object)
        parameters.Add(New SqlParameter("@ID", SqlDbType.BigInt), rowid)

        result = _modelContext.ExecuteScalar(query, parameters, success)

        If Not success Then
            _modelContext.LogException(_modelContext.LastException)
            MessageBox.Show("Erro ao verificar Existências Iniciais de Produto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' A failed, non-numeric or negative count stops here, after the product row has already
        ' been saved.
        If Not IsNumeric(result) Then
            MessageBox.Show("Erro ao verificar Existências Iniciais de Produto #1!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If result < 0 Then
            MessageBox.Show("Erro ao verificar Existências Iniciais de Produto #2!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If result <= 0 Then
            ' The new row starts with zero stock and is not archived; Height takes the Y measure
            ' and Width the X measure, both sent as decimal(18,3), and the current user is
            ' recorded as creator.
            query = "INSERT INTO StockZero (ID, Code, Height, Width, Stock, IsArchived, CreatedAt, CreatedBy) VALUES (@ID, @Code, @Height, @Width, 0, 0, GETDATE(), @CreatedBy)"
            parameters = New Dictionary(Of SqlParameter, Object)
            parameters.Add(New SqlParameter("@ID", SqlDbType.BigInt), rowid)
            parameters.Add(New SqlParameter("@Code", SqlDbType.VarChar, 50), codigo)
            parameters.Add(New SqlParameter("@Height", SqlDbType.Decimal), novaMedY)
            parameters.Last.Key.Precision = 18
            parameters.Last.Key.Scale = 3
            parameters.Add(New SqlParameter("@Width", SqlDbType.Decimal), novaMedX)
            parameters.Last.Key.Precision = 18
            parameters.Last.Key.Scale = 3
            parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.VarChar, 32), Principal.lblUser.Text.Trim())

            _modelContext.ExecuteNonQuery(query, parameters, success)

            ' The product row is already saved when this insert fails, so a later save of that
            ' article stops at the missing-initial-stock check.
            If Not success Then
                _modelContext.LogException(_modelContext.LastException)
                MessageBox.Show("Erro ao Gravar Existências Iniciais de Produto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        End If
    End Sub

    Private Sub PRODUTOSBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PRODUTOSBindingNavigatorSaveItem.Click

        ' Val turns the licence result into a number; any result of 0 or more blocks the save, so
        ' only a negative value lets it through.
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Gravar_Artigo()

    End Sub

    Private Sub PRODUTOS_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Log line shape: user : short date - long time @ form title - FECHAR.
        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - FECHAR")
        Principal.Refresh()

    End Sub

    Private Sub Produtos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' verificar nível
        Select Case Principal.User_Level.Text.Substring(0, 1)
            Case 1

                If e.KeyCode = Keys.F2 Then
                    ' ToolStripItem.PerformClick does nothing when the item is disabled, so the
                    ' permission check in Gravar_Artigo also blocks this shortcut.
                    BindingNavigatorAddNewItem.PerformClick()
                End If

            Case 2

                If e.KeyCode = Keys.F2 Then
                    BindingNavigatorAddNewItem.PerformClick()
                End If

            Case 3


        End Select

    End Sub

    ''' <summary>
    ''' SqlDataAdapter.Fill opens and closes the connection itself. Each combo gets its own DataSet,
    ''' because two controls bound to one DataTable share a currency position, and picking a unit in
    ''' one would change the other.
    ''' </summary>
    Private Sub Preenche_cbos_UMedida()

        Dim oConn As SqlConnection
        Dim oCmd As SqlDataAdapter

        Dim strConnString As String = My.Settings.BrirobexConnectionString
        oConn = New SqlConnection(strConnString)

        Dim myQuery As String = String.Empty

        myQuery = "SELECT Cod_UM, Descricao FROM UMEDIDA"

        oCmd = New SqlDataAdapter(myQuery, oConn)
        Dim myDataSet As New DataSet
        oCmd.Fill(myDataSet, "UMEDIDA")
        UM_CompraComboBox.DataSource = myDataSet.Tables("UMEDIDA")

        oCmd = New SqlDataAdapter(myQuery, oConn)
        Dim myDataSet1 As New DataSet
        oCmd.Fill(myDataSet1, "UMEDIDA")
        UM_VendaComboBox.DataSource = myDataSet1.Tables("UMEDIDA")

    End Sub

    Private Sub Produtos_Closed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Closed
        ' FormClosing has already run; after this, any use of _modelContext on this form finds
        ' Nothing.
        _modelContext.Close()
        _modelContext = Nothing
    End Sub

End Class
