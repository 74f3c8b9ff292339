' The views a form switches to after its first show, as the user sees them: Documentos' header, list
' and lines tabs and the payment forms' documents to pick.
Public Class ViewLayoutTests

    Public Sub New()
        TestDatabase.Create()
    End Sub

    ''' <summary>
    ''' The boxes, captions, lists, tool strips and groups the page shows, each inside its container
    ''' and none over another, looked for inside groups, panels and tab pages.
    ''' </summary>
    Private Shared Function Overlapping(page As Control) As IEnumerable(Of String)
        Dim shown = page.Controls.Cast(Of Control)().Where(Function(c) c.Visible).ToList()
        Dim area = page.DisplayRectangle
        Dim faults = shown.Where(Function(c) Not area.Contains(c.Bounds)).Select(Function(c) c.Name & " outside " & page.Name).ToList()
        For i = 0 To shown.Count - 1
            For j = i + 1 To shown.Count - 1
                If shown(i).Bounds.IntersectsWith(shown(j).Bounds) Then faults.Add(shown(i).Name & " over " & shown(j).Name)
            Next
        Next
        Return faults.Concat(shown.Where(Function(c) TypeOf c Is GroupBox OrElse TypeOf c Is Panel OrElse TypeOf c Is TabControl).
                                   SelectMany(Function(c) If(TypeOf c Is TabControl, DirectCast(c, TabControl).TabPages.Cast(Of Control)(), {c})).
                                   SelectMany(AddressOf Overlapping))
    End Function

    ''' <summary>
    ''' A quote as the user starts it (New, behind its licence check, and the customer's code): the
    ''' Documento tab shows the header's boxes and the documents list side by side, the Linhas tab the
    ''' line's boxes above the lines, each box where the user can see and reach it, and the documents'
    ''' search box on the form's tool strip.
    ''' </summary>
    <Fact>
    Public Sub DocumentosShowsTheHeaderTheListAndTheLineEachInItsPlace()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                ProgramForms.Principal().TipoDocumento = "12"
                ProgramForms.Control(Of Object)(ProgramForms.Principal(), "LblDeviceID").Text = "PC1"
                TestDatabase.Execute("INSERT INTO CLIENTES (Codigo_Manual, Nome_Cliente, Tipo_Cliente, Activo, Pais) VALUES ('C1', 'Cliente Um', 1, 1, 'Portugal')")
                Using dialogs As New Dialogs(), form = ProgramForms.Create("Documentos")
                    form.Show()
                    Ui.Pump()
                    ProgramForms.Invoke(form, "Novo_Documento")
                    Dim box = ProgramForms.Control(Of TextBox)(form, "Cod_ClienteTextBox")
                    box.Focus()
                    box.Text = "C1"
                    Ui.Pump()
                    Dim header = Overlapping(ProgramForms.Control(Of TabPage)(form, "TabPage1")).ToList()
                    Dim nameShown = ProgramForms.Control(Of Control)(form, "txtNomeCliente").Visible
                    ProgramForms.Control(Of TabControl)(form, "TabControl1").SelectedIndex = 1
                    Ui.Pump()
                    ProgramForms.Invoke(form, "Abre_Linha", "VS")
                    Ui.Pump()
                    Dim line = Overlapping(ProgramForms.Control(Of TabPage)(form, "TabPage2")).ToList()

                    Assert.Equal(New String() {}, header.Concat(line).ToArray())
                    Assert.True(nameShown AndAlso ProgramForms.Control(Of Control)(form, "Vd1").Visible)
                    Assert.True(ProgramForms.Control(Of ToolStripTextBox)(form, "txtPesquisa").Bounds.Width > 0, "The documents' search box takes no room")
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' A new payment (Create begins behind the licence check: the view it changes to) shows the box
    ''' that searches the customers or suppliers, and lists the picked one's documents across the group
    ''' that holds them, in both payment forms.
    ''' </summary>
    <Fact>
    Public Sub ANewPaymentShowsItsSearchBoxAndTheDocumentsAcrossTheirGroup()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                For Each kind In {"Clientes", "Fornecedores"}
                    Using dialogs As New Dialogs(), form = ProgramForms.Create("Pagamentos_Automaticos_" & kind & "New")
                        form.Show()
                        Ui.Pump()
                        Dim modes = form.GetType().GetNestedType("FormModeEnum", Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic)
                        ProgramForms.Invoke(form, "ChangeFormMode", [Enum].Parse(modes, "Transition"), Nothing)
                        Ui.Pump()
                        Dim group = ProgramForms.Control(Of GroupBox)(form, "GrpDocumentos")
                        Dim documents = group.Controls.OfType(Of DataGridView)().Single()

                        Assert.Equal(group.DisplayRectangle, documents.Bounds)
                        Assert.True(ProgramForms.Control(Of ToolStripTextBox)(form, "Txt" & kind & "Find").Bounds.Width > 0, kind & ": the search box takes no room")
                    End Using
                Next
            End Sub)
    End Sub

    ''' <summary>
    ''' The About window shows each of its texts, none over another, the description (licence lines and
    ''' validity) several lines high, and OK below them all.
    ''' </summary>
    <Fact>
    Public Sub TheAboutBoxShowsEachTextAndOkBelowThem()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                Using dialogs As New Dialogs(), about As New Brirobex.AboutBox1()
                    about.Show()
                    Ui.Pump()
                    Dim description = ProgramForms.Control(Of TextBox)(about, "TextBoxDescription")
                    Dim ok = ProgramForms.Control(Of Button)(about, "OKButton")

                    Assert.Equal(New String() {}, Overlapping(about).ToArray())
                    Assert.True(description.Height > 4 * description.Font.Height, "The description is not several lines high")
                    Assert.True(about.Controls.Cast(Of Control)().All(Function(c) c Is ok OrElse c.Bottom <= ok.Top), "OK is not below the texts")
                End Using
            End Sub)
    End Sub
End Class
