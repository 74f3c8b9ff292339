' Forms whose queries use T-SQL that SQL Server runs and the stand-in must run alike: a UNION
' whose first query gives an empty text (FrmSecurityAppAccess), an aggregate of an outer query's
' column inside a subquery (FrmStock's running stock), a recursive common table expression
' (Documentos' export status), IDENT_CURRENT of a table that has had no row (Contactos' next code).
Public Class SqlDialectTests

    ''' <summary>
    ''' xUnit makes a new instance for each test, so every test starts from a newly created
    ''' database.
    ''' </summary>
    Public Sub New()
        TestDatabase.Create()
    End Sub

    <Fact>
    Public Sub FrmSecurityAppAccessListsTheCategoriesOfTheSections()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                ' The two sections go in after login and before the form opens, so the form's load
                ' query sees both categories.
                TestDatabase.Execute("INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('TESTE.DOCUMENTOS', 'Documentos', 'Documentos'), ('TESTE.STOCKS', 'Stocks', 'Stocks')")
                Using dialogs As New Dialogs(), form As New Brirobex.FrmSecurityAppAccess()
                    form.Show()
                    Ui.Pump()

                    ' Reads the categories from the combo's bound DataTable rather than its
                    ' display text. The first row must be the blank text that the UNION's first
                    ' query gives.
                    Dim categories = CType(ProgramForms.Control(Of Object)(form, "CmbAccessCategory").DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Category"))).ToList()
                    ' A failing query would show up here as a captured message box.
                    Assert.Empty(dialogs.Messages)
                    Assert.Equal("", categories(0))
                    Assert.Contains("Documentos", categories)
                    Assert.Contains("Stocks", categories)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub FrmStockListsTheStockNotes()
        ProgramForms.RunSta(
            Sub()
                ' StockNoteSetup leaves PERFIL with 10 in stock. Note NS A/1 adds 5, giving 15,
                ' and NS A/2 removes 3, giving 12.
                StockAndTaxTests.StockNoteSetup()
                StockAndTaxTests.SubmitStockLine("+", 5D)
                StockAndTaxTests.SubmitStockLine("-", 3D)
                Using dialogs As New Dialogs(), form As New Brirobex.FrmStock()
                    form.Show()
                    Ui.Pump()

                    ' The header grid's DataSource table holds one row per stock note.
                    Dim rows = CType(ProgramForms.Control(Of Object)(form, "SgcStockHeader").PrimaryGrid.DataSource, DataTable).Rows.Cast(Of DataRow)()
                    Assert.Empty(dialogs.Messages)
                    ' The codes are sorted because the grid's own order is not part of the check.
                    Assert.Equal({"NS A/1", "NS A/2"}, rows.Select(Function(r) CStr(r("Code"))).OrderBy(Function(c) c))
                    ' the running stock after the second note: 10 at the start, 5 in, 3 out
                    Assert.Equal(12D, Convert.ToDecimal(rows.Single(Function(r) CStr(r("Code")) = "NS A/2")("StockBodyStock1")))
                End Using
            End Sub)
    End Sub

    ' A note line of 345 x 1255 is found when only the height column's filter holds 345.
    <Fact>
    Public Sub FrmStockFiltersByHeightAlone()
        ProgramForms.RunSta(
            Sub()
                StockAndTaxTests.StockNoteSetup()
                ' The glass is 1255 high and 345 wide (Med_Y, Med_X), matching the note line added
                ' below, so 345 sits only in the height column's filter.
                TestDatabase.Execute("INSERT INTO PRODUTOS (Codigo, Descricao, Activo, ModoCalculo, Existencias, Med_Y, Med_X, Tipo_Prod_1, Tipo_Prod_2, Tipo_Prod_3, Tipo_Prod_4, Tipo_Prod_6) VALUES ('VIDRO', 'Vidro 8', 1, 1, 0, 1255, 345, 1, 0, 0, 0, 0)")
                ProgramForms.LoggedIn()
                Using form = ProgramForms.Create("FrmStockManual")
                    ' The answers are used in order: Yes to the first box the form shows, then OK.
                    ProgramForms.Answering({DialogResult.Yes, DialogResult.OK},
                        Sub()
                            form.Show()
                            Application.DoEvents()
                            ProgramForms.Control(Of ComboBox)(form, "CmbPlace").SelectedIndex = 0
                            Dim grid = ProgramForms.Control(Of DataGridView)(form, "DgvData")
                            grid.Rows.Add("vidro", 1255, 345, Nothing, Nothing, "+", 2D, "Contagem")
                            ' Runs the cell-validated handler for row 0, column 0 directly, as if
                            ' the user had left the code cell, so that the form looks up the typed
                            ' code.
                            ProgramForms.Invoke(form, "DgvData_CellValidated", grid, New DataGridViewCellEventArgs(0, 0))
                            ProgramForms.Click(form, "BtnSubmit")
                        End Sub)
                End Using
                Using dialogs As New Dialogs(), form As New Brirobex.FrmStock()
                    form.Show()
                    Ui.Pump()

                    ' Calls LoadStockHeader with eight arguments, only the seventh being 345. Only
                    ' NS A/1, the sole note made in this test, must come back.
                    Dim table = CType(ProgramForms.Invoke(form, "LoadStockHeader", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 345, Nothing), DataTable)
                    Assert.Equal({"NS A/1"}, table.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Code"))))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub DocumentosOpensWithItsExportStatus()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                ' The document type is set on the main form before Documentos opens, because the
                ' form reads it while loading.
                ProgramForms.Principal().TipoDocumento = "1"
                Using dialogs As New Dialogs(), form = ProgramForms.Create("Documentos")
                    form.Show()
                    Ui.Pump()

                    Assert.Empty(dialogs.Messages)
                    ' Reads the private table by reflection; a value there means the export-status
                    ' query ran during load.
                    Assert.NotNull(ProgramForms.Member(form, "_documentExportedStatusDataTable"))
                End Using
            End Sub)
    End Sub

    ''' <summary>Focuses a box of a form and types into it, as the user does.</summary>
    Private Shared Sub TypeInto(form As Form, name As String, text As String)
        ' Focus comes before the text so that focus changes happen in the same order as when a
        ' user types.
        Dim box = ProgramForms.Control(Of Control)(form, name)
        box.Focus()
        box.Text = text
    End Sub

    <Fact>
    Public Sub ClientesSavesTheFirstContactOfACustomer()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                ' Set inside the posted steps and read only after the customers form is disposed.
                Dim suggestedCode As String = Nothing
                ' The contacts form is driven from its own message loop, where the boxes it opens get answered.
                Dim contacts = Function(f As Form)
                                   ' Returns False for every other form so that Dialogs deals with
                                   ' it in its usual way.
                                   If TypeOf f IsNot Brirobex.Contactos Then Return False
                                   ' Posts the steps instead of running them at once, so the
                                   ' handler returns True and the steps run inside the contacts
                                   ' form's own message loop.
                                   f.BeginInvoke(Sub()
                                                     ProgramForms.Click(f, "ToolStripButton1")
                                                     ' Read straight after a new record is added. It is
                                                     ' expected to be "1", the next code for a CONTACTOS
                                                     ' table that has had no row.
                                                     suggestedCode = ProgramForms.Control(Of TextBox)(f, "CodigoTextBox").Text
                                                     TypeInto(f, "NomeTextBox", "Ana Silva")
                                                     TypeInto(f, "MoradaTextBox", "Rua Direita 1")
                                                     TypeInto(f, "Cod_PostalTextBox", "3000-001")
                                                     TypeInto(f, "CidadeTextBox", "Coimbra")
                                                     ProgramForms.Click(f, "CONTACTOSBindingNavigatorSaveItem")
                                                     ' Closing ends the contacts form's loop, which lets
                                                     ' the btnOutrosContactos click below return.
                                                     f.Close()
                                                 End Sub)
                                   Return True
                               End Function
                ' The other:= argument passes the handler for forms that are not message boxes.
                Using dialogs As New Dialogs(other:=contacts), form As New Brirobex.Clientes()
                    form.Show()
                    Ui.Pump()
                    ' The customer is created and saved first, because its contacts are opened
                    ' from the saved record.
                    ProgramForms.Click(form, "BindingNavigatorAddNewItem")
                    TypeInto(form, "Codigo_ManualTextBox", "1")
                    TypeInto(form, "Nome_ClienteTextBox", "Vidraria Lda")
                    ProgramForms.Click(form, "CLIENTESBindingNavigatorSaveItem")
                    ProgramForms.Click(form, "btnOutrosContactos")

                    Assert.Empty(dialogs.Messages)
                End Using
                Assert.Equal("1", suggestedCode)
                ' Counting by both name and address shows that the typed values reached the saved
                ' row.
                Assert.Equal(1, Convert.ToInt32(TestDatabase.Scalar("SELECT COUNT(*) FROM CONTACTOS WHERE Nome = 'Ana Silva' AND Morada = 'Rua Direita 1'")))
            End Sub)
    End Sub
End Class
