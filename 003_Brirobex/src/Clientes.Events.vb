Imports Brirobex.Model

' The customers form's load and the handlers of its navigator, search box, grid and fields: the
' designer creates the controls and nothing else joined them.
Partial Public Class Clientes
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>Column the search box filters on, chosen in the search menu (name by default).</summary>
    Private _campoPesquisa As String = "Nome_Cliente"

    ''' <summary>
    ''' Lookup tables are filled before CLIENTES and the discount lines, so the combo boxes bound to
    ''' them already have their lists when the customer rows arrive. The access filter is applied
    ''' last, once CLIENTES and GRUPOS_CLIENTES hold rows.
    ''' </summary>
    Private Sub Clientes_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        BoundControls.Track(Me)
        ToolStripTextBoxes.Widen(Me)
        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "INICIO")
        ' The model context is opened before LoadConfiguracao because that function reads the
        ' configuration through _modelContext. The same context later serves the exemption code
        ' lookups and updates.
        _modelContext = New ModelContext(My.Settings.BrirobexConnectionString)
        _modelContext.Open()
        configuracao = LoadConfiguracao()

        Me.TIPO_MOEDATableAdapter.Fill(Me.BrirobexDataSet.TIPO_MOEDA)
        Me.PAISESTableAdapter.Fill(Me.BrirobexDataSet.PAISES)
        Me.ISENCOES_IVATableAdapter.Fill(Me.BrirobexDataSet.ISENCOES_IVA)
        Me.TIPOS_IVATableAdapter.Fill(Me.BrirobexDataSet.TIPOS_IVA)
        Me.TIPOS_CLIENTETableAdapter.Fill(Me.BrirobexDataSet.TIPOS_CLIENTE)
        Me.COND_PAGAMENTOTableAdapter.Fill(Me.BrirobexDataSet.COND_PAGAMENTO)
        Me.GRUPOS_CLIENTESTableAdapter.Fill(Me.BrirobexDataSet.GRUPOS_CLIENTES)
        Me.TBPRECOS_CBTableAdapter.Fill(Me.BrirobexDataSet.TBPRECOS_CB)
        Me.ZONASTableAdapter.Fill(Me.BrirobexDataSet.ZONAS)
        Me.TIPO_RAPPELTableAdapter.Fill(Me.BrirobexDataSet.TIPO_RAPPEL)
        Me.TIPOS_DESCONTOSTableAdapter.Fill(Me.BrirobexDataSet.TIPOS_DESCONTOS)
        Me.CLIENTESTableAdapter.Fill(Me.BrirobexDataSet.CLIENTES)
        Me.DESCONTOS_CLIENTES_WORKSTableAdapter.Fill(Me.BrirobexDataSet.DESCONTOS_CLIENTES_WORKS)

        ' The group restriction goes on the customers and groups binding sources only after both
        ' tables are filled. The search box and the reload button call it again because they
        ' rebuild or refill what it filters.
        SecurityFilterRowsAccess()
        m_blnCloseEnabled = True
        ' This is set last, only after every table above has loaded without an exception.
        _isFormLoaded = True
    End Sub

#Region "Navegação e gravação"

    Private Sub BindingNavigatorAddNewItem_Click(sender As Object, e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click
        ' RIsencaoCodeDatabaseRead checks NewCliente to preselect M17 for a customer that is not
        ' yet saved. The save and cancel handlers set it back to False.
        NewCliente = True
        Me.CLIENTESBindingSource.AddNew()
        Nome_ClienteTextBox.Focus()
    End Sub

    Private Sub BindingNavigatorDeleteItem_Click(sender As Object, e As System.EventArgs) Handles BindingNavigatorDeleteItem.Click
        ' RemoveCurrent marks the row Deleted, and Update sends the DELETE. If the database
        ' refuses, RejectChanges restores the row. It also discards any other unsaved change in
        ' CLIENTES.
        If Me.CLIENTESBindingSource.Current Is Nothing Then Exit Sub
        If BrirobexComponents.MessageBox.Show("Pretende apagar o cliente " & Nome_ClienteTextBox.Text & "?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> System.Windows.Forms.DialogResult.Yes Then Exit Sub
        Try
            Me.CLIENTESBindingSource.RemoveCurrent()
            Me.CLIENTESTableAdapter.Update(Me.BrirobexDataSet.CLIENTES)
        Catch ex As Exception
            Me.BrirobexDataSet.CLIENTES.RejectChanges()
            BrirobexComponents.MessageBox.Show("Não é possível apagar o cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub CLIENTESBindingNavigatorSaveItem_Click(sender As Object, e As System.EventArgs) Handles CLIENTESBindingNavigatorSaveItem.Click
        ' Validate pushes the focused control's value into its binding, and EndEdit commits both
        ' binding sources' pending edits to their rows before the adapters send them. The
        ' exemption code is written after the customer Update. A new customer's row must exist
        ' before its UPDATE can match Codigo_Manual. Otherwise it matches no rows and
        ' RIsencaoCodeDatabaseUpdate returns False.
        Try
            Me.Validate()
            Me.CLIENTESBindingSource.EndEdit()
            Me.DESCONTOS_CLIENTES_WORKSBindingSource.EndEdit()
            Me.CLIENTESTableAdapter.Update(Me.BrirobexDataSet.CLIENTES)
            Me.DESCONTOS_CLIENTES_WORKSTableAdapter.Update(Me.BrirobexDataSet.DESCONTOS_CLIENTES_WORKS)
            ' Passing Nothing lets RIsencaoCodeDatabaseUpdate take the code from
            ' Codigo_ManualTextBox. The code it writes is the combo's selection only when that
            ' selection checks out against Isencoes_Iva.
            RIsencaoCodeDatabaseUpdate(Nothing, RIsencaoCodeFromRIsencaoComboBox())
            NewCliente = False
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - GRAVAR - " & Codigo_ManualTextBox.Text)
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao gravar o cliente!" & vbNewLine & ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub CLIENTESDataGridView_DataError(sender As Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles CLIENTESDataGridView.DataError
        ' Stops the grid from raising its own error dialog when a cell value cannot be shown or
        ' parsed.
        e.ThrowException = False
    End Sub

#End Region

#Region "Pesquisa"

    Private Sub Escolhe_Pesquisa(ByVal campo As String, ByVal item As ToolStripMenuItem)
        ' Only the column and the menu ticks change here. The list is filtered again on the next
        ' change of the search text.
        _campoPesquisa = campo
        NomeClienteToolStripMenuItem.Checked = item Is NomeClienteToolStripMenuItem
        CódigoClienteToolStripMenuItem.Checked = item Is CódigoClienteToolStripMenuItem
        ToolStripTextBox1.Focus()
    End Sub

    Private Sub NomeClienteToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles NomeClienteToolStripMenuItem.Click
        Escolhe_Pesquisa("Nome_Cliente", NomeClienteToolStripMenuItem)
    End Sub

    Private Sub CódigoClienteToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles CódigoClienteToolStripMenuItem.Click
        Escolhe_Pesquisa("Codigo_Manual", CódigoClienteToolStripMenuItem)
    End Sub

    ''' <summary>Filters the list on the chosen column; the access filter of the user's group stays.</summary>
    Private Sub ToolStripTextBox1_TextChanged(sender As Object, e As System.EventArgs) Handles ToolStripTextBox1.TextChanged
        ' Quotes are doubled and the LIKE wildcards are put in brackets, so typed text is matched
        ' literally. For example, O'Br becomes O''Br and 50% becomes 50[[]%] only for the bracket,
        ' giving 50[%]. An opening bracket becomes [[].
        Dim texto As String = ToolStripTextBox1.Text.Trim.Replace("'", "''").Replace("[", "[[]").Replace("%", "[%]").Replace("*", "[*]")
        If texto.Length = 0 Then
            Me.CLIENTESBindingSource.Filter = String.Empty
        Else
            ' CONVERT lets the same LIKE work on numeric columns such as a code. For example,
            ' column Codigo_Manual with text 12 gives CONVERT(Codigo_Manual, 'System.String') LIKE
            ' '%12%', which matches 12, 120 and 512.
            Me.CLIENTESBindingSource.Filter = "CONVERT(" & _campoPesquisa & ", 'System.String') LIKE '%" & texto & "%'"
        End If
        ' Setting Filter above drops the group restriction, so it is added again. With group 3 and
        ' a restricted user, the filter ends as "... LIKE '%12%' AND Grupo_Clientes = 3", or only
        ' "Grupo_Clientes = 3" when the box is empty.
        SecurityFilterRowsAccess()
    End Sub

