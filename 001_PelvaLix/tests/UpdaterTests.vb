Imports System.IO
Imports System.Reflection

' The updater's job behind its licence-expiry check (StartUpdate, which the Shown handler calls next): it reads
' the update server from the database, fetches update.txt, Changes.log, updata.fsz and updata.csm from the FTP
' stand-in (stubs/UpdateServer, started here on a free port from a copy of its folder) and, the server's build
' differing from the installed one (versao.log), once the countdown ends backs the program's folder up
' (updata.bak.zip), downloads updata.zip, checks it against updata.csm and puts its files in the folder. The
' program's folder is a temporary one, and the updater runs as the optimiser edition (Versao IOB), so that the
' ending of the updated program, which it does by process name, reaches no Brirobex Glass on this machine.
Public Class UpdaterTests
    Implements IDisposable

    Private Const Members As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
    Private Const InstalledBuild As String = "build: 01.01.2020-00.00"

    Private ReadOnly root As String = Path.Combine(Path.GetTempPath(), "PelvaLixTest" & Guid.NewGuid().ToString("N"))
    Private ReadOnly program As String = Path.Combine(root, "program")
    Private ReadOnly served As String = Path.Combine(root, "server")
    Private ReadOnly updates As String = Path.Combine(served, "public_html", "UPDATES", "v2", "INO")
    Private server As Process
    Private ReadOnly settings As Configuration.ApplicationSettingsBase = CType(GetType(PelvaLix.FrmPelvaLix).Assembly.GetType("PelvaLix.My.MySettings").GetProperty("Default").GetValue(Nothing), Configuration.ApplicationSettingsBase)
    Private ReadOnly edition As Object = settings("Versao")
    Private ReadOnly backupServer As Object = settings("UpdateServerBak")

    Public Sub New()
        Directory.CreateDirectory(program)
        File.WriteAllText(Path.Combine(program, "versao.log"), InstalledBuild)
        For Each file In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "UpdateServer"), "*", SearchOption.AllDirectories)
            Dim target = served & file.Substring(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "UpdateServer").Length)
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            IO.File.Copy(file, target)
        Next
    End Sub

    <Fact>
    Public Sub UpdateBacksUpTheProgramAndInstallsTheNewBuild()
        Dim log = RunUpdater()

        Assert.Contains("a atualizar...", log)
        Assert.Equal(File.ReadAllText(Path.Combine(updates, "update.txt")).Split("|"c)(0).Trim(), File.ReadAllText(Path.Combine(program, "versao.log")))
        Using backup = Ionic.Zip.ZipFile.Read(Path.Combine(program, "updata.bak.zip")), installed As New MemoryStream()
            backup("versao.log").Extract(installed)
            Assert.Equal(InstalledBuild, Text.Encoding.ASCII.GetString(installed.ToArray()))
        End Using
    End Sub

    <Fact>
    Public Sub UpdateWithAWrongChecksumLeavesTheProgramAsItWas()
        File.WriteAllText(Path.Combine(updates, "updata.csm"), New String("0"c, 64))

        Dim log = RunUpdater()

        Assert.Contains("integridade de updates verificada com erro!", log)
        Assert.DoesNotContain("a atualizar...", log)
        Assert.Equal(InstalledBuild, File.ReadAllText(Path.Combine(program, "versao.log")))
    End Sub

    <Fact>
    Public Sub UpdateInstallsFilesOfNestedFolders()
        Using package As New Ionic.Zip.ZipFile()
            package.AddEntry("versao.log", "build: 15.12.2026-00.00")
            package.AddEntry("plugins/dxf/reader.txt", "new")
            package.Save(Path.Combine(updates, "updata.zip"))
        End Using
        Using sha As New Security.Cryptography.SHA256Managed(), stream = File.OpenRead(Path.Combine(updates, "updata.zip"))
            File.WriteAllText(Path.Combine(updates, "updata.csm"), BitConverter.ToString(sha.ComputeHash(stream)).Replace("-", ""))
            File.WriteAllText(Path.Combine(updates, "updata.fsz"), stream.Length.ToString())
        End Using

        RunUpdater()

        Assert.Equal("new", File.ReadAllText(Path.Combine(program, "plugins", "dxf", "reader.txt")))
    End Sub

    <Fact>
    Public Sub UpdateWithNoPackageOnTheServerReportsOnlyTheDownloadError()
        File.Delete(Path.Combine(updates, "updata.zip"))

        Dim log = RunUpdater()

        Assert.Contains("download de updates efectuado com erro!", log)
        Assert.DoesNotContain("integridade de updates verificada com erro", log)
        Assert.Equal(InstalledBuild, File.ReadAllText(Path.Combine(program, "versao.log")))
    End Sub

    ''' <summary>
    ''' Runs the updater from StartUpdate until it closes, on a thread of its own with a Windows Forms message
    ''' queue (its downloads end there), answering its message boxes; returns its log (PelvaLix.log).
    ''' </summary>
    Private Function RunUpdater() As String
        Dim port = StartServer()
        Dim catalog = "Data Source=" & Environment.GetEnvironmentVariable("SQLSERVER_STANDIN") & ";Initial Catalog=PelvaLixTest" & Guid.NewGuid().ToString("N") & ";User Id=sa;Password=sa;Encrypt=False"
        Using conn As New SqlConnection(catalog)
            conn.Open()
            Using cmd As New SqlCommand("CREATE TABLE CONFIGURACOES (ID int IDENTITY(1,1) PRIMARY KEY, BD_updateServer varchar(50), BD_updateUserName varchar(50), BD_updatePassword varchar(50), BD_updateFileName varchar(150), BD_changesFileName varchar(150))", conn)
                cmd.ExecuteNonQuery()
            End Using
            Using cmd As New SqlCommand("INSERT INTO CONFIGURACOES (BD_updateServer, BD_updateUserName, BD_updatePassword, BD_updateFileName, BD_changesFileName) VALUES (@server, @user, @password, @file, @changes)", conn)
                cmd.Parameters.AddWithValue("@server", "127.0.0.1")
                cmd.Parameters.AddWithValue("@user", "brirobex")
                cmd.Parameters.AddWithValue("@password", PelvaLix.Funcoes_Partilhadas.SimpleCrypt("brirobex"))
                cmd.Parameters.AddWithValue("@file", "ftp://127.0.0.1:" & port & "/public_html/UPDATES/INO/update.txt")
                cmd.Parameters.AddWithValue("@changes", "ftp://127.0.0.1:" & port & "/public_html/UPDATES/INO/Changes.log")
                cmd.ExecuteNonQuery()
            End Using
        End Using
        settings("ConnectionString") = catalog
        settings("Versao") = "IOB"
        settings("UpdateServerBak") = "127.0.0.1:" & port

        Dim failure As Exception = Nothing
        Dim folder = Environment.CurrentDirectory
        Dim ui As New Threading.Thread(
            Sub()
                Try
                    ' Mono's Windows Forms context posts to the first thread that made one, so the updater's downloads post
                    ' their ends to a queue of this thread's own, run between its messages.
                    WindowsFormsSynchronizationContext.AutoInstall = False
                    Dim posted As New QueueContext()
                    Threading.SynchronizationContext.SetSynchronizationContext(posted)
                    Environment.CurrentDirectory = program
                    Using updater As New PelvaLix.FrmPelvaLix(), answer As New Timer With {.Interval = 100}
                        ' The program's folder and the updater's own temporary ones, in place of the test host's.
                        Dim place = Sub(field As String, value As String) GetType(PelvaLix.FrmPelvaLix).GetField(field, Members).SetValue(updater, value)
                        place("appDirectory", program)
                        place("versionFile", Path.Combine(program, "versao.log"))
                        place("tempDirectory", Path.Combine(root, "temp"))
                        place("tempUpdataDirectory", Path.Combine(root, "temp", "updata"))
                        place("tempUpdataBakDirectory", Path.Combine(root, "temp", "updata_bak"))
                        AddHandler answer.Tick, Sub()
                                                    For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToArray()
                                                        box.Controls.OfType(Of Button)().First().PerformClick()
                                                    Next
                                                End Sub
                        answer.Start()
                        GetType(PelvaLix.FrmPelvaLix).GetMethod("StartUpdate", Members).Invoke(updater, Nothing)
                        Dim deadline = DateTime.Now.AddMinutes(1)
                        While Not updater.IsDisposed AndAlso DateTime.Now < deadline
                            Application.DoEvents()
                            posted.RunPosted()
                            Threading.Thread.Sleep(20)
                        End While
                        Assert.True(updater.IsDisposed, "the updater did not end: " & File.ReadAllText(Path.Combine(program, "PelvaLix.log")))
                    End Using
                Catch ex As Exception
                    failure = ex
                Finally
                    WindowsFormsSynchronizationContext.AutoInstall = True
                    Environment.CurrentDirectory = folder
                End Try
            End Sub)
        ui.SetApartmentState(Threading.ApartmentState.STA)
        ui.Start()
        ui.Join()
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
        Return File.ReadAllText(Path.Combine(program, "PelvaLix.log"))
    End Function

    ''' <summary>Starts the update-server stand-in on the copy of its folder, on a free port; returns the port.</summary>
    Private Function StartServer() As Integer
        server = Process.Start(New ProcessStartInfo("/usr/bin/python3", """" & Path.Combine(served, "UpdateServer.py") & """ 0") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
        server.BeginErrorReadLine()
        Dim line = server.StandardOutput.ReadLine()
        Assert.True(line IsNot Nothing AndAlso line.StartsWith("listening on 127.0.0.1:"), "the update server did not start: " & line)
        Return Integer.Parse(line.Substring(line.LastIndexOf(":"c) + 1))
    End Function

    Private NotInheritable Class QueueContext
        Inherits Threading.SynchronizationContext

        Private ReadOnly queue As New Concurrent.ConcurrentQueue(Of Action)

        Public Overrides Sub Post(d As Threading.SendOrPostCallback, state As Object)
            queue.Enqueue(Sub() d(state))
        End Sub

        Public Sub RunPosted()
            Dim callback As Action = Nothing
            While queue.TryDequeue(callback)
                callback()
            End While
        End Sub
    End Class

    Public Sub Dispose() Implements IDisposable.Dispose
        settings("Versao") = edition
        settings("UpdateServerBak") = backupServer
        If server IsNot Nothing Then
            server.Kill()
            server.WaitForExit()
        End If
        Directory.Delete(root, True)
    End Sub
End Class
