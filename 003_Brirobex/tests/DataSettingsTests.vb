' The data layer, settings and permissions that master data, production and sales rest on, driven
' as the user drives them: articles, batches, the settings form, the departments' rights, the
' customer lookup of a sales document and the quote optimisation.
Public Class DataSettingsTests

    Public Sub New()
        ' The constructor runs before every test, so each one begins on a newly created database
        ' and the batch and article numbers such as 1 and 2 below depend on it.
        TestDatabase.Create()
    End Sub

    ''' <summary>The first column of a query's rows, as text.</summary>
    Private Shared Function Column(sql As String) As String()
        Dim rows As New List(Of String)
        Using conn As New SqlConnection(TestDatabase.ConnectionString), cmd As New SqlCommand(sql, conn)
            ' Each call opens its own connection, so it reads only what the form's code has
            ' already committed.
            conn.Open()
            Using reader = cmd.ExecuteReader()
                While reader.Read()
                    ' Convert.ToString turns a DBNull value into an empty string, so NULL cells do
                    ' not throw here.
                    rows.Add(Convert.ToString(reader(0)))
                End While
            End Using
        End Using
        Return rows.ToArray()
    End Function

    ''' <summary>Runs body, then deletes the test host's user settings files, which the program's saves write for every later run.</summary>
    Private Shared Sub DeletingSettingsFiles(body As Action)
        Try
            ' The Finally deletes the settings files even when an assertion inside body fails, so
            ' a failed test does not leave settings for the next run.
            body()
        Finally
            SettingsSaveTests.DeleteSettingsFiles()
        End Try
    End Sub

    ''' <summary>Focuses a box and types into it.</summary>
    Private Shared Sub Type(form As Form, name As String, text As String)
        Dim box = ProgramForms.Control(Of Control)(form, name)
        ' Focus comes first so that moving focus away later, in Leave, makes this box validate,
        ' which is when WinForms bindings write the typed text to their source by default.
        box.Focus()
        box.Text = text
        ' Pump lets the events raised by the text change run before the next step.
        Ui.Pump()
    End Sub

    ''' <summary>The user clicks into another box (the code box unless named) before saving.</summary>
    Private Shared Sub Leave(form As Form, Optional name As String = "CodigoTextBox")
        ' Moving focus to another box makes the last edited box lose focus and validate, so its
        ' bound value is written before the save reads it.
        ProgramForms.Control(Of Control)(form, name).Focus()
        Ui.Pump()
    End Sub

    ''' <summary>Focuses a list and picks the item shown with this text.</summary>
    Private Shared Sub Pick(form As Form, name As String, text As String)
        Dim box = ProgramForms.Control(Of ComboBox)(form, name)
        box.Focus()
        ' FindStringExact returns -1 when no item has exactly this text, which clears the
        ' selection instead of failing, so a missing lookup row shows up later as a failed save or
        ' assertion.
        box.SelectedIndex = box.FindStringExact(text)
        Ui.Pump()
    End Sub

    ''' <summary>Focuses a check box and ticks or clears it.</summary>
    Private Shared Sub Tick(form As Form, name As String, value As Boolean)
        Dim box = ProgramForms.Control(Of CheckBox)(form, name)
        box.Focus()
        box.Checked = value
        Ui.Pump()
    End Sub

    ''' <summary>Clicks a line of a grid (the first cell shown of the row whose column holds the value).</summary>
    Private Shared Sub ClickRow(grid As DataGridView, column As String, value As String, Optional addToSelection As Boolean = False)
        ' First throws when no row holds the value, so a missing row fails the test here; the
        ' grid's empty new row is skipped.
        Dim row = grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) Not r.IsNewRow AndAlso Convert.ToString(r.Cells(column).Value) = value)
        If addToSelection Then
            ' Selecting the row leaves the current cell where it is, so an earlier clicked row
            ' stays selected together with this one.
            row.Selected = True
        Else
            ' Setting CurrentCell moves the current row and the grid refuses a cell in a hidden
            ' column, hence the first visible cell of the row.
            grid.CurrentCell = row.Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
        End If
        Ui.Pump()
    End Sub

    ''' <summary>New in Produtos, the fields typed, then the save that the licence-gated button calls next.</summary>
    Private Shared Sub NewArticle(form As Form, code As String, description As String)
        ProgramForms.Click(form, "BindingNavigatorAddNewItem")
        Ui.Pump()
        Type(form, "CodigoTextBox", code)
        Type(form, "DescricaoTextBox", description)
        Pick(form, "CategoriaComboBox", "Vidro")
        Pick(form, "TipoProdComboBox", "Vidro")
        Tick(form, "Tipo_Prod_4CheckBox", True)
        Tick(form, "Move_StockCheckBox", False)
        Type(form, "PesoTextBox", "10")
        Pick(form, "UM_CompraComboBox", "m2")
        Pick(form, "UM_VendaComboBox", "m2")
        ' Focus leaves the last list before the save, so its choice is written to the bound
        ' article.
        Leave(form)
        ' The save method is invoked directly instead of through the button whose click depends on
        ' the licence.
        ProgramForms.Invoke(form, "Gravar_Artigo")
        Ui.Pump()
    End Sub

    <Fact>
    Public Sub ProdutosAddsEditsDuplicatesAndDeletesArticles()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                ' Lookup rows whose texts match what NewArticle picks: category and product type
                ' "Vidro" and the unit "m2".
                TestDatabase.Execute("INSERT INTO CATEGORIAS (Cod_Categoria, Descricao) VALUES (1, 'Vidro'); " &
                                     "INSERT INTO TIPOS_PRODUTOS (TipoProd) VALUES ('Vidro'); INSERT INTO UMEDIDA (Descricao) VALUES ('m2')")
                ' Duplicar opens CopiarArtigo, where the user types the new code and copies.
                Dim copy = Function(f As Form)
                               ' Any other dialog is left alone by returning False; the copy
                               ' dialog is handled by typing the new code and clicking its button.
                               If Not TypeOf f Is Brirobex.CopiarArtigo Then Return False
                               Type(f, "TextBoxX1", "VD4B")
                               ProgramForms.Click(f, "ButtonX1")
                               Return True
                           End Function
                ' Disposing in reverse order closes the form before the dialog handling is
                ' removed.
                Using dialogs As New Dialogs(other:=copy), form As New Brirobex.Produtos()
                    form.Show()
                    Ui.Pump()
                    NewArticle(form, "VD4", "Float 4mm")
                    NewArticle(form, "VD6", "Float 6mm")
                    Assert.Equal({"VD4", "VD6"}, Column("SELECT Codigo FROM PRODUTOS ORDER BY Codigo"))
                    ' Each article's initial stock row is kept under its own number.
                    Assert.Equal({"VD4", "VD6"}, Column("SELECT s.Code FROM StockZero s INNER JOIN PRODUTOS p ON p.Cod_Auto = s.ID AND p.Codigo = s.Code ORDER BY s.Code"))

                    Dim grid = ProgramForms.Control(Of DataGridView)(form, "PRODUTOSDataGridView")
                    ' DataGridViewTextBoxColumn2 is the grid column that holds the article code.
                    ClickRow(grid, "DataGridViewTextBoxColumn2", "VD4")
                    ProgramForms.Click(form, "ToolStripButton1")
                    Type(form, "DescricaoTextBox", "Float 4mm extra claro")
                    Leave(form)
                    ProgramForms.Invoke(form, "Gravar_Artigo")
                    Assert.Equal("Float 4mm extra claro", TestDatabase.Scalar("SELECT Descricao FROM PRODUTOS WHERE Codigo = 'VD4'"))

                    ProgramForms.Click(form, "DuplicarProdutoToolStripMenuItem")
                    ' The duplicate is made from the current row, VD4, and carries its edited
                    ' description, so the copy also shows that the edit had been saved first.
                    Assert.Equal("Float 4mm extra claro", TestDatabase.Scalar("SELECT Descricao FROM PRODUTOS WHERE Codigo = 'VD4B'"))

                    ClickRow(grid, "DataGridViewTextBoxColumn2", "VD6")
                    ProgramForms.Click(form, "btnApagarArtigo")

                    ' Only VD6 is gone, after a single confirmation that names it.
                    Assert.Equal({"VD4", "VD4B"}, Column("SELECT Codigo FROM PRODUTOS ORDER BY Codigo"))
                    Assert.Equal({"Pretende apagar o artigo VD6?"}, dialogs.Messages)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub LotesOpsMergesAndDeletesBatches()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                ' Two batches of the same glass, one line each.
                TestDatabase.Execute("INSERT INTO LOTES_CB (Data, Optz, Cod_Produto) VALUES ('2026-01-05', 0, 'FL4'); INSERT INTO LOTES_CB (Data, Optz, Cod_Produto) VALUES ('2026-01-06', 0, 'FL4'); " &
                                     "INSERT INTO LOTES_LN (Cod_Lote, Cod_OP, Cod_Linha, Med_X, Med_Y, Quantidade, Quant_Seguranca, CodForma) VALUES (1, 'OP A/25', '1', 1000, 800, 2, 0, '0'); " &
                                     "INSERT INTO LOTES_LN (Cod_Lote, Cod_OP, Cod_Linha, Med_X, Med_Y, Quantidade, Quant_Seguranca, CodForma) VALUES (2, 'OP A/26', '1', 500, 400, 1, 0, '0')")
                ' Two replies, used in order: one for the merge confirmation and one for the
                ' delete confirmation, as the recorded messages show.
                Using dialogs As New Dialogs(replies:={"Yes", "Yes"}), form As New Brirobex.Lotes_Ops()
                    form.Show()
                    Ui.Pump()
                    Dim grid = ProgramForms.Control(Of DataGridView)(form, "LOTES_CBDataGridView")
                    ' Both batches chosen, then Juntar Lotes (context menu): the lines go to the higher batch.
                    ClickRow(grid, "Cod_Lote", "1")
                    ClickRow(grid, "Cod_Lote", "2", addToSelection:=True)
                    ProgramForms.Click(form, "JuntarLotesToolStripMenuItem")
                    ' The merge keeps batch 2, the higher number, and removes the header of batch
                    ' 1.
                    Assert.Equal({"2"}, Column("SELECT Cod_Lote FROM LOTES_CB"))
                    Assert.Equal({"2", "2"}, Column("SELECT Cod_Lote FROM LOTES_LN"))

                    ClickRow(grid, "Cod_Lote", "2")
                    ' ToolStripButton3 deletes the selected batch after its confirmation; the
                    ' checks below show its lines go with it.
                    ProgramForms.Click(form, "ToolStripButton3")

                    Assert.Empty(Column("SELECT Cod_Lote FROM LOTES_CB"))
                    Assert.Empty(Column("SELECT Cod_Lote FROM LOTES_LN"))
                    Assert.Equal({"Confirma Juntar os Lotes 2,1 no Lote 2", "Deseja apagar o lote seleccionado?"}, dialogs.Messages)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub LotesOpsOptimizesAndDeletesABatchWithoutAnOptimizedFlag()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                ' Optz left NULL, which the merge takes as not optimized.
                TestDatabase.Execute("INSERT INTO LOTES_CB (Data, Optz, Cod_Produto) VALUES ('2026-01-05', NULL, 'FL4'); " &
                                     "INSERT INTO LOTES_LN (Cod_Lote, Cod_OP, Cod_Linha, Med_X, Med_Y, Quantidade, Quant_Seguranca, CodForma) VALUES (1, 'OP A/25', '1', 1000, 800, 2, 0, '0')")
                Using dialogs As New Dialogs(replies:={"Yes"}), form As New Brirobex.Lotes_Ops()
                    form.Show()
                    Ui.Pump()
                    Dim grid = ProgramForms.Control(Of DataGridView)(form, "LOTES_CBDataGridView")
                    ClickRow(grid, "Cod_Lote", "1")
                    ' Cleared first, so the value asserted next can only have been set by this
                    ' click.
                    ProgramForms.Principal().CodLoteOptz = Nothing
                    ProgramForms.Click(form, "ToolStripButton1")
                    Ui.Pump()
                    ' The optimizer opens on the batch.
                    Assert.Equal("1", ProgramForms.Principal().CodLoteOptz)
                    ' Single fails unless exactly one optimizer form is open, and disposing it
                    ' keeps it from staying open as a child of the main form for the rest of the
                    ' test.
                    ProgramForms.Principal().MdiChildren.Single(Function(f) f.GetType().Name = "Optimizacao").Dispose()

                    ClickRow(grid, "Cod_Lote", "1")
                    ProgramForms.Click(form, "ToolStripButton3")
                    Assert.Empty(Column("SELECT Cod_Lote FROM LOTES_CB"))
                    ' Only the delete asked a question; opening the optimizer showed no message.
                    Assert.Equal({"Deseja apagar o lote seleccionado?"}, dialogs.Messages)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub LotesOpsSearchTakesWhateverIsTyped()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                TestDatabase.Execute("INSERT INTO LOTES_CB (Data, Optz, Cod_Produto) VALUES ('2026-01-05', 0, 'FL4'); INSERT INTO LOTES_CB (Data, Optz, Cod_Produto) VALUES ('2026-01-06', 0, 'FL6')")
                Using dialogs As New Dialogs(), form As New Brirobex.Lotes_Ops()
                    form.Show()
                    Ui.Pump()
                    Dim search = ProgramForms.Control(Of ToolStripTextBox)(form, "ToolStripTextBox1")
                    Dim listed = Function() ProgramForms.Control(Of DataGridView)(form, "LOTES_CBDataGridView").Rows.Count
                    ' By code (the default): a batch number, then a letter typed after it.
                    search.Text = "2"
                    Assert.Equal(1, listed())
                    search.Text = "2a"
                    ' A letter after the number lists nothing instead of breaking the code search.
                    Assert.Equal(0, listed())
                    ' By glass: a prefix, then one with a quote.
                    ProgramForms.Click(form, "DescriçãoToolStripMenuItem")
                    ' In glass mode "FL" is a prefix of both FL4 and FL6, so both batches are
                    ' listed.
                    search.Text = "FL"
                    Assert.Equal(2, listed())
                    search.Text = "FL'"
                    ' A quote in the text still lists nothing rather than breaking the filter.
                    Assert.Equal(0, listed())
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub LotesOpsOnADatabaseThatCannotBeOpenedSaysSoAndCloses()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                ' The server in the settings does not answer.
                TestDatabase.Settings()("BrirobexConnectionString") = "Data Source=127.0.0.1,1;Initial Catalog=Brirobex;User Id=sa;Password=sa;Connect Timeout=2;Encrypt=False"
                Try
                    Using dialogs As New Dialogs(), form As New Brirobex.Lotes_Ops()
                        form.Show()
                        Ui.Pump()
                        Assert.Equal({"Erro ao aceder a base de dados!"}, dialogs.Messages)
                        ' After the error message the form is no longer visible.
                        Assert.False(form.Visible)
                    End Using
                Finally
                    ' Restored in Finally because the settings are shared with every later test in
                    ' the same process.
                    TestDatabase.Settings()("BrirobexConnectionString") = TestDatabase.ConnectionString
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub DeletingABatchOfTheThirdGlassGivesItsQuantityBackToThatGlassOnly()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                ' A triple-glass line FL4 + FL6 + FL8, two of each produced; the FL8 pieces are in a batch.
                TestDatabase.Execute("INSERT INTO DOCUMENTO_CB (Codigo, Tipo_Doc, Cod_Cliente) VALUES ('OP A/25', 12, 'C1'); " &
                                     "INSERT INTO DOCUMENTO_LN (Codigo, Linha, Cod_Prod, Cod_Prod_Dp, Cod_Prod_Trp, Quantidade, QuantProduzir, QuantProduzido, QuantProduzir_2, QuantProduzido_2, QuantProduzir_3, QuantProduzido_3, Tipo_Doc) " &
                                     "VALUES (1, 1, 'FL4', 'FL6', 'FL8', 2, 0, 2, 0, 2, 0, 2, 12); " &
                                     "INSERT INTO LOTES_CB (Data, Optz, Cod_Produto) VALUES ('2026-01-05', 0, 'FL8'); " &
                                     "INSERT INTO LOTES_LN (Cod_Lote, Cod_OP, Cod_Linha, Med_X, Med_Y, Quantidade, Quant_Seguranca, CodForma) VALUES (1, 'OP A/25', '1', 1000, 800, 2, 0, '0')")
                Using dialogs As New Dialogs(replies:={"Yes"}), form As New Brirobex.Lotes_Ops()
                    form.Show()
                    Ui.Pump()
                    ClickRow(ProgramForms.Control(Of DataGridView)(form, "LOTES_CBDataGridView"), "Cod_Lote", "1")
                    ProgramForms.Click(form, "ToolStripButton3")

                    Assert.Empty(Column("SELECT Cod_Lote FROM LOTES_CB"))
                    ' Only the third pane gets its pieces back: QuantProduzir_3 goes from 0 to 2
                    ' and QuantProduzido_3 from 2 to 0, while panes one and two keep 0 to produce
                    ' and 2 produced.
                    Assert.Equal({"0:2:0:2:2:0"}, Column("SELECT CAST(QuantProduzir AS varchar(9)) + ':' + CAST(QuantProduzido AS varchar(9)) + ':' + CAST(QuantProduzir_2 AS varchar(9)) + ':' + CAST(QuantProduzido_2 AS varchar(9)) + ':' + CAST(QuantProduzir_3 AS varchar(9)) + ':' + CAST(QuantProduzido_3 AS varchar(9)) FROM DOCUMENTO_LN"))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub CriarLoteBatchesEachPaneOfTheGlassAndDeletingTheBatchGivesTheCountsBack()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                ' A production order with FL4 as a single glass, as the second pane of FL6 + FL4 and as
                ' the third of FL6 + FL8 + FL4 (one of its four already produced).
                TestDatabase.Execute("INSERT INTO DOCUMENTO_CB (Codigo, DataEmissao, Tipo_Doc, Cod_Cliente) VALUES ('OP 2026/1', '2026-03-10', 3, 'C1'); " &
                                     "INSERT INTO DOCUMENTO_LN (Codigo, Linha, Cod_Prod, Cod_Prod_Dp, Cod_Prod_Trp, Quantidade, QuantProduzir, QuantProduzido, QuantProduzir_2, QuantProduzido_2, QuantProduzir_3, QuantProduzido_3, " &
                                     "LargOpti_1, AltOpti_1, LargOpti_2, AltOpti_2, LargOpti_3, AltOpti_3, ArestaMM, ArestaMM_2, ArestaMM_3, NArestasLarg, NArestasAlt, Tipo_Doc) VALUES " &
                                     "(1, 1, 'FL4', NULL, NULL, 2, 2, 0, 0, 0, 0, 0, 1000, 500, 0, 0, 0, 0, 2, 0, 0, 2, 1, 3), " &
                                     "(1, 2, 'FL6', 'FL4', NULL, 3, 3, 0, 3, 0, 0, 0, 810, 610, 800, 600, 0, 0, 1, 1, 0, 2, 2, 3), " &
                                     "(1, 3, 'FL6', 'FL8', 'FL4', 4, 4, 0, 4, 0, 3, 1, 700, 400, 700, 400, 700, 400, 0, 0, 0, 0, 0, 3)")
                ' Each row reads Linha, then to-produce and produced for panes one to three, then
                ' the optimised flags packed as Optimizado + 2 × Optimizado2 + 4 × Optimizado3
                ' with NULL as 0; for example 4 means only the third pane is flagged.
                Dim counts = "SELECT CAST(Linha AS varchar(9)) + ':' + CAST(QuantProduzir AS varchar(9)) + ':' + CAST(QuantProduzido AS varchar(9)) + ':' + CAST(QuantProduzir_2 AS varchar(9)) + ':' + CAST(QuantProduzido_2 AS varchar(9)) + ':' + " &
                             "CAST(QuantProduzir_3 AS varchar(9)) + ':' + CAST(QuantProduzido_3 AS varchar(9)) + ':' + CAST(ISNULL(Optimizado, 0) + 2 * ISNULL(Optimizado2, 0) + 4 * ISNULL(Optimizado3, 0) AS varchar(9)) FROM DOCUMENTO_LN ORDER BY Linha"
                Using dialogs As New Dialogs(), form As New Brirobex.Filtra_Optimizacao()
                    form.Show()
                    ' The date range brackets the order's DataEmissao, so the order is inside the
                    ' filter.
                    ProgramForms.Control(Of DateTimePicker)(form, "DataInicial").Value = New Date(2026, 3, 1)
                    ProgramForms.Control(Of DateTimePicker)(form, "DataFinal").Value = New Date(2026, 3, 31)
                    ' FL4 appears in every line, as the first, second or third pane, so all three
                    ' lines are offered.
                    Type(form, "TxtFiltro", "FL4")
                    ProgramForms.Click(form, "BtnFiltrar")
                    Assert.Empty(dialogs.Messages)
                    Assert.Equal(3, CType(ProgramForms.Control(Of DataGridView)(form, "DataGridView1").DataSource, DataTable).Rows.Count)
                    ProgramForms.Click(form, "BtnCriarLote")
                    Ui.Pump()

                    ' One batch line per pane: its cut size with the edges and what is still to produce.
                    Assert.Equal({"FL4"}, Column("SELECT Cod_Produto FROM LOTES_CB"))
                    Assert.Equal({"OP 2026/1:1:1004:502:2", "OP 2026/1:2:802:602:3", "OP 2026/1:3:700:400:3"},
                                 Column("SELECT Cod_OP + ':' + Cod_Linha + ':' + CAST(CAST(Med_X AS int) AS varchar(9)) + ':' + CAST(CAST(Med_Y AS int) AS varchar(9)) + ':' + CAST(Quantidade AS varchar(9)) FROM LOTES_LN ORDER BY Cod_Auto"))
                    Assert.Equal({"1:0:2:0:0:0:0:1", "2:3:0:0:3:0:0:2", "3:4:0:4:0:0:4:4"}, Column(counts))

                    ' The panes batched are not offered again.
                    ProgramForms.Click(form, "BtnFiltrar")
                    ' Filtering again offers nothing, since every FL4 pane now has nothing left to
                    ' produce and is flagged.
                    Assert.Equal(0, CType(ProgramForms.Control(Of DataGridView)(form, "DataGridView1").DataSource, DataTable).Rows.Count)
                    Assert.Equal({"Lote 1 criado com sucesso!"}, dialogs.Messages)
                End Using

                Using dialogs As New Dialogs(replies:={"Yes"}), form As New Brirobex.Lotes_Ops()
                    form.Show()
                    Ui.Pump()
                    ClickRow(ProgramForms.Control(Of DataGridView)(form, "LOTES_CBDataGridView"), "Cod_Lote", "1")
                    ProgramForms.Click(form, "ToolStripButton3")

                    Assert.Empty(Column("SELECT Cod_Lote FROM LOTES_LN"))
                    Assert.Equal({"1:2:0:0:0:0:0:0", "2:3:0:3:0:0:0:0", "3:4:0:4:0:3:1:0"}, Column(counts))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub ConfiguracoesOpensWithTheStoredSettingsAndSavesAChangedSmtpServer()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                ' The connection Login chose, as it shows it on the main form.
                ProgramForms.Control(Of Object)(ProgramForms.Principal(), "stsBDados").Text = "Brirobex - Servidor"
                ' The stored SMTP value that the form has to show when it opens.
                TestDatabase.Execute("UPDATE CONFIGURACOES SET SMTP = 'mail.antigo.pt'")
                DeletingSettingsFiles(
                    Sub()
                        Using dialogs As New Dialogs(), form As New Brirobex.Configuracoes()
                            form.Show()
                            Ui.Pump()
                            Assert.Equal("mail.antigo.pt", ProgramForms.Control(Of Control)(form, "SMTPTextBox").Text)
                            ' The report folder shown is the value already stored in the settings.
                            Assert.Equal("Reports", ProgramForms.Control(Of Control)(form, "LocReportsTextBox").Text)

                            ' The e-mail tab: a new server typed, then its Gravar.
                            ProgramForms.Control(Of TabControl)(form, "TabControl1").SelectedTab = ProgramForms.Control(Of TabPage)(form, "TabPage10")
                            Type(form, "SMTPTextBox", "smtp.vidraria.pt")
                            ' Focus moves to the sender box so the SMTP box validates and its new
                            ' text reaches the bound settings row before the save.
                            Leave(form, "FROMEMAILTextBox")
                            ' ToolStripButton13 is the Gravar of the e-mail tab.
                            ProgramForms.Click(form, "ToolStripButton13")

                            Assert.Equal({"Alterações gravadas com sucesso."}, dialogs.Messages)
                            Assert.Equal("smtp.vidraria.pt", TestDatabase.Scalar("SELECT SMTP FROM CONFIGURACOES"))
                            ' The report folder is the stored one.
                            Assert.Equal("Reports", CStr(TestDatabase.Settings()("Reports")))
                        End Using
                    End Sub)
            End Sub)
    End Sub

    ''' <summary>The mail account of the settings, on the port they store (here a listener of the test).</summary>
    Private Shared Sub MailAccountOn(smtp As SmtpListener)
        ' The port is the one the test's listener took, and SSL is off; the sender and
        ' notification addresses are what the mail assertions look for.
        TestDatabase.Execute("UPDATE CONFIGURACOES SET SMTP = '127.0.0.1', SmtpPort = " & smtp.Port & ", SmtpSsl = 0, FROMEMAIL = 'vidros@example.test', " &
                             "USERNAME = 'vidros', USERPASS = 'segredo', EMAILNOTIFICAR = 'gerencia@example.test'")
    End Sub

    <Fact>
    Public Sub TheTestEMailOfTheSettingsGoesToTheStoredMailPort()
        Using smtp As New SmtpListener()
            MailAccountOn(smtp)
            ProgramForms.RunSta(
                Sub()
                    ProgramForms.LoggedIn()
                    ProgramForms.Control(Of Object)(ProgramForms.Principal(), "stsBDados").Text = "Brirobex - Servidor"
                    DeletingSettingsFiles(
                        Sub()
                            Using dialogs As New Dialogs(), form As New Brirobex.Configuracoes()
                                form.Show()
                                Ui.Pump()
                                ProgramForms.Control(Of TabControl)(form, "TabControl1").SelectedTab = ProgramForms.Control(Of TabPage)(form, "TabPage10")
                                ' ToolStripButton15 sends the test e-mail with the stored account.
                                ProgramForms.Click(form, "ToolStripButton15")

                                Assert.Equal({"Email de teste enviado com sucesso!"}, dialogs.Messages)
                            End Using
                        End Sub)
                End Sub)
            ' Checked after the form is closed: exactly one message reached the listener,
            ' addressed to the stored notification address.
            Assert.Contains("RCPT TO:<gerencia@example.test>", smtp.Messages.Single())
        End Using
    End Sub

    <Fact>
    Public Sub TheChequesNotificationGoesToTheStoredMailPort()
        Using smtp As New SmtpListener()
            MailAccountOn(smtp)
            ProgramForms.RunSta(
                Sub()
                    ProgramForms.LoggedIn()
                    Using dialogs As New Dialogs(), form = ProgramForms.Create("MenuPrincipal")
                        ' The notification is invoked directly on a created main menu form that is
                        ' never shown.
                        ProgramForms.Invoke(form, "Envia_Email_Cheques")

                        ' Success shows no message box.
                        Assert.Empty(dialogs.Messages)
                    End Using
                End Sub)
            Assert.Contains("RCPT TO:<gerencia@example.test>", smtp.Messages.Single())
        End Using
    End Sub

    <Fact>
    Public Sub TheNotificationOfSupplierBillsToRenewCountsTheSupplierBills()
        Using smtp As New SmtpListener()
            MailAccountOn(smtp)
            ' One supplier bill due today, and no customer bill.
            TestDatabase.Execute("INSERT INTO LETRAS_FOR_CB (Codigo, Fornecedor, DataVencimento, Valor) VALUES ('LF1', 'Fornecedor Um', '" & Date.Today.ToString("yyyy-MM-dd") & "', 300)")
            ProgramForms.RunSta(
                Sub()
                    ProgramForms.LoggedIn()
                    Using dialogs As New Dialogs(), form = ProgramForms.Create("MenuPrincipal")
                        ProgramForms.Invoke(form, "Envia_Email_Letras_Reformar")
                        Assert.Empty(dialogs.Messages)
                    End Using
                End Sub)
            ' The text of the mail, after the headers of its first part and the blank line.
            Dim lines = smtp.Messages.Single().Split(CChar(vbLf))
            ' The base64 body line is taken two lines after its content-transfer-encoding header,
            ' skipping the blank line that ends the part's headers, and decoded as UTF-8.
            Dim body = Text.Encoding.UTF8.GetString(Convert.FromBase64String(lines(Array.IndexOf(lines, "content-transfer-encoding: base64") + 2)))
            ' A count of 1 shows the supplier bill was counted while the empty customer bills
            ' added nothing.
            Assert.EndsWith("Tem 1 Letra(s) a reformar hoje.", body)
        End Using
    End Sub

    <Fact>
    Public Sub AFreshDatabaseGivesAdminItsMenusAndADepartmentCanLoseOneRight()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                Dim principal = ProgramForms.Principal()
                ' SecurityAppSection applies the logged-in user's rights to the main form's menu
                ' items.
                ProgramForms.Invoke(principal, "SecurityAppSection")
                For Each item In {"RibbonTabItem1", "RibbonTabItem2", "RibbonTabItem6", "ButtonItem19", "ButtonItem28", "ButtonItem11", "ButtonItem42", "ButtonX16"}
                    ' The item name is passed as the message, so a failure names the disabled
                    ' item.
                    Assert.True(CBool(ProgramForms.Control(Of Object)(principal, item).Enabled), item)
                Next

                Using dialogs As New Dialogs(), form As New Brirobex.FrmSecurityAppAccess()
                    form.Show()
                    Ui.Pump()
                    ' The administration department, the maps category, Editar, the Top 10 line's right cleared, Gravar.
                    ClickRow(ProgramForms.Control(Of DataGridView)(form, "DgvGroups"), "DgcGroupName", "ADM")
                    Pick(form, "CmbAccessCategory", "Mapas")
                    ProgramForms.Click(form, "BtnEdit")
                    Dim access = ProgramForms.Control(Of DataGridView)(form, "DgvAccess")
                    ClickRow(access, "DgcAccessSectionID", "FRM.MAPAS.TOP10CLIENTES")
                    ' A click on the line's Geral box clears it.
                    access.CurrentCell = access.CurrentRow.Cells("DgcAccessL")
                    access.BeginEdit(False)
                    CType(access.CurrentCell, IDataGridViewEditingCell).EditingCellFormattedValue = False
                    access.NotifyCurrentCellDirty(True)
                    access.EndEdit()
                    ProgramForms.Click(form, "BtnSave")

                    Assert.Equal({"Tabela de Permissões Modificada com Sucesso!"}, dialogs.Messages)
                End Using
                ' Only that section loses its read right; another section of the same maps
                ' category keeps it.
                Assert.False(Brirobex.Funcoes_Partilhadas.SecurityAppAccess("FRM.MAPAS.TOP10CLIENTES", "L"))
                Assert.True(Brirobex.Funcoes_Partilhadas.SecurityAppAccess("FRM.MAPAS.INTRASTAT", "L"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ADepartmentWithoutInvoiceReceiptsLosesThatButtonAndKeepsSimplifiedInvoices()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                ' The read right is cleared straight in the table instead of through the rights
                ' form.
                TestDatabase.Execute("UPDATE SecurityAppAccess SET L = 0 WHERE RoleID = 'ADM' AND SectionID = 'FRM.VENDAS.DOCUMENTOS.FATURAS_RECIBO'")
                Dim principal = ProgramForms.Principal()
                ' Both buttons as the invoicing module leaves them on the main form's start.
                ProgramForms.Control(Of ToolStripItem)(principal, "ButtonItem34").Enabled = True
                ProgramForms.Control(Of ToolStripItem)(principal, "BtnFacturasRecibo").Enabled = True
                ProgramForms.Invoke(principal, "SecurityAppSection")

                Assert.False(ProgramForms.Control(Of ToolStripItem)(principal, "BtnFacturasRecibo").Enabled)
                ' The simplified invoice button keeps its state, having its own section right.
                Assert.True(ProgramForms.Control(Of ToolStripItem)(principal, "ButtonItem34").Enabled)
            End Sub)
    End Sub

    ''' <summary>The customer debt control reads the notification e-mail settings of a fresh database when it opens.</summary>
    <Fact>
    Public Sub ControloDebClientesOpensOnAFreshDatabaseWithoutErrors()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                Using dialogs As New Dialogs(), form = ProgramForms.Create("Controlo_Deb_Clientes")
                    form.Show()
                    Ui.Pump()

                    Assert.Empty(dialogs.Messages)
                    ' Member reads the form's private field, so the test checks what the form
                    ' loaded without any e-mail setting stored.
                    Assert.Equal("", ProgramForms.Member(form, "_emailNotifySmtp"))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Typing a customer's code in an open quote looks the customer up (name, then retention rate and
    ''' address). The name shown is then the stored one, which the document reloads only when it can
    ''' tell that it is not issued.
    ''' </summary>
    <Fact>
    Public Sub TypingACustomerCodeInASalesDocumentTakesTheCustomer()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                ' The document type on the main form matches the quote's Tipo_Doc 12.
                ProgramForms.Principal().TipoDocumento = "12"
                ' The workstation Login identified, as it shows it on the main form.
                ProgramForms.Control(Of ToolStripItem)(ProgramForms.Principal(), "LblDeviceID").Text = "PC1"
                TestDatabase.Execute("INSERT INTO CLIENTES (Codigo_Manual, Nome_Cliente, Tipo_Cliente, Activo) VALUES ('C1', 'Cliente Um', 1, 1); " &
                                     "INSERT INTO CLIENTES (Codigo_Manual, Nome_Cliente, Tipo_Cliente, Activo, Percent_Retencao) VALUES ('C2', 'Cliente Dois', 1, 1, 11.5); " &
                                     "INSERT INTO DOCUMENTO_CB (Codigo, Tipo_Doc, Cod_Cliente, Nome_Cliente, DataEmissao, Data_Pedido, Data_Entrega, Data_Carga, DataDocFor, Emitir, InvoiceStatus) " &
                                     "VALUES ('ORC 1', 12, 'C1', 'Cliente Um', @Hoje, @Hoje, @Hoje, @Hoje, @Hoje, 0, 'N')".Replace("@Hoje", "'" & Date.Today.ToString("yyyy-MM-dd") & "'"))
                Using dialogs As New Dialogs(), form = ProgramForms.Create("Documentos")
                    form.Show()
                    Ui.Pump()
                    ' The user opens the saved quote from the list and types another customer's code.
                    ProgramForms.Invoke(form, "DOCUMENTO_CBDataGridView_CellDoubleClick", Nothing, New DataGridViewCellEventArgs(0, 0))
                    Ui.Pump()
                    ' The lookup runs as the code is typed, with no focus change afterwards.
                    Type(form, "Cod_ClienteTextBox", "C2")

                    ' The retention rate 11.5 is shown with a decimal comma, so the expected text
                    ' depends on the current culture using a comma separator.
                    Assert.Equal("11,5", ProgramForms.Control(Of Control)(form, "Percent_RetencaoTextbox").Text)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub TheQuoteOptimisationMakesABatchOfTheQuotesGlass()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                ' A quote with two lines of FL4 still to produce, without edges (left NULL, as Documentos stores
                ' a line typed without them); its Optimizar (behind the licence check) opens Optimiza_ORC with
                ' the quote's code.
                TestDatabase.Execute("INSERT INTO DOCUMENTO_CB (Codigo, Tipo_Doc, Cod_Cliente) VALUES ('ORC 2026/1', 12, 'C1')")
                ' Edges stay NULL, so the batch sizes below are the plain LargOpti_1 values.
                TestDatabase.Execute("INSERT INTO DOCUMENTO_LN (Codigo, Linha, Cod_Prod, Quantidade, QuantProduzir, QuantProduzido, LargOpti_1, AltOpti_1, Optimizado, Optimizado2, Optimizado3, Tipo_Doc) " &
                                     "VALUES (1, 1, 'FL4', 2, 2, 0, 1000, 500, 0, 0, 0, 12), (1, 2, 'FL4', 1, 1, 0, 800, 600, 0, 0, 0, 12)")
                ' Create passes the quote code to the form, which builds its batch when it is
                ' shown.
                Using dialogs As New Dialogs(), form = ProgramForms.Create("Optimiza_ORC", "ORC 2026/1")
                    form.Show()
                    Ui.Pump()

                    ' The temporary batch is kept under the logged-in user, admin, and has the
                    ' quote's one glass.
                    Assert.Equal({"FL4"}, Column("SELECT Cod_Produto FROM LOTES_TEMP_CB WHERE Utilizador = 'admin'"))
                    ' One line per quote line with its plain width and quantity, 1000 × 2 and 800
                    ' × 1, ordered by width.
                    Assert.Equal({"1000:2", "800:1"}, Column("SELECT CAST(CAST(ln.Med_X AS int) AS varchar(9)) + ':' + CAST(ln.Quantidade AS varchar(9)) FROM LOTES_TEMP_LN ln INNER JOIN LOTES_TEMP_CB cb ON cb.Cod_Lote = ln.Cod_Lote ORDER BY ln.Med_X DESC"))
                    ' The form's binding holds exactly the one temporary batch.
                    Assert.Equal(1, ProgramForms.Control(Of BindingSource)(form, "LOTES_TEMP_CBBindingSource").Count)
                End Using
            End Sub)
    End Sub
End Class
