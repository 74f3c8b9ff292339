''' <summary>
''' A form that does nothing but close itself on Button1. Every close writes a log line (Principal's
''' user label, date, time, caption, "FECHAR") and refreshes Principal, and loading forces a normal
''' window state.
''' </summary>
Public Class Rel_Lotes

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Rel_Lotes_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - FECHAR")
        Principal.Refresh()
    End Sub

    Private Sub Rel_Lotes_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Normal
        Principal.Refresh()
    End Sub
End Class
