Imports System.IO

' The program's Ajuda tab: the help it ships and the About box that names it.
Public Class HelpTests

    Public Sub New()
        TestDatabase.Create()
    End Sub

    <Fact>
    Public Sub AjudaShowsTheHelpShippedBesideTheProgram()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                ' The help is read beside the program's executable (Application.StartupPath), where the
                ' build puts it; under the test runner that is the runner's folder, so the program's
                ' shipped copy is placed there for the run. Ajuda's button checks the licence first;
                ' the form it then opens is made here.
                Dim help = Path.Combine(Application.StartupPath, "Ajuda.rtf")
                Dim placed = Not File.Exists(help)
                If placed Then File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Ajuda.rtf"), help)
                Try
                    Using ajuda As New Brirobex.Ajuda()
                        ajuda.Show()
                        Dim text = ProgramForms.Control(Of RichTextBox)(ajuda, "RtfAjuda").Text
                        Assert.StartsWith("Brirobex Glass - Ajuda", text)
                        Assert.Contains("Contas Correntes:", text)
                    End Using
                Finally
                    If placed Then File.Delete(help)
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutBoxNamesTheProgramAndItsVersion()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                Using about As New Brirobex.AboutBox1()
                    ProgramForms.Answering(DialogResult.OK, Sub() about.Show())
                    Assert.Equal("Brirobex Glass", ProgramForms.Control(Of Label)(about, "LabelProductName").Text)
                    Assert.Equal("Versão 1.0.0.0", ProgramForms.Control(Of Label)(about, "LabelVersion").Text)
                End Using
            End Sub)
    End Sub
End Class
