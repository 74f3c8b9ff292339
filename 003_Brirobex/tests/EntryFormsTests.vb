' Records entered one after the other as the user enters them: a second new article, the shared
' code-table editor after a refused save and with one column, a new customer or supplier after Save.
Public Class EntryFormsTests

    Public Sub New()
        TestDatabase.Create()
    End Sub

    ''' <summary>Focuses a box the user can reach and types into it (a list box: the item's text).</summary>
    Private Shared Sub Type(form As Form, name As String, text As String)
        Dim box = ProgramForms.Control(Of Control)(form, name)
        Assert.True(box.Enabled, name & " is disabled")
        box.Focus()
        box.Text = text
    End Sub

    ''' <summary>Clicks a cell of the grid, types text into it and presses the key given.</summary>
    Private Shared Sub Type(grid As DataGridView, row As Integer, column As String, text As String, Optional key As Keys = Keys.Enter)
        grid.Focus()
        grid.CurrentCell = grid.Rows(row).Cells(column)
        grid.BeginEdit(True)
        grid.EditingControl.Text = text
        Press(grid.EditingControl, key)
    End Sub

    ''' <summary>A key pressed in a control, through the message loop as the window system gives it (Mono's queue).</summary>
    Private Shared Sub Press(control As Control, key As Keys)
        Dim post = GetType(Control).Assembly.GetType("System.Windows.Forms.XplatUI").GetMethods(Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic).
            First(Function(m) m.Name = "PostMessage" AndAlso m.GetParameters().Length = 4)
        post.Invoke(Nothing, {control.Handle, [Enum].ToObject(post.GetParameters()(1).ParameterType, &H100), New IntPtr(key), IntPtr.Zero})
        Ui.Pump()
    End Sub

    ''' <summary>
    ''' Two articles added one after the other, each with its calculation mode picked, are stored
    ''' (the save button's Gravar_Artigo begins behind the licence check).
    ''' </summary>
    <Fact>
    Public Sub ProdutosStoresASecondNewArticleWithItsCalculationMode()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                TestDatabase.Execute("INSERT INTO CATEGORIAS (Cod_Categoria, Descricao) VALUES (1, 'Vidro'); INSERT INTO TIPOS_PRODUTOS (TipoProd) VALUES ('Vidro'); " &
                                     "INSERT INTO UMEDIDA (Descricao) VALUES ('m2'); INSERT INTO MODO_CALCULO (Descricao, Unid) VALUES ('Area', 'm2'); " &
                                     "INSERT INTO MODO_CALCULO (Descricao, Unid) VALUES ('Peso', 'kg')")
                Using dialogs As New Dialogs(), form As New Brirobex.Produtos()
                    form.Show()
                    Ui.Pump()
                    For Each artigo In {({"FL4", "Area"}), ({"FL6", "Peso"})}
                        ProgramForms.Click(form, "BindingNavigatorAddNewItem")
                        Type(form, "CodigoTextBox", artigo(0))
                        Type(form, "DescricaoTextBox", "Float " & artigo(0))
                        Type(form, "CategoriaComboBox", "Vidro")
                        Type(form, "TipoProdComboBox", "Vidro")
                        ProgramForms.Control(Of CheckBox)(form, "Tipo_Prod_1CheckBox").Checked = True
                        Type(form, "PesoTextBox", "10")
                        Type(form, "UM_CompraComboBox", "m2")
                        Type(form, "UM_VendaComboBox", "m2")
                        Type(form, "ModoCalculoComboBox", artigo(1))
                        ProgramForms.Invoke(form, "Gravar_Artigo")
                    Next

                    Assert.Empty(dialogs.Messages)
                    Assert.Equal("1", Convert.ToString(TestDatabase.Scalar("SELECT ModoCalculo FROM PRODUTOS WHERE Codigo = 'FL4'")))
                    Assert.Equal("2", Convert.ToString(TestDatabase.Scalar("SELECT ModoCalculo FROM PRODUTOS WHERE Codigo = 'FL6'")))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Tipos_IVA refuses a row typed without its rate and keeps both rows typed; once the rate is
    ''' typed, Gravar stores both.
    ''' </summary>
    <Fact>
    Public Sub TiposIvaStoresBothRowsOnceTheRefusedOneIsTyped()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                Using dialogs As New Dialogs(), form As New Brirobex.Tipos_IVA()
                    form.Show()
                    Ui.Pump()
                    Dim grid = ProgramForms.Control(Of DataGridView)(form, "Grid")
                    Dim linha = grid.Rows.Count - 1
                    For Each coluna In {({"Codigo", "NOR"}), ({"Descricao", "Normal"}), ({"Taxa", "23"})}
                        Type(grid, linha, coluna(0), coluna(1), Keys.Tab)
                    Next
                    For Each coluna In {({"Codigo", "RED"}), ({"Descricao", "Reduzida"})}
                        Type(grid, linha + 1, coluna(0), coluna(1), Keys.Tab)
                    Next
                    ProgramForms.Click(form, "BtnGravar")
                    Ui.Pump()
                    Assert.Equal(0, CInt(TestDatabase.Scalar("SELECT COUNT(*) FROM TIPOS_IVA")))

                    Type(grid, linha + 1, "Taxa", "6")
                    ProgramForms.Click(form, "BtnGravar")
                    Ui.Pump()

                    Assert.Equal(2, dialogs.Messages.Count)
                    Assert.StartsWith("Erro ao gravar dados!", dialogs.Messages(0))
                    Assert.Equal("Dados gravados com sucesso!", dialogs.Messages(1))
                    Assert.Equal("23,00", Convert.ToString(TestDatabase.Scalar("SELECT Taxa FROM TIPOS_IVA WHERE Codigo = 'NOR'")))
                    Assert.Equal("6,00", Convert.ToString(TestDatabase.Scalar("SELECT Taxa FROM TIPOS_IVA WHERE Codigo = 'RED'")))
                End Using
            End Sub)
    End Sub

    ''' <summary>A table of one column (units, zones) takes two rows typed one after the other.</summary>
    <Theory>
    <InlineData("UMedida", "UMEDIDA")>
    <InlineData("Zonas", "ZONAS")>
    Public Sub OneColumnTableTakesTwoRowsTypedOneAfterTheOther(form As String, table As String)
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                Using dialogs As New Dialogs(), editor = ProgramForms.Create(form)
                    editor.Show()
                    Ui.Pump()
                    Dim grid = ProgramForms.Control(Of DataGridView)(editor, "Grid")
                    Type(grid, grid.Rows.Count - 1, "Descricao", "Primeira")
                    Type(grid, grid.Rows.Count - 1, "Descricao", "Segunda", Keys.Tab)
                    ProgramForms.Click(editor, "BtnGravar")
                    Ui.Pump()

                    Assert.Equal({"Dados gravados com sucesso!"}, dialogs.Messages)
                    Assert.Equal(2, CInt(TestDatabase.Scalar("SELECT COUNT(*) FROM " & table & " WHERE Descricao IN ('Primeira', 'Segunda')")))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' A customer or supplier added and saved shows the code the database gave it; a change saved
    ''' straight after is stored on that row; the list shows the stored rows only.
    ''' </summary>
    <Theory>
    <InlineData("Clientes", "Nome_ClienteTextBox", "CLIENTES", "Nome_Cliente")>
    <InlineData("Fornecedores", "NomeTextBox", "FORNECEDORES", "Nome")>
    Public Sub NewRecordShowsItsCodeAndTakesAChange(form As String, nameBox As String, table As String, nameColumn As String)
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                TestDatabase.Execute("INSERT INTO " & table & " (Codigo_Manual, " & nameColumn & ") VALUES ('71', 'Primeiro')")
                Using dialogs As New Dialogs(), editor = ProgramForms.Create(form)
                    editor.Show()
                    Ui.Pump()
                    ProgramForms.Click(editor, "BindingNavigatorAddNewItem")
                    Type(editor, "Codigo_ManualTextBox", "72")
                    Type(editor, nameBox, "Segundo")
                    ProgramForms.Click(editor, table & "BindingNavigatorSaveItem")
                    Type(editor, nameBox, "Segundo nome")
                    ProgramForms.Click(editor, table & "BindingNavigatorSaveItem")

                    Assert.Empty(dialogs.Messages)
                    Assert.Equal(Convert.ToString(TestDatabase.Scalar("SELECT Codigo FROM " & table & " WHERE Codigo_Manual = '72'")), ProgramForms.Control(Of TextBox)(editor, "CodigoTextBox").Text)
                    Assert.Equal("Segundo nome", TestDatabase.Scalar("SELECT " & nameColumn & " FROM " & table & " WHERE Codigo_Manual = '72'"))
                    Assert.Equal(2, CInt(TestDatabase.Scalar("SELECT COUNT(*) FROM " & table)))
                    Dim list = ProgramForms.Control(Of DataGridView)(editor, table & "DataGridView")
                    Assert.Equal({"71", "72"}, list.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) Convert.ToString(DirectCast(r.DataBoundItem, DataRowView)("Codigo_Manual"))).OrderBy(Function(c) c).ToArray())
                End Using
            End Sub)
    End Sub

End Class
