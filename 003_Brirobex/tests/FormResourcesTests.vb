Imports System.Reflection

' Every form of the program, constructed and shown, each in a child process (Mono's csharp shell,
' as in LoginTests: some constructors and Loads open modal boxes, and Login ends the process when its
' device or update check fails). The test fails naming each form that throws for a missing resource: a .resx or
' messages file the program lacks, or a designer control never created. Other exceptions (a query
' the empty database can't answer, a licence check refusing) are not its business.
Public Class FormResourcesTests

    Private Const Members As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    <Fact>
    Public Sub EveryFormFindsItsResources()
        Dim failures = Shown.Value.
            Select(Function(form) New With {form.Key, .Missing = form.Value.FirstOrDefault(AddressOf IsMissingResource)}).
            Where(Function(form) form.Missing IsNot Nothing).Select(Function(form) form.Key & ": " & form.Missing)

        Assert.True(Not failures.Any(), "Forms missing a resource:" & vbLf & String.Join(vbLf, failures.OrderBy(Function(f) f)))
    End Sub

    ''' <summary>
    ''' The lines of every form of the program shown in its child process, by form, once for this test and
    ''' FormLayoutTests: on a 1280x900 screen (an Xvfb of their own) and a database of their own.
    ''' </summary>
    Friend Shared ReadOnly Shown As New Lazy(Of Dictionary(Of String, String()))(
        Function()
            Dim connectionString = TestDatabase.Create()
            Dim forms = GetType(Brirobex.Funcoes_Partilhadas).Assembly.GetTypes().
                Where(Function(t) GetType(Form).IsAssignableFrom(t) AndAlso Not t.IsAbstract AndAlso Not t.ContainsGenericParameters).
                Select(Function(t) t.FullName).ToArray()
            Dim lines As New Concurrent.ConcurrentDictionary(Of String, String())
            Using screen = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("Xvfb", "-displayfd 1 -screen 0 1280x900x24 -nolisten tcp") With {
                .UseShellExecute = False, .RedirectStandardOutput = True})
                Dim display = ":" & screen.StandardOutput.ReadLine()
                Try
                    Threading.Tasks.Parallel.ForEach(forms, New Threading.Tasks.ParallelOptions With {.MaxDegreeOfParallelism = Environment.ProcessorCount},
                        Sub(name) lines(name) = ShowInChildProcess(name, connectionString, display))
                Finally
                    screen.Kill()
                End Try
            End Using
            Return lines.ToDictionary(Function(form) form.Key, Function(form) form.Value)
        End Function)

    Private Shared Function IsMissingResource(line As String) As Boolean
        If line.Contains("MissingManifestResourceException") OrElse line.Contains("MissingSatelliteAssemblyException") Then Return True
        ' A control the designer code uses before creating it.
        Return line.StartsWith("EXCEPTION: System.NullReferenceException") AndAlso
            If(line.Split({" | "}, StringSplitOptions.None).Skip(1).FirstOrDefault(), "").Contains(".InitializeComponent")
    End Function

    ''' <summary>The exceptions, message boxes and controls out of sight of one form shown in a child process, one a line.</summary>
    Private Shared Function ShowInChildProcess(typeName As String, connectionString As String, display As String) As String()
        Dim psi As New Diagnostics.ProcessStartInfo("csharp", "-r:""" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Brirobex.Tests.dll") & """ -e ""Brirobex.Tests.FormResourcesTests.ShowInChild(\""" &
                                        typeName & "\"", \""" & connectionString & "\"");""") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        psi.EnvironmentVariables("DISPLAY") = display
        Using child = Diagnostics.Process.Start(psi)
            Dim errors = child.StandardError.ReadToEndAsync()
            Dim output = child.StandardOutput.ReadToEndAsync()
            If Not child.WaitForExit(60000) Then child.Kill()
            Return (output.Result & vbLf & errors.Result).Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        End Using
    End Function

    ''' <summary>Child side: shows the form, prints each exception and message box, and ends.</summary>
    Public Shared Sub ShowInChild(typeName As String, connectionString As String)
        ' The child has no config of its own: its assemblies bind to the test's folder, as the test's config redirects them.
        Dim folder = IO.Path.GetDirectoryName(GetType(FormResourcesTests).Assembly.Location)
        AddHandler AppDomain.CurrentDomain.AssemblyResolve,
            Function(sender, e)
                Dim file = IO.Path.Combine(folder, New AssemblyName(e.Name).Name & ".dll")
                Return If(IO.File.Exists(file), Assembly.LoadFrom(file), Nothing)
            End Function
        Dim settings = TestDatabase.Settings()
        settings("BrirobexConnectionString") = connectionString
        settings("Brirobex_Server") = connectionString
        Try
            ProgramForms.RunSta(Sub() Show(typeName, connectionString))
        Catch ex As Exception
            Report(ex)
        End Try
        Console.Out.Flush()
        Environment.Exit(0)
    End Sub

    Private Shared Sub Show(typeName As String, connectionString As String)
        Application.SetUnhandledExceptionMode(UnhandledExceptionMode.CatchException)
        AddHandler Application.ThreadException, Sub(sender, e) Report(e.Exception)
        ' Signed in as Login leaves the main form, with the batch that Optimizacao's callers choose.
        ProgramForms.LoggedIn()
        Dim principal = ProgramForms.Principal()
        ProgramForms.Control(Of ToolStripItem)(principal, "User_Level").Text = "1 - Acesso Total"
        principal.CodLoteOptz = "1"
        Dim type = principal.GetType().Assembly.GetType(typeName)
        ' Every other window the form opens (message boxes, dialogs) is printed and closed.
        Using closer As New Timer With {.Interval = 100}
            AddHandler closer.Tick,
                Sub()
                    For Each other In Application.OpenForms.Cast(Of Form)().Where(Function(f) (f.GetType() IsNot type OrElse f.Modal) AndAlso f IsNot principal).ToArray()
                        Dim text = other.GetType().GetField("msgbox_text", Members)
                        If text IsNot Nothing Then Console.WriteLine("MESSAGE: " & Flat(CStr(text.GetValue(other))))
                        other.Close()
                    Next
                End Sub
            closer.Start()
            Dim constructor = type.GetConstructors(Members).OrderBy(Function(c) c.GetParameters().Length).Last()
            Dim form = CType(constructor.Invoke(constructor.GetParameters().Select(Function(p) Argument(p, connectionString)).ToArray()), Form)
            Dim maximized = form.WindowState = FormWindowState.Maximized
            form.Show()
            Ui.Pump()
            FormLayoutTests.ReportOutside(form, maximized)
            form.Close()
        End Using
    End Sub

    ''' <summary>
    ''' A plain value for a constructor parameter: the test database for a connection string, an
    ''' optional parameter's default, "C" for other text, 0, today, an empty array, a new table, or a
    ''' model row on the database.
    ''' </summary>
    Private Shared Function Argument(parameter As ParameterInfo, connectionString As String) As Object
        Dim kind = parameter.ParameterType
        If kind Is GetType(String) AndAlso parameter.HasDefaultValue Then Return parameter.DefaultValue
        If kind Is GetType(String) Then Return If(parameter.Name.ToLower().Contains("connection"), connectionString, "C")
        If kind Is GetType(Object) Then Return "C"
        If kind Is GetType(Date) Then Return Today
        If kind.IsArray Then Return Array.CreateInstance(kind.GetElementType(), 0)
        If Nullable.GetUnderlyingType(kind) IsNot Nothing Then Return Nothing
        If kind.IsValueType Then Return Activator.CreateInstance(kind)
        Dim model = kind.GetConstructors().FirstOrDefault(Function(c) c.GetParameters().Length > 0 AndAlso c.GetParameters()(0).ParameterType.Name = "ModelContext")
        If model IsNot Nothing Then
            Dim context = Activator.CreateInstance(model.GetParameters()(0).ParameterType, connectionString)
            context.GetType().GetMethod("Open", Type.EmptyTypes).Invoke(context, Nothing)
            Return model.Invoke({context}.Concat(model.GetParameters().Skip(1).Select(Function(p) If(p.HasDefaultValue, p.DefaultValue, Nothing))).ToArray())
        End If
        If Not GetType(Control).IsAssignableFrom(kind) AndAlso kind.GetConstructor(Type.EmptyTypes) IsNot Nothing Then Return Activator.CreateInstance(kind)
        Return Nothing
    End Function

    Private Shared Sub Report(ex As Exception)
        While TypeOf ex Is TargetInvocationException AndAlso ex.InnerException IsNot Nothing
            ex = ex.InnerException
        End While
        Console.WriteLine("EXCEPTION: " & Flat(ex.ToString()))
    End Sub

    Private Shared Function Flat(text As String) As String
        Return text.Replace(vbCr, "").Replace(vbLf, " | ")
    End Function
End Class
