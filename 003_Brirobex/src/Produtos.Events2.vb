Imports MessageBox = BrirobexComponents.MessageBox

' The products form's last handlers: the other product types, the fixed prices of the suppliers
' and customers, the entity pickers beside their codes and the category tree's menu.
Partial Public Class Produtos
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Tipos de artigo"

    ''' <summary>
    ''' The fields that follow the product's types: sizes and thicknesses are open while a glass type
    ''' is ticked (the rule of Tipo_Prod_3CheckBox_CheckedChanged), and the box consumptions
    ''' (butyl, assembly and silica per metre) only for a box, type 4 (the "CX" of the stock files).
    ''' </summary>
    Private Sub Campos_Tipo()
        Dim vidro As Boolean = Tipo_Prod_1CheckBox.Checked Or Tipo_Prod_2CheckBox.Checked Or Tipo_Prod_3CheckBox.Checked Or
                               Tipo_Prod_6CheckBox.Checked Or chkTemperado.Checked
        PRODUTOSDataGridView.Columns("Med_X").Visible = vidro
        PRODUTOSDataGridView.Columns("Med_Y").Visible = vidro
        ChkPesoAuto.Enabled = vidro
        Med_XTextBox.Enabled = vidro
        Med_YTextBox.Enabled = vidro
        EspessuraTextBox.Enabled = vidro
        Espessura2TextBox.Enabled = vidro
        txtTotal.Enabled = vidro
        PeliculaTextBox.Enabled = vidro
        GrpConsumosVidroDuplo.Enabled = Tipo_Prod_4CheckBox.Checked
    End Sub

    ''' <summary>The box, type 5 and piece types apply the same field rule while the product is edited.</summary>
    Private Sub TipoOutro_CheckedChanged(sender As Object, e As System.EventArgs) Handles _
        Tipo_Prod_4CheckBox.CheckedChanged, Tipo_Prod_5CheckBox.CheckedChanged, TpPecaCheckBox.CheckedChanged
        If EditReg = False Then Exit Sub
        Campos_Tipo()
    End Sub

    ''' <summary>The product shown changed (its number): its price-table lines follow, as when the list's selection moves.</summary>
    Private Sub Cod_AutoTextBox_TextChanged(sender As Object, e As System.EventArgs) Handles Cod_AutoTextBox.TextChanged
        PRODUTOSDataGridView_SelectionChanged(sender, e)
    End Sub

#End Region

#Region "Preços de fornecedores e clientes"

    ''' <summary>A fixed price holds whatever the date: its period is only given for a price that is not fixed.</summary>
    Private Sub FixoCheckBox_CheckedChanged(sender As Object, e As System.EventArgs) Handles FixoCheckBox.CheckedChanged, FixoCheckBox.Click
        Data_InicialDateTimePicker.Enabled = FixoCheckBox.CheckState <> CheckState.Checked
        Data_FinalDateTimePicker.Enabled = Data_InicialDateTimePicker.Enabled
    End Sub

    Private Sub FixoCheckBox1_CheckedChanged(sender As Object, e As System.EventArgs) Handles FixoCheckBox1.CheckedChanged, FixoCheckBox1.Click
        Data_InicialDateTimePicker1.Enabled = FixoCheckBox1.CheckState <> CheckState.Checked
        Data_FinalDateTimePicker1.Enabled = Data_InicialDateTimePicker1.Enabled
    End Sub

    ''' <summary>
    ''' Picks a supplier (PickCliente 14) or a customer (PickCliente 1) for the current line of the list
    ''' given and writes its code (and name, when the line keeps one) on it. Nothing happens without a
    ''' line or when the picker is cancelled.
    ''' </summary>
    Private Sub Escolhe_Entidade(ByVal tipo As String, ByVal fonte As BindingSource, ByVal campoCodigo As String, ByVal campoNome As String)
        Dim linha As DataRowView = TryCast(fonte.Current, DataRowView)
        If linha Is Nothing Then Exit Sub
        Dim codigo As Object
        Dim nome As Object
        Using frm As New PickCliente(tipo)
            If frm.ShowDialog(Me) <> System.Windows.Forms.DialogResult.OK OrElse frm.CLIENTESDataGridView.CurrentRow Is Nothing Then Exit Sub
            codigo = frm.CLIENTESDataGridView.CurrentRow.Cells(0).Value
            nome = frm.CLIENTESDataGridView.CurrentRow.Cells(1).Value
        End Using
        Try
            linha(campoCodigo) = codigo
            If campoNome IsNot Nothing Then linha(campoNome) = nome
        Catch ex As Exception
            MessageBox.Show("Código inválido!" & vbNewLine & ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>The product's supplier line gets the supplier picked.</summary>
    Private Sub Button1_Click(sender As Object, e As System.EventArgs) Handles Button1.Click
        Escolhe_Entidade("14", Me.PRODUTOS_FORNECEDORESBindingSource, "CodFornecedor", "NomeFornecedor")
    End Sub

    ''' <summary>The product's customer line gets the customer picked.</summary>
    Private Sub Button2_Click(sender As Object, e As System.EventArgs) Handles Button2.Click
        Escolhe_Entidade("1", Me.PRODUTOS_CLIENTESBindingSource1, "CodCliente", "NomeCliente")
    End Sub

    ''' <summary>The lot gets the supplier picked (its name shows beside the code, CodFornecedorTextBox1_TextChanged).</summary>
    Private Sub Button3_Click(sender As Object, e As System.EventArgs) Handles Button3.Click
        Escolhe_Entidade("14", Me.STOCKLOTESBindingSource, "CodFornecedor", Nothing)
    End Sub

#End Region

#Region "Árvore de categorias"

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As System.EventArgs) Handles ToolStripMenuItem1.Click
        TreeView1.ExpandAll()
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As System.EventArgs) Handles ToolStripMenuItem2.Click
        TreeView1.CollapseAll()
    End Sub

#End Region

End Class
