' The suppliers form's search menu: its last item ("Limpar pesquisa") clears the search.
Partial Public Class Fornecedores
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>Clears the search box: the whole list shows again (ToolStripTextBox1_TextChanged).</summary>
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ToolStripTextBox1.Clear()
        ToolStripTextBox1.Focus()
    End Sub

End Class
