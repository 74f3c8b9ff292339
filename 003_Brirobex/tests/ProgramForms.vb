Imports System.Reflection

' Reaches the program's forms as the user would: creates a (Friend) form, finds its controls and
' answers the message boxes it opens (Windows Forms message boxes, Mono's MessageBoxForm here).
Friend NotInheritable Class ProgramForms

    Private Const Members As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    Private Shared ReadOnly Program As Assembly = GetType(Brirobex.Funcoes_Partilhadas).Assembly

    ''' <summary>
    ''' Runs a test body on a single-threaded-apartment thread, as the program's UI thread is
    ''' (Documentos asks for one), and rethrows what it threw.
    ''' </summary>
    Public Shared Sub RunSta(body As Action)
        Dim failure As Exception = Nothing
        Dim thread As New Threading.Thread(Sub()
                                               Try
                                                   RegionalSettings()
                                                   body()
                                               Catch ex As Exception
                                                   failure = ex
                                               End Try
                                           End Sub)
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.Start()
        thread.Join()
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>The program's own regional settings (dd-MM-yyyy dates, decimal comma), as its start applies them.</summary>
    Private Shared Sub RegionalSettings()
        Dim app = Program.GetType("Brirobex.My.MyProject").GetProperty("Application", BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(Nothing)
        app.GetType().GetMethod("ApplyRegionalSettingsOrTerminate", Members).Invoke(app, Nothing)
    End Sub

    ''' <summary>The program's main form as its code reaches it (My.Forms.Principal).</summary>
    Public Shared Function Principal() As Brirobex.Principal
        Dim forms = Program.GetType("Brirobex.My.MyProject").GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(Nothing)
        Return CType(forms.GetType().GetProperty("Principal").GetValue(forms), Brirobex.Principal)
    End Function

    ''' <summary>
    ''' Puts the user name on the main form, as Login does once the user is let in, and the user's
    ''' seller and customer group, as the main form's start then reads them.
    ''' </summary>
    Public Shared Sub LoggedIn(Optional user As String = "admin")
        Dim main = Principal()
        Control(Of ToolStripItem)(main, "lblUser").Text = user
        Control(Of ToolStripItem)(main, "lblSeller").Text = CStr(Invoke(main, "GetSecuritySeller"))
        Control(Of ToolStripItem)(main, "lblClientsGroup").Text = CStr(Invoke(main, "GetSecurityClientsGroup"))
    End Sub

    Public Shared Function Create(typeName As String, ParamArray args() As Object) As Form
        Return CType(Activator.CreateInstance(Program.GetType("Brirobex." & typeName), Members, Nothing, args, Nothing), Form)
    End Function

    ''' <summary>A control or component of a form by its name in the designer.</summary>
    Public Shared Function Control(Of T)(owner As Object, name As String) As T
        Return CType(Member(owner, name), T)
    End Function

    Public Shared Function Member(owner As Object, name As String) As Object
        Dim type = owner.GetType()
        While type IsNot Nothing
            Dim p = type.GetProperty(name, Members Or BindingFlags.DeclaredOnly)
            If p IsNot Nothing Then Return p.GetValue(owner)
            Dim f = type.GetField(name, Members Or BindingFlags.DeclaredOnly)
            If f IsNot Nothing Then Return f.GetValue(owner)
            type = type.BaseType
        End While
        Throw New MissingMemberException(owner.GetType().Name, name)
    End Function

    ''' <summary>Clicks a button or menu item of a form (PerformClick, whatever its kind).</summary>
    Public Shared Sub Click(owner As Object, name As String)
        Dim item = Member(owner, name)
        item.GetType().GetMethod("PerformClick", Type.EmptyTypes).Invoke(item, Nothing)
    End Sub

    Public Shared Function Invoke(owner As Object, name As String, ParamArray args() As Object) As Object
        Return owner.GetType().GetMethod(name, Members).Invoke(owner, args)
    End Function

    ''' <summary>
    ''' Runs action, answering each message box it opens with the next of answers (the last one
    ''' repeats); returns the texts of the boxes seen.
    ''' </summary>
    Public Shared Function Answering(answers As DialogResult(), action As Action) As List(Of String)
        Dim seen As New List(Of String)
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "MessageBoxForm" AndAlso x.Visible).ToArray()
                        Dim answer = answers(Math.Min(seen.Count, answers.Length - 1))
                        Dim textField = box.GetType().GetField("msgbox_text", Members)
                        seen.Add(If(textField Is Nothing, box.Text, CStr(textField.GetValue(box))))
                        Dim button = box.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = answer.ToString())
                        If button IsNot Nothing Then button.PerformClick() Else box.Close()
                    Next
                End Sub
            timer.Start()
            action()
            Application.DoEvents()
        End Using
        Return seen
    End Function

    Public Shared Function Answering(answer As DialogResult, action As Action) As List(Of String)
        Return Answering({answer}, action)
    End Function

    ''' <summary>Tree_Export_Doc shown as Documentos' export items open it: its first document ticked, OK clicked.</summary>
    Public Shared Sub ExportFirst(form As Form)
        form.Show()
        Application.DoEvents()
        Dim tree = Member(form, "TreeListView")
        Dim nodes = tree.GetType().GetProperty("Nodes").GetValue(tree)
        Dim header = nodes.GetType().GetProperty("Item", {GetType(Integer)}).GetValue(nodes, {0})
        header.GetType().GetProperty("Selected").SetValue(header, True)
        Click(form, "btnOK")
    End Sub

    ''' <summary>
    ''' Loads the issue of a document (DocumentosController.EmitirDocumentoLoad, behind the licence and
    ''' hash checks of the issue) and fails on a refusal; returns the arguments it fills, among them the
    ''' document (2), the server date (18), the last issue date of the type (19), the code (20), its
    ''' number (21) and the ATCUD (22).
    ''' </summary>
    Public Shared Function IssueLoad(documentoCbId As Long, previewMode As Boolean) As Object()
        Dim args As Object() = {documentoCbId, 0L, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 0D, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing,
                                Date.MinValue, Date.MinValue, Date.MinValue, Nothing, 0, Nothing, previewMode}
        Dim loaded As Boolean
        Dim messages = Answering(DialogResult.OK, Sub() loaded = CBool(Invoke(New Brirobex.DocumentosController(TestDatabase.ConnectionString, "admin"), "EmitirDocumentoLoad", args)))
        Assert.True(loaded, String.Join(" | ", messages))
        Return args
    End Function
End Class
