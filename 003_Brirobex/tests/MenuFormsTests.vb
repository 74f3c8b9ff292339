' The forms that Principal's menus open (src/Forms), one of each kind: a code table and the bills
' of exchange through Principal's own handlers, and a map (its button is behind the invoicing
' module, which no test licenses) from the form itself.
Public Class MenuFormsTests

    ''' <summary>
    ''' xUnit builds a new instance of the class for each Fact, so every test starts on a freshly
    ''' created database and shares no rows with the others.
    ''' </summary>
    Public Sub New()
        TestDatabase.Create()
    End Sub

    ''' <summary>
    ''' Runs a menu handler of the main window, checks that it opened a child form of type F, and
    ''' returns that form built with the handler's arguments and shown. The main window itself is not
    ''' shown (its Load runs the licence checks), and a child of a hidden MDI window does not load
    ''' under Mono, so the form is shown on its own.
    ''' </summary>
    Private Shared Function Open(Of F As Form)(handler As String, item As String, ParamArray args() As Object) As F
        ' Only the handler's side effect on Principal's MDI children is checked here. The form the
        ' test drives is a separate instance, so the handler's own constructor arguments are not
        ' reused.
        Dim principal = ProgramForms.Principal()
        ProgramForms.Invoke(principal, handler, ProgramForms.Control(Of Object)(principal, item), EventArgs.Empty)
        ' Single throws if the handler opened no child of type F or more than one, and that
        ' failure is the check. The handler's child is then disposed so it is not left open beside
        ' the instance built below.
        principal.MdiChildren.OfType(Of F)().Single().Dispose()
        ' Activator picks the constructor whose parameters match args. With no args it uses the
        ' parameterless one, as for Paises. Letras receives "Create" and three empty strings.
        Dim form = CType(Activator.CreateInstance(GetType(F), args), F)
        ' Showing and then pumping the message queue lets Load and its data fill run before the
        ' caller touches the grid.
        form.Show()
        Ui.Pump()
        Return form
    End Function

    ''' <summary>
    ''' Tests add rows straight into this table, so the grid named Grid must be bound to a
    ''' DataTable. A BindingSource or any other source makes the CType throw.
    ''' </summary>
    Private Shared Function Rows(form As Form) As DataTable
        Return CType(ProgramForms.Control(Of DataGridView)(form, "Grid").DataSource, DataTable)
    End Function

    <Fact>
    Public Sub PaisesAddsAndSavesACountry()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                ' Dialogs and the form are both disposed at End Using, in reverse order, even when
                ' an assertion fails.
                Using dialogs As New Dialogs(), form = Open(Of Brirobex.Paises)("ButtonX10_Click", "ButtonX10")
                    ' Nothing leaves the first column empty. The name and ISO code fill the second
                    ' and third columns in order.
                    Rows(form).Rows.Add(Nothing, "Espanha", "ES")
                    ProgramForms.Control(Of ToolStripItem)(form, "BtnGravar").PerformClick()

                    ' Exactly one message, the success text, is expected. An error box, or a
                    ' second box before or after it, makes the arrays differ.
                    Assert.Equal({"Dados gravados com sucesso!"}, dialogs.Messages)
                    ' Reading the row back from PAISES shows the save reached the database, not
                    ' only the grid.
                    Assert.Equal("ES", TestDatabase.Scalar("SELECT ISO FROM PAISES WHERE Nome = 'Espanha'"))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub VendasArtigosTotalsTheInvoicesOfADateRange()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                ' An invoice and a credit note in March, and an invoice in April.
                TestDatabase.Execute(
                    "INSERT INTO DOCUMENTO_CB (Codigo, DataEmissao, Tipo_Doc) VALUES ('FT 1', '2026-03-10', 1), ('NC 1', '2026-03-20', 11), ('FT 2', '2026-04-02', 1); " &
                    "INSERT INTO DOCUMENTO_LN (Codigo, Cod_Prod, Descricao, Quantidade, Area, Preco_Total) VALUES " &
                    "(1, 'VD4', 'Float 4mm', 3, 6, 90), (2, 'VD4', 'Float 4mm', 1, 2, 30), (3, 'VD4', 'Float 4mm', 5, 10, 150)")
                ' The form is created directly, not through a Principal handler, and is shown
                ' before its filter controls are set.
                Using dialogs As New Dialogs(), form As New Brirobex.VendasArtigos()
                    form.Show()
                    ProgramForms.Control(Of DateTimePicker)(form, "DataInicial").Value = New Date(2026, 3, 1)
                    ProgramForms.Control(Of DateTimePicker)(form, "DataFinal").Value = New Date(2026, 3, 31)
                    ' With the range 1 to 31 March, FT 2 of 2 April is left out. FT 1 (quantity 3,
                    ' area 6, total 90) and NC 1 (1, 2, 30) fall inside the range.
                    ProgramForms.Control(Of Button)(form, "BtnFiltrar").PerformClick()

                    Dim result = CType(ProgramForms.Control(Of DataGridView)(form, "DataGridView1").DataSource, DataTable)
                    Assert.Empty(dialogs.Messages)
                    ' Both lines share product VD4, so they collapse into one row. The credit note
                    ' (Tipo_Doc 11) is subtracted: 3 − 1 = 2, 6 − 2 = 4, 90 − 30 = 60.
                    Assert.Equal(1, result.Rows.Count)
                    Assert.Equal(2D, Convert.ToDecimal(result.Rows(0)("Quantidade")))
                    Assert.Equal(4D, Convert.ToDecimal(result.Rows(0)("Area")))
                    Assert.Equal(60D, Convert.ToDecimal(result.Rows(0)("Preco_Total")))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub Top10ClientesOfASellerWithoutFullRightsListsOnlyTheirOwnCustomers()
        ProgramForms.RunSta(
            Sub()
                ' Two salespeople, each with today's invoice to a customer of their own; Ana has no
                ' right to see the other salespeople.
                TestDatabase.Execute("INSERT INTO DEPARTAMENTOS (Codigo, Descricao) VALUES ('VEN', 'Vendas'); " &
                                     "INSERT INTO FUNCIONARIOS (Departamento, Nome, Apelido, Activo, User_Level, Vendedor, CodContabilistico) VALUES ('VEN', 'Ana', 'ana', 1, 2, 1, '11'), ('VEN', 'Rui', 'rui', 1, 2, 1, '12'); " &
                                     "INSERT INTO DOCUMENTO_CB (Codigo, Tipo_Doc, Cod_Cliente, Nome_Cliente, DataEmissao, ValorTotal, Vendedor, InvoiceStatus) VALUES " &
                                     "('FT 1', 1, 'C1', 'Cliente Um', '" & Date.Today.ToString("yyyy-MM-dd") & " 10:00', 100, 11, 'N'), ('FT 2', 1, 'C2', 'Cliente Dois', '" & Date.Today.ToString("yyyy-MM-dd") & " 11:00', 200, 12, 'N')")
                ' Signing in as ana after the inserts means her FUNCIONARIOS row, with level 2 and
                ' code 11, already exists when the session is set.
                ProgramForms.LoggedIn("ana")
                Using form As New Brirobex.Top10Clientes()
                    form.Show()
                    Ui.Pump()
                    Dim printed As DataTable = Nothing
                    ' Every message box is answered "OK". The report window whose caption is
                    ' top_ten_clientes_SG has the table behind its ADOQuery1 tab captured and is
                    ' then closed, so the print step returns instead of waiting on it.
                    Using replies As New Replies(Function(text) "OK",
                                                 Function(f)
                                                     If f.Text <> "top_ten_clientes_SG" Then Return False
                                                     Dim tabs = f.Controls.OfType(Of TabControl)().Single()
                                                     printed = CType(tabs.TabPages.Cast(Of TabPage)().Single(Function(t) t.Text = "ADOQuery1").Controls.OfType(Of DataGridView)().Single().DataSource, DataTable)
                                                     f.Close()
                                                     Return True
                                                 End Function)
                        ' Any message raised while printing would land in replies.Messages, so the
                        ' empty check rules out a silent error answered with OK.
                        ProgramForms.Click(form, "SemGráficoToolStripMenuItem")
                        Assert.Empty(replies.Messages)
                    End Using

                    ' FT 1 carries Vendedor 11, Ana's accounting code, so only C1 is listed, and
                    ' Rui's C2 under 12 is not. If the report window never appeared, printed stays
                    ' Nothing and this line throws.
                    Assert.Equal({"C1"}, printed.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Cod_Cliente"))))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub Top10ClientesOpensForASellerWithoutAnAccountingCode()
        ProgramForms.RunSta(
            Sub()
                ' Ana sells but has no accounting code, so no salesperson is hers and the list is empty.
                TestDatabase.Execute("INSERT INTO DEPARTAMENTOS (Codigo, Descricao) VALUES ('VEN', 'Vendas'); " &
                                     "INSERT INTO FUNCIONARIOS (Departamento, Nome, Apelido, Activo, User_Level, Vendedor, CodContabilistico) VALUES ('VEN', 'Ana', 'ana', 1, 2, 1, NULL), ('VEN', 'Rui', 'rui', 1, 2, 1, '12')")
                ProgramForms.LoggedIn("ana")
                Using dialogs As New Dialogs(), form As New Brirobex.Top10Clientes()
                    form.Show()
                    Ui.Pump()

                    Assert.Empty(dialogs.Messages)
                    Assert.Empty(ProgramForms.Control(Of ComboBox)(form, "CbVendedor").Items)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub TheBackupInABackupFolderOfTheSettingsReachesTheChosenFile()
        ' A GUID suffix keeps the folder unique across runs. The Finally block deletes it with its
        ' contents even when the test fails.
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), "copias" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        Try
            ProgramForms.RunSta(
                Sub()
                    ProgramForms.LoggedIn()
                    ' The server and this workstation reach the folder by the same path.
                    TestDatabase.Execute("UPDATE CONFIGURACOES SET PBackup = '" & folder & "/', PBackupLocal = '" & folder & "/'")
                    Dim principal = ProgramForms.Principal()
                    Using dialogs As New Dialogs()
                        ' The ButtonX36 handler runs inside SavingAs, with Principal's
                        ' SaveFileDialog1 set up to return copia.bak in the folder.
                        TaxFilesTests.SavingAs(ProgramForms.Control(Of SaveFileDialog)(principal, "SaveFileDialog1"), IO.Path.Combine(folder, "copia.bak"),
                                               Sub() ProgramForms.Invoke(principal, "ButtonX36_Click", ProgramForms.Control(Of Object)(principal, "ButtonX36"), EventArgs.Empty))

                        Assert.Equal({"Cópia de segurança efectuada com sucesso!"}, dialogs.Messages)
                    End Using
                    ' The check runs after the dialogs are disposed, on the file itself, so a
                    ' success message alone is not enough.
                    Assert.True(IO.File.Exists(IO.Path.Combine(folder, "copia.bak")))
                End Sub)
        Finally
            IO.Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub FrmCapacityOpensWithNoCapacitySet()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                ' Capacidades_Prod is empty, as on a new database: the capacity reads 0. An order
                ' with 2.5 m2 of single glass is due today.
                TestDatabase.Execute("INSERT INTO DOCUMENTO_CB (Codigo, Tipo_Doc, Pronto, Data_Entrega) VALUES ('ENC 1', 3, 0, '" & Date.Today.ToString("yyyy-MM-dd") & " 10:00'); " &
                                     "INSERT INTO DOCUMENTO_LN (Codigo, Cod_Prod, Descricao, Area, TpProd, Pronto) VALUES (1, 'VD4', 'Float 4mm', 2.5, 'VS', 0)")
                Using dialogs As New Dialogs(), form As New Brirobex.FrmCapacity()
                    form.Show()
                    Ui.Pump()

                    Assert.Empty(dialogs.Messages)
                    ' With a capacity of 0 the percentage label shows "-" rather than a number,
                    ' and no error box is raised.
                    Assert.Equal("-", ProgramForms.Control(Of Label)(form, "LblTodayPercent").Text)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub IntrastatByClientWithNoClientPickedRunsNoQuery()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                TestDatabase.Execute("INSERT INTO CLIENTES (Codigo_Manual, Nome_Cliente) VALUES ('1', 'Cliente Um')")
                Using dialogs As New Dialogs(), form As New Brirobex.Intrastat()
                    form.Show()
                    Ui.Pump()
                    ' Index 1 of GbConsulta switches the query to a single client. The pump lets
                    ' the client list in FiltroDataGridView fill before its selection is cleared.
                    ProgramForms.Control(Of ComboBox)(form, "GbConsulta").SelectedIndex = 1
                    Ui.Pump()
                    ProgramForms.Control(Of DataGridView)(form, "FiltroDataGridView").ClearSelection()
                    ProgramForms.Click(form, "BtnOk")

                    Assert.Empty(dialogs.Messages)
                    ' With no client selected, BtnOk leaves the summary grid empty and shows no
                    ' message.
                    Assert.Equal(0, ProgramForms.Control(Of DataGridView)(form, "ResumoVendasDataGridView").Rows.Count)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub LetrasCreatesABill()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                ' The bank must exist before Open builds the form, because its combo box is filled
                ' from BANCOS when the form loads.
                TestDatabase.Execute("INSERT INTO BANCOS (Nome) VALUES ('Banco A')")
                Using dialogs As New Dialogs(), form = Open(Of Brirobex.Letras)("ButtonItem66_Click", "ButtonItem66", "Create", "", "", "")
                    Assert.Contains("Banco A", CType(form, Brirobex.Letras).BancoComboBox.Items.Cast(Of String)())
                    ' NewRow takes the grid table's own columns, so each value is set by column
                    ' name before the row is added.
                    Dim bill = Rows(form).NewRow()
                    bill("Codigo") = "L1"
                    bill("DataVencimento") = New Date(2026, 6, 30)
                    bill("Valor") = 500D
                    bill("Banco") = "Banco A"
                    bill("Cliente") = "Vidraria Lda"
                    Rows(form).Rows.Add(bill)
                    ProgramForms.Control(Of ToolStripItem)(form, "BtnGravar").PerformClick()

                    Assert.Equal({"Dados gravados com sucesso!"}, dialogs.Messages)
                    ' The saved value is looked up by code, customer and bank together, so every
                    ' field typed into the row must have reached LETRAS_CB.
                    Assert.Equal(500D, Convert.ToDecimal(TestDatabase.Scalar("SELECT Valor FROM LETRAS_CB WHERE Codigo = 'L1' AND Cliente = 'Vidraria Lda' AND Banco = 'Banco A'")))
                End Using
            End Sub)
    End Sub
End Class
