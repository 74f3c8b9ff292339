' Forms whose queries use T-SQL that SQL Server runs and the stand-in must run alike: a UNION
' whose first query gives an empty text (FrmSecurityAppAccess), an aggregate of an outer query's
' column inside a subquery (FrmStock's running stock), a recursive common table expression
' (Documentos' export status).
Public Class SqlDialectTests

    Public Sub New()
        TestDatabase.Create()
    End Sub

    <Fact>
    Public Sub FrmSecurityAppAccessListsTheCategoriesOfTheSections()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                TestDatabase.Execute("INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('TESTE.DOCUMENTOS', 'Documentos', 'Documentos'), ('TESTE.STOCKS', 'Stocks', 'Stocks')")
                Using dialogs As New Dialogs(), form As New Brirobex.FrmSecurityAppAccess()
                    form.Show()
                    Ui.Pump()

                    Dim categories = CType(ProgramForms.Control(Of Object)(form, "CmbAccessCategory").DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Category"))).ToList()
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
                StockAndTaxTests.StockNoteSetup()
                StockAndTaxTests.SubmitStockLine("+", 5D)
                StockAndTaxTests.SubmitStockLine("-", 3D)
                Using dialogs As New Dialogs(), form As New Brirobex.FrmStock()
                    form.Show()
                    Ui.Pump()

                    Dim rows = CType(ProgramForms.Control(Of Object)(form, "SgcStockHeader").PrimaryGrid.DataSource, DataTable).Rows.Cast(Of DataRow)()
                    Assert.Empty(dialogs.Messages)
                    Assert.Equal({"NS A/1", "NS A/2"}, rows.Select(Function(r) CStr(r("Code"))).OrderBy(Function(c) c))
                    ' the running stock after the second note: 10 at the start, 5 in, 3 out
                    Assert.Equal(12D, Convert.ToDecimal(rows.Single(Function(r) CStr(r("Code")) = "NS A/2")("StockBodyStock1")))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub DocumentosOpensWithItsExportStatus()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                ProgramForms.Principal().TipoDocumento = "1"
                Using dialogs As New Dialogs(), form = ProgramForms.Create("Documentos")
                    form.Show()
                    Ui.Pump()

                    Assert.Empty(dialogs.Messages)
                    Assert.NotNull(ProgramForms.Member(form, "_documentExportedStatusDataTable"))
                End Using
            End Sub)
    End Sub
End Class
