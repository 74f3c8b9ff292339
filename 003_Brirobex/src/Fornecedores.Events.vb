Imports Brirobex.Funcoes_Partilhadas

' The suppliers form's load and the handlers of its navigator, search box, grid and fields.
Partial Public Class Fornecedores
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>Column the search box filters on, chosen in the search menu (name by default).</summary>
    Private _campoPesquisa As String = "Nome"

    Private Sub Fornecedores_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ToolStripTextBoxes.Widen(Me)
        BoundControls.Track(Me)
        ' The log line is the user, date, time and form caption followed by INICIO. The save
        ' handler writes the same prefix with GRAVAR and the manual code.
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "INICIO")
        ' The lookup tables are filled before FORNECEDORES, and _modelContext is opened before any
        ' fill. Filling FORNECEDORES makes a row current, and
        ' FORNECEDORES_BindingSource_CurrentChanged skips its exemption read while _modelContext
        ' is Nothing or the exemption combo has no items.
        _modelContext = New Model.ModelContext(My.Settings.BrirobexConnectionString)
        _modelContext.Open()
        Me.PAISESTableAdapter.Fill(Me.BrirobexDataSet.PAISES)
        Me.TIPO_MOEDATableAdapter.Fill(Me.BrirobexDataSet.TIPO_MOEDA)
        Me.COND_PAGAMENTOTableAdapter.Fill(Me.BrirobexDataSet.COND_PAGAMENTO)
        Me.TIPOS_IVATableAdapter.Fill(Me.BrirobexDataSet.TIPOS_IVA)
        Me.ISENCOES_IVATableAdapter.Fill(Me.BrirobexDataSet.ISENCOES_IVA)
        Me.FORNECEDORESTableAdapter.Fill(Me.BrirobexDataSet.FORNECEDORES)
    End Sub

