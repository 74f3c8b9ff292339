''' <summary>
''' Notification pop-up of new messages: with askToOpen, a "Ver" button opens the message box (Smss).
''' </summary>
Public Class ToastFormSMS
    Inherits ToastForm

    Private WithEvents BtnVer As New Button With {.Text = "Ver", .Dock = DockStyle.Bottom}

    Public Sub New(ByVal duracao As Integer, ByVal mensagem As String, ByVal askToOpen As Boolean)
        MyBase.New(duracao, mensagem)
        If askToOpen Then
            Controls.Add(BtnVer)
            LblMensagem.BringToFront()
        End If
    End Sub

    Private Sub BtnVer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnVer.Click
        Principal.AddChildForm(Of Smss)(sender, True, Nothing)
        Close()
    End Sub

End Class
