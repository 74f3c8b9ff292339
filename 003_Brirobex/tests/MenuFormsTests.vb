' The forms that Principal's menus open (src/Forms), one of each kind, opened through Principal's
' own handlers: a code table, a map and the bills of exchange.
Public Class MenuFormsTests
    Implements IDisposable

    Public Sub New()
        TestDatabase.Create()
        Ui.SignIn("admin")
    End Sub

    ''' <summary>Runs a menu handler of the main window and returns the child form it opened.</summary>
    Private Shared Function Open(Of F As Form)(handler As String, item As String) As F
        Dim principal = Ui.Principal()
        Ui.Invoke(principal, handler, Ui.Member(Of Object)(principal, item), EventArgs.Empty)
        Ui.Pump()
        Return Application.OpenForms.OfType(Of F)().Single()
    End Function

    Private Shared Function Rows(form As Form) As DataTable
        Return CType(Ui.Member(Of DataGridView)(form, "Grid").DataSource, DataTable)
    End Function

    <Fact>
    Public Sub PaisesAddsAndSavesACountry()
        Using dialogs As New Dialogs()
            Dim form = Open(Of Brirobex.Paises)("ButtonX10_Click", "ButtonX10")
            Rows(form).Rows.Add(Nothing, "Espanha", "ES")
            Ui.Member(Of ToolStripItem)(form, "BtnGravar").PerformClick()

            Assert.Equal({"Dados gravados com sucesso!"}, dialogs.Messages)
            Assert.Equal("ES", TestDatabase.Scalar("SELECT ISO FROM PAISES WHERE Nome = 'Espanha'"))
        End Using
    End Sub

    <Fact>
    Public Sub VendasArtigosTotalsTheInvoicesOfADateRange()
        ' An invoice and a credit note in March, and an invoice in April.
        TestDatabase.Execute(
            "INSERT INTO DOCUMENTO_CB (Codigo, DataEmissao, Tipo_Doc) VALUES ('FT 1', '2026-03-10', 1), ('NC 1', '2026-03-20', 11), ('FT 2', '2026-04-02', 1); " &
            "INSERT INTO DOCUMENTO_LN (Codigo, Cod_Prod, Descricao, Quantidade, Area, Preco_Total) VALUES " &
            "(1, 'VD4', 'Float 4mm', 3, 6, 90), (2, 'VD4', 'Float 4mm', 1, 2, 30), (3, 'VD4', 'Float 4mm', 5, 10, 150)")
        Using dialogs As New Dialogs()
            Dim form = Open(Of Brirobex.VendasArtigos)("ButtonItem68_Click_1", "ButtonItem68")
            Ui.Member(Of DateTimePicker)(form, "DataInicial").Value = New Date(2026, 3, 1)
            Ui.Member(Of DateTimePicker)(form, "DataFinal").Value = New Date(2026, 3, 31)
            Ui.Member(Of Button)(form, "BtnFiltrar").PerformClick()

            Dim result = CType(Ui.Member(Of DataGridView)(form, "DataGridView1").DataSource, DataTable)
            Assert.Empty(dialogs.Messages)
            Assert.Equal(1, result.Rows.Count)
            Assert.Equal(2D, Convert.ToDecimal(result.Rows(0)("Quantidade")))
            Assert.Equal(4D, Convert.ToDecimal(result.Rows(0)("Area")))
            Assert.Equal(60D, Convert.ToDecimal(result.Rows(0)("Preco_Total")))
        End Using
    End Sub

    <Fact>
    Public Sub LetrasCreatesABill()
        TestDatabase.Execute("INSERT INTO BANCOS (Nome) VALUES ('Banco A')")
        Using dialogs As New Dialogs()
            Dim form = Open(Of Brirobex.Letras)("ButtonItem66_Click", "ButtonItem66")
            Assert.Contains("Banco A", CType(form, Brirobex.Letras).BancoComboBox.Items.Cast(Of String)())
            Dim bill = Rows(form).NewRow()
            bill("Codigo") = "L1"
            bill("DataVencimento") = New Date(2026, 6, 30)
            bill("Valor") = 500D
            bill("Banco") = "Banco A"
            bill("Cliente") = "Vidraria Lda"
            Rows(form).Rows.Add(bill)
            Ui.Member(Of ToolStripItem)(form, "BtnGravar").PerformClick()

            Assert.Equal({"Dados gravados com sucesso!"}, dialogs.Messages)
            Assert.Equal(500D, Convert.ToDecimal(TestDatabase.Scalar("SELECT Valor FROM LETRAS_CB WHERE Codigo = 'L1' AND Cliente = 'Vidraria Lda' AND Banco = 'Banco A'")))
        End Using
    End Sub

    ''' <summary>Closes the children the handlers opened, so each test opens its own.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each child In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.MdiParent IsNot Nothing).ToArray()
            child.Close()
            child.Dispose()
        Next
    End Sub
End Class
