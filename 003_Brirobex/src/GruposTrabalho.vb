''' <summary>
''' Maintains the GRUPOS_TRABALHOS table through a binding source, a data grid and a table adapter
''' manager. The table is filled on load, and edits stay in BrirobexDataset until saving sends them
''' back with UpdateAll. Adding a row or double-clicking a cell hides the grid, and saving or
''' cancelling shows it again. Save, add and delete first check Verifica_Validade_Licensa and show
''' an error when it reports expiry.
''' </summary>
Public Class GruposTrabalho

    Private Sub GRUPOS_TRABALHOSBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GRUPOS_TRABALHOSBindingNavigatorSaveItem.Click
        ' Val turns the licence result into a number, and zero or more counts as expired. For
        ' example, "-3" lets the save run, while "0" or non-numeric text (which Val reads as 0)
        ' blocks it.
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Validate commits the focused control's value, then EndEdit closes the pending row edit,
        ' so UpdateAll sees the latest change.
        Me.Validate()
        Me.GRUPOS_TRABALHOSBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.BrirobexDataset)
        Me.GRUPOS_TRABALHOSDataGridView.Visible = True
    End Sub

    Private Sub GruposTrabalho_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        ' The log line reads as: user : short date - long time @ form title - FECHAR.
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "FECHAR")

        Principal.Refresh()

    End Sub

    Private Sub GruposTrabalho_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BoundControls.Track(Me)

        Me.WindowState = FormWindowState.Normal

        Principal.Refresh()

        Me.GRUPOS_TRABALHOSTableAdapter.Fill(Me.BrirobexDataset.GRUPOS_TRABALHOS)

    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        ' This drops only the current row's uncommitted edit. Rows already ended stay pending
        ' until the next save.
        Me.GRUPOS_TRABALHOSBindingSource.CancelEdit()
        Me.GRUPOS_TRABALHOSDataGridView.Visible = True
    End Sub

    Private Sub GRUPOS_TRABALHOSDataGridView_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles GRUPOS_TRABALHOSDataGridView.CellContentDoubleClick
        Me.GRUPOS_TRABALHOSDataGridView.Visible = False
    End Sub

    Private Sub BindingNavigatorAddNewItem_Click(sender As Object, e As EventArgs) Handles BindingNavigatorAddNewItem.Click
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Me.GRUPOS_TRABALHOSDataGridView.Visible = False
    End Sub

    Private Sub GRUPOS_TRABALHOSDataGridView_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles GRUPOS_TRABALHOSDataGridView.CellDoubleClick
        Me.GRUPOS_TRABALHOSDataGridView.Visible = False
    End Sub

    Private Sub BindingNavigatorDeleteItem_Click(sender As Object, e As EventArgs) Handles BindingNavigatorDeleteItem.Click
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
    End Sub
End Class
