Imports Brirobex.Funcoes_Partilhadas

' The suppliers form's load and the handlers of its navigator, search box, grid and fields.
Partial Public Class Fornecedores
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>Column the search box filters on, chosen in the search menu (name by default).</summary>
    Private _campoPesquisa As String = "Nome"

    Private Sub Fornecedores_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "INICIO")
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
        NewFornecedor = True
        Me.FORNECEDORESBindingSource.AddNew()
        NomeTextBox.Focus()
    End Sub

    Private Sub BindingNavigatorDeleteItem_Click(sender As Object, e As System.EventArgs) Handles BindingNavigatorDeleteItem.Click
        If Me.FORNECEDORESBindingSource.Current Is Nothing Then Exit Sub
        If BrirobexComponents.MessageBox.Show("Pretende apagar o fornecedor " & NomeTextBox.Text & "?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> System.Windows.Forms.DialogResult.Yes Then Exit Sub
        Try
            Me.FORNECEDORESBindingSource.RemoveCurrent()
            Me.FORNECEDORESTableAdapter.Update(Me.BrirobexDataSet.FORNECEDORES)
        Catch ex As Exception
            Me.BrirobexDataSet.FORNECEDORES.RejectChanges()
            BrirobexComponents.MessageBox.Show("Não é possível apagar o fornecedor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub FORNECEDORESBindingNavigatorSaveItem_Click(sender As Object, e As System.EventArgs) Handles FORNECEDORESBindingNavigatorSaveItem.Click
        Try
            Me.Validate()
            Me.FORNECEDORESBindingSource.EndEdit()
            Me.FORNECEDORESTableAdapter.Update(Me.BrirobexDataSet.FORNECEDORES)
            If RIsencaoComboBox.SelectedValue IsNot Nothing Then
                RIsencaoCodeDatabaseUpdate(Nothing, CStr(RIsencaoComboBox.SelectedValue))
            End If
            NewFornecedor = False
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - GRAVAR - " & Codigo_ManualTextBox.Text)
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao gravar o fornecedor!" & vbNewLine & ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub FORNECEDORESDataGridView_DataError(sender As Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles FORNECEDORESDataGridView.DataError
        e.ThrowException = False
    End Sub

#End Region

#Region "Pesquisa"

    Private Sub NomeClienteToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles NomeClienteToolStripMenuItem.Click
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
        Dim texto As String = ToolStripTextBox1.Text.Trim.Replace("'", "''").Replace("[", "[[]").Replace("%", "[%]").Replace("*", "[*]")
        If texto.Length = 0 Then
            Me.FORNECEDORESBindingSource.Filter = String.Empty
        Else
            Me.FORNECEDORESBindingSource.Filter = "CONVERT(" & _campoPesquisa & ", 'System.String') LIKE '%" & texto & "%'"
        End If
    End Sub

#End Region

#Region "Campos"

    ''' <summary>A new supplier whose NIF another supplier already has is pointed out.</summary>
    Private Sub NIFTextBox_Validated(sender As Object, e As System.EventArgs) Handles NIFTextBox.Validated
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
        If "0123456789,.".IndexOf(e.KeyChar) = -1 And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
        If e.KeyChar = "." Then
            e.Handled = True
            System.Windows.Forms.SendKeys.Send(",")
        End If
    End Sub

    Private Sub Percent_RetencaoTextbox_TextChanged(sender As Object, e As System.EventArgs) Handles Percent_RetencaoTextbox.TextChanged
        If Val(Percent_RetencaoTextbox.Text.Replace(",", ".")) > 100 Then Percent_RetencaoTextbox.Text = "100"
    End Sub

    ''' <summary>Exemptions show as "Codigo => Mencao_Doc", as in the customers form (M17 keeps its own text).</summary>
    Private Sub RIsencaoComboBox_Format(ByVal sender As Object, ByVal e As ListControlConvertEventArgs) Handles RIsencaoComboBox.Format
        Dim RowDataView As DataRowView = TryCast(e.ListItem, DataRowView)
        If RowDataView Is Nothing Then Exit Sub
        Dim aRow As DataRow = RowDataView.Row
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
        If Not NacionalRadioButton.Checked AndAlso Not EstrangeiroRadioButton.Checked Then Exit Sub
        If Not linha("Nacional").Equals(NacionalRadioButton.Checked) Then linha("Nacional") = NacionalRadioButton.Checked
        If Not linha("Estrangeiro").Equals(EstrangeiroRadioButton.Checked) Then linha("Estrangeiro") = EstrangeiroRadioButton.Checked
    End Sub

End Class
