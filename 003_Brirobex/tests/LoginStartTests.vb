Imports System.IO
Imports System.Reflection

' The program's start up to its Login window (Login_Load): the device step reads the fingerprint through the
' System.Management stand-in, and the update step asks the update server (the FTP stand-in, stubs/UpdateServer,
' started here on a free port) whether an update is forced. With automatic updates off, as the seed has them,
' Login says so and asks the backup server (settings UpdateServerBak, UpdateFileNameBak). Login ends the process
' when either step fails, so it is shown in a child process (Mono's csharp shell, as in LoginTests), started from
' a program folder of its own (Application.StartupPath, where Login reads the installed build) holding the
' program's versao.log.
Public Class LoginStartTests

    <Fact>
    Public Sub LoginReachesItsWindowWithTheDeviceKnownAndNoUpdateForced()
        Dim connectionString = TestDatabase.Create()
        Dim program = Path.Combine(Path.GetTempPath(), "BrirobexStart" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(program)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "versao.log"), Path.Combine(program, "versao.log"))
        File.Copy(Path.Combine(Path.GetDirectoryName(GetType(Object).Assembly.Location), "csharp.exe"), Path.Combine(program, "csharp.exe"))
        Dim server = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("/usr/bin/python3", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "UpdateServer", "UpdateServer.py") & """ 0") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
        Try
            server.BeginErrorReadLine()
            Dim listening = server.StandardOutput.ReadLine()
            Dim updateFile = "ftp://" & listening.Substring("listening on ".Length) & "/public_html/UPDATES/INO/update.txt"
            Dim psi As New Diagnostics.ProcessStartInfo("mono", """" & Path.Combine(program, "csharp.exe") & """ -r:""" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Brirobex.Tests.dll") &
                                                        """ -e ""Brirobex.Tests.LoginStartTests.ShowInChild(\""" & connectionString & "\"", \""" & updateFile & "\"");""") With {
                .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
            Using child = Diagnostics.Process.Start(psi)
                Dim errors = child.StandardError.ReadToEndAsync()
                Dim output = child.StandardOutput.ReadToEndAsync().Result
                Assert.True(child.WaitForExit(120000), "the child did not end")
                Dim lines = output.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
                Assert.True(lines.Contains("SHOWN") AndAlso lines.Where(Function(l) l.StartsWith("MESSAGE: ")).SequenceEqual(
                    {"MESSAGE: Erro ao verificar obrigatoriedade de actualizações. Tentar novamente com Servidor de Reserva."}), output & errors.Result)
            End Using
        Finally
            server.Kill()
            server.WaitForExit()
            Directory.Delete(program, True)
        End Try
    End Sub

    ''' <summary>Child side: shows Login with the backup update server at updateFile, prints each message box and whether Login is shown.</summary>
    Public Shared Sub ShowInChild(connectionString As String, updateFile As String)
        ' The child has no config of its own: its assemblies bind to the test's folder, as the test's config redirects them.
        Dim folder = Path.GetDirectoryName(GetType(LoginStartTests).Assembly.Location)
        AddHandler AppDomain.CurrentDomain.AssemblyResolve,
            Function(sender, e)
                Dim file = Path.Combine(folder, New AssemblyName(e.Name).Name & ".dll")
                Return If(IO.File.Exists(file), Assembly.LoadFrom(file), Nothing)
            End Function
        Dim settings = TestDatabase.Settings()
        settings("BrirobexConnectionString") = connectionString
        settings("Brirobex_Server") = connectionString
        settings("UpdateFileNameBak") = updateFile
        ' On a single-threaded-apartment thread with the program's regional settings, as its start runs Login.
        ProgramForms.RunSta(Sub()
                                Using dialogs As New Dialogs(Sub(text) Console.WriteLine("MESSAGE: " & text))
                                    Dim login As New Brirobex.Login()
                                    login.Show()
                                    Ui.Pump()
                                    If login.Visible Then Console.WriteLine("SHOWN")
                                End Using
                            End Sub)
        Environment.Exit(0)
    End Sub
End Class
