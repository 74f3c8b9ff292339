Imports System.Reflection

' Login: the licence check that Button1 runs before the password, and the password check behind it.
Public Class LoginTests

    Public Sub New()
        TestDatabase.Create()
    End Sub

    <Fact>
    Public Sub LoginStopsAtTheLicenceCheckWithoutALicence()
        ' Every refusal of the licence check ends the program (End), so the click runs in a child
        ' process (Mono's csharp shell, which only calls ClickInChild): Login with the right user and
        ' password, as the user would press Entrar.
        Dim psi As New Diagnostics.ProcessStartInfo("csharp", "-r:""" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Brirobex.Tests.dll") & """ -e ""Brirobex.Tests.LoginTests.ClickInChild(\""" &
                                        TestDatabase.ConnectionString & "\"");""") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        Dim output As String
        Using child = Diagnostics.Process.Start(psi)
            Dim errors = child.StandardError.ReadToEndAsync()
            output = child.StandardOutput.ReadToEndAsync().Result
            Assert.True(child.WaitForExit(120000), "the child did not end")
            Assert.True(child.ExitCode = 0 AndAlso output.Contains("MESSAGE: Erro ao verificar Licensa"), "exit code " & child.ExitCode & ": " & output & errors.Result)
        End Using

        Assert.DoesNotContain("RETURNED", output)
        ' The password check would have registered the session (On_Users2) and shown Principal.
        Assert.Equal(0, Convert.ToInt32(TestDatabase.Scalar("SELECT COUNT(*) FROM ON_USERS2")))
    End Sub

    ''' <summary>Child side of the licence test: prints each message box, then clicks Entrar.</summary>
    Public Shared Sub ClickInChild(connectionString As String)
        ' The child has no config of its own: its assemblies bind to the test's folder, as the test's config redirects them.
        Dim folder = IO.Path.GetDirectoryName(GetType(LoginTests).Assembly.Location)
        AddHandler AppDomain.CurrentDomain.AssemblyResolve,
            Function(sender, e)
                Dim file = IO.Path.Combine(folder, New AssemblyName(e.Name).Name & ".dll")
                Return If(IO.File.Exists(file), Assembly.LoadFrom(file), Nothing)
            End Function
        Dim settings = TestDatabase.Settings()
        settings("BrirobexConnectionString") = connectionString
        settings("Brirobex_Server") = connectionString
        Using dialogs As New Dialogs(Sub(text) Console.WriteLine("MESSAGE: " & text))
            Dim login As New Brirobex.Login()
            ProgramForms.Control(Of TextBox)(login, "TextBox1").Text = "admin"
            ProgramForms.Control(Of TextBox)(login, "TextBox2").Text = "admin"
            ProgramForms.Control(Of ComboBox)(login, "ComboBox1").SelectedIndex = 0
            ProgramForms.Invoke(login, "Button1_Click", login, EventArgs.Empty)
        End Using
        Console.WriteLine("RETURNED")
        Environment.Exit(2)
    End Sub

    <Fact>
    Public Sub PasswordCheckRefusesAWrongPassword()
        ' Behind the licence check: the check Button1 makes with the typed user and password.
        Using login As New Brirobex.Login()
            ProgramForms.Control(Of TextBox)(login, "TextBox1").Text = "admin"
            Dim passField = GetType(Brirobex.Login).GetField("EPass", BindingFlags.NonPublic Or BindingFlags.Instance)

            passField.SetValue(login, Brirobex.Funcoes_Partilhadas.SimpleCrypt("errada"))
            Assert.Equal(0, CInt(ProgramForms.Invoke(login, "Verifica_Login")))

            passField.SetValue(login, Brirobex.Funcoes_Partilhadas.SimpleCrypt("admin"))
            Assert.Equal(1, CInt(ProgramForms.Invoke(login, "Verifica_Login")))
        End Using
    End Sub
End Class

''' <summary>
''' Answers the program's modal boxes while a test drives a form: each message box is recorded and
''' answered with the next reply given (its first button when none is left); any other modal
''' dialog goes to the test's handler, which returns True once it has dealt with it.
''' </summary>
Friend NotInheritable Class Dialogs
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly _replies As Queue(Of String)
    Private ReadOnly _other As Func(Of Form, Boolean)
    Private ReadOnly _seen As Action(Of String)
    Private ReadOnly _done As New HashSet(Of Form)
    Private ReadOnly _timer As New Timer With {.Interval = 100}

    Public Sub New(Optional seen As Action(Of String) = Nothing, Optional other As Func(Of Form, Boolean) = Nothing, Optional replies As String() = Nothing)
        _seen = seen
        _other = other
        _replies = New Queue(Of String)(If(replies, {}))
        AddHandler _timer.Tick, AddressOf Tick
        _timer.Start()
    End Sub

    Private Sub Tick(sender As Object, e As EventArgs)
        ' Message boxes first: a dialog may be waiting behind one.
        For Each f In Application.OpenForms.Cast(Of Form)().OrderBy(Function(x) x.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance) Is Nothing).ToArray()
            If _done.Contains(f) Then Continue For
            Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If text IsNot Nothing Then
                _done.Add(f)
                Messages.Add(CStr(text.GetValue(f)))
                If _seen IsNot Nothing Then _seen(CStr(text.GetValue(f)))
                Dim reply = If(_replies.Count > 0, _replies.Dequeue(), Nothing)
                Dim buttons = f.Controls.OfType(Of Button)().ToList()
                Dim button = If(reply Is Nothing, buttons.First(), buttons.First(Function(b) b.Text.Replace("&", "") = reply))
                button.PerformClick()
            ElseIf f.Modal AndAlso _other IsNot Nothing Then
                If _other(f) Then _done.Add(f)
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Dispose()
    End Sub
End Class

''' <summary>Lets a form's queued events (Shown, BeginInvoke) run.</summary>
Friend Module Ui
    Public Sub Pump()
        For i = 1 To 10
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Next
    End Sub
End Module
