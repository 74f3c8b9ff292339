' What a user types and adds under Mono reaches the rows and the database: the forms driven as the
' user drives them (focus a box, type, click), without writing a binding by hand.
Public Class MonoTypingTests

    Public Sub New()
        TestDatabase.Create()
    End Sub

    ''' <summary>Focuses a box and types into it as the user does (the binding is left to the form).</summary>
    Private Shared Sub Type(form As Form, name As String, text As String)
        Dim box = ProgramForms.Control(Of Control)(form, name)
        box.Focus()
        box.Text = text
    End Sub

    ''' <summary>Signs in as Login and Principal's Load leave the session: the user and their customer group.</summary>
    Private Shared Sub SignIn()
        ProgramForms.LoggedIn()
        Dim principal = ProgramForms.Principal()
        ProgramForms.Control(Of Object)(principal, "lblClientsGroup").Text = ProgramForms.Invoke(principal, "GetSecurityClientsGroup")
    End Sub

    ''' <summary>A sales document, whose supplier date is NULL, is listed (its date box left as it was).</summary>
    <Fact>
    Public Sub DocumentosListsAQuoteWithoutASupplierDate()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                ProgramForms.Principal().TipoDocumento = "12"
                TestDatabase.Execute("INSERT INTO DOCUMENTO_CB (Codigo, Tipo_Doc, Cod_Cliente, Nome_Cliente, DataEmissao, Emitir, GrandTotal) " &
                                     "VALUES ('ORC " & Date.Today.Year & "/1', 12, 'C1', 'Cliente Um', '" & Date.Today.ToString("yyyy-MM-dd") & "', 0, 36.41)")
                Using dialogs As New Dialogs(), form = ProgramForms.Create("Documentos")
                    form.Show()
                    Ui.Pump()

                    Assert.Equal(1, ProgramForms.Control(Of DataGridView)(form, "DOCUMENTO_CBDataGridView").Rows.Count)
                    Assert.Equal("Cliente Um", ProgramForms.Control(Of TextBox)(form, "Nome_ClienteTextBox").Text)
                End Using
            End Sub)
    End Sub

    ''' <summary>A new payment of a supplier receipt is dated today.</summary>
    <Fact>
    Public Sub RecibosForDatesANewPaymentToday()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                TestDatabase.Execute("INSERT INTO RECIBOS_FOR_CB (Codigo, Nome_Fornecedor, Data_Pago, Data_Emissao, Pago, Pendente, Valor_Total, Valor_Divida) " &
                                     "VALUES ('RF1', 'Fornecedor Um', '" & Date.Today.ToString("yyyy-MM-dd") & "', '" & Date.Today.ToString("yyyy-MM-dd") & "', 0, 1, 100, 100)")
                Using dialogs As New Dialogs(), form As New Brirobex.Recibos_For()
                    form.Show()
                    Ui.Pump()
                    Dim recibos = ProgramForms.Control(Of DataGridView)(form, "RECIBOS_FOR_CBDataGridView")
                    ProgramForms.Invoke(form, "RECIBOS_FOR_CBDataGridView_CellDoubleClick", recibos, New DataGridViewCellEventArgs(0, 0))
                    ProgramForms.Click(form, "ToolStripButton2")

                    Assert.Equal(Date.Today, ProgramForms.Control(Of DateTimePicker)(form, "Data_PagoDateTimePicker1").Value)
                    Assert.Empty(dialogs.Messages)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Two customers added one after the other (New, type, Save) are both stored, each with every box
    ''' typed, the last one before Save included.
    ''' </summary>
    <Fact>
    Public Sub ClientesStoresTwoCustomersTypedOneAfterTheOther()
        ProgramForms.RunSta(
            Sub()
                SignIn()
                Using dialogs As New Dialogs(), form As New Brirobex.Clientes()
                    form.Show()
                    Ui.Pump()
                    For Each n In {1, 2}
                        ProgramForms.Click(form, "BindingNavigatorAddNewItem")
                        Type(form, "Codigo_ManualTextBox", "C" & n)
                        Type(form, "Nome_ClienteTextBox", "Vidraria " & n)
                        Type(form, "MoradaTextBox", "Rua " & n)
                        Type(form, "LocalidadeTextBox", "Leiria")
                        Type(form, "EmailTextBox", "c" & n & "@vidraria.pt")
                        ProgramForms.Click(form, "CLIENTESBindingNavigatorSaveItem")
                    Next

                    Assert.Empty(dialogs.Messages)
                    For Each n In {1, 2}
                        Assert.Equal({"Vidraria " & n, "Rua " & n, "Leiria", "c" & n & "@vidraria.pt"},
                                     Row("SELECT Nome_Cliente, Morada, Localidade, Email FROM CLIENTES WHERE Codigo_Manual = 'C" & n & "'"))
                    Next
                    Assert.Equal(2, Convert.ToInt32(TestDatabase.Scalar("SELECT COUNT(*) FROM CLIENTES")))
                End Using
            End Sub)
    End Sub

    ''' <summary>Two suppliers added one after the other are both stored with every box typed; Cancel then drops an edit.</summary>
    <Fact>
    Public Sub FornecedoresStoresTwoSuppliersTypedOneAfterTheOther()
        ProgramForms.RunSta(
            Sub()
                SignIn()
                Using dialogs As New Dialogs(), form As New Brirobex.Fornecedores()
                    form.Show()
                    Ui.Pump()
                    For Each n In {1, 2}
                        ProgramForms.Click(form, "BindingNavigatorAddNewItem")
                        Type(form, "Codigo_ManualTextBox", "V7" & n)
                        Type(form, "NomeTextBox", "Fornecedor " & n)
                        Type(form, "CidadeTextBox", "Porto")
                        ProgramForms.Click(form, "FORNECEDORESBindingNavigatorSaveItem")
                    Next
                    Type(form, "NomeTextBox", "Outro nome")
                    ProgramForms.Click(form, "ToolStripButton2")

                    Assert.Empty(dialogs.Messages)
                    Assert.Equal("Fornecedor 2", ProgramForms.Control(Of TextBox)(form, "NomeTextBox").Text)
                    For Each n In {1, 2}
                        Assert.Equal({"Fornecedor " & n, "Porto"}, Row("SELECT Nome, Cidade FROM FORNECEDORES WHERE Codigo_Manual = 'V7" & n & "'"))
                    Next
                    Assert.Equal(2, Convert.ToInt32(TestDatabase.Scalar("SELECT COUNT(*) FROM FORNECEDORES")))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' A contact added from a customer's contacts is stored with the owner and country the form puts
    ''' into its boxes, and with the boxes typed.
    ''' </summary>
    <Fact>
    Public Sub ContactosStoresANewContactWithItsCustomer()
        ProgramForms.RunSta(
            Sub()
                SignIn()
                TestDatabase.Execute("INSERT INTO CONTACTOS (Codigo, Nome, Id_Cli) VALUES ('1', 'Outro', 8)")
                Using dialogs As New Dialogs(), form As New Brirobex.Contactos("C7", "Edit")
                    form.Show()
                    Ui.Pump()
                    ProgramForms.Click(form, "ToolStripButton1")
                    Type(form, "NomeTextBox", "Ana Silva")
                    Type(form, "MoradaTextBox", "Rua Um")
                    Type(form, "Cod_PostalTextBox", "2400-001")
                    Type(form, "CidadeTextBox", "Leiria")
                    ProgramForms.Click(form, "CONTACTOSBindingNavigatorSaveItem")

                    Assert.Empty(dialogs.Messages)
                    Assert.Equal({"7", "", "Ana Silva", "Rua Um", "Leiria", "Portugal"}, Row("SELECT Id_Cli, Id_For, Nome, Morada, Cidade, Pais FROM CONTACTOS WHERE Codigo = '2'"))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Two articles, each with its own check boxes ticked, are saved one after the other (behind the
    ''' licence check, where the save button's Gravar_Artigo begins) and stored with them.
    ''' </summary>
    <Fact>
    Public Sub ProdutosSavesArticlesWithTheirCheckBoxes()
        ProgramForms.RunSta(
            Sub()
                SignIn()
                TestDatabase.Execute("INSERT INTO CATEGORIAS (Cod_Categoria, Descricao) VALUES (1, 'Vidro'); " &
                                     "INSERT INTO TIPOS_PRODUTOS (TipoProd) VALUES ('Vidro'); INSERT INTO UMEDIDA (Descricao) VALUES ('m2'); " &
                                     "INSERT INTO MODO_CALCULO (Descricao, Unid) VALUES ('Area', 'm2')")
                Using dialogs As New Dialogs(), form As New Brirobex.Produtos()
                    form.Show()
                    Ui.Pump()
                    For Each artigo In {({"VD4", "Tipo_Prod_4CheckBox", "chkActivo"}), ({"TP8", "chkTemperado", "Move_StockCheckBox"})}
                        ProgramForms.Click(form, "BindingNavigatorAddNewItem")
                        Type(form, "CodigoTextBox", artigo(0))
                        Type(form, "DescricaoTextBox", "Artigo " & artigo(0))
                        ProgramForms.Control(Of ComboBox)(form, "CategoriaComboBox").SelectedValue = "Vidro"
                        ProgramForms.Control(Of ComboBox)(form, "TipoProdComboBox").SelectedValue = "Vidro"
                        Type(form, "PesoTextBox", "10")
                        ProgramForms.Control(Of ComboBox)(form, "UM_CompraComboBox").SelectedValue = 1
                        ProgramForms.Control(Of ComboBox)(form, "UM_VendaComboBox").SelectedValue = 1
                        For Each caixa In {"Tipo_Prod_4CheckBox", "chkTemperado", "chkActivo", "Move_StockCheckBox"}
                            ProgramForms.Control(Of CheckBox)(form, caixa).Checked = artigo.Contains(caixa)
                        Next
                        ProgramForms.Control(Of ComboBox)(form, "ModoCalculoComboBox").SelectedValue = 1
                        ProgramForms.Invoke(form, "Gravar_Artigo")
                    Next

                    Assert.Empty(dialogs.Messages)
                    Assert.Equal({"True", "False", "True", "False"}, Row("SELECT Tipo_Prod_4, TpTemperado, Activo, Move_Stock FROM PRODUTOS WHERE Codigo = 'VD4'"))
                    Assert.Equal({"False", "True", "False", "True"}, Row("SELECT Tipo_Prod_4, TpTemperado, Activo, Move_Stock FROM PRODUTOS WHERE Codigo = 'TP8'"))
                End Using
            End Sub)
    End Sub

    ''' <summary>The values of the first row the query gives, as text.</summary>
    Private Shared Function Row(sql As String) As String()
        Using conn As New Data.SqlClient.SqlConnection(TestDatabase.ConnectionString), cmd As New Data.SqlClient.SqlCommand(sql, conn)
            conn.Open()
            Using reader = cmd.ExecuteReader()
                If Not reader.Read() Then Return {}
                Return Enumerable.Range(0, reader.FieldCount).Select(Function(i) Convert.ToString(reader(i))).ToArray()
            End Using
        End Using
    End Function

End Class