#Region "Navegação e gravação"

    Private Sub BindingNavigatorAddNewItem_Click(sender As Object, e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click
        ' The flag must be set before AddNew, because NIFTextBox_Validated only checks for a
        ' duplicate NIF while it is True. It stays True until a save succeeds or Cancel is
        ' pressed.
        NewFornecedor = True
        Me.FORNECEDORESBindingSource.AddNew()
        NomeTextBox.Focus()
    End Sub

    Private Sub BindingNavigatorDeleteItem_Click(sender As Object, e As System.EventArgs) Handles BindingNavigatorDeleteItem.Click
        ' No current row (an empty or fully filtered list) leaves nothing to delete.
        If Me.FORNECEDORESBindingSource.Current Is Nothing Then Exit Sub
        If BrirobexComponents.MessageBox.Show("Pretende apagar o fornecedor " & NomeTextBox.Text & "?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> System.Windows.Forms.DialogResult.Yes Then Exit Sub
        Try
            ' RemoveCurrent only marks the row Deleted, and Update then sends the delete to the
            ' database.
            Me.FORNECEDORESBindingSource.RemoveCurrent()
            Me.FORNECEDORESTableAdapter.Update(Me.BrirobexDataSet.FORNECEDORES)
        Catch ex As Exception
            ' RejectChanges works on the whole table, so it brings the refused row back and also
            ' drops any other unsaved edits in FORNECEDORES.
            Me.BrirobexDataSet.FORNECEDORES.RejectChanges()
            BrirobexComponents.MessageBox.Show("Não é possível apagar o fornecedor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub FORNECEDORESBindingNavigatorSaveItem_Click(sender As Object, e As System.EventArgs) Handles FORNECEDORESBindingNavigatorSaveItem.Click
        Try
            ' Validate pushes the focused control's value into its binding and EndEdit commits the
            ' current row. Only then does Update see the last field typed.
            Me.Validate()
            Me.FORNECEDORESBindingSource.EndEdit()
            Me.FORNECEDORESTableAdapter.Update(Me.BrirobexDataSet.FORNECEDORES)
            ' The exemption combo has no data binding, so its value is passed to
            ' RIsencaoCodeDatabaseUpdate after the row is saved.
            If RIsencaoComboBox.SelectedValue IsNot Nothing Then
                RIsencaoCodeDatabaseUpdate(Nothing, CStr(RIsencaoComboBox.SelectedValue))
            End If
            ' The flag is cleared only after Update succeeds; a failed save keeps the record
            ' treated as new.
            NewFornecedor = False
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - GRAVAR - " & Codigo_ManualTextBox.Text)
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao gravar o fornecedor!" & vbNewLine & ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub FORNECEDORESDataGridView_DataError(sender As Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles FORNECEDORESDataGridView.DataError
        ' Stops the grid's default error dialog for cell values it cannot format.
        e.ThrowException = False
    End Sub

#End Region

#Region "Pesquisa"

    Private Sub NomeClienteToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles NomeClienteToolStripMenuItem.Click
        ' The two search items both have CheckOnClick, so their ticks are kept opposite here by
        ' hand.
        _campoPesquisa = "Nome"
        NomeClienteToolStripMenuItem.Checked = True
        CódigoClienteToolStripMenuItem.Checked = False
        ToolStripTextBox1.Focus()
    End Sub

    Private Sub CódigoClienteToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles CódigoClienteToolStripMenuItem.Click
        _campoPesquisa = "Codigo_Manual"
        NomeClienteToolStripMenuItem.Checked = False
        CódigoClienteToolStripMenuItem.Checked = True
        ToolStripTextBox1.Focus()
    End Sub

    Private Sub ToolStripTextBox1_TextChanged(sender As Object, e As System.EventArgs) Handles ToolStripTextBox1.TextChanged
        ' Quotes are doubled for the filter literal, and [, % and * are wrapped in brackets so
        ' LIKE matches them as plain characters. For example, typing 50% gives the pattern
        ' '%50[%]%'.
        Dim texto As String = ToolStripTextBox1.Text.Trim.Replace("'", "''").Replace("[", "[[]").Replace("%", "[%]").Replace("*", "[*]")
        ' Text that is empty after trimming removes the filter and shows every supplier.
        If texto.Length = 0 Then
            Me.FORNECEDORESBindingSource.Filter = String.Empty
        Else
            ' CONVERT to System.String lets LIKE also search numeric columns chosen by a header
            ' click. The column name goes into the expression as it is.
            Me.FORNECEDORESBindingSource.Filter = "CONVERT(" & _campoPesquisa & ", 'System.String') LIKE '%" & texto & "%'"
        End If
    End Sub

#End Region

#Region "Campos"

    ''' <summary>A new supplier whose NIF another supplier already has is pointed out.</summary>
    Private Sub NIFTextBox_Validated(sender As Object, e As System.EventArgs) Handles NIFTextBox.Validated
        ' AndAlso means Verifica_NIF_FOR is only called for a new supplier with a non-empty NIF.
        ' The orange colour stays until the text is edited again.
        If NewFornecedor AndAlso NIFTextBox.Text.Trim.Length > 0 AndAlso Verifica_NIF_FOR(NIFTextBox.Text.Trim) Then
            NIFTextBox.BackColor = Color.Orange
            BrirobexComponents.MessageBox.Show("Já existe um fornecedor com este NIF!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub NIFTextBox_TextChanged(sender As Object, e As System.EventArgs) Handles NIFTextBox.TextChanged
        NIFTextBox.BackColor = SystemColors.Window
    End Sub

    ''' <summary>Only digits, comma, dot and control keys; a dot is typed as a comma.</summary>
    Private Sub Numero_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles _
        Desconto_1TextBox.KeyPress, Desconto_2TextBox.KeyPress, Percent_RetencaoTextbox.KeyPress
        ' Rejects every key that is not a digit, comma, dot or control key such as Backspace.
        If "0123456789,.".IndexOf(e.KeyChar) = -1 And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
        ' The dot is swallowed and a comma is sent as a new keystroke, which passes this handler
        ' again. Typing 12.5 therefore gives 12,5.
        If e.KeyChar = "." Then
            e.Handled = True
            System.Windows.Forms.SendKeys.Send(",")
        End If
    End Sub

    Private Sub Percent_RetencaoTextbox_TextChanged(sender As Object, e As System.EventArgs) Handles Percent_RetencaoTextbox.TextChanged
        ' Val reads a dot as the decimal separator, so the comma is swapped first. For example,
        ' 150,5 becomes 150.5, which is above 100, so the text becomes 100. Writing 100 raises
        ' this event again without changing it.
        If Val(Percent_RetencaoTextbox.Text.Replace(",", ".")) > 100 Then Percent_RetencaoTextbox.Text = "100"
    End Sub

    ''' <summary>Exemptions show as "Codigo => Mencao_Doc", as in the customers form (M17 keeps its own text).</summary>
    Private Sub RIsencaoComboBox_Format(ByVal sender As Object, ByVal e As ListControlConvertEventArgs) Handles RIsencaoComboBox.Format
        Dim RowDataView As DataRowView = TryCast(e.ListItem, DataRowView)
        ' Items that are not table rows keep their default text.
        If RowDataView Is Nothing Then Exit Sub
        Dim aRow As DataRow = RowDataView.Row
        ' The M17 row keeps its DisplayMember text (Mencao_Doc). Every other row shows as its
        ' code, " => ", then its Mencao_Doc.
        If Not aRow("Codigo").Equals("M17") Then
            e.Value = aRow("Codigo") & " => " & aRow("Mencao_Doc")
        End If
    End Sub

#End Region

    ''' <summary>
    ''' The two radio buttons are bound to two columns (Nacional, Estrangeiro); the one that is
    ''' unticked never validates, so both columns are written here to stay opposite.
    ''' </summary>
    Private Sub Origem_CheckedChanged(sender As Object, e As System.EventArgs) Handles _
        NacionalRadioButton.CheckedChanged, EstrangeiroRadioButton.CheckedChanged
        Dim linha As DataRowView = TryCast(Me.FORNECEDORESBindingSource.Current, DataRowView)
        If linha Is Nothing Then Exit Sub
        ' When neither button is ticked there is no origin to copy, so the row is left untouched.
        If Not NacionalRadioButton.Checked AndAlso Not EstrangeiroRadioButton.Checked Then Exit Sub
        ' Each column is written only when it differs, so an unchanged origin does not put the row
        ' into edit.
        If Not linha("Nacional").Equals(NacionalRadioButton.Checked) Then linha("Nacional") = NacionalRadioButton.Checked
        If Not linha("Estrangeiro").Equals(EstrangeiroRadioButton.Checked) Then linha("Estrangeiro") = EstrangeiroRadioButton.Checked
    End Sub

#Region "Impressão"

    ''' <summary>
    ''' Previews a supplier layout of the Reports folder on the application's database; codigos,
    ''' when given, restricts the layout's query to those suppliers.
    ''' </summary>
    Private Sub Imprime_Fornecedores(ByVal ficheiro As String, Optional ByVal codigos As List(Of Long) = Nothing)
        Dim report As New FastReport.Report
        Try
            ' The layout file comes from the Reports folder setting. Every connection in it is
            ' pointed at the application's database.
            report.Load(My.Settings.Reports.ToString & "\" & ficheiro)
            For i As Integer = 0 To report.Dictionary.Connections.Count - 1
                report.Dictionary.Connections(i).ConnectionString = My.Settings.BrirobexConnectionString
            Next
        Catch ex As Exception
            ' Any failure while loading or reconnecting is reported as a missing file, and the
            ' report is disposed before leaving.
            BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            report.Dispose()
            Exit Sub
        End Try
        If codigos IsNot Nothing Then
            ' The layout must have a table data source named ADOQuery1. Its query must have no
            ' WHERE clause of its own and must write ORDER BY in capitals, because IndexOf is
            ' case-sensitive.
            Dim fonte As FastReport.Data.TableDataSource = CType(report.GetDataSource("ADOQuery1"), FastReport.Data.TableDataSource)
            Dim sql As String = fonte.SelectCommand
            Dim nomes As New List(Of String)
            ' One BigInt parameter is added per code, so no code value is put into the SQL text.
            For i As Integer = 0 To codigos.Count - 1
                nomes.Add("@Codigo" & i)
                fonte.Parameters.Add(New FastReport.Data.CommandParameter With {.Name = "@Codigo" & i, .DataType = SqlDbType.BigInt, .Value = codigos(i)})
            Next
            Dim pos As Integer = sql.IndexOf("ORDER BY")
            If pos = -1 Then pos = sql.Length
            ' The filter goes in front of ORDER BY, or at the end if there is none. For example,
            ' with codes 12 and 40 and a query ending in ORDER BY Nome, the result is "... WHERE
            ' Codigo IN (@Codigo0, @Codigo1) ORDER BY Nome".
            fonte.SelectCommand = sql.Substring(0, pos).Trim & " WHERE Codigo IN (" & String.Join(", ", nomes) & ") " & sql.Substring(pos)
        End If
        report.Show()
        report.Dispose()
    End Sub

    Private Sub GeralToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles GeralToolStripMenuItem.Click
        Imprime_Fornecedores("Listagem_Fornecedores.frx")
    End Sub

    ''' <summary>Only the suppliers selected in the list.</summary>
    Private Sub SeleccionadosToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles SeleccionadosToolStripMenuItem.Click
        Dim codigos As New List(Of Long)
        ' With FullRowSelect, SelectedRows holds the highlighted suppliers. Rows whose Codigo is
        ' null, such as an unsaved new one, are skipped.
        For Each linha As DataGridViewRow In FORNECEDORESDataGridView.SelectedRows
            Dim vista As DataRowView = TryCast(linha.DataBoundItem, DataRowView)
            If vista IsNot Nothing AndAlso Not IsDBNull(vista("Codigo")) Then codigos.Add(CLng(vista("Codigo")))
        Next
        ' With nothing usable selected, no report is opened.
        If codigos.Count = 0 Then
            BrirobexComponents.MessageBox.Show("Seleccione os fornecedores a imprimir!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Imprime_Fornecedores("Listagem_Fornecedores.frx", codigos)
    End Sub

    Private Sub EtiquetasToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles EtiquetasToolStripMenuItem.Click
        Imprime_Fornecedores("Etiqueta_Fornecedores.frx")
    End Sub

    Private Sub CartasTipoToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles CartasTipoToolStripMenuItem.Click
        Imprime_Fornecedores("Carta_Fornecedores.frx")
    End Sub

#End Region

#Region "Lista e barra de navegação"

    ' Reload (navigator): the list is read again.
    Private Sub ToolStripButton1_Click(sender As Object, e As System.EventArgs) Handles ToolStripButton1.Click
        ' ClearBeforeFill is True, so the rows are replaced and unsaved edits are lost.
        Me.FORNECEDORESTableAdapter.Fill(Me.BrirobexDataSet.FORNECEDORES)
    End Sub

    ' Cancel (navigator): pending changes of the supplier are dropped.
    Private Sub ToolStripButton2_Click(sender As Object, e As System.EventArgs) Handles ToolStripButton2.Click
        ' CancelEdit ends the current edit, and RejectChanges returns every row to its last saved
        ' state, which removes a row added but not saved.
        Me.FORNECEDORESBindingSource.CancelEdit()
        Me.BrirobexDataSet.FORNECEDORES.RejectChanges()
        NewFornecedor = False
    End Sub

    ''' <summary>The supplier's other contacts, as the customers form opens a customer's.</summary>
    Private Sub ToolStripButton3_Click(sender As Object, e As System.EventArgs) Handles ToolStripButton3.Click
        ' Contacts are opened under "F" plus the manual code, for example F123. Without a manual
        ' code nothing opens.
        If Codigo_ManualTextBox.Text.Trim.Length = 0 Then Exit Sub
        Using frm As New Contactos("F" & Codigo_ManualTextBox.Text.Trim, "Edit")
            frm.ShowDialog(Me)
        End Using
    End Sub

    ''' <summary>Opens the supplier's web page.</summary>
    Private Sub ToolStripButton4_Click(sender As Object, e As System.EventArgs) Handles ToolStripButton4.Click
        Dim endereco As String = WwwTextBox.Text.Trim
        If endereco.Length = 0 Then Exit Sub
        If Not endereco.Contains("://") Then endereco = "http://" & endereco
        Try
            System.Diagnostics.Process.Start(endereco)
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Não é possível abrir a página " & endereco & "!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>F2 stands in for the Add button, as in the other tables' forms (levels 1 and 2).</summary>
    Private Sub Lista_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles _
        FORNECEDORESBindingNavigator.KeyDown, FORNECEDORESDataGridView.KeyDown
        ' The user level is the first character of User_Level. Only levels 1 and 2 get the F2
        ' shortcut.
        Select Case Principal.User_Level.Text.Substring(0, 1)
            Case 1, 2
                If e.KeyCode = Keys.F2 Then BindingNavigatorAddNewItem.PerformClick()
        End Select
    End Sub

    ''' <summary>Level 3 sees the suppliers read-only: save, add and delete stay off.</summary>
    Private Sub FORNECEDORESBindingNavigator_MouseHover(sender As Object, e As System.EventArgs) Handles FORNECEDORESBindingNavigator.MouseHover
        ' The buttons are switched off the first time the mouse rests on the navigator, and
        ' nothing here switches them on again.
        If Principal.User_Level.Text.Substring(0, 1) = "3" Then
            FORNECEDORESBindingNavigatorSaveItem.Enabled = False
            BindingNavigatorAddNewItem.Enabled = False
            BindingNavigatorDeleteItem.Enabled = False
        End If
    End Sub

    ''' <summary>A double click opens the supplier on the first page.</summary>
    Private Sub FORNECEDORESDataGridView_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles _
        FORNECEDORESDataGridView.CellDoubleClick, FORNECEDORESDataGridView.CellContentDoubleClick
        ' The header row has RowIndex -1 and is ignored. Both events may fire for one double
        ' click, which only repeats the same tab change.
        If e.RowIndex < 0 Then Exit Sub
        TabControl1.SelectedTab = TabPage1
        NomeTextBox.Focus()
    End Sub

    ''' <summary>Clicking a column header makes the search box look in that column.</summary>
    Private Sub FORNECEDORESDataGridView_ColumnHeaderMouseClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles FORNECEDORESDataGridView.ColumnHeaderMouseClick
        Dim coluna As String = FORNECEDORESDataGridView.Columns(e.ColumnIndex).DataPropertyName
        ' Columns with no DataPropertyName are not bound to a field and cannot be searched.
        If coluna.Length = 0 Then Exit Sub
        _campoPesquisa = coluna
        ' A header other than Nome or Codigo_Manual clears both menu ticks.
        NomeClienteToolStripMenuItem.Checked = coluna = "Nome"
        CódigoClienteToolStripMenuItem.Checked = coluna = "Codigo_Manual"
        ' Re-applies the current search text to the newly chosen column.
        ToolStripTextBox1_TextChanged(ToolStripTextBox1, EventArgs.Empty)
    End Sub

    ''' <summary>Each supplier shows its stored exemption (new ones get the M17 default).</summary>
    Private Sub FORNECEDORESBindingSource_CurrentChanged(sender As Object, e As System.EventArgs) Handles FORNECEDORESBindingSource.CurrentChanged
        Dim linha As DataRowView = TryCast(Me.FORNECEDORESBindingSource.Current, DataRowView)
        If linha Is Nothing OrElse _modelContext Is Nothing OrElse RIsencaoComboBox.Items.Count = 0 Then Exit Sub
        RIsencaoCodeDatabaseRead(linha("Codigo_Manual").ToString)
    End Sub

    ''' <summary>Choosing Portugal marks the supplier national, any other country foreign.</summary>
    Private Sub PaisComboBox_TextChanged(sender As Object, e As System.EventArgs) Handles PaisComboBox.TextChanged
        ' Only acts while the combo has focus, so row changes through the binding never alter the
        ' origin. The comparison ignores case, so PORTUGAL also counts as national.
        If Not PaisComboBox.Focused OrElse PaisComboBox.Text.Trim.Length = 0 Then Exit Sub
        If String.Compare(PaisComboBox.Text.Trim, "Portugal", True) = 0 Then
            ' Ticking a button goes through Origem_CheckedChanged, which writes both origin
            ' columns.
            NacionalRadioButton.Checked = True
        Else
            EstrangeiroRadioButton.Checked = True
        End If
    End Sub

#End Region

End Class
