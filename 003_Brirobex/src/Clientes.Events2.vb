Imports System.Data.SqlClient

' The customers form's last handlers: the works list of the discounts on works, the fixed-price
' flag of a discount line and the search menu's clearing item.
Partial Public Class Clientes
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Lists the works (transformations) of the customer's price table: Documentos looks a discount
    ''' on works up by the work's code in that table. A double click on one puts it on the current
    ''' discount line (DataGridView2_CellDoubleClick).
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As System.EventArgs) Handles Button2.Click
        Dim linha As DataRowView = TryCast(Me.CLIENTESBindingSource.Current, DataRowView)
        If linha Is Nothing Then Exit Sub
        Dim trabalhos As New DataTable
        Try
            Using connectionObj As New SqlConnection(My.Settings.BrirobexConnectionString)
                Using cmd As New SqlDataAdapter("SELECT DISTINCT Codigo, Descricao FROM NEW_TRANSFORM_CB WHERE ID_TB_Precos = @Tabela ORDER BY Codigo", connectionObj)
                    cmd.SelectCommand.Parameters.AddWithValue("@Tabela", linha("Tb_Precos"))
                    cmd.Fill(trabalhos)
                End Using
            End Using
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao ler os trabalhos da tabela de preços!" & vbNewLine & ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
        DataGridView2.DataSource = trabalhos
    End Sub

    ''' <summary>
    ''' "Preço" makes the line's value a fixed price for the work instead of a percentage (as
    ''' Documentos reads it); the flag goes to the line at once, so the list beside it shows it.
    ''' </summary>
    Private Sub PrecoCheckBox_CheckedChanged(sender As Object, e As System.EventArgs) Handles PrecoCheckBox.CheckedChanged
        If PrecoCheckBox.CheckState = CheckState.Indeterminate Then Exit Sub
        Dim linha As DataRowView = TryCast(Me.DESCONTOS_CLIENTES_WORKSBindingSource.Current, DataRowView)
        If linha Is Nothing Then Exit Sub
        If Not linha("Preco").Equals(PrecoCheckBox.Checked) Then linha("Preco") = PrecoCheckBox.Checked
    End Sub

    ''' <summary>The search menu's last item clears the search: the whole list shows again.</summary>
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ToolStripTextBox1.Clear()
        ToolStripTextBox1.Focus()
    End Sub

End Class
