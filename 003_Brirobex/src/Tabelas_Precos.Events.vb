' Handlers of the price tables' search box, grids and numeric fields.
Partial Public Class Tabelas_Precos
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>Enter in the search box lists the price lines of the products whose description was typed.</summary>
    Private Sub ToolStripTextBox1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ToolStripTextBox1.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            Dim descricao As String = ToolStripTextBox1.Text.Trim
            If descricao.Length = 0 Then Exit Sub
            Me.TBPRECOS_LNTableAdapter.FillByDescricao(Me.BrirobexDataset.TBPRECOS_LN, descricao)
            txtArtigo.Text = descricao
            _parentNodeText = String.Empty
        End If
    End Sub

    ''' <summary>Only digits, comma, dot and control keys; a dot is typed as a comma (as PrecoTextBox_KeyPress).</summary>
    Private Sub Numero_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles _
        Espessura_MaxTextBox.KeyPress, Espessura_MinTextBox.KeyPress, ValorTextBox.KeyPress
        If "0123456789,.".IndexOf(e.KeyChar) = -1 And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
        If e.KeyChar = "." Then
            e.Handled = True
            System.Windows.Forms.SendKeys.Send(",")
        End If
    End Sub

    Private Sub Grelha_DataError(sender As Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles _
        TBPRECOS_CBDataGridView.DataError, New_Transform_CBDataGridView.DataError, New_Transform_LNDataGridView.DataError
        e.ThrowException = False
    End Sub

#Region "Transformações da tabela"

    ''' <summary>Writes the pending transformation headers and lines of the open price table.</summary>
    Private Function Grava_Transformacoes() As Boolean
        Try
            Me.Validate()
            Me.NEW_TRANSFORM_CBBindingSource.EndEdit()
            Me.NEW_TRANSFORM_LNBindingSource.EndEdit()
            Me.NEW_TRANSFORM_CBTableAdapter.Update(Me.BrirobexDataset.NEW_TRANSFORM_CB)
            Me.NEW_TRANSFORM_LNTableAdapter.Update(Me.BrirobexDataset.NEW_TRANSFORM_LN)
            Return True
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao gravar transformações!" & vbNewLine & ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End Try
    End Function

    ''' <summary>Drops the pending transformation changes.</summary>
    Private Sub Cancela_Transformacoes()
        Me.NEW_TRANSFORM_LNBindingSource.CancelEdit()
        Me.NEW_TRANSFORM_CBBindingSource.CancelEdit()
        Me.BrirobexDataset.NEW_TRANSFORM_LN.RejectChanges()
        Me.BrirobexDataset.NEW_TRANSFORM_CB.RejectChanges()
    End Sub

    ' Transformation of the table (Bar1): new, delete, save, cancel.
    Private Sub ButtonItem1_Click(sender As Object, e As System.EventArgs) Handles ButtonItem1.Click
        If Me.TBPRECOS_CBBindingSource.Current Is Nothing Then Exit Sub
        Me.NEW_TRANSFORM_CBBindingSource.AddNew()
        CodigoTextBox.Focus()
    End Sub

    Private Sub ButtonItem2_Click(sender As Object, e As System.EventArgs) Handles ButtonItem2.Click
        If Me.NEW_TRANSFORM_CBBindingSource.Current Is Nothing Then Exit Sub
        If BrirobexComponents.MessageBox.Show("Pretende apagar a transformação e os seus escalões?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> System.Windows.Forms.DialogResult.Yes Then Exit Sub
        Dim linhas As New List(Of DataRowView)
        For Each linha As DataRowView In Me.NEW_TRANSFORM_LNBindingSource.List
            linhas.Add(linha)
        Next
        For Each linha As DataRowView In linhas
            linha.Delete()
        Next
        Me.NEW_TRANSFORM_CBBindingSource.RemoveCurrent()
        If Not Grava_Transformacoes() Then Cancela_Transformacoes()
    End Sub

    Private Sub ButtonItem3_Click(sender As Object, e As System.EventArgs) Handles ButtonItem3.Click
        Grava_Transformacoes()
    End Sub

    Private Sub ButtonItem4_Click(sender As Object, e As System.EventArgs) Handles ButtonItem4.Click
        Cancela_Transformacoes()
    End Sub

    ' Thickness ranges of the transformation (Bar2): new, delete, save, cancel.
    Private Sub ButtonItem5_Click(sender As Object, e As System.EventArgs) Handles ButtonItem5.Click
        If Me.NEW_TRANSFORM_CBBindingSource.Current Is Nothing Then Exit Sub
        Me.NEW_TRANSFORM_LNBindingSource.AddNew()
        Espessura_MinTextBox.Focus()
    End Sub

    Private Sub ButtonItem6_Click(sender As Object, e As System.EventArgs) Handles ButtonItem6.Click
        If Me.NEW_TRANSFORM_LNBindingSource.Current Is Nothing Then Exit Sub
        Me.NEW_TRANSFORM_LNBindingSource.RemoveCurrent()
        If Not Grava_Transformacoes() Then Cancela_Transformacoes()
    End Sub

    Private Sub ButtonItem7_Click(sender As Object, e As System.EventArgs) Handles ButtonItem7.Click
        Grava_Transformacoes()
    End Sub

    Private Sub ButtonItem8_Click(sender As Object, e As System.EventArgs) Handles ButtonItem8.Click
        Cancela_Transformacoes()
    End Sub

#End Region

#Region "Transformações: grelhas e campos"

    ''' <summary>A double click on a transformation or on one of its ranges opens it at its first field.</summary>
    Private Sub New_Transform_CBDataGridView_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles _
        New_Transform_CBDataGridView.CellDoubleClick, New_Transform_CBDataGridView.CellContentDoubleClick
        If e.RowIndex >= 0 Then CodigoTextBox.Focus()
    End Sub

    Private Sub New_Transform_LNDataGridView_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles _
        New_Transform_LNDataGridView.CellDoubleClick, New_Transform_LNDataGridView.CellContentDoubleClick
        If e.RowIndex >= 0 Then Espessura_MinTextBox.Focus()
    End Sub

    ''' <summary>The default edge counts and sizes are only given when the transformation has default edges.</summary>
    Private Sub ChkArestaOmissao_CheckedChanged(sender As Object, e As System.EventArgs) Handles ChkArestaOmissao.CheckedChanged
        For Each controlo As Control In GrpArestaOmissao.Controls
            If TypeOf controlo Is NumericUpDown Then controlo.Enabled = ChkArestaOmissao.Checked
        Next
    End Sub

    ''' <summary>Base glass and box codes are product codes, typed in capitals (as a product's code).</summary>
    Private Sub Base_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles _
        Caixa_baseComboBox.KeyPress, Caixa_Trp_BaseComboBox.KeyPress, Vd_Duplo_BaseComboBox.KeyPress, Vd_Triplo_BaseComboBox.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

#End Region

    ''' <summary>Raising the prices is the price change by percentage of the category chosen in the tree.</summary>
    Private Sub AumentarNoPreçoToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles AumentarNoPreçoToolStripMenuItem.Click
        AlterarPreçoToolStripMenuItem_Click(sender, e)
    End Sub

End Class
