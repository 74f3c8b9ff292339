''' <summary>
''' The program's help: shows the help document kept beside the program (Ajuda.rtf), when there is one.
''' </summary>
Public Class Ajuda
    Inherits DevComponents.DotNetBar.Office2007Form

    Private ReadOnly RtfAjuda As New RichTextBox With {.Dock = DockStyle.Fill, .ReadOnly = True}

    Public Sub New()
        Text = "Ajuda"
        Size = New Size(800, 600)
        StartPosition = FormStartPosition.CenterScreen
        Controls.Add(RtfAjuda)
        Dim ficheiro As String = IO.Path.Combine(Application.StartupPath, "Ajuda.rtf")
        If IO.File.Exists(ficheiro) Then
            RtfAjuda.LoadFile(ficheiro)
        Else
            RtfAjuda.Text = "Ficheiro de ajuda não encontrado (" & ficheiro & ")."
        End If
    End Sub

End Class
