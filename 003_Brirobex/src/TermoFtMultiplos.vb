''' <summary>
''' Dialog form whose OK and Cancel buttons set DialogResult and then close it, so a modal caller
''' can tell which button ended it. Each close path, buttons or window close box, reaches
''' FormClosing. FormClosing writes a log line of Principal.lblUser text, date, time, this form's
''' title and "FECHAR", then refreshes Principal. Load forces a normal window state and refreshes
''' Principal too.
''' </summary>
Public Class TermoFtMultiplos

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub TermoFtMultiplos_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - " + "FECHAR")

        Principal.Refresh()
    End Sub

    Private Sub TermoFtMultiplos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Normal
        Principal.Refresh()
    End Sub
End Class
