' The master-data forms driven as the user drives them: customers, articles, price tables, series.
Public Class MasterDataTests

    ''' <summary>
    ''' xUnit constructs the class for each test, so every test gets a fresh Create. The seeded rows
    ''' below assume the tables start empty, so the first price table is ID 1 and a duplicate
    ''' becomes ID 2.
    ''' </summary>
    Public Sub New()
        TestDatabase.Create()
    End Sub

    ''' <summary>Signs in as Login and Principal's Load leave the session: the user and their customer group.</summary>
    Private Shared Sub SignIn()
        ProgramForms.LoggedIn()
        Dim principal = ProgramForms.Principal()
        ' The label is fetched as Object, so Text is set late bound. Its value comes from
        ' Principal's own GetSecurityClientsGroup, as Principal's Load would set it.
        ProgramForms.Control(Of Object)(principal, "lblClientsGroup").Text = ProgramForms.Invoke(principal, "GetSecurityClientsGroup")
    End Sub

    ''' <summary>Focuses a bound field and types (or picks, or ticks) its value, as the user does.</summary>
    Private Shared Sub Enter(form As Form, name As String, value As Object)
        Dim field = ProgramForms.Control(Of Control)(form, name)
        ' Focusing each field first makes the previously entered field lose focus. Its Validating
        ' and Validated handlers, and the binding's write-back, then run as they do when the user
        ' moves between fields.
        field.Focus()
        If TypeOf field Is ComboBox Then
            ' A combo box takes the value by SelectedValue, so callers pass the value member (for
            ' example the unit ID 1), not the shown text.
            CType(field, ComboBox).SelectedValue = value
        ElseIf TypeOf field Is CheckBox Then
            ' CBool lets callers pass True or False for check boxes through the same Object
            ' parameter.
            CType(field, CheckBox).Checked = CBool(value)
        Else
            field.Text = CStr(value)
        End If
    End Sub

    <Fact>
    Public Sub ClientesAddsEditsAndSavesACustomer()
        ProgramForms.RunSta(
            Sub()
                SignIn()
                Using dialogs As New Dialogs(), form As New Brirobex.Clientes()
                    form.Show()
                    Ui.Pump()
                    ' The new row is added through the navigator, so the binding source's current
                    ' row is the one the fields below fill.
                    ProgramForms.Click(form, "BindingNavigatorAddNewItem")
                    Enter(form, "Codigo_ManualTextBox", "C1")
                    Enter(form, "Nome_ClienteTextBox", "Vidraria Lda")
                    ProgramForms.Click(form, "CLIENTESBindingNavigatorSaveItem")
                    Assert.Equal("Vidraria Lda", TestDatabase.Scalar("SELECT Nome_Cliente FROM CLIENTES WHERE Codigo_Manual = 'C1'"))

                    ' The same row is edited and saved again. The count check below proves the
                    ' second save updated it and did not insert a second customer.
                    Enter(form, "Nome_ClienteTextBox", "Vidraria SA")
                    ProgramForms.Click(form, "CLIENTESBindingNavigatorSaveItem")

                    Assert.Equal("Vidraria SA", TestDatabase.Scalar("SELECT Nome_Cliente FROM CLIENTES WHERE Codigo_Manual = 'C1'"))
                    Assert.Equal(1, Convert.ToInt32(TestDatabase.Scalar("SELECT COUNT(*) FROM CLIENTES")))
                    ' Neither save may raise any message box.
                    Assert.Empty(dialogs.Messages)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub ClientesRefusesAnInvalidPortugueseNif()
        ProgramForms.RunSta(
            Sub()
                SignIn()
                Using dialogs As New Dialogs(), form As New Brirobex.Clientes()
                    form.Show()
                    Ui.Pump()
                    ProgramForms.Click(form, "BindingNavigatorAddNewItem")
                    ' The country is set before the NIF, so the NIF is checked under the
                    ' Portuguese rule the test name refers to.
                    Enter(form, "PaisComboBox", "Portugal")
                    Dim nif = ProgramForms.Control(Of TextBox)(form, "NIFTextBox")
                    nif.Text = "123456780"
                    ' Assigning Text from code leaves Modified False, so it is set here as the
                    ' user's typing would set it.
                    nif.Modified = True
                    ' The Validated handler is invoked directly, because nothing in the test moves
                    ' focus off the field.
                    ProgramForms.Invoke(form, "NIFTextBox_Validated", nif, EventArgs.Empty)

                    Assert.Equal({"NIF Inválido!"}, dialogs.Messages)
                    ' Besides the single message, the field is marked in red.
                    Assert.Equal(Drawing.Color.Red, nif.BackColor)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub AgrDimensionaisTreeTakesAnEntryOfATypedCategoryNoCategoryHas()
        ProgramForms.RunSta(
            Sub()
                SignIn()
                ' 'Grande' belongs to Vidro. 'Extra' belongs to Espelho, which has no CATEGORIAS
                ' row, so the tree must show the one known category with only its own entry and
                ' skip the other without failing.
                TestDatabase.Execute("INSERT INTO CATEGORIAS (Cod_Categoria, Descricao) VALUES (1, 'Vidro'); " &
                                     "INSERT INTO AGDIMENSIONAIS (Descricao, Categ_Prod) VALUES ('Grande', 'Vidro'), ('Extra', 'Espelho')")
                Using dialogs As New Dialogs(), form As New Brirobex.AgrDimensionais()
                    ' The tree as Load and every save rebuild it (an exception there, at Load, stops the form).
                    ProgramForms.Invoke(form, "Arvore")
                    Dim tree = ProgramForms.Control(Of TreeView)(form, "TreeView1")
                    Assert.Equal({"Vidro"}, tree.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
                    ' Only the first level holds categories, and each category node holds its
                    ' entries as children.
                    Assert.Equal({"Grande"}, tree.Nodes(0).Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub ProdutosSavesAnArticleBehindTheLicenceCheck()
        ProgramForms.RunSta(
            Sub()
                SignIn()
                ' One category, one product type, one unit and one price table are seeded. The
                ' table gives the saved article a line to receive.
                TestDatabase.Execute("INSERT INTO CATEGORIAS (Cod_Categoria, Descricao) VALUES (1, 'Vidro'); " &
                                     "INSERT INTO TIPOS_PRODUTOS (TipoProd) VALUES ('Vidro'); INSERT INTO UMEDIDA (Descricao) VALUES ('m2'); " &
                             "INSERT INTO TBPRECOS_CB (Descricao) VALUES ('Geral')")
                Using dialogs As New Dialogs(), form As New Brirobex.Produtos()
                    form.Show()
                    Ui.Pump()
                    ProgramForms.Click(form, "BindingNavigatorAddNewItem")
                    Enter(form, "CodigoTextBox", "VD4")
                    Enter(form, "DescricaoTextBox", "Float 4mm")
                    Enter(form, "CategoriaComboBox", "Vidro")
                    Enter(form, "TipoProdComboBox", "Vidro")
                    Enter(form, "Tipo_Prod_4CheckBox", True)
                    Enter(form, "Move_StockCheckBox", False)
                    Enter(form, "PesoTextBox", "10")
                    Enter(form, "UM_CompraComboBox", 1)
                    Enter(form, "UM_VendaComboBox", 1)

                    ' Without a licence the save button refuses.
                    ProgramForms.Click(form, "PRODUTOSBindingNavigatorSaveItem")
                    Assert.Equal("Validade da licença de utilização expirada.", dialogs.Messages.Last())
                    Assert.Equal(0, Convert.ToInt32(TestDatabase.Scalar("SELECT COUNT(*) FROM PRODUTOS")))
                    ' The number of messages after the refusal is kept, so the direct save below
                    ' can be shown to add none.
                    Dim refused = dialogs.Messages.Count

                    ' Gravar_Artigo is called directly to reach the save that lies behind the
                    ' button's licence check, with the same filled fields.
                    ProgramForms.Invoke(form, "Gravar_Artigo")

                    Assert.Equal("Float 4mm", TestDatabase.Scalar("SELECT Descricao FROM PRODUTOS WHERE Codigo = 'VD4' AND Categoria = 'Vidro'"))
                    ' The new article gets its line in each price table.
                    Assert.Equal(1, Convert.ToInt32(TestDatabase.Scalar("SELECT COUNT(*) FROM TBPRECOS_LN WHERE CodProduto = 'VD4' AND Id_CB = 1")))
                    ' The direct save raised no message box at all.
                    Assert.Equal(refused, dialogs.Messages.Count)
                End Using
            End Sub)
    End Sub

    ''' <summary>A single glass whose width is typed with its unit: refused with a warning, nothing saved.</summary>
    <Fact>
    Public Sub ProdutosRefusesAWidthTypedWithItsUnit()
        ProgramForms.RunSta(
            Sub()
                SignIn()
                TestDatabase.Execute("INSERT INTO CATEGORIAS (Cod_Categoria, Descricao) VALUES (1, 'Vidro'); " &
                                     "INSERT INTO TIPOS_PRODUTOS (TipoProd) VALUES ('Vidro'); INSERT INTO UMEDIDA (Descricao) VALUES ('m2')")
                Using dialogs As New Dialogs(), form As New Brirobex.Produtos()
                    form.Show()
                    Ui.Pump()
                    ProgramForms.Click(form, "BindingNavigatorAddNewItem")
                    Enter(form, "CodigoTextBox", "VD4")
                    Enter(form, "DescricaoTextBox", "Float 4mm")
                    Enter(form, "CategoriaComboBox", "Vidro")
                    Enter(form, "TipoProdComboBox", "Vidro")
                    ' Unlike the saved-article test, the single-glass type (Tipo_Prod_1) is ticked
                    ' here, and the width is then checked.
                    Enter(form, "Tipo_Prod_1CheckBox", True)
                    Enter(form, "Move_StockCheckBox", False)
                    Enter(form, "PesoTextBox", "10")
                    Enter(form, "UM_CompraComboBox", 1)
                    Enter(form, "UM_VendaComboBox", 1)
                    ' '1000 mm' is not a plain number. The save must refuse it with the X-measure
                    ' warning instead of reading only its digits.
                    Enter(form, "Med_XTextBox", "1000 mm")

                    ProgramForms.Invoke(form, "Gravar_Artigo")

                    Assert.Equal("Tem que especificar uma Medida X válida para o Artigo.", dialogs.Messages.Last())
                    ' The refusal happens before any insert, so the table stays empty.
                    Assert.Equal(0, Convert.ToInt32(TestDatabase.Scalar("SELECT COUNT(*) FROM PRODUTOS")))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub TabelasPrecosAppliesAPercentageToACategory()
        ProgramForms.RunSta(
            Sub()
                SignIn()
                ' One category with one product, priced 12.5 in table 1, is the only line the
                ' percentage can reach.
                TestDatabase.Execute("INSERT INTO CATEGORIAS (Cod_Categoria, Descricao) VALUES (1, 'Vidro'); " &
                                     "INSERT INTO PRODUTOS (Codigo, Descricao, Categoria, Activo) VALUES ('VD4', 'Float 4mm', 'Vidro', 1); " &
                                     "INSERT INTO TBPRECOS_CB (Descricao) VALUES ('Geral'); " &
                                     "INSERT INTO TBPRECOS_LN (Id_CB, CodProduto, Preco) VALUES (1, 'VD4', 12.5)")
                ' The percentage is typed into the program's InputBox.
                Dim percentage = Function(f As Form)
                                     ' Only the window titled Percentagem, the program's InputBox,
                                     ' is answered. Any other modal window is left to later ticks.
                                     If f.Text <> "Percentagem" Then Return False
                                     ' -10 asks for a 10% reduction, which makes the program ask
                                     ' to REDUZIR rather than raise.
                                     f.Controls.OfType(Of TextBox)().First().Text = "-10"
                                     f.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                                     Return True
                                 End Function
                Using dialogs As New Dialogs(other:=percentage), form As New Brirobex.Tabelas_Precos()
                    form.Show()
                    Ui.Pump()
                    ' The user opens the table (double-click), picks the category and asks for the change.
                    ProgramForms.Invoke(form, "TBPRECOS_CBDataGridView_CellDoubleClick", Nothing, New DataGridViewCellEventArgs(0, 0))
                    Dim tree = ProgramForms.Control(Of TreeView)(form, "TreeView2")
                    ' The tree's first node is Vidro, the only category seeded, so the change
                    ' applies to VD4's line.
                    ProgramForms.Invoke(form, "TreeView2_NodeMouseClick", tree, New TreeNodeMouseClickEventArgs(tree.Nodes(0), MouseButtons.Left, 1, 0, 0))
                    ProgramForms.Click(form, "AlterarPreçoToolStripMenuItem")

                    ' 12.5 reduced by 10% is 12.5 × 0.9 = 11.25.
                    Assert.Equal(11.25D, Convert.ToDecimal(TestDatabase.Scalar("SELECT Preco FROM TBPRECOS_LN WHERE CodProduto = 'VD4'")))
                    ' Three message boxes appear, and the second is the REDUZIR confirmation.
                    ' Dialogs answers each with its first button, which lets the change go ahead.
                    Assert.Equal(3, dialogs.Messages.Count)
                    Assert.StartsWith("Confirma que Pretende REDUZIR", dialogs.Messages(1))
                End Using
            End Sub)
    End Sub

    ''' <summary>A percentage that rounds to 0.00 changes no price (it used to set each one to 0).</summary>
    <Theory>
    <InlineData("AlterarPreçoToolStripMenuItem", "Preco")>
    <InlineData("AlterarPreçoDuploToolStripMenuItem", "Preco_Duplo")>
    <InlineData("AlterarPreçoTriploToolStripMenuItem", "Preco_Triplo")>
    <InlineData("AlterarPreçoChapaToolStripMenuItem", "Preco_Chapa")>
    Public Sub TabelasPrecosKeepsThePricesForAPercentageRoundingToZero(menu As String, column As String)
        ProgramForms.RunSta(
            Sub()
                SignIn()
                TestDatabase.Execute("INSERT INTO CATEGORIAS (Cod_Categoria, Descricao) VALUES (1, 'Vidro'); " &
                                     "INSERT INTO PRODUTOS (Codigo, Descricao, Categoria, Activo) VALUES ('VD4', 'Float 4mm', 'Vidro', 1); " &
                                     "INSERT INTO TBPRECOS_CB (Descricao) VALUES ('Geral'); " &
                                     "INSERT INTO TBPRECOS_LN (Id_CB, CodProduto, Preco, Preco_Duplo, Preco_Triplo, Preco_Chapa) VALUES (1, 'VD4', 12.5, 12.5, 12.5, 12.5)")
                ' 0.001 percent of 12.5 is 0.000125, which rounds to 0.00 at two decimals, so
                ' every price must stay 12.5.
                Dim percentage = Function(f As Form)
                                     If f.Text <> "Percentagem" Then Return False
                                     f.Controls.OfType(Of TextBox)().First().Text = "0.001"
                                     f.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                                     Return True
                                 End Function
                Using dialogs As New Dialogs(other:=percentage), form As New Brirobex.Tabelas_Precos()
                    form.Show()
                    Ui.Pump()
                    ProgramForms.Invoke(form, "TBPRECOS_CBDataGridView_CellDoubleClick", Nothing, New DataGridViewCellEventArgs(0, 0))
                    Dim tree = ProgramForms.Control(Of TreeView)(form, "TreeView2")
                    ProgramForms.Invoke(form, "TreeView2_NodeMouseClick", tree, New TreeNodeMouseClickEventArgs(tree.Nodes(0), MouseButtons.Left, 1, 0, 0))
                    ' Each menu item changes its own price column. The theory pairs each item with
                    ' the column checked below, and all four columns are seeded at 12.5.
                    ProgramForms.Click(form, menu)

                    Assert.Equal(12.5D, Convert.ToDecimal(TestDatabase.Scalar("SELECT " & column & " FROM TBPRECOS_LN WHERE CodProduto = 'VD4'")))
                End Using
            End Sub)
    End Sub

    ''' <summary>Duplicating a price table copies its own lines only, not a line that has no table.</summary>
    <Fact>
    Public Sub TabelasPrecosDuplicatesATableWithItsOwnLinesOnly()
        ProgramForms.RunSta(
            Sub()
                SignIn()
                ' Table 1 owns VD4's line and the FURO transformation with one thickness line (4
                ' to 6). VD6's line has no table (Id_CB NULL) and must not be copied.
                TestDatabase.Execute("INSERT INTO CATEGORIAS (Cod_Categoria, Descricao) VALUES (1, 'Vidro'); " &
                                     "INSERT INTO TBPRECOS_CB (Descricao) VALUES ('Geral'); " &
                                     "INSERT INTO TBPRECOS_LN (Id_CB, CodProduto, Preco) VALUES (1, 'VD4', 12.5); " &
                                     "INSERT INTO TBPRECOS_LN (Id_CB, CodProduto, Preco) VALUES (NULL, 'VD6', 20); " &
                                     "INSERT INTO NEW_TRANSFORM_CB (Codigo, Descricao, ID_TB_Precos) VALUES ('FURO', 'Furo', 1); " &
                                     "INSERT INTO NEW_TRANSFORM_LN (CodigoCB, Espessura_Min, Espessura_Max, Valor, ID_TB_Precos) VALUES (1, 4, 6, 2.5, 1)")
                Using dialogs As New Dialogs(), form As New Brirobex.Tabelas_Precos()
                    form.Show()
                    Ui.Pump()
                    ' The duplicate becomes table 2, the next ID after the one seeded table.
                    ProgramForms.Click(form, "DuplicarTabelaToolStripMenuItem")

                    Assert.Equal({"Tabela de preços duplicada com sucesso."}, dialogs.Messages)
                    Assert.Equal("VD4", TestDatabase.Scalar("SELECT CodProduto FROM TBPRECOS_LN WHERE Id_CB = 2"))
                    ' The line without a table is still the only one with a NULL Id_CB, so it was
                    ' not copied.
                    Assert.Equal(1, Convert.ToInt32(TestDatabase.Scalar("SELECT COUNT(*) FROM TBPRECOS_LN WHERE Id_CB IS NULL")))
                    ' The copied transformation line must point both to the copied header and to
                    ' table 2.
                    Assert.Equal(1, Convert.ToInt32(TestDatabase.Scalar("SELECT COUNT(*) FROM NEW_TRANSFORM_LN l JOIN NEW_TRANSFORM_CB c ON c.ID = l.CodigoCB WHERE c.ID_TB_Precos = 2 AND l.ID_TB_Precos = 2")))
                End Using
            End Sub)
    End Sub

    ''' <summary>Cancelling the search by exact discount of Tipos_Rappel keeps the list.</summary>
    <Fact>
    Public Sub TiposRappelSurvivesACancelledDiscountSearch()
        ProgramForms.RunSta(
            Sub()
                SignIn()
                TestDatabase.Execute("INSERT INTO TIPO_RAPPEL (Codigo, Limite_Inf, Limite_Sup, Desconto) VALUES ('A', 0, 1000, 5)")
                ' The discount prompt is the window titled Brirobex. It is answered with Cancel
                ' instead of a discount.
                Dim cancel = Function(f As Form)
                                 If f.Text <> "Brirobex" Then Return False
                                 f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Cancel").PerformClick()
                                 Return True
                             End Function
                Using dialogs As New Dialogs(other:=cancel), form As New Brirobex.Tipos_Rappel()
                    form.Show()
                    Ui.Pump()
                    ProgramForms.Click(form, "DescontoToolStripMenuItem1")

                    ' The one seeded rate must still be listed after the cancelled search.
                    Assert.Equal(1, ProgramForms.Control(Of DataGridView)(form, "TIPO_RAPPELDataGridView").RowCount)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub FrmSerialsSavesANewSeries()
        ProgramForms.RunSta(
            Sub()
                SignIn()
        ' Novo opens the series dialog, where the user fills the series and saves it.
                Dim fill = Function(f As Form)
                               ' The handler waits until the periods combo holds at least two
                               ' items, because index 1 is chosen below. Until then it returns
                               ' False and the timer tries again.
                               If Not TypeOf f Is Brirobex.FrmSerial OrElse ProgramForms.Control(Of ComboBox)(f, "CmbPeriods").Items.Count < 2 Then Return False
                               Enter(f, "TxtSerialCode", "A2026")
                               Enter(f, "TxtSerialDescription", "Faturas 2026")
                               ProgramForms.Control(Of ComboBox)(f, "CmbTypes").SelectedIndex = 1
                               ProgramForms.Control(Of ComboBox)(f, "CmbPeriods").SelectedIndex = 1
                               ' BtnSave is a tool strip item, so it is clicked by PerformClick
                               ' and not through a control.
                               ProgramForms.Control(Of ToolStripItem)(f, "BtnSave").PerformClick()
                               Return True
                           End Function
                Using dialogs As New Dialogs(other:=fill), form As New Brirobex.FrmSerials()
                    form.Show()
                    Ui.Pump()
                    ProgramForms.Click(form, "BtnToolbarNew")

                    ' Saving the series raises no message box.
                    Assert.Empty(dialogs.Messages)
                    Assert.Equal("Faturas 2026", TestDatabase.Scalar("SELECT Description FROM Serial WHERE Code = 'A2026'"))
                    ' The series records the signed-in user, which the assertion expects to be
                    ' admin.
                    Assert.Equal("admin", TestDatabase.Scalar("SELECT CreatedBy FROM Serial WHERE Code = 'A2026'"))
                End Using
            End Sub)
    End Sub
End Class
