' Forms whose queries use T-SQL that SQL Server runs and the stand-in must run alike: a UNION
' whose first query gives an empty text (FrmSecurityAppAccess).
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
End Class
