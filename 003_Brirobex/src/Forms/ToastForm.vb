''' <summary>
''' Notification pop-up: shows a message at the bottom right of the screen, above the other
''' windows, and closes itself after the given milliseconds (or on a click).
''' </summary>
Public Class ToastForm
    Inherits Form

    Protected ReadOnly LblMensagem As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter, .Padding = New Padding(8)}
    Private WithEvents Temporizador As New Timer

    Public Sub New(ByVal duracao As Integer, ByVal mensagem As String)
        Text = Application.ProductName
        LblMensagem.Text = mensagem
        FormBorderStyle = FormBorderStyle.FixedToolWindow
        ShowInTaskbar = False
        TopMost = True
        StartPosition = FormStartPosition.Manual
        Size = New Size(343, 127)
        Controls.Add(LblMensagem)
        Temporizador.Interval = Math.Max(1, duracao)
        AddHandler LblMensagem.Click, Sub() Close()
    End Sub

    Private Sub ToastForm_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        Dim area As Rectangle = Screen.PrimaryScreen.WorkingArea
        Location = New Point(area.Right - Width - 8, area.Bottom - Height - 8)
        Temporizador.Start()
    End Sub

    Private Sub Temporizador_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Temporizador.Tick
        Temporizador.Stop()
        Close()
    End Sub

End Class
