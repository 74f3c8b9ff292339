' Maintains price tables, held as header rows in TBPRECOS_CB with their lines in TBPRECOS_LN, plus
' transformation headers and lines in NEW_TRANSFORM_CB and NEW_TRANSFORM_LN. On load the form
' fills typed dataset tables through table adapters and builds a category-to-product tree.
' Double-clicking a grid row switches to edit mode, and clicking a product node filters the lines
' by that product. Saving stamps the user and time and pushes all dataset changes through the
' table adapter manager. Deletion and duplication run their own SQL commands inside a transaction,
' then reload everything through ToolStripButton3, and two menu items print the selected table
' through report files.
Imports ADODB
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports Brirobex.Helpers
Imports Brirobex.Controller
Imports Brirobex.Model
Imports System.Drawing.Design

Partial Public Class Tabelas_Precos
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Saves every pending change of the dataset. A license value of zero or more from
    ''' Verifica_Validade_Licensa blocks the save before anything is touched.
    ''' </summary>
    Private Sub TBPRECOS_CBBindingNavigatorSaveItem_Click(sender As System.Object, e As System.EventArgs) Handles TBPRECOS_CBBindingNavigatorSaveItem.Click
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim strHora As String
        Dim strMinuto As String
        strHora = Date.Now.Hour.ToString()
        strMinuto = Date.Now.Minute.ToString()
        ' Validate pushes the value of the control being edited into its data source before the
        ' stamp and EndEdit calls run.
        Me.Validate()
        ' Minute and hour are padded to two digits, so 9 h 7 min gives "09:07"; day and month are
        ' not padded, giving a stamp shaped like "user : d/m/yyyy - 09:07".
        If strMinuto.Length() = 1 Then strMinuto = "0" + strMinuto
        If strHora.Length() = 1 Then strHora = "0" + strHora
        ' The same stamp goes to both text boxes before the binding sources end their edits.
        ModificadoTextBox.Text = Principal.lblUser.Text & " : " & Date.Now.Date.Day.ToString & "/" & Date.Now.Date.Month.ToString & "/" & Date.Now.Date.Year.ToString & " - " & strHora & ":" & strMinuto
        ModificadoTextBox1.Text = Principal.lblUser.Text & " : " & Date.Now.Date.Day.ToString & "/" & Date.Now.Date.Month.ToString & "/" & Date.Now.Date.Year.ToString & " - " & strHora & ":" & strMinuto
        ' Lines end their edit before the header; UpdateAll then sends the pending changes of the
        ' adapters it manages for BrirobexDataset. No exception handling surrounds it, so a failed
        ' update skips the success message.
        Me.TBPRECOS_LNBindingSource.EndEdit()
        Me.TBPRECOS_CBBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.BrirobexDataset)

        BrirobexComponents.MessageBox.Show("Tabela de preços actualizada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub Tabelas_Precos_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Writes a close entry to the log with the user, date, time and form caption.
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - FECHAR")
        Call Principal.Refresh()
    End Sub

    Private Sub Tabelas_Precos_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Call Principal.Refresh()
        ' The save button stays disabled until a header row is opened by double-click in the grid.
        TBPRECOS_CBBindingNavigatorSaveItem.Enabled = False
        ' Lookup tables are filled along with the price headers and lines; ToolStripButton3
        ' repeats this same sequence to reload after a delete or duplicate.
        Me.CATEGORIASTableAdapter.Fill(Me.BrirobexDataset.CATEGORIAS)
        Me.TBPRECOS_CBTableAdapter.Fill(Me.BrirobexDataset.TBPRECOS_CB)
        Me.TBPRECOS_LNTableAdapter.Fill(Me.BrirobexDataset.TBPRECOS_LN)

        Me.TIPOS_TRANSFORMTableAdapter.Fill(Me.BrirobexDataset.TIPOS_TRANSFORM)
        Me.NEW_TRANSFORM_CBTableAdapter.Fill(Me.BrirobexDataset.NEW_TRANSFORM_CB)
        Me.NEW_TRANSFORM_LNTableAdapter.Fill(Me.BrirobexDataset.NEW_TRANSFORM_LN)
        Me.PRODUTOSTableAdapter.Fill(Me.BrirobexDataset.PRODUTOS)
        Me.MODO_CALCULOTableAdapter.Fill(Me.BrirobexDataset.MODO_CALCULO)

        Call Arvore()

        ' Permission letters gate the toolbar: C for adding, R for the delete button
        ' ToolStripButton1, U for ToolStripDropDownButton2. ToolStripButton4 reapplies the same
        ' checks when leaving edit mode.
        If SecurityAppAccess("FRM.TABELAS.TABELA_PRECOS", "C") = False Then
            BindingNavigatorAddNewItem.Enabled = False
        End If
        If SecurityAppAccess("FRM.TABELAS.TABELA_PRECOS", "R") = False Then
            ToolStripButton1.Enabled = False
        End If
        If SecurityAppAccess("FRM.TABELAS.TABELA_PRECOS", "U") = False Then
            ToolStripDropDownButton2.Enabled = False
        End If

        ' _parentNodeText holds the text of the last clicked category node; it is cleared here and
        ' whenever a product node or a grid row is chosen.
        _parentNodeText = String.Empty
        ' If the model context cannot open, the form shows a warning and closes itself.
        _modelContext = New ModelContext(My.Settings.BrirobexConnectionString)
        If _modelContext.Open() = False Then
            BrirobexComponents.MessageBox.Show("Erro ao aceder a base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds TreeView1 with one bold node per category, ordered by description, each holding the
    ''' product descriptions of that category. Returns 0, which callers ignore.
    ''' </summary>
    Private Function Arvore()
        TreeView1.Nodes.Clear()
        Dim connection As String = My.Settings.BrirobexConnectionString
        Dim connectionObj As New SqlConnection(connection)
        Dim cmd1 As New SqlDataAdapter("SELECT * FROM Categorias ORDER BY Descricao", connectionObj)
        ' DISTINCT on description and category gives one child node per product description within
        ' a category.
        Dim cmd2 As New SqlDataAdapter("SELECT distinct Descricao, Categoria FROM Produtos", connectionObj)
        Dim ds As New DataSet
        cmd1.Fill(ds, "Categorias")
        cmd2.Fill(ds, "Produtos")
        Dim relCorProdutos As DataRelation
        ' Products attach to categories by matching Produtos.Categoria to Categorias.Descricao.
        ' Adding the relation also creates a unique constraint on the category description and a
        ' foreign key on the product category, so duplicate category descriptions or a product
        ' whose category is absent from Categorias make this line throw.
        relCorProdutos = ds.Relations.Add("relCorProdutos", ds.Tables("Categorias").Columns("Descricao"), ds.Tables("Produtos").Columns("Categoria"))
        Dim categoria As DataRow
        Dim produto As DataRow
        With Me.TreeView1
            ' BeginUpdate suspends repainting while nodes are added; EndUpdate below redraws once.
            .BeginUpdate()
            .Nodes.Clear()
            For Each categoria In ds.Tables("Categorias").Rows
                Dim catNode As TreeNode
                catNode = Me.TreeView1.Nodes.Add(categoria("Descricao").ToString())
                catNode.NodeFont = New Font(Me.TreeView1.Font, FontStyle.Bold)
                For Each produto In categoria.GetChildRows(relCorProdutos)
                    catNode.Nodes.Add(produto("Descricao").ToString())
                Next
            Next
            .EndUpdate()
            ' The first node is brought into view only when there is at least one category.
            If .Nodes.Count > 0 Then .Nodes(0).EnsureVisible()
        End With
        Return 0
    End Function

    ''' <summary>
    ''' Deletes the price table whose ID is in IDTextBox, but only when no client references it in
    ''' CLIENTES.Tb_Precos.
    ''' </summary>
    Private Sub Apagar_Tabela()
        Dim con As SqlConnection = Nothing

        Dim cmd As SqlCommand
        Dim tran As SqlTransaction = Nothing
        Dim ConnectionString As String = My.Settings.BrirobexConnectionString
        Try
            con = New SqlConnection(ConnectionString)
            cmd = New SqlCommand
            cmd.CommandType = CommandType.Text
            ' The @ID parameter added here stays on cmd for all four deletes that follow, since
            ' the parameter list is never cleared.
            cmd.CommandText = "SELECT COUNT(*) FROM CLIENTES WHERE Tb_Precos = @ID"
            cmd.Parameters.AddWithValue("@ID", IDTextBox.Text)
            cmd.Connection = con
            con.Open()
            Dim i As Integer
            i = cmd.ExecuteScalar
            ' With zero clients, the dependent rows go first (price lines, transformation lines,
            ' transformation headers) and the header last, all in one transaction, so a failure
            ' rolls back every delete.
            If i = 0 Then
                tran = con.BeginTransaction()
                ' Once the transaction is open, commands on this connection must carry it, so cmd
                ' is bound to tran before the deletes.
                cmd.Transaction = tran
                cmd.CommandType = CommandType.Text
                cmd.CommandText = "DELETE FROM TBPRECOS_LN WHERE ID_CB = @ID"
                cmd.Connection = con
                cmd.ExecuteNonQuery()

                cmd.CommandType = CommandType.Text
                cmd.CommandText = "DELETE FROM NEW_TRANSFORM_LN WHERE ID_TB_Precos = @ID"
                cmd.Connection = con
                cmd.ExecuteNonQuery()

                cmd.CommandType = CommandType.Text
                cmd.CommandText = "DELETE FROM NEW_TRANSFORM_CB WHERE ID_TB_Precos = @ID"
                cmd.Connection = con
                cmd.ExecuteNonQuery()

                cmd.CommandType = CommandType.Text
                cmd.CommandText = "DELETE FROM TBPRECOS_CB WHERE ID = @ID"
                cmd.Connection = con
                cmd.ExecuteNonQuery()
                tran.Commit()

            Else
                BrirobexComponents.MessageBox.Show("Esta tabela de preços está associada a um ou mais clientes." & vbLf & vbCr & _
                                "Não pode ser apagada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            ' Rollback runs only when a transaction was started and is still attached to a
            ' connection; a failure in the count query has none.
            If tran IsNot Nothing AndAlso tran.Connection IsNot Nothing Then tran.Rollback()
            BrirobexComponents.MessageBox.Show("Erro ao apagar tabela de preços!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            ' Whatever the outcome, the connection is closed and ToolStripButton3 reloads the
            ' dataset and tree.
            con.Close()
            ToolStripButton3.PerformClick()
        End Try
    End Sub
    ''' <summary>
    ''' Delete button: checks the license value, asks for confirmation in the language from
    ''' My.Settings.idioma, and calls Apagar_Tabela on Yes. A language other than the four listed
    ''' leaves the prompt text empty.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton1.Click
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim i As String = String.Empty
        Select Case My.Settings.idioma
            Case "it-IT"
                i = "Deseja apagar a tabela de preços ?"
            Case "fr-FR"
                i = "Deseja apagar a tabela de preços ?"
            Case "en-EN"
                i = "Do you wish to delete this price list?"
            Case "pt-PT"
                i = "Deseja apagar a tabela de preços ?"
        End Select
        If BrirobexComponents.MessageBox.Show(i, Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Call Apagar_Tabela()
        End If
    End Sub

    Private Sub TreeView1_NodeMouseClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles TreeView1.NodeMouseClick
        ' FullPath contains the "\" separator only for child nodes, so this branch runs for
        ' product nodes and loads the lines of that product description into TBPRECOS_LN; category
        ' nodes only record their text in _parentNodeText.
        If InStr(e.Node.FullPath, "\") > 0 Then
            Dim descricao As String = e.Node.Text
            Me.TBPRECOS_LNTableAdapter.FillByDescricao(Me.BrirobexDataset.TBPRECOS_LN, descricao)
            txtArtigo.Text = descricao
            _parentNodeText = String.Empty
        Else
            _parentNodeText = e.Node.Text
        End If
    End Sub

    ''' <summary>
    ''' Runs the same delete as the toolbar button, going straight to Apagar_Tabela without the
    ''' confirmation prompt or license check of ToolStripButton1.
    ''' </summary>
    Private Sub ApagarTabelaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ApagarTabelaToolStripMenuItem.Click
        Apagar_Tabela()
    End Sub

    ''' <summary>
    ''' Copies the price table in IDTextBox into a new one, covering the header, lines,
    ''' transformation headers and their lines, all in one transaction. Without C permission the
    ''' handler returns silently.
    ''' </summary>
    Private Sub DuplicarTabelaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DuplicarTabelaToolStripMenuItem.Click
        If SecurityAppAccess("FRM.TABELAS.TABELA_PRECOS", "C") = False Then
            Exit Sub
        End If

        Dim con As SqlConnection = Nothing

        Dim cmd As SqlCommand
        Dim tran As SqlTransaction = Nothing
        Dim Novo_ID_TBPRECOS As String = String.Empty
        Dim strModificado As String = String.Empty

        Dim ConnectionString As String = My.Settings.BrirobexConnectionString
        Dim occurreError As Boolean = False
        Try
            con = New SqlConnection(ConnectionString)

            cmd = New SqlCommand()
            cmd.CommandType = CommandType.Text
            ' SCOPE_IDENTITY returns the identity generated by this insert in this session and
            ' scope, and that value becomes the ID of the new table.
            cmd.CommandText = "INSERT INTO TBPRECOS_CB (DESCRICAO, DATA_CRIACAO, MODIFICADO,VD_DUPLO_BASE,CAIXA_BASE,VD_DUPLO_PRECO_BASE,VD_TRIPLO_BASE,CAIXA_TRP_BASE,VD_TRIPLO_PRECO_BASE) (SELECT DESCRICAO, GETDATE() AS DATA_CRIACAO, GETDATE() AS MODIFICADO,VD_DUPLO_BASE,CAIXA_BASE,VD_DUPLO_PRECO_BASE,VD_TRIPLO_BASE,CAIXA_TRP_BASE,VD_TRIPLO_PRECO_BASE FROM TBPRECOS_CB WHERE ID = @ID) SELECT SCOPE_IDENTITY()"
            cmd.Parameters.AddWithValue("@ID", IDTextBox.Text)
            cmd.Connection = con
            con.Open()
            tran = con.BeginTransaction()
            cmd.Transaction = tran

            ' ExecuteScalar returns the new header ID, kept as a string and passed as @NovoID to
            ' every later insert.
            Novo_ID_TBPRECOS = cmd.ExecuteScalar

            cmd.CommandType = CommandType.Text
            ' Copied lines are inserted directly under the new header ID.
            cmd.CommandText = "INSERT INTO TBPRECOS_LN (ID_CB, CODPRODUTO, PRECO, PRECO_DUPLO, PRECO_TRIPLO, MODIFICADO, MDCALCULO) " & _
                              "(SELECT @NovoID, CODPRODUTO, PRECO, PRECO_DUPLO, PRECO_TRIPLO, MODIFICADO, MDCALCULO FROM TBPRECOS_LN WHERE ID_CB = @ID)"
            ' @ID from the header insert is still on cmd, so this statement reads the source lines
            ' by the old ID and writes them under the new one.
            cmd.Parameters.AddWithValue("@NovoID", Novo_ID_TBPRECOS)
            cmd.Connection = con
            cmd.ExecuteNonQuery()

            ' Reads each source transformation header on the same connection, with nulls in the
            ' three flags turned into 'False' and the new table ID returned as a column.
            Dim cmd1 As New SqlDataAdapter("SELECT ID, Codigo, Descricao, MdCalculo, TipoTR, Modificado, ISNULL(Automatico,'False') as Automatico, ISNULL(PAgravar,'False') as PAgravar, ISNULL(Automatico_DP,'False') as Automatico_DP, @NovoID AS ID_TB_Precos FROM NEW_TRANSFORM_CB WHERE ID_TB_PRECOS = @ID", con)
            cmd1.SelectCommand.Parameters.AddWithValue("@NovoID", Novo_ID_TBPRECOS)
            cmd1.SelectCommand.Parameters.AddWithValue("@ID", IDTextBox.Text)
            ' A command on a connection with a pending local transaction must have that
            ' transaction set or SqlClient throws; the same holds for cmd2 below.
            cmd1.SelectCommand.Transaction = tran
            Dim ds2 As New DataSet
            cmd1.Fill(ds2, "NEW_TRANSFORM_CB")
            Dim row1 As DataRow
            Dim strAutomatico As String = String.Empty
            Dim strPAgravar As String = String.Empty
            Dim strAutomatico_DP As String = String.Empty
            For Each row1 In ds2.Tables("NEW_TRANSFORM_CB").Rows
                strAutomatico = row1("Automatico").ToString
                strPAgravar = row1("PAgravar").ToString
                strAutomatico_DP = row1("Automatico_DP").ToString
                ' Flags become 1 or 0: "True" maps to 1, and anything else, including the 'False'
                ' substituted for null, maps to 0.
                If strAutomatico = "True" Then strAutomatico = 1 Else strAutomatico = 0
                If strPAgravar = "True" Then strPAgravar = 1 Else strPAgravar = 0
                If strAutomatico_DP = "True" Then strAutomatico_DP = 1 Else strAutomatico_DP = 0

                With cmd
                    .CommandType = CommandType.Text
                    .CommandText = "INSERT INTO NEW_TRANSFORM_CB (Codigo, Descricao, MdCalculo, TipoTR, Modificado, Automatico, PAgravar, Automatico_DP, ID_TB_Precos) VALUES (@Codigo, @Descricao, @MdCalculo, @TipoTR, @Modificado, @Automatico, @PAgravar, @Automatico_DP, @NovoID) SELECT SCOPE_IDENTITY()"
                    ' Clearing drops @ID and @NovoID from the earlier statements; @NovoID is added
                    ' again for this insert.
                    .Parameters.Clear()
                    .Parameters.AddWithValue("@Codigo", row1("Codigo").ToString)
                    .Parameters.AddWithValue("@Descricao", row1("Descricao").ToString)
                    .Parameters.AddWithValue("@MdCalculo", row1("MdCalculo").ToString)
                    .Parameters.AddWithValue("@TipoTR", row1("TipoTR").ToString)
                    .Parameters.AddWithValue("@Modificado", row1("Modificado").ToString)
                    .Parameters.AddWithValue("@Automatico", strAutomatico)
                    .Parameters.AddWithValue("@PAgravar", strPAgravar)
                    .Parameters.AddWithValue("@Automatico_DP", strAutomatico_DP)
                    .Parameters.AddWithValue("@NovoID", Novo_ID_TBPRECOS)
                    .Connection = con
                End With
                ' Each copied header gets its own new identity, which then links its copied lines.
                Dim Novo_ID_Transform As String = cmd.ExecuteScalar

                ' Lines are read by the old header ID in CodigoCB; a null Descricao or CodProduto
                ' becomes a single space and a null Categoria becomes 'Vidro Float'.
                Dim cmd2 As New SqlDataAdapter("SELECT CodigoCB, Espessura_Min, Espessura_Max, Valor, ISNULL(Descricao,' ') AS Descricao, ISNULL(CodProduto,' ') AS CodProduto, ID_TB_Precos, ISNULL(Categoria,'Vidro Float') AS Categoria FROM NEW_TRANSFORM_LN WHERE CodigoCB = @CodigoCB", con)
                cmd2.SelectCommand.Parameters.AddWithValue("@CodigoCB", row1("ID").ToString)
                cmd2.SelectCommand.Transaction = tran
                Dim ds3 As New DataSet
                cmd2.Fill(ds3, "NEW_TRANSFORM_LN")
                Dim row2 As DataRow
                For Each row2 In ds3.Tables("NEW_TRANSFORM_LN").Rows
                    With cmd
                        .CommandType = CommandType.Text
                        .CommandText = "INSERT INTO NEW_TRANSFORM_LN (CodigoCB, Espessura_Min, Espessura_Max, Valor, Descricao, CodProduto, ID_TB_Precos, Categoria) VALUES (@CodigoCB, @Espessura_Min, @Espessura_Max, @Valor, @Descricao, @CodProduto, @NovoID, @Categoria) "
                        .Parameters.Clear()
                        ' CodigoCB takes the new header ID, so copied lines point to the copied
                        ' header and not the original.
                        .Parameters.AddWithValue("@CodigoCB", Novo_ID_Transform)
                        .Parameters.AddWithValue("@Espessura_Min", row2("Espessura_Min").ToString)
                        .Parameters.AddWithValue("@Espessura_Max", row2("Espessura_Max").ToString)
                        ' The value is sent as text with the comma turned into a point, so "12,5"
                        ' is passed as "12.5".
                        .Parameters.AddWithValue("@Valor", row2("Valor").ToString.Replace(",", "."))
                        .Parameters.AddWithValue("@Descricao", row2("Descricao").ToString)
                        .Parameters.AddWithValue("@CodProduto", row2("CodProduto").ToString)
                        .Parameters.AddWithValue("@NovoID", Novo_ID_TBPRECOS)
                        .Parameters.AddWithValue("@Categoria", row2("Categoria").ToString)
                        .Connection = con
                    End With
                    cmd.ExecuteNonQuery()
                Next
            Next

            Dim strHora As String
            Dim strMinuto As String
            strHora = Date.Now.Hour.ToString()
            strMinuto = Date.Now.Minute.ToString()
            Me.Validate()
            If strMinuto.Length() = 1 Then strMinuto = "0" + strMinuto
            If strHora.Length() = 1 Then strHora = "0" + strHora
            ' Uses the same stamp format as the save handler: user, unpadded day/month/year, then
            ' two-digit hour and minute.
            strModificado = Principal.lblUser.Text & " : " & Date.Now.Date.Day.ToString & "/" & Date.Now.Date.Month.ToString & "/" & Date.Now.Date.Year.ToString & " - " & strHora & ":" & strMinuto

            cmd.CommandType = CommandType.Text
            cmd.CommandText = "UPDATE TBPRECOS_CB SET MODIFICADO = @Modificado WHERE ID = @NovoID"
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@Modificado", strModificado)
            cmd.Parameters.AddWithValue("@NovoID", Novo_ID_TBPRECOS)
            cmd.Connection = con
            cmd.ExecuteNonQuery()

            ' @Modificado and @NovoID stay on cmd, so the copied lines receive the same stamp as
            ' the copied header.
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "UPDATE TBPRECOS_LN SET MODIFICADO = @Modificado WHERE ID_CB = @NovoID"
            cmd.Connection = con
            cmd.ExecuteNonQuery()
            ' Commit happens only after every insert and both stamp updates succeed.
            tran.Commit()

        Catch ex As Exception
            ' Any failure sets the flag so Finally shows the error message instead of the success
            ' one; rollback follows the same condition as in Apagar_Tabela.
            occurreError = True
            If tran IsNot Nothing AndAlso tran.Connection IsNot Nothing Then tran.Rollback()
        Finally
            If occurreError Then
                BrirobexComponents.MessageBox.Show("Erro ao duplicar a tabela de preços!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                BrirobexComponents.MessageBox.Show("Tabela de preços duplicada com sucesso.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The reload runs only on success.
                ToolStripButton3.PerformClick()
            End If
            con.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Reload refills every dataset table in the same order as Load and rebuilds the tree; it does
    ''' not reapply permissions or change the save button.
    ''' </summary>
    Private Sub ToolStripButton3_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton3.Click
        Call Principal.Refresh()
        Me.CATEGORIASTableAdapter.Fill(Me.BrirobexDataset.CATEGORIAS)
        Me.TBPRECOS_CBTableAdapter.Fill(Me.BrirobexDataset.TBPRECOS_CB)
        Me.TBPRECOS_LNTableAdapter.Fill(Me.BrirobexDataset.TBPRECOS_LN)

        Me.TIPOS_TRANSFORMTableAdapter.Fill(Me.BrirobexDataset.TIPOS_TRANSFORM)
        Me.NEW_TRANSFORM_CBTableAdapter.Fill(Me.BrirobexDataset.NEW_TRANSFORM_CB)
        Me.NEW_TRANSFORM_LNTableAdapter.Fill(Me.BrirobexDataset.NEW_TRANSFORM_LN)
        Me.PRODUTOSTableAdapter.Fill(Me.BrirobexDataset.PRODUTOS)
        Me.MODO_CALCULOTableAdapter.Fill(Me.BrirobexDataset.MODO_CALCULO)

        Call Arvore()
    End Sub
    Private Sub ToolStripButton4_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton4.Click
        ' Leaves edit mode: discards the current header edit, shows the grid again, re-enables
        ' delete and reload, and disables save.
        TBPRECOS_CBBindingSource.CancelEdit()

        TBPRECOS_CBDataGridView.Visible = True
        ToolStripButton1.Enabled = True
        ToolStripButton3.Enabled = True
        TBPRECOS_CBBindingNavigatorSaveItem.Enabled = False
        ' These checks follow the unconditional enable of ToolStripButton1, so a user without R
        ' permission loses it again.
        If SecurityAppAccess("FRM.TABELAS.TABELA_PRECOS", "C") = False Then
            BindingNavigatorAddNewItem.Enabled = False
        End If
        If SecurityAppAccess("FRM.TABELAS.TABELA_PRECOS", "R") = False Then
            ToolStripButton1.Enabled = False
        End If
        If SecurityAppAccess("FRM.TABELAS.TABELA_PRECOS", "U") = False Then
            ToolStripDropDownButton2.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Enters edit mode for the double-clicked header. It hides the grid, disables delete and
    ''' reload, enables save, clears the product filter and parent node text, then calls Arvore2.
    ''' Without U permission, save is disabled again.
    ''' </summary>
    Private Sub TBPRECOS_CBDataGridView_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TBPRECOS_CBDataGridView.CellDoubleClick, TBPRECOS_CBDataGridView.CellContentDoubleClick
        ToolStripButton1.Enabled = False
        ToolStripButton3.Enabled = False

        TBPRECOS_CBDataGridView.Visible = False
        TBPRECOS_CBBindingNavigatorSaveItem.Enabled = True
        txtArtigo.Text = ""
        _parentNodeText = String.Empty
        Arvore2()

        If SecurityAppAccess("FRM.TABELAS.TABELA_PRECOS", "U") = False Then
            TBPRECOS_CBBindingNavigatorSaveItem.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Prints the selected table with ListaPrecos.frx, replacing the connection string of every
    ''' connection in the report with the application's.
    ''' </summary>
    Private Sub ComLogotipoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ComLogotipoToolStripMenuItem.Click
        Dim report As New FastReport.Report

        ' The ID passes through Val, so text such as "12abc" becomes 12 and non-numeric text
        ' becomes 0.
        strSQL = "SELECT * FROM TBPRECOS_CB WHERE ID = " + CStr(Val(IDTextBox.Text))
        Try
            ' Any failure while loading the file or setting connections is reported as a missing
            ' report file and ends the handler.
            report.Load(My.Settings.Reports.ToString() + "\ListaPrecos.frx")
            For i As Integer = 0 To report.Dictionary.Connections.Count - 1
                report.Dictionary.Connections.Item(i).ConnectionString = My.Settings.BrirobexConnectionString
            Next
        Catch
            BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
        ' ADOQuery1 feeds the header, and ADOTable1 feeds the lines from VW_TBPRECOS_LN2 for the
        ' same ID, sorted by category and description.
        CType(report.GetDataSource("ADOQuery1"), FastReport.Data.TableDataSource).SelectCommand = strSQL
        CType(report.GetDataSource("ADOTable1"), FastReport.Data.TableDataSource).SelectCommand = "SELECT * FROM VW_TBPRECOS_LN2 WHERE ID_CB = (SELECT ID FROM TBPRECOS_CB WHERE ID = " + CStr(Val(IDTextBox.Text)) + ") ORDER BY CATEGORIA,DESCRICAO"
        report.Show()
        report.Dispose()
    End Sub
    ''' <summary>
    ''' Works like the logo version but loads ListaPrecos_SL.frx and sets only the ADOQuery1 header
    ''' query.
    ''' </summary>
    Private Sub SemLogotipoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SemLogotipoToolStripMenuItem.Click
        Dim report As New FastReport.Report

        strSQL = "SELECT * FROM TBPRECOS_CB WHERE ID = " + CStr(Val(IDTextBox.Text))
        Try
            report.Load(My.Settings.Reports.ToString() + "\ListaPrecos_SL.frx")
            For i As Integer = 0 To report.Dictionary.Connections.Count - 1
                report.Dictionary.Connections.Item(i).ConnectionString = My.Settings.BrirobexConnectionString
            Next
        Catch
            BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
        CType(report.GetDataSource("ADOQuery1"), FastReport.Data.TableDataSource).SelectCommand = strSQL
        report.Show()
        report.Dispose()
    End Sub

    ''' <summary>
    ''' Restricts the price and discount boxes to digits, comma, point and control keys such as
    ''' Backspace.
    ''' </summary>
    Private Sub PrecoTextBox_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles _
        PrecoTextBox.KeyPress, Preco_DuploTextBox.KeyPress, Preco_TriploTextBox.KeyPress, Vd_Duplo_Preco_BaseTextBox.KeyPress, Vd_Trp_Preco_BaseTextBox.KeyPress, DescontoTextBox.KeyPress
        If "0123456789,.".IndexOf(e.KeyChar) = -1 And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
        ' A typed point is suppressed and a comma is sent instead, so typing "1.5" shows "1,5";
        ' the sent comma passes the filter above.
        If e.KeyChar = "." Then
            e.Handled = True
            System.Windows.Forms.SendKeys.Send(",")
        End If
    End Sub

End Class
