' The program's settings (My.Settings) as its forms save them: a save keeps the settings it did not change.
Public Class SettingsSaveTests
    Implements IDisposable

    Public Sub New()
        DeleteSettingsFiles()
        TestDatabase.Create()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        DeleteSettingsFiles()
    End Sub

    ''' <summary>
    ''' Deletes the test host's user settings files (user.config, which the program's saves write for every later
    ''' run) and reloads the settings, so that they are the program's defaults, as at its first start.
    ''' </summary>
    Friend Shared Sub DeleteSettingsFiles()
        Dim folder = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        Dim files = If(IO.Directory.Exists(folder), IO.Directory.GetFiles(folder, "user.config", IO.SearchOption.AllDirectories), {})
        For Each f In files.Where(Function(x) x.Contains("Brirobex.Tests"))
            IO.File.Delete(f)
            If Not IO.Directory.EnumerateFileSystemEntries(IO.Path.GetDirectoryName(f)).Any() Then IO.Directory.Delete(IO.Path.GetDirectoryName(f))
        Next
        TestDatabase.Settings().Reload()
    End Sub

    <Fact>
    Public Sub ConfiguracoesGravarKeepsTheSettingsItDidNotChange()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                ProgramForms.Control(Of Object)(ProgramForms.Principal(), "stsBDados").Text = "Brirobex - Servidor"
                Using dialogs As New Dialogs(), form As New Brirobex.Configuracoes()
                    form.Show()
                    Ui.Pump()
                    ' A new report folder typed, then Gravar.
                    Dim box = ProgramForms.Control(Of Control)(form, "LocReportsTextBox")
                    box.Focus()
                    box.Text = "Relatorios"
                    ProgramForms.Control(Of Control)(form, "LocReportsExpressTextBox").Focus()
                    Ui.Pump()
                    ProgramForms.Click(form, "ToolStripButton3")
                    Assert.Equal({"Alterações gravadas com sucesso."}, dialogs.Messages)
                End Using

                ' The settings as the next start reads them.
                Dim settings = TestDatabase.Settings()
                settings.Reload()
                Assert.Equal("Relatorios", CStr(settings("Reports")))
                Assert.Equal("pt-PT", CStr(settings("idioma")))
                Assert.Equal("Brirobex", CStr(settings("BDados")))
            End Sub)
    End Sub

    <Fact>
    Public Sub ConfiguracoesGravarOnTheLocalConnectionKeepsTheLocalReportFolder()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                ' The local server as Login shows it (its ComboBox1 item "Local (Express)").
                ProgramForms.Control(Of Object)(ProgramForms.Principal(), "stsBDados").Text = "Brirobex - Local (Express)"
                Using dialogs As New Dialogs(), form As New Brirobex.Configuracoes()
                    form.Show()
                    Ui.Pump()
                    Dim box = ProgramForms.Control(Of Control)(form, "LocReportsExpressTextBox")
                    box.Focus()
                    box.Text = "RelatoriosLocais"
                    ProgramForms.Control(Of Control)(form, "LocReportsTextBox").Focus()
                    Ui.Pump()
                    ProgramForms.Click(form, "ToolStripButton7")
                End Using

                Assert.Equal("RelatoriosLocais", CStr(TestDatabase.Settings()("Reports")))
            End Sub)
    End Sub
End Class
