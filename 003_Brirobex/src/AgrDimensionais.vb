' Maintains the AGDIMENSIONAIS records and shows them as a two-level tree, with categories as root
' nodes and the records' descriptions as their children. On load the typed dataset tables are
' filled and Arvore builds the tree from its own separate query. A single click on a record node
' narrows the bound table to that record, and a double-click opens it for editing for permission
' levels 1 and 2. Save commits the edit through the table adapter and rebuilds the tree, while
' cancel discards it. The edit2 flag gates both radio groups, and each group leaves one entry box
' editable and sets the others to zero. Several events repeatedly re-apply the level 3 lockdown.
Imports System.Data.SqlClient
Imports BrirobexComponents.MessageBox
Public Class AgrDimensionais
    Dim edit As Boolean = False
    ''' <summary>
    ''' True while a record is open for editing: the double-click and add-new handlers set it, and
    ''' save and cancel clear it. Every CheckedChanged handler of both radio groups returns without
    ''' acting unless it is True, so radio changes outside edit mode leave the text boxes untouched.
    ''' </summary>
    Dim edit2 As Boolean = False
    ''' <summary>
    ''' Reloaded from the AgrDimensMIN application setting on every tree double-click, before the
    ''' permission check runs.
    ''' </summary>
    Dim valor_ant As String
    ''' <summary>
    ''' The save path runs only when the licence check passes. It normalizes decimal separators,
    ''' commits the current row, writes the table to the database, locks the form back into browse
    ''' state and rebuilds the tree.
    ''' </summary>
    Private Sub AGDIMENSIONAISBindingNavigatorSaveItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AGDIMENSIONAISBindingNavigatorSaveItem.Click
        ' Val reads the leading number of the licence result, and any value of zero or more stops
        ' the save. For example, "-12" lets the save go on, while "0" or "3" shows the expiry
        ' message. Text that has no leading number also yields 0 and stops here.
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else

            ' Dots become commas in the two decimal fields before the binding reads them, because
            ' their KeyPress filters accept both separators. For example, "12.5" is stored as
            ' "12,5", the same comma form this form writes as its own defaults ("0,00").
            VImportTextBox.Text = Replace(VImportTextBox.Text, ".", ",")
            Valor_AGTextBox.Text = Replace(Valor_AGTextBox.Text, ".", ",")
            edit = False
            ' The order matters here. Validate pushes the focused control's text into the bound
            ' row, EndEdit commits the pending edit to the DataTable, and only then does Update
            ' send inserted, changed and deleted rows to the database. Without EndEdit the current
            ' edit would be left out of the update.
            Me.Validate()
            Me.AGDIMENSIONAISBindingSource.EndEdit()
            Me.AGDIMENSIONAISTableAdapter.Update(Me.BrirobexDataSet.AGDIMENSIONAIS)

            ' Returns every entry field to read-only and the toolbar to browse state, the same end
            ' state the cancel button produces for levels 1 and 2.
            Valor_AGTextBox.ReadOnly = True
            AreaTextBox.ReadOnly = True
            DescricaoTextBox.ReadOnly = True
            Categ_ProdTextBox.ReadOnly = True
            Button1.Enabled = False
            MetrosTextBox.ReadOnly = True
            VImportTextBox.ReadOnly = True
            VMinTextBox.ReadOnly = True
            VEspessuraTextBox.ReadOnly = True
            VCaixaTextBox.ReadOnly = True
            VLadoSupTextBox.ReadOnly = True
            GroupBox1.Enabled = False
            GroupBox2.Enabled = False
            AGDIMENSIONAISBindingNavigatorSaveItem.Enabled = False
            ToolStripButton1.Enabled = True
            ToolStripDropDownButton1.Enabled = True
            ToolStripButton2.Enabled = True
            ToolStripButton3.Enabled = False
            ToolStripButton1.Enabled = True
            ToolStripButton2.Enabled = True
            ToolStripDropDownButton1.Enabled = True
            BindingNavigatorAddNewItem.Enabled = True
            BindingNavigatorDeleteItem.Enabled = True

            ' Edit mode is left before the tree is rebuilt, so later radio changes no longer zero
            ' fields. The rebuild shows a renamed or recategorized record under its new parent.
            edit2 = False
            Arvore()
        End If


    End Sub

    ''' <summary>
    ''' Rebuilds the tree straight from the database into a local DataSet, independent of the bound
    ''' typed dataset, so it reflects what was last saved. It always returns 0, and the callers
    ''' ignore the result.
    ''' </summary>
    Private Function Arvore()
        TreeView1.Nodes.Clear()
        ' ligacao
        Dim ligacao As String = My.Settings.BrirobexConnectionString
        Dim DB_Ligacao As New SqlClient.SqlConnection(ligacao)
        ' Both adapters share one connection. Fill opens the connection itself when it is closed
        ' and closes it again afterwards.
        Dim Tabela01 As New SqlClient.SqlDataAdapter("SELECT * FROM Categorias ORDER BY Descricao", DB_Ligacao)
        ' Only the description and the category text are read for child nodes, sorted by
        ' description so the children come out in alphabetical order.
        Dim Tabela02 As New SqlClient.SqlDataAdapter("SELECT Descricao, Categ_Prod FROM Agdimensionais ORDER BY Descricao", DB_Ligacao)
        Dim ds As New DataSet
        Tabela01.Fill(ds, "Categorias")
        Tabela02.Fill(ds, "Agdimensionais")
        ' Join da relaçao
        Dim relCorProdutos As DataRelation = ds.Relations.Add("relCorProdutos", ds.Tables("Categorias").Columns("Descricao"), ds.Tables("Agdimensionais").Columns("Categ_Prod"), False)
        ' Utilizar a caixa de treeView para preencher os dados
        With TreeView1
            ' BeginUpdate suppresses redrawing while all nodes are added, and EndUpdate below
            ' repaints once.
            .BeginUpdate()
            .Nodes.Clear()
            ' Every category becomes a root node, even one with no records. Its children are the
            ' rows whose Categ_Prod equals its Descricao. For example, category "Portas" with
            ' record "Vidro 4mm" gives a child whose FullPath is "Portas\Vidro 4mm".
            For Each Envelopes As DataRow In ds.Tables("Categorias").Rows
                Dim PaiNode As TreeNode = TreeView1.Nodes.Add(Envelopes("Descricao").ToString)

                Dim Filhos() As DataRow = Envelopes.GetChildRows(relCorProdutos)
                For Each Filho As DataRow In Filhos
                    PaiNode.Nodes.Add(Filho("Descricao").ToString)
                Next
            Next
            .EndUpdate()
            ' Scrolls the first category into view. When there are no categories the tree stays
            ' empty and this step is skipped.
            If .Nodes.Count > 0 Then
                .Nodes(0).EnsureVisible()
            End If
        End With
        Return 0
    End Function

    Private Sub AgrDimensionais_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Writes one log line in the form "user : date - time @ form title - FECHAR", using the
        ' user name shown on the main form.
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - FECHAR")
        Principal.Refresh()
    End Sub

    Private Sub AgrDimensionais_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        BoundControls.Track(Me)
        Me.WindowState = FormWindowState.Normal
        Principal.Refresh()
        ' Categories are filled before the records. Both tables are read in full here, unlike the
        ' filtered fill used by tree clicks.
        Me.CATEGORIASTableAdapter.Fill(Me.BrirobexDataSet.CATEGORIAS)
        Me.AGDIMENSIONAISTableAdapter.Fill(Me.BrirobexDataSet.AGDIMENSIONAIS)

        Dim permissoes As String
        ' The permission code is the first character of the main form's User_Level label, so that
        ' label must hold at least one character. Because the Case values are numeric, the
        ' character is converted to a number: 1 is administrator, 2 technician and 3 consultant,
        ' as the inline comments say. Any other digit matches no case and keeps the designer's
        ' default control states.
        permissoes = Principal.User_Level.Text.Substring(0, 1)

        Select Case permissoes
            Case 1 'administrador
                ' Timer1 is switched off only for levels 1 and 2. For level 3 it keeps its
                ' designer setting, so its Tick handler can keep re-applying the lockdown.
                Timer1.Enabled = False
                AGDIMENSIONAISBindingNavigatorSaveItem.Enabled = False
                BindingNavigatorAddNewItem.Enabled = True
                BindingNavigatorDeleteItem.Enabled = True
            Case 2 'TECNICO
                Timer1.Enabled = False
                AGDIMENSIONAISBindingNavigatorSaveItem.Enabled = False
                BindingNavigatorAddNewItem.Enabled = True
                BindingNavigatorDeleteItem.Enabled = True
            Case 3 'CONSULTOR
                AGDIMENSIONAISBindingNavigatorSaveItem.Enabled = False
                BindingNavigatorAddNewItem.Enabled = False
                BindingNavigatorDeleteItem.Enabled = False
                ToolStripDropDownButton1.Enabled = True
                ToolStripButton1.Enabled = True
                ToolStripButton2.Enabled = True
                ToolStripButton3.Enabled = False
        End Select
        ' The tree is built last, after the bound tables are loaded.
        Arvore()
    End Sub

    ''' <summary>
    ''' Re-applies the level 3 lockdown each time the pointer enters the navigator, so any toolbar
    ''' button enabled meanwhile is switched back off before it can be clicked.
    ''' </summary>
    Private Sub AGDIMENSIONAISBindingNavigator_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles AGDIMENSIONAISBindingNavigator.MouseEnter
        Select Case Principal.User_Level.Text.Substring(0, 1)
            Case 3 'CONSULTOR
                AGDIMENSIONAISBindingNavigatorSaveItem.Enabled = False
                BindingNavigatorAddNewItem.Enabled = False
                BindingNavigatorDeleteItem.Enabled = False
                ToolStripDropDownButton1.Enabled = True
                ToolStripButton1.Enabled = True
                ToolStripButton2.Enabled = True
                ToolStripButton3.Enabled = False
        End Select

    End Sub

    ''' <summary>
    ''' Same lockdown as MouseEnter, repeated on hover.
    ''' </summary>
    Private Sub AGDIMENSIONAISBindingNavigator_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles AGDIMENSIONAISBindingNavigator.MouseHover
        Select Case Principal.User_Level.Text.Substring(0, 1)
            Case 3 'CONSULTOR
                AGDIMENSIONAISBindingNavigatorSaveItem.Enabled = False
                BindingNavigatorAddNewItem.Enabled = False
                BindingNavigatorDeleteItem.Enabled = False
                ToolStripDropDownButton1.Enabled = True
                ToolStripButton1.Enabled = True
                ToolStripButton2.Enabled = True
                ToolStripButton3.Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' Re-applies the level 3 lockdown, then narrows the bound table to the clicked record.
    ''' </summary>
    Private Sub TreeView1_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles TreeView1.NodeMouseClick
        Select Case Principal.User_Level.Text.Substring(0, 1)
            Case 3 'CONSULTOR
                AGDIMENSIONAISBindingNavigatorSaveItem.Enabled = False
                BindingNavigatorAddNewItem.Enabled = False
                BindingNavigatorDeleteItem.Enabled = False
                ToolStripDropDownButton1.Enabled = True
                ToolStripButton1.Enabled = True
                ToolStripButton2.Enabled = True
                ToolStripButton3.Enabled = False
        End Select
        Dim str_node As String = e.Node.FullPath
        Dim str1, str2 As String
        Dim pos As Integer
        ' InStr is 1-based, so pos is the position of the first backslash. For "Portas\Vidro" (12
        ' characters) pos is 7: Substring(0, 6) gives "Portas" as the category and Substring(7, 5)
        ' gives "Vidro" as the description. A category description containing a backslash would
        ' split in the wrong place.
        pos = InStr(str_node, "\")
        If pos > 0 Then
            str1 = str_node.Substring(0, pos - 1)
            str2 = str_node.Substring(pos, str_node.Length - pos)
            ' Root category nodes have no separator, so clicking one leaves the table as it was.
            ' Note that the parameters go description first, then category.
            Me.AGDIMENSIONAISTableAdapter.FillByDescANDcateg(Me.BrirobexDataSet.AGDIMENSIONAIS, str2, str1)

        End If
        ' Keeps every category expanded after each click.
        TreeView1.ExpandAll()
    End Sub

    ''' <summary>
    ''' Cancel button: discards the open edit and restores browse state, with the reset chosen by
    ''' permission level.
    ''' </summary>
    Private Sub ToolStripButton3_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton3.Click

        Dim permissoes As String
        permissoes = Principal.User_Level.Text.Substring(0, 1)
        Select Case permissoes
            Case 1 'administrador
                ' CancelEdit rolls back the pending edit on the current row. That includes zeros
                ' the radio handlers wrote, as long as they are still part of that pending edit.
                AGDIMENSIONAISBindingSource.CancelEdit()
                BindingNavigatorAddNewItem.Enabled = True
                BindingNavigatorDeleteItem.Enabled = True
                AGDIMENSIONAISBindingNavigatorSaveItem.Enabled = False
                ToolStripButton1.Enabled = True
                ToolStripDropDownButton1.Enabled = True
                ToolStripButton2.Enabled = True
                ToolStripButton3.Enabled = False
                Valor_AGTextBox.ReadOnly = True
                AreaTextBox.ReadOnly = True
                DescricaoTextBox.ReadOnly = True
                Categ_ProdTextBox.ReadOnly = True
                MetrosTextBox.ReadOnly = True
                VImportTextBox.ReadOnly = True
                VMinTextBox.ReadOnly = True
                VEspessuraTextBox.ReadOnly = True
                VCaixaTextBox.ReadOnly = True
                VLadoSupTextBox.ReadOnly = True
                GroupBox1.Enabled = False
                GroupBox2.Enabled = False
                Button1.Enabled = False
                ToolStripButton1.Enabled = True
                ToolStripButton2.Enabled = True
                ToolStripDropDownButton1.Enabled = True
                BindingNavigatorAddNewItem.Enabled = True
                BindingNavigatorDeleteItem.Enabled = True
                ' Leaving edit mode stops the radio CheckedChanged handlers from rewriting fields.
                edit2 = False

            Case 2 'TECNICO
                AGDIMENSIONAISBindingSource.CancelEdit()
                BindingNavigatorAddNewItem.Enabled = True
                BindingNavigatorDeleteItem.Enabled = True
                AGDIMENSIONAISBindingNavigatorSaveItem.Enabled = False
                ToolStripButton1.Enabled = True
                ToolStripDropDownButton1.Enabled = True
                ToolStripButton2.Enabled = True
                ToolStripButton3.Enabled = False
                Valor_AGTextBox.ReadOnly = True
                AreaTextBox.ReadOnly = True
                DescricaoTextBox.ReadOnly = True
                Categ_ProdTextBox.ReadOnly = True
                MetrosTextBox.ReadOnly = True
                VImportTextBox.ReadOnly = True
                VMinTextBox.ReadOnly = True
                VEspessuraTextBox.ReadOnly = True
                VCaixaTextBox.ReadOnly = True
                VLadoSupTextBox.ReadOnly = True
                GroupBox1.Enabled = False
                GroupBox2.Enabled = False
                Button1.Enabled = False
                ToolStripButton1.Enabled = True
                ToolStripButton2.Enabled = True
                ToolStripDropDownButton1.Enabled = True
                BindingNavigatorAddNewItem.Enabled = True
                BindingNavigatorDeleteItem.Enabled = True
                edit2 = False

            Case 3 'CONSULTOR
                ' Level 3 never receives edit controls from the double-click, so only the pending
                ' edit and the toolbar are reset here.
                AGDIMENSIONAISBindingSource.CancelEdit()
                AGDIMENSIONAISBindingNavigatorSaveItem.Enabled = False
                ToolStripButton1.Enabled = True
                ToolStripDropDownButton1.Enabled = True
                ToolStripButton2.Enabled = True
                ToolStripButton3.Enabled = False
        End Select


    End Sub

    ''' <summary>
    ''' Opens the double-clicked record for editing for levels 1 and 2. It first unlocks the fields,
    ''' then narrows them according to the record's dimension type and value mode.
    ''' </summary>
    Private Sub TreeView1_NodeMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles TreeView1.NodeMouseDoubleClick
        Dim str_node As String = e.Node.FullPath
        Dim str1, str2 As String
        Dim pos As Integer
        pos = InStr(str_node, "\")
        valor_ant = My.Settings.AgrDimensMIN
        Dim permissoes As String
        permissoes = Principal.User_Level.Text.Substring(0, 1)
        Select Case permissoes
            Case 1 'administrador
                ' Only record nodes contain a separator. Double-clicking a category node opens
                ' nothing and just expands the tree.
                If pos > 0 Then
                    str1 = str_node.Substring(0, pos - 1)
                    str2 = str_node.Substring(pos, str_node.Length - pos)
                    Me.AGDIMENSIONAISTableAdapter.FillByDescANDcateg(Me.BrirobexDataSet.AGDIMENSIONAIS, str2, str1)
                    ' Unlocks the general fields first; the radio checks below then narrow them.
                    ' VEspessura, VCaixa and VLadoSup are not unlocked here and become editable
                    ' only through their matching type branch.
                    Valor_AGTextBox.ReadOnly = False
                    AreaTextBox.ReadOnly = False
                    DescricaoTextBox.ReadOnly = False
                    Categ_ProdTextBox.ReadOnly = False
                    MetrosTextBox.ReadOnly = False
                    VImportTextBox.ReadOnly = False
                    VMinTextBox.ReadOnly = False
                    GroupBox1.Enabled = True
                    GroupBox2.Enabled = True
                    Button1.Enabled = True
                    AGDIMENSIONAISBindingNavigatorSaveItem.Enabled = True
                    ToolStripButton3.Enabled = True
                    ToolStripButton1.Enabled = False
                    ToolStripButton2.Enabled = False
                    ToolStripDropDownButton1.Enabled = False
                    BindingNavigatorAddNewItem.Enabled = False
                    BindingNavigatorDeleteItem.Enabled = False
                    ' Setting edit2 here does not trigger any handler, because the checks below
                    ' only read Checked.
                    edit2 = True
                    ' Exactly one dimension box stays editable for the checked type. Unlike the
                    ' Click and CheckedChanged handlers, these branches do not zero the other
                    ' dimension boxes, so the loaded values remain.
                    If TpAreaRadioButton.Checked = True Then
                        MetrosTextBox.ReadOnly = True
                        VEspessuraTextBox.ReadOnly = True
                        VCaixaTextBox.ReadOnly = True
                        VLadoSupTextBox.ReadOnly = True
                        AreaTextBox.ReadOnly = False
                    End If
                    If TpMtLnrRadioButton.Checked = True Then
                        MetrosTextBox.ReadOnly = False
                        VEspessuraTextBox.ReadOnly = True
                        VCaixaTextBox.ReadOnly = True
                        VLadoSupTextBox.ReadOnly = True
                        AreaTextBox.ReadOnly = True
                    End If
                    If TpEspessuraSupRadioButton.Checked = True Then
                        MetrosTextBox.ReadOnly = True
                        VEspessuraTextBox.ReadOnly = False
                        VCaixaTextBox.ReadOnly = True
                        VLadoSupTextBox.ReadOnly = True
                        AreaTextBox.ReadOnly = True
                    End If
                    If TpCaixaArRadioButton.Checked = True Then
                        MetrosTextBox.ReadOnly = True
                        VEspessuraTextBox.ReadOnly = True
                        VCaixaTextBox.ReadOnly = False
                        VLadoSupTextBox.ReadOnly = True
                        AreaTextBox.ReadOnly = True
                    End If
                    If TpLadoSupRadioButton.Checked = True Then
                        MetrosTextBox.ReadOnly = True
                        VEspessuraTextBox.ReadOnly = True
                        VCaixaTextBox.ReadOnly = True
                        VLadoSupTextBox.ReadOnly = False
                        AreaTextBox.ReadOnly = True
                    End If
                    ' These value-mode branches overwrite the two inactive value boxes with zeros,
                    ' so opening a record changes its bound values. For example, a percentage-mode
                    ' record whose VImport shows "5,00" now shows "0,00", and saving stores that.
                    If AgPercentRadioButton.Checked = True Then
                        Valor_AGTextBox.ReadOnly = False
                        VImportTextBox.ReadOnly = True
                        VMinTextBox.ReadOnly = True
                        VImportTextBox.Text = "0,00"
                        VMinTextBox.Text = "0"
                    End If
                    If AgValorRadioButton.Checked = True Then
                        VImportTextBox.ReadOnly = False
                        Valor_AGTextBox.ReadOnly = True
                        VMinTextBox.ReadOnly = True
                        Valor_AGTextBox.Text = "0"
                        VMinTextBox.Text = "0"
                    End If
                    If AgMinRadioButton.Checked = True Then
                        VMinTextBox.ReadOnly = False
                        Valor_AGTextBox.ReadOnly = True
                        VImportTextBox.ReadOnly = True
                        VImportTextBox.Text = "0,00"
                        Valor_AGTextBox.Text = "0"
                    End If

                End If
                TreeView1.ExpandAll()
            ' Same steps as level 1. Here edit2 is set after the type checks, which makes no
            ' difference because those checks only read the radio buttons.
            Case 2 'TECNICO
                If pos > 0 Then
                    str1 = str_node.Substring(0, pos - 1)
                    str2 = str_node.Substring(pos, str_node.Length - pos)
                    Me.AGDIMENSIONAISTableAdapter.FillByDescANDcateg(Me.BrirobexDataSet.AGDIMENSIONAIS, str2, str1)
                    Valor_AGTextBox.ReadOnly = False
                    AreaTextBox.ReadOnly = False
                    DescricaoTextBox.ReadOnly = False
                    Categ_ProdTextBox.ReadOnly = False
                    MetrosTextBox.ReadOnly = False
                    VImportTextBox.ReadOnly = False
                    VMinTextBox.ReadOnly = False
                    GroupBox1.Enabled = True
                    GroupBox2.Enabled = True
                    Button1.Enabled = True
                    AGDIMENSIONAISBindingNavigatorSaveItem.Enabled = True
                    ToolStripButton3.Enabled = True
                    ToolStripButton1.Enabled = False
                    ToolStripButton2.Enabled = False
                    ToolStripDropDownButton1.Enabled = False
                    BindingNavigatorAddNewItem.Enabled = False
                    BindingNavigatorDeleteItem.Enabled = False
                    If TpAreaRadioButton.Checked = True Then
                        MetrosTextBox.ReadOnly = True
                        VEspessuraTextBox.ReadOnly = True
                        VCaixaTextBox.ReadOnly = True
                        VLadoSupTextBox.ReadOnly = True
                        AreaTextBox.ReadOnly = False
                    End If
                    If TpMtLnrRadioButton.Checked = True Then
                        MetrosTextBox.ReadOnly = False
                        VEspessuraTextBox.ReadOnly = True
                        VCaixaTextBox.ReadOnly = True
                        VLadoSupTextBox.ReadOnly = True
                        AreaTextBox.ReadOnly = True
                    End If
                    If TpEspessuraSupRadioButton.Checked = True Then
                        MetrosTextBox.ReadOnly = True
                        VEspessuraTextBox.ReadOnly = False
                        VCaixaTextBox.ReadOnly = True
                        VLadoSupTextBox.ReadOnly = True
                        AreaTextBox.ReadOnly = True
                    End If
                    If TpCaixaArRadioButton.Checked = True Then
                        MetrosTextBox.ReadOnly = True
                        VEspessuraTextBox.ReadOnly = True
                        VCaixaTextBox.ReadOnly = False
                        VLadoSupTextBox.ReadOnly = True
                        AreaTextBox.ReadOnly = True
                    End If
                    If TpLadoSupRadioButton.Checked = True Then
                        MetrosTextBox.ReadOnly = True
                        VEspessuraTextBox.ReadOnly = True
                        VCaixaTextBox.ReadOnly = True
                        VLadoSupTextBox.ReadOnly = False
                        AreaTextBox.ReadOnly = True
                    End If
                    edit2 = True
                    If AgPercentRadioButton.Checked = True Then
                        Valor_AGTextBox.ReadOnly = False
                        VImportTextBox.ReadOnly = True
                        VMinTextBox.ReadOnly = True
                        VImportTextBox.Text = "0,00"
                        VMinTextBox.Text = "0"
                    End If
                    If AgValorRadioButton.Checked = True Then
                        VImportTextBox.ReadOnly = False
                        Valor_AGTextBox.ReadOnly = True
                        VMinTextBox.ReadOnly = True
                        Valor_AGTextBox.Text = "0"
                        VMinTextBox.Text = "0"
                    End If
                    If AgMinRadioButton.Checked = True Then
                        VMinTextBox.ReadOnly = False
                        Valor_AGTextBox.ReadOnly = True
                        VImportTextBox.ReadOnly = True
                        VImportTextBox.Text = "0,00"
                        Valor_AGTextBox.Text = "0"
                    End If

                End If
                TreeView1.ExpandAll()
            ' Level 3 gets no action: the record is neither refilled nor unlocked.
            Case 3 'CONSULTOR
        End Select
    End Sub
    Private Sub Valor_AGTextBox_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Valor_AGTextBox.KeyPress
        ' Lets digits, comma, dot and control keys such as Backspace through and swallows
        ' everything else by marking the key as handled. Unlike the area box, it does not stop a
        ' second separator.
        If "0123456789,.".IndexOf(e.KeyChar) = -1 And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Shows or hides the category picker list for levels 1 and 2. Level 3 gets no response.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As System.EventArgs) Handles Button1.Click
        Dim permissoes As String
        permissoes = Principal.User_Level.Text.Substring(0, 1)
        Select Case permissoes
            Case 1 'administrador
                If Not ListBox1.Visible Then
                    ListBox1.Visible = True
                Else
                    ListBox1.Visible = False
                End If
            Case 2 'TECNICO
                If Not ListBox1.Visible Then
                    ListBox1.Visible = True
                Else
                    ListBox1.Visible = False
                End If

            Case 3 'CONSULTOR
        End Select

    End Sub

    Private Sub ListBox1_Click(sender As System.Object, e As System.EventArgs) Handles ListBox1.Click
        ' Copies the chosen item's text into the category box and closes the list. The tree joins
        ' on this text, so it must equal a category description for the record to appear under
        ' that category.
        Categ_ProdTextBox.Text = ListBox1.Text
        ListBox1.Visible = False

    End Sub

    ''' <summary>
    ''' Prepares the form for a new record with the same licence rule as save. It unlocks the
    ''' fields, switches the toolbar to edit state and defaults to the area type and the percentage
    ''' mode.
    ''' </summary>
    Private Sub BindingNavigatorAddNewItem_Click(sender As System.Object, e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            Valor_AGTextBox.ReadOnly = False
            AreaTextBox.ReadOnly = False
            DescricaoTextBox.ReadOnly = False
            Categ_ProdTextBox.ReadOnly = False
            MetrosTextBox.ReadOnly = False
            VImportTextBox.ReadOnly = False
            VMinTextBox.ReadOnly = False
            GroupBox1.Enabled = True
            GroupBox2.Enabled = True
            Button1.Enabled = True
            ToolStripButton1.Enabled = False
            ToolStripButton2.Enabled = False
            ToolStripDropDownButton1.Enabled = False
            AGDIMENSIONAISBindingNavigatorSaveItem.Enabled = True
            BindingNavigatorAddNewItem.Enabled = False
            BindingNavigatorDeleteItem.Enabled = False
            ToolStripButton3.Enabled = True
            ' edit2 is set before the radio defaults are forced, so their CheckedChanged handlers
            ' run and zero the inactive boxes. If a button was already checked, no event fires,
            ' and the If blocks below apply the read-only states directly.
            edit2 = True
            TpAreaRadioButton.Checked = True
            If TpAreaRadioButton.Checked = True Then
                MetrosTextBox.ReadOnly = True
                VEspessuraTextBox.ReadOnly = True
                VCaixaTextBox.ReadOnly = True
                VLadoSupTextBox.ReadOnly = True
                MetrosTextBox.Text = "0"
                AreaTextBox.Focus()
            End If
            ' Same pattern for value mode: percentage is forced, leaving only Valor_AG editable,
            ' with VImport at "0,00" and VMin at "0".
            AgPercentRadioButton.Checked = True
            If AgPercentRadioButton.Checked = True Then
                VImportTextBox.ReadOnly = True
                VMinTextBox.ReadOnly = True
                VImportTextBox.Text = "0,00"
                VMinTextBox.Text = "0"
                Valor_AGTextBox.ReadOnly = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both for the button being checked and the one being unchecked, so the
    ''' Checked test limits the work to the newly selected mode. Percentage mode leaves only
    ''' Valor_AG editable.
    ''' </summary>
    Private Sub AgPercentRadioButton_CheckedChanged(sender As Object, e As System.EventArgs) Handles AgPercentRadioButton.CheckedChanged
        If edit2 = True Then
            If AgPercentRadioButton.Checked = True Then
                Valor_AGTextBox.ReadOnly = False
                VImportTextBox.ReadOnly = True
                VMinTextBox.ReadOnly = True
                VImportTextBox.Text = "0,00"
                VMinTextBox.Text = "0"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Value mode leaves only VImport editable and sets the percentage and minimum boxes to "0".
    ''' </summary>
    Private Sub AgValorRadioButton_CheckedChanged(sender As Object, e As System.EventArgs) Handles AgValorRadioButton.CheckedChanged
        If edit2 = True Then
            If AgValorRadioButton.Checked = True Then
                VImportTextBox.ReadOnly = False
                Valor_AGTextBox.ReadOnly = True
                VMinTextBox.ReadOnly = True
                Valor_AGTextBox.Text = "0"
                VMinTextBox.Text = "0"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Minimum mode leaves only VMin editable, with VImport at "0,00" and Valor_AG at "0".
    ''' </summary>
    Private Sub AgMinRadioButton_CheckedChanged(sender As Object, e As System.EventArgs) Handles AgMinRadioButton.CheckedChanged
        If edit2 = True Then
            If AgMinRadioButton.Checked = True Then
                VMinTextBox.ReadOnly = False
                Valor_AGTextBox.ReadOnly = True
                VImportTextBox.ReadOnly = True
                VImportTextBox.Text = "0,00"
                Valor_AGTextBox.Text = "0"
            End If
        End If
    End Sub

    Private Sub VImportTextBox_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles VImportTextBox.KeyPress
        ' Same filter as Valor_AG: digits, both separators and control keys. Save later turns any
        ' dot into a comma.
        If "0123456789,.".IndexOf(e.KeyChar) = -1 And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If

    End Sub

    Private Sub VMinTextBox_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles VMinTextBox.KeyPress
        ' Digits and control keys only, so this box takes whole numbers.
        If "0123456789".IndexOf(e.KeyChar) = -1 And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If

    End Sub

    Private Sub AreaTextBox_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles AreaTextBox.KeyPress
        ' Digits, separators and control keys pass this first check.
        If "0123456789,.".IndexOf(e.KeyChar) = -1 And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
        ' Stops a second separator. For example, with "12,5" already in the box, both "," and "."
        ' are swallowed.
        If (e.KeyChar = "." Or e.KeyChar = ",") And (AreaTextBox.Text.IndexOf(".") > -1 Or AreaTextBox.Text.IndexOf(",") > -1) Then
            e.Handled = True
        End If
        ' A dot is swallowed and a comma is sent in its place, which arrives as a new key press
        ' and passes the checks above. For example, typing "." into "12" gives "12,".
        If e.KeyChar = "." Then
            e.Handled = True
            SendKeys.Send(",")
        End If

    End Sub

    Private Sub MetrosTextBox_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles MetrosTextBox.KeyPress
        ' Whole numbers only, the same rule as the other dimension boxes below.
        If "0123456789".IndexOf(e.KeyChar) = -1 And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub VEspessuraTextBox_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles VEspessuraTextBox.KeyPress
        If "0123456789".IndexOf(e.KeyChar) = -1 And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If

    End Sub

    Private Sub VCaixaTextBox_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles VCaixaTextBox.KeyPress
        If "0123456789".IndexOf(e.KeyChar) = -1 And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If

    End Sub

    Private Sub VLadoSupTextBox_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles VLadoSupTextBox.KeyPress
        If "0123456789".IndexOf(e.KeyChar) = -1 And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub VLadoInfTextBox_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        ' Same digits-only rule as the other dimension boxes.
        If "0123456789".IndexOf(e.KeyChar) = -1 And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' In edit mode, choosing the area type leaves only the area box editable and sets the four
    ''' other dimension boxes to "0".
    ''' </summary>
    Private Sub TpAreaRadioButton_CheckedChanged(sender As Object, e As System.EventArgs) Handles TpAreaRadioButton.CheckedChanged


        If edit2 = True Then
            If TpAreaRadioButton.Checked = True Then

                MetrosTextBox.ReadOnly = True
                VEspessuraTextBox.ReadOnly = True
                VCaixaTextBox.ReadOnly = True
                VLadoSupTextBox.ReadOnly = True
                AreaTextBox.ReadOnly = False
                MetrosTextBox.Text = "0"
                VEspessuraTextBox.Text = "0"
                VCaixaTextBox.Text = "0"
                VLadoSupTextBox.Text = "0"
            End If

        End If

    End Sub

    ''' <summary>
    ''' In edit mode, choosing the Metros type leaves only the Metros box editable and sets area,
    ''' thickness, box and side to "0".
    ''' </summary>
    Private Sub TpMtLnrRadioButton_CheckedChanged(sender As Object, e As System.EventArgs) Handles TpMtLnrRadioButton.CheckedChanged

        If edit2 = True Then

            If TpMtLnrRadioButton.Checked = True Then
                MetrosTextBox.ReadOnly = False
                VEspessuraTextBox.ReadOnly = True
                VCaixaTextBox.ReadOnly = True
                VLadoSupTextBox.ReadOnly = True
                AreaTextBox.ReadOnly = True
                AreaTextBox.Text = "0"
                VEspessuraTextBox.Text = "0"
                VCaixaTextBox.Text = "0"
                VLadoSupTextBox.Text = "0"
            End If


        End If


    End Sub

    ''' <summary>
    ''' In edit mode, choosing the thickness type leaves only VEspessura editable and sets the other
    ''' four dimension boxes to "0".
    ''' </summary>
    Private Sub TpEspessuraSupRadioButton_CheckedChanged(sender As Object, e As System.EventArgs) Handles TpEspessuraSupRadioButton.CheckedChanged

        If edit2 = True Then

            If TpEspessuraSupRadioButton.Checked = True Then

                MetrosTextBox.ReadOnly = True
                VEspessuraTextBox.ReadOnly = False
                VCaixaTextBox.ReadOnly = True
                VLadoSupTextBox.ReadOnly = True
                AreaTextBox.ReadOnly = True
                AreaTextBox.Text = "0"
                MetrosTextBox.Text = "0"
                VCaixaTextBox.Text = "0"
                VLadoSupTextBox.Text = "0"
            End If


        End If

    End Sub

    ''' <summary>
    ''' In edit mode, choosing the box type leaves only VCaixa editable and sets the other four
    ''' dimension boxes to "0".
    ''' </summary>
    Private Sub TpCaixaArRadioButton_CheckedChanged(sender As Object, e As System.EventArgs) Handles TpCaixaArRadioButton.CheckedChanged

        If edit2 = True Then

            If TpCaixaArRadioButton.Checked = True Then

                MetrosTextBox.ReadOnly = True
                VEspessuraTextBox.ReadOnly = True
                VCaixaTextBox.ReadOnly = False
                VLadoSupTextBox.ReadOnly = True
                AreaTextBox.ReadOnly = True
                AreaTextBox.Text = "0"
                VEspessuraTextBox.Text = "0"
                MetrosTextBox.Text = "0"
                VLadoSupTextBox.Text = "0"
            End If


        End If

    End Sub

    ''' <summary>
    ''' In edit mode, choosing the side type leaves only VLadoSup editable and sets the other four
    ''' dimension boxes to "0".
    ''' </summary>
    Private Sub TpLadoSupRadioButton_CheckedChanged(sender As Object, e As System.EventArgs) Handles TpLadoSupRadioButton.CheckedChanged

        If edit2 = True Then

            If TpLadoSupRadioButton.Checked = True Then

                MetrosTextBox.ReadOnly = True
                VEspessuraTextBox.ReadOnly = True
                VCaixaTextBox.ReadOnly = True
                VLadoSupTextBox.ReadOnly = False
                AreaTextBox.ReadOnly = True
                AreaTextBox.Text = "0"
                VEspessuraTextBox.Text = "0"
                MetrosTextBox.Text = "0"
                VCaixaTextBox.Text = "0"
            End If


        End If

    End Sub

    ''' <summary>
    ''' The Click handlers do not check edit2 and also move focus to the active box. A mouse click
    ''' first checks the button, which raises CheckedChanged, then raises Click, so zeroing can run
    ''' twice with the same result. Clicking a button that is already checked still zeroes the other
    ''' boxes again.
    ''' </summary>
    Private Sub TpAreaRadioButton_Click(sender As Object, e As System.EventArgs) Handles TpAreaRadioButton.Click

        MetrosTextBox.ReadOnly = True
        VEspessuraTextBox.ReadOnly = True
        VCaixaTextBox.ReadOnly = True
        VLadoSupTextBox.ReadOnly = True
        AreaTextBox.ReadOnly = False
        AreaTextBox.Focus()
        MetrosTextBox.Text = "0"
        VEspessuraTextBox.Text = "0"
        VCaixaTextBox.Text = "0"
        VLadoSupTextBox.Text = "0"

    End Sub

    ''' <summary>
    ''' Metros-type click: unlocks and focuses Metros, and sets the other four dimension boxes to
    ''' "0".
    ''' </summary>
    Private Sub TpMtLnrRadioButton_Click(sender As Object, e As System.EventArgs) Handles TpMtLnrRadioButton.Click

        MetrosTextBox.ReadOnly = False
        VEspessuraTextBox.ReadOnly = True
        VCaixaTextBox.ReadOnly = True
        VLadoSupTextBox.ReadOnly = True
        AreaTextBox.ReadOnly = True
        MetrosTextBox.Focus()
        AreaTextBox.Text = "0"
        VEspessuraTextBox.Text = "0"
        VCaixaTextBox.Text = "0"
        VLadoSupTextBox.Text = "0"
    End Sub

    ''' <summary>
    ''' Thickness-type click: unlocks and focuses VEspessura, and sets the other four dimension
    ''' boxes to "0".
    ''' </summary>
    Private Sub TpEspessuraSupRadioButton_Click(sender As Object, e As System.EventArgs) Handles TpEspessuraSupRadioButton.Click

        MetrosTextBox.ReadOnly = True
        VEspessuraTextBox.ReadOnly = False
        VCaixaTextBox.ReadOnly = True
        VLadoSupTextBox.ReadOnly = True
        AreaTextBox.ReadOnly = True
        AreaTextBox.Text = "0"
        VEspessuraTextBox.Focus()
        MetrosTextBox.Text = "0"
        VCaixaTextBox.Text = "0"
        VLadoSupTextBox.Text = "0"
    End Sub

    ''' <summary>
    ''' Box-type click: unlocks and focuses VCaixa, and sets the other four dimension boxes to "0".
    ''' </summary>
    Private Sub TpCaixaArRadioButton_Click(sender As Object, e As System.EventArgs) Handles TpCaixaArRadioButton.Click

        MetrosTextBox.ReadOnly = True
        VEspessuraTextBox.ReadOnly = True
        VCaixaTextBox.ReadOnly = False
        VLadoSupTextBox.ReadOnly = True
        AreaTextBox.ReadOnly = True

        AreaTextBox.Text = "0"
        VEspessuraTextBox.Text = "0"
        MetrosTextBox.Text = "0"
        VCaixaTextBox.Focus()
        VLadoSupTextBox.Text = "0"


    End Sub

    ''' <summary>
    ''' Side-type click: unlocks and focuses VLadoSup, and sets the other four dimension boxes to
    ''' "0".
    ''' </summary>
    Private Sub TpLadoSupRadioButton_Click(sender As Object, e As System.EventArgs) Handles TpLadoSupRadioButton.Click

        MetrosTextBox.ReadOnly = True
        VEspessuraTextBox.ReadOnly = True
        VCaixaTextBox.ReadOnly = True
        VLadoSupTextBox.ReadOnly = False
        AreaTextBox.ReadOnly = True

        AreaTextBox.Text = "0"
        VEspessuraTextBox.Text = "0"
        MetrosTextBox.Text = "0"
        VCaixaTextBox.Text = "0"
        VLadoSupTextBox.Focus()

    End Sub

    ''' <summary>
    ''' Runs only while Timer1 is enabled, which Load leaves possible only for level 3. On each tick
    ''' it re-applies the same lockdown as the navigator mouse events.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Select Case Principal.User_Level.Text.Substring(0, 1)
            Case 3 'CONSULTOR
                AGDIMENSIONAISBindingNavigatorSaveItem.Enabled = False
                BindingNavigatorAddNewItem.Enabled = False
                BindingNavigatorDeleteItem.Enabled = False
                ToolStripDropDownButton1.Enabled = True
                ToolStripButton1.Enabled = True
                ToolStripButton2.Enabled = True
                ToolStripButton3.Enabled = False
        End Select

    End Sub

    ''' <summary>
    ''' Refresh button: refills both bound tables in full, which undoes the single-record filter
    ''' applied by tree clicks, then rebuilds the tree.
    ''' </summary>
    Private Sub ToolStripButton2_Click(sender As Object, e As System.EventArgs) Handles ToolStripButton2.Click
        Me.CATEGORIASTableAdapter.Fill(Me.BrirobexDataSet.CATEGORIAS)
        Me.AGDIMENSIONAISTableAdapter.Fill(Me.BrirobexDataSet.AGDIMENSIONAIS)
        Arvore()
    End Sub

    Private Sub BindingNavigatorDeleteItem_Click(sender As System.Object, e As System.EventArgs) Handles BindingNavigatorDeleteItem.Click
        ' Shows the expiry message under the same licence rule as save and add-new. The removed
        ' row reaches the database when the save button calls Update.
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
    End Sub
End Class
