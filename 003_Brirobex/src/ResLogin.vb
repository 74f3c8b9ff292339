''' <summary>
''' A dialog whose two buttons set DialogResult to OK or Cancel before closing. Every close,
''' including through either button, runs FormClosing, which logs Principal's user label, date,
''' time, caption and "FECHAR", then refreshes Principal. TextBox1 gets focus on load and on every
''' activation, so input lands there whenever the dialog regains focus.
''' </summary>
Public Class ResLogin

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub ResLogin_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        Me.TextBox1.Focus()
    End Sub

    Private Sub ResLogin_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - FECHAR")
        Principal.Refresh()
    End Sub

    Private Sub ResLogin_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Normal
        Principal.Refresh()

        Me.TextBox1.Focus()
    End Sub
End Class
