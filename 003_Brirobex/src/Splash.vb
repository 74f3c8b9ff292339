''' <summary>
''' Splash screen that MyApplication shows while Login loads: product name, version and copyright
''' from the assembly information.
''' </summary>
Public NotInheritable Class Splash

    Private Sub Splash_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If My.Application.Info.Title <> "" Then
            LblTitle.Text = My.Application.Info.Title
        Else
            LblTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        LblVersion.Text = "Versão " & My.Application.Info.Version.ToString
        LblCopyright.Text = My.Application.Info.Copyright
    End Sub

End Class
