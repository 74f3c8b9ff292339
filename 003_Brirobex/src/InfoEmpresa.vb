' Loads the EMPRESA table into the dataset when the form opens, saves edits back through the table
' adapter manager unless the licence check blocks it, and logs when the form closes.
Imports DevComponents.DotNetBar.SuperGrid
Imports DevComponents.DotNetBar
Imports System.Data.OleDb

Public Class InfoEmpresa


    Private Sub EMPRESABindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EMPRESABindingNavigatorSaveItem.Click
        ' Saving stops when the licence value, turned into a number by Val, is zero or more; text
        ' that isn't numeric gives 0 and so also blocks the save.
        If Val(CStr(Verifica_Validade_Licensa())) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Validate and EndEdit push pending control edits and the current row into the dataset
        ' first; without them UpdateAll would miss the edit in progress.
        Me.Validate()
        Me.EMPRESABindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.BrirobexDataset)
    End Sub

    Private Sub InfoEmpresa_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The log entry has the form user : date - time @ form title - FECHAR.
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - FECHAR")
        Principal.Refresh()
    End Sub

    Private Sub InfoEmpresa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        BoundControls.Track(Me)
        WindowState = FormWindowState.Normal
        Principal.Refresh()
        Me.EMPRESATableAdapter.Fill(Me.BrirobexDataset.EMPRESA)
    End Sub


End Class
