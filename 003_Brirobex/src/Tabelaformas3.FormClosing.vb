' When the form closes, passes Escreve_Log a line built from Principal's user label, the current
' date and time, the form caption and FECHAR, then refreshes Principal.
Partial Public Class Tabelaformas3
    Inherits DevComponents.DotNetBar.Office2007Form

    Public WithEvents Picture1 As System.Windows.Forms.PictureBox

    Private Sub Tabelaformas3_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Call Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - FECHAR")
        Principal.Refresh()
    End Sub
End Class