#End Region

#Region "Campos"

    Private Sub NIFTextBox_Validated(sender As Object, e As System.EventArgs) Handles NIFTextBox.Validated
        ' Modified is true only after the user edits the box, so tabbing through the field does
        ' not repeat the NIF lookup. It is cleared so the next validation without an edit is
        ' skipped.
        If NIFTextBox.Modified Then
            FormVerificaNIF()
            NIFTextBox.Modified = False
        End If
    End Sub

    Private Sub NIFTextBox_TextChanged(sender As Object, e As System.EventArgs) Handles NIFTextBox.TextChanged
        ' Any edit clears the colour the last lookup left, until the next validation colours it
        ' again.
        NIFTextBox.BackColor = SystemColors.Window
    End Sub

    ''' <summary>Only digits, comma, dot and control keys; a dot is typed as a comma (as in the price tables).</summary>
    Private Sub Numero_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles _
        AgrAMVSTextBox.KeyPress, AgrDimensionaisMinTextBox.KeyPress, AreaTempMinTextbox.KeyPress, AreaVSminTextBox.KeyPress,
        AreaVTminTextBox.KeyPress, DescontoTextBox.KeyPress, LimAgrAMVSTextBox.KeyPress, Percent_RetencaoTextbox.KeyPress,
        TextBox2.KeyPress, TextBox3.KeyPress, TextBox4.KeyPress, TextBox5.KeyPress, TextBox8.KeyPress, TextBox9.KeyPress,
        TextBox10.KeyPress, TextBox11.KeyPress, TextBox13.KeyPress, TextBox14.KeyPress, TextBox40.KeyPress, TextBox41.KeyPress,
        TextBox42.KeyPress, TextBox43.KeyPress, TextBox44.KeyPress, TextBox45.KeyPress, TextBox46.KeyPress, TextBox47.KeyPress,
        Vd_Duplo_Preco_BaseTextBox.KeyPress
        ' Any character other than a digit, comma or dot is swallowed, except control keys such as
        ' Backspace.
        If "0123456789,.".IndexOf(e.KeyChar) = -1 And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
        ' The dot is swallowed and a comma is typed in its place through SendKeys. The comma then
        ' arrives as a new key press that passes the test above.
        If e.KeyChar = "." Then
            e.Handled = True
            System.Windows.Forms.SendKeys.Send(",")
        End If
    End Sub

    Private Sub Desconto_GotFocus(sender As Object, e As System.EventArgs) Handles _
        Desconto_1TextBox.GotFocus, Desconto_2TextBox.GotFocus, Desconto_3TextBox.GotFocus, Desconto_PPTextBox.GotFocus
        ' The whole value is selected on entry, so typing replaces the discount instead of adding
        ' to it.
        CType(sender, TextBoxBase).SelectAll()
    End Sub

    Private Sub Percent_RetencaoTextbox_TextChanged(sender As Object, e As System.EventArgs) Handles Percent_RetencaoTextbox.TextChanged
        ' Val reads only a dot as the decimal separator, so the comma is swapped first. For
        ' example, 150,5 reads as 150.5 and becomes 100. Setting the text fires this handler
        ' again, but 100 is not above 100, so it stops.
        If Val(Percent_RetencaoTextbox.Text.Replace(",", ".")) > 100 Then Percent_RetencaoTextbox.Text = "100"
    End Sub

#End Region

#Region "Outros dados do cliente"

    Private Sub btnCodigosExternos_Click(sender As Object, e As System.EventArgs) Handles btnCodigosExternos.Click
        ' Both dialogs are keyed by the customer's manual code, so nothing opens until the
        ' customer has one.
        If Codigo_ManualTextBox.Text.Trim.Length = 0 Then Exit Sub
        Using frm As New Codigos_Externos_Cliente("Edit", Codigo_ManualTextBox.Text.Trim)
            frm.ShowDialog(Me)
        End Using
    End Sub

    Private Sub btnOutrosContactos_Click(sender As Object, e As System.EventArgs) Handles btnOutrosContactos.Click
        If Codigo_ManualTextBox.Text.Trim.Length = 0 Then Exit Sub
        ' Contactos takes the code with a C in front, for example C245 for customer 245.
        Using frm As New Contactos("C" & Codigo_ManualTextBox.Text.Trim, "Edit")
            frm.ShowDialog(Me)
        End Using
    End Sub

#End Region

    ''' <summary>
    ''' The two radio buttons are bound to two columns (Nacional, Estrangeiro); the one that is
    ''' unticked never validates, so both columns are written here to stay opposite.
    ''' </summary>
    Private Sub Origem_CheckedChanged(sender As Object, e As System.EventArgs) Handles _
        NacionalRadioButton.CheckedChanged, EstrangeiroRadioButton.CheckedChanged
        ' A click on one radio button first unticks the other, which fires this handler while
        ' neither is ticked. That call exits, and the second call writes both columns. Each column
        ' is written only when it differs, so a row is not edited just by showing it.
        Dim linha As DataRowView = TryCast(Me.CLIENTESBindingSource.Current, DataRowView)
        If linha Is Nothing Then Exit Sub
        If Not NacionalRadioButton.Checked AndAlso Not EstrangeiroRadioButton.Checked Then Exit Sub
        If Not linha("Nacional").Equals(NacionalRadioButton.Checked) Then linha("Nacional") = NacionalRadioButton.Checked
        If Not linha("Estrangeiro").Equals(EstrangeiroRadioButton.Checked) Then linha("Estrangeiro") = EstrangeiroRadioButton.Checked
    End Sub

#Region "Recarregar, cancelar e descontos em trabalhos"

    ' Reload (navigator): the list is read again, with the search and access filters.
    Private Sub ToolStripButton1_Click(sender As Object, e As System.EventArgs) Handles ToolStripButton1.Click
        ' Only the customers and their discount lines are read again. The search filter stays on
        ' the binding source, and the group restriction is made sure of afterwards.
        Me.CLIENTESTableAdapter.Fill(Me.BrirobexDataSet.CLIENTES)
        Me.DESCONTOS_CLIENTES_WORKSTableAdapter.Fill(Me.BrirobexDataSet.DESCONTOS_CLIENTES_WORKS)
        SecurityFilterRowsAccess()
    End Sub

    ' Cancel (navigator): pending changes of the customer are dropped.
    Private Sub ToolStripButton2_Click(sender As Object, e As System.EventArgs) Handles ToolStripButton2.Click
        ' CancelEdit drops the uncommitted edit of the current row. RejectChanges then reverts
        ' every customer row changed since the last save, and removes rows added since then.
        Me.CLIENTESBindingSource.CancelEdit()
        Me.BrirobexDataSet.CLIENTES.RejectChanges()
        NewCliente = False
    End Sub

    ' Discounts on works of the customer (ToolStrip1): new, delete, save, cancel.
    Private Sub ToolStripButton3_Click(sender As Object, e As System.EventArgs) Handles ToolStripButton3.Click
        ' A discount line needs a current customer. Its customer fields are filled when a work is
        ' double-clicked in DataGridView2.
        If Me.CLIENTESBindingSource.Current Is Nothing Then Exit Sub
        Me.DESCONTOS_CLIENTES_WORKSBindingSource.AddNew()
    End Sub

    Private Sub ToolStripButton4_Click(sender As Object, e As System.EventArgs) Handles ToolStripButton4.Click
        If Me.DESCONTOS_CLIENTES_WORKSBindingSource.Current Is Nothing Then Exit Sub
        If BrirobexComponents.MessageBox.Show("Pretende apagar a linha seleccionada?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> System.Windows.Forms.DialogResult.Yes Then Exit Sub
        ' The deletion is saved at once. If saving fails, Grava_Descontos_Trabalhos restores the
        ' line.
        Me.DESCONTOS_CLIENTES_WORKSBindingSource.RemoveCurrent()
        Grava_Descontos_Trabalhos()
    End Sub

    Private Sub ToolStripButton6_Click(sender As Object, e As System.EventArgs) Handles ToolStripButton6.Click
        Grava_Descontos_Trabalhos()
    End Sub

    Private Sub ToolStripButton7_Click(sender As Object, e As System.EventArgs) Handles ToolStripButton7.Click
        Me.DESCONTOS_CLIENTES_WORKSBindingSource.CancelEdit()
        Me.BrirobexDataSet.DESCONTOS_CLIENTES_WORKS.RejectChanges()
    End Sub

    Private Sub Grava_Descontos_Trabalhos()
        Try
            Me.Validate()
            Me.DESCONTOS_CLIENTES_WORKSBindingSource.EndEdit()
            ' On failure, RejectChanges reverts every unsaved discount line, not only the one
            ' being saved.
            Me.DESCONTOS_CLIENTES_WORKSTableAdapter.Update(Me.BrirobexDataSet.DESCONTOS_CLIENTES_WORKS)
        Catch ex As Exception
            Me.BrirobexDataSet.DESCONTOS_CLIENTES_WORKS.RejectChanges()
            BrirobexComponents.MessageBox.Show("Erro ao gravar descontos!" & vbNewLine & ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

#End Region

#Region "Impressão"

    ''' <summary>
    ''' Previews a customer layout of the Reports folder on the application's database. The layout's
    ''' own query keeps the access filter of the user's group; codigos, when given, restricts it to
    ''' those customers.
    ''' </summary>
    Private Sub Imprime_Clientes(ByVal ficheiro As String, Optional ByVal codigos As List(Of Long) = Nothing)
        Dim report As New FastReport.Report
        Try
            ' Any failure while loading the layout or setting its connections is reported as a
            ' missing file. The report is disposed here, because the Dispose at the end is not
            ' reached.
            report.Load(My.Settings.Reports.ToString & "\" & ficheiro)
            For i As Integer = 0 To report.Dictionary.Connections.Count - 1
                ' Every connection of the layout is pointed at the application's database, so the
                ' query runs where the form's data lives.
                report.Dictionary.Connections(i).ConnectionString = My.Settings.BrirobexConnectionString
            Next
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            report.Dispose()
            Exit Sub
        End Try
        Dim fonte As FastReport.Data.TableDataSource = CType(report.GetDataSource("ADOQuery1"), FastReport.Data.TableDataSource)
        Dim sql As String = fonte.SelectCommand
        If codigos IsNot Nothing Then
            Dim nomes As New List(Of String)
            For i As Integer = 0 To codigos.Count - 1
                nomes.Add("@Codigo" & i)
                ' One parameter is added per code, so the codes never enter the SQL text.
                fonte.Parameters.Add(New FastReport.Data.CommandParameter With {.Name = "@Codigo" & i, .DataType = SqlDbType.BigInt, .Value = codigos(i)})
            Next
            Dim pos As Integer = sql.IndexOf("ORDER BY")
            If pos = -1 Then pos = sql.Length
            ' The IN list goes before ORDER BY, or at the end when there is none. For example,
            ' codes 7 and 12 with "SELECT * FROM Clientes ORDER BY Nome" give "SELECT * FROM
            ' Clientes WHERE Codigo IN (@Codigo0, @Codigo1) ORDER BY Nome".
            sql = sql.Substring(0, pos).Trim & " WHERE Codigo IN (" & String.Join(", ", nomes) & ") " & sql.Substring(pos)
        End If
        ' The group test is added after the IN list. Because the text now has a WHERE, it joins
        ' with AND. The example above becomes "... WHERE Codigo IN (@Codigo0, @Codigo1) AND
        ' Grupo_Clientes = 3 ORDER BY Nome" for group 3.
        fonte.SelectCommand = SecurityFilterRowsAccessSqlFilter(sql)
        report.Show()
        report.Dispose()
    End Sub

    Private Sub GeralToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles GeralToolStripMenuItem.Click
        Imprime_Clientes("Listagem_Clientes.frx")
    End Sub

    ''' <summary>Only the customers selected in the list.</summary>
    Private Sub SeleccionadosToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles SeleccionadosToolStripMenuItem.Click
        Dim codigos As New List(Of Long)
        For Each linha As DataGridViewRow In CLIENTESDataGridView.SelectedRows
            Dim vista As DataRowView = TryCast(linha.DataBoundItem, DataRowView)
            ' Rows with no bound item or a null Codigo are skipped, such as the grid's new row.
            If vista IsNot Nothing AndAlso Not IsDBNull(vista("Codigo")) Then codigos.Add(CLng(vista("Codigo")))
        Next
        If codigos.Count = 0 Then
            BrirobexComponents.MessageBox.Show("Seleccione os clientes a imprimir!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Imprime_Clientes("Listagem_Clientes.frx", codigos)
    End Sub

    Private Sub VendedorToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles VendedorToolStripMenuItem.Click
        Imprime_Clientes("Listagem_Clientes_Vendedor.frx")
    End Sub

    Private Sub ZonaToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles ZonaToolStripMenuItem.Click
        Imprime_Clientes("Listagem_Clientes_Zona.frx")
    End Sub

    Private Sub CondiçõesDeVendaToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles CondiçõesDeVendaToolStripMenuItem.Click
        Imprime_Clientes("Listagem_Clientes_CondVenda.frx")
    End Sub

    Private Sub EtiquetasToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles EtiquetasToolStripMenuItem.Click
        Imprime_Clientes("Etiqueta_Clientes.frx")
    End Sub

    Private Sub CartaTiposToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles CartaTiposToolStripMenuItem.Click
        Imprime_Clientes("Carta_Clientes.frx")
    End Sub

#End Region

#Region "Lista e barra de navegação"

    ''' <summary>F2 stands in for the Add button, as in the other tables' forms (levels 1 and 2).</summary>
    Private Sub Lista_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles _
        CLIENTESBindingNavigator.KeyDown, CLIENTESDataGridView.KeyDown
        ' Only the first character of the level text counts, so 1 and 2 both allow F2.
        Select Case Principal.User_Level.Text.Substring(0, 1)
            Case 1, 2
                If e.KeyCode = Keys.F2 Then BindingNavigatorAddNewItem.PerformClick()
        End Select
    End Sub

    ''' <summary>
    ''' Level 3 sees the customers read-only: save, add and delete stay off, whether the user clicks
    ''' the list, the navigator or the customer's own groups of fields.
    ''' </summary>
    Private Sub Lista_SoLeitura(sender As Object, e As System.EventArgs) Handles _
        CLIENTESBindingNavigator.MouseHover, CLIENTESDataGridView.CellClick, CLIENTESDataGridView.CellContentClick,
        CLIENTESDataGridView.MouseUp, GroupBox1.Click, GroupBox2.Click, GroupBox3.Click
        If Principal.User_Level.Text.Substring(0, 1) = "3" Then
            ' The buttons are only switched off here, never back on, so they stay off for the rest
            ' of the form's life.
            CLIENTESBindingNavigatorSaveItem.Enabled = False
            BindingNavigatorAddNewItem.Enabled = False
            BindingNavigatorDeleteItem.Enabled = False
        End If
    End Sub

    ''' <summary>A right click selects the customer under the mouse, so the context menu acts on it.</summary>
    Private Sub CLIENTESDataGridView_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles CLIENTESDataGridView.MouseDown
        ' The hit test is stored before the button is checked. A left click also updates it.
        hit = CLIENTESDataGridView.HitTest(e.X, e.Y)
        If e.Button = MouseButtons.Right AndAlso hit.RowIndex >= 0 Then
            CLIENTESDataGridView.ClearSelection()
            CLIENTESDataGridView.Rows(hit.RowIndex).Selected = True
            ' Moving Position makes the clicked row the binding source's current row. The context
            ' menu items read Current, for example to unlock a customer.
            CLIENTESBindingSource.Position = hit.RowIndex
        End If
        ' The read-only rule is applied on every mouse press as well.
        Lista_SoLeitura(sender, e)
    End Sub

    ''' <summary>A double click opens the customer on the first page.</summary>
    Private Sub CLIENTESDataGridView_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles _
        CLIENTESDataGridView.CellDoubleClick, CLIENTESDataGridView.CellContentDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        TabControl1.SelectedTab = TabPage1
        Nome_ClienteTextBox.Focus()
    End Sub

    ''' <summary>Clicking a column header makes the search box look in that column.</summary>
    Private Sub CLIENTESDataGridView_ColumnHeaderMouseClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles CLIENTESDataGridView.ColumnHeaderMouseClick
        ' DataPropertyName is empty for a column not bound to a field, and such a header leaves
        ' the search as it was.
        clickedColumn = CLIENTESDataGridView.Columns(e.ColumnIndex).DataPropertyName
        If clickedColumn.Length = 0 Then Exit Sub
        _campoPesquisa = clickedColumn
        ' Ticks only match the menu for the two columns it offers. Any other column unticks both.
        NomeClienteToolStripMenuItem.Checked = clickedColumn = "Nome_Cliente"
        CódigoClienteToolStripMenuItem.Checked = clickedColumn = "Codigo_Manual"
        ' The filter is rebuilt at once on the new column with the text already typed.
        ToolStripTextBox1_TextChanged(ToolStripTextBox1, EventArgs.Empty)
    End Sub

    ''' <summary>Unlocks the customer: its late receipts no longer block its documents.</summary>
    Private Sub DesbloquearClienteToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles DesbloquearClienteToolStripMenuItem.Click
        Dim linha As DataRowView = TryCast(Me.CLIENTESBindingSource.Current, DataRowView)
        If linha Is Nothing Then Exit Sub
        Try
            ' EndEdit and Update save every pending customer change along with the flag. On
            ' failure, RejectChanges reverts all of them.
            linha("PagAtrasoBloqueiaDocs") = False
            Me.CLIENTESBindingSource.EndEdit()
            Me.CLIENTESTableAdapter.Update(Me.BrirobexDataSet.CLIENTES)
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - DESBLOQUEAR - " & linha("Codigo_Manual").ToString)
        Catch ex As Exception
            Me.BrirobexDataSet.CLIENTES.RejectChanges()
            BrirobexComponents.MessageBox.Show("Erro ao desbloquear o cliente!" & vbNewLine & ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>Opens the customer's web page.</summary>
    Private Sub ToolStripButton5_Click(sender As Object, e As System.EventArgs) Handles ToolStripButton5.Click
        Dim endereco As String = WwwTextBox.Text.Trim
        If endereco.Length = 0 Then Exit Sub
        If Not endereco.Contains("://") Then endereco = "http://" & endereco
        Try
            System.Diagnostics.Process.Start(endereco)
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Não é possível abrir a página " & endereco & "!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

#End Region

#Region "Outros campos"

    ''' <summary>Choosing Portugal marks the customer national, any other country foreign.</summary>
    Private Sub PaisComboBox_TextChanged(sender As Object, e As System.EventArgs) Handles PaisComboBox.TextChanged
        ' Only a change the user makes counts. Text set by binding or navigation leaves the radio
        ' buttons alone. Ticking a radio button here also writes Nacional and Estrangeiro through
        ' Origem_CheckedChanged.
        If Not PaisComboBox.Focused OrElse PaisComboBox.Text.Trim.Length = 0 Then Exit Sub
        ' The comparison ignores case, so portugal also counts as national.
        If String.Compare(PaisComboBox.Text.Trim, "Portugal", True) = 0 Then
            NacionalRadioButton.Checked = True
        Else
            EstrangeiroRadioButton.Checked = True
        End If
    End Sub

    ''' <summary>The customer's base glass and price are only edited when the customer uses them.</summary>
    Private Sub UsaPBaseClienteCheckBox_CheckedChanged(sender As Object, e As System.EventArgs) Handles UsaPBaseClienteCheckBox.CheckedChanged
        GroupBox15.Enabled = UsaPBaseClienteCheckBox.Checked
    End Sub

    ''' <summary>A double click on a discount line opens its discount for editing.</summary>
    Private Sub DESCONTOS_CLIENTES_WORKSDataGridView_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles _
        DESCONTOS_CLIENTES_WORKSDataGridView.CellDoubleClick, DESCONTOS_CLIENTES_WORKSDataGridView.CellContentDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        DescontoTextBox.Focus()
        DescontoTextBox.SelectAll()
    End Sub

    ''' <summary>A double click in the works list puts that work on the current discount line.</summary>
    Private Sub DataGridView2_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles _
        DataGridView2.CellDoubleClick, DataGridView2.CellContentDoubleClick
        ' Nothing happens before Button2 has loaded the works list, because it has no columns
        ' until then.
        If e.RowIndex < 0 OrElse DataGridView2.Columns.Count = 0 Then Exit Sub
        Dim linha As DataRowView = TryCast(Me.DESCONTOS_CLIENTES_WORKSBindingSource.Current, DataRowView)
        If linha Is Nothing Then Exit Sub
        ' Cell 0 is Codigo, the first column of the query Button2 runs. The customer's code and
        ' name are copied from the fields shown, so the line belongs to the current customer.
        linha("CodWork") = DataGridView2.Rows(e.RowIndex).Cells(0).Value
        linha("CodCli") = Codigo_ManualTextBox.Text.Trim
        linha("Nome_Cliente") = Nome_ClienteTextBox.Text.Trim
        DescontoTextBox.Focus()
    End Sub

    ''' <summary>Shows a picture chosen from disk in the picture box beside the button.</summary>
    Private Sub ButtonX1_Click(sender As Object, e As System.EventArgs) Handles ButtonX1.Click
        ' The filter is set on every click, so the dialog offers only image files.
        OpenFileDialog1.Filter = "Imagens|*.bmp;*.jpg;*.jpeg;*.png;*.gif"
        If OpenFileDialog1.ShowDialog(Me) <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
        ' The picture is loaded from the chosen file and zoomed to fit the box, keeping its
        ' proportions.
        PictureBox1.Image = Image.FromFile(OpenFileDialog1.FileName)
    End Sub

#End Region

End Class
