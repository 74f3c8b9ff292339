''' <summary>
''' Modal dialog that reports OK or Cancel to the caller through DialogResult. It keeps keyboard
''' focus on TextBox1 and repaints the Principal form when it opens and closes.
''' </summary>
Public Class Desbloqueia
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' A caller using ShowDialog reads this value once the form closes.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Desbloqueia_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Runs on every activation, so typing returns to TextBox1 after switching back.
        Me.TextBox1.Focus()
    End Sub

    Private Sub Desbloqueia_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Repaints Principal on every close path, including the OK and Cancel buttons.
        My.Forms.Principal.Refresh()
    End Sub

    Private Sub Desbloqueia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Normal
        My.Forms.Principal.Refresh()
        Me.TextBox1.Focus()
    End Sub
End Class
