' The master-data forms' later handlers, driven as the user drives them: the works of a customer's
' price table, the product-type fields of the articles, the base glass and the transformation types
' of the price tables.
Public Class MasterDataEventsTests

    ''' <summary>
    ''' xUnit builds a new instance of the class for every test, so Create runs before each one. The
    ''' tests below rely on the tables starting empty, because they refer to the first price table
    ''' they insert as ID 1 and the second as ID 2.
    ''' </summary>
    Public Sub New()
        TestDatabase.Create()
    End Sub

    ''' <summary>
    ''' Sets up what the forms read at start: the logged-in user, then the customer group label on
    ''' Principal, filled from Principal's own GetSecurityClientsGroup.
    ''' </summary>
    Private Shared Sub SignIn()
        ProgramForms.LoggedIn()
        Dim principal = ProgramForms.Principal()
        ' The label is fetched as Object, so this assignment of Text is late bound and works
        ' whatever the label's control type is.
        ProgramForms.Control(Of Object)(principal, "lblClientsGroup").Text = ProgramForms.Invoke(principal, "GetSecurityClientsGroup")
    End Sub

    ''' <summary>
    ''' Mono cannot push a bit column into a CheckState binding (it throws and leaves the form's lists
    ''' without a current line), so the form's check boxes are bound by Checked, as Windows shows them.
    ''' </summary>
    Private Shared Sub CheckBoxesByChecked(parent As Control)
        For Each child As Control In parent.Controls
            Dim caixa = TryCast(child, CheckBox)
            If caixa IsNot Nothing Then
                ' ToArray copies the matching bindings first, because removing items from
                ' DataBindings while enumerating it would end the loop with an exception.
                For Each b In caixa.DataBindings.Cast(Of Binding)().Where(Function(x) x.PropertyName = "CheckState").ToArray()
                    caixa.DataBindings.Remove(b)
                    ' The new binding keeps the old data source and member, and formattingEnabled
                    ' True lets the bit value be converted to Boolean.
                    caixa.DataBindings.Add("Checked", b.DataSource, b.BindingMemberInfo.BindingMember, True)
                Next
            End If
            ' Recurses into every child, so check boxes inside tab pages and group boxes are
            ' rebound too.
            CheckBoxesByChecked(child)
        Next
    End Sub

    <Fact>
    Public Sub ClientesListsTheWorksOfTheCustomersPriceTable()
        ProgramForms.RunSta(
            Sub()
                SignIn()
                ' Two price tables are seeded. The customer uses table 1, which owns FURO and
                ' BISEL, while FOSCO belongs to table 2, so the grid must show only the first two.
                TestDatabase.Execute("INSERT INTO TBPRECOS_CB (Descricao) VALUES ('Geral'); INSERT INTO TBPRECOS_CB (Descricao) VALUES ('Revenda'); " &
                                     "INSERT INTO NEW_TRANSFORM_CB (Codigo, Descricao, ID_TB_Precos) VALUES ('FURO', 'Furo', 1); " &
                                     "INSERT INTO NEW_TRANSFORM_CB (Codigo, Descricao, ID_TB_Precos) VALUES ('BISEL', 'Bisel', 1); " &
                                     "INSERT INTO NEW_TRANSFORM_CB (Codigo, Descricao, ID_TB_Precos) VALUES ('FOSCO', 'Fosco', 2); " &
                                     "INSERT INTO CLIENTES (Codigo_Manual, Nome_Cliente, Tb_Precos, Activo) VALUES ('1', 'Vidraria Lda', 1, 1)")
                Using dialogs As New Dialogs(), form As New Brirobex.Clientes()
                    ' Rebinding happens before Show, so the replaced bindings are already in place
                    ' when the form first loads its lists.
                    CheckBoxesByChecked(form)
                    form.Show()
                    Ui.Pump()
                    ProgramForms.Control(Of TabControl)(form, "TabControl1").SelectedTab = ProgramForms.Control(Of TabPage)(form, "TabPage5")
                    ProgramForms.Click(form, "Button2")

                    Dim trabalhos = ProgramForms.Control(Of DataGridView)(form, "DataGridView2")
                    ' BISEL is expected before FURO although FURO was inserted first, so the grid
                    ' is sorted alphabetically rather than by insertion order. FOSCO of table 2
                    ' must not appear.
                    Assert.Equal({"BISEL", "FURO"}, trabalhos.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)).ToArray())
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub ProdutosOpensTheBoxConsumptionsForABox()
        ProgramForms.RunSta(
            Sub()
                SignIn()
                ' The article is seeded with only Tipo_Prod_1 set, so the consumptions group is
                ' expected to start disabled.
                TestDatabase.Execute("INSERT INTO PRODUTOS (Codigo, Descricao, Categoria, Tipo_Prod_1, Activo) VALUES ('VD4', 'Float 4mm', 'Vidro', 1, 1)")
                Using dialogs As New Dialogs(), form As New Brirobex.Produtos()
                    form.Show()
                    Ui.Pump()
                    Dim consumos = ProgramForms.Control(Of GroupBox)(form, "GrpConsumosVidroDuplo")
                    Dim caixa = ProgramForms.Control(Of CheckBox)(form, "Tipo_Prod_4CheckBox")
                    ProgramForms.Click(form, "ToolStripButton1")
                    Assert.False(consumos.Enabled)

                    ' Ticking and then unticking checks that the form reacts to both changes of
                    ' Checked: the group is enabled, then disabled again.
                    caixa.Checked = True
                    Assert.True(consumos.Enabled)
                    caixa.Checked = False
                    Assert.False(consumos.Enabled)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub TabelasPrecosShowsAndPicksTheBaseGlass()
        ProgramForms.RunSta(
            Sub()
                SignIn()
                ' VD4 is the table's Vd_Duplo_Base, so TextBox3 shows its description after load.
                ' VD6 is the second product, the one the picker handler chooses.
                TestDatabase.Execute("INSERT INTO PRODUTOS (Codigo, Descricao, Categoria, Activo) VALUES ('VD4', 'Float 4mm', 'Vidro', 1); " &
                                     "INSERT INTO PRODUTOS (Codigo, Descricao, Categoria, Activo) VALUES ('VD6', 'Float 6mm', 'Vidro', 1); " &
                                     "INSERT INTO TBPRECOS_CB (Descricao, Vd_Duplo_Base) VALUES ('Geral', 'VD4')")
                ' This is the handler given to Dialogs. It acts only on a PickProduto window, and
                ' returns False until that window's grid holds both products, so the timer tries
                ' again on a later tick.
                Dim pick = Function(f As Form)
                               If Not TypeOf f Is Brirobex.PickProduto Then Return False
                               Dim lista = ProgramForms.Control(Of DataGridView)(f, "PRODUTOSDataGridView")
                               If lista.Rows.Count < 2 Then Return False
                               ' Row 1 is VD6 whether the grid lists the products by insertion or
                               ' by code. It is made current before the double-click is raised, as
                               ' a user's click would make it.
                               lista.CurrentCell = lista.Rows(1).Cells(0)
                               ProgramForms.Invoke(f, "PRODUTOSDataGridView_CellDoubleClick", lista, New DataGridViewCellEventArgs(0, 1))
                               Return True
                           End Function
                Using dialogs As New Dialogs(other:=pick), form As New Brirobex.Tabelas_Precos()
                    form.Show()
                    Ui.Pump()
                    Assert.Equal("Float 4mm", ProgramForms.Control(Of TextBox)(form, "TextBox3").Text)

                    ' OnMouseDoubleClick is the combo box's own protected raiser. Calling it fires
                    ' MouseDoubleClick as a real double-click would, which opens the picker that
                    ' the pick handler answers.
                    ProgramForms.Invoke(ProgramForms.Control(Of ComboBox)(form, "Vd_Triplo_BaseComboBox"), "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))

                    ' The picked code must reach the current row's Vd_Triplo_Base column of the
                    ' table, not only the combo's text.
                    Assert.Equal("VD6", CType(ProgramForms.Control(Of BindingSource)(form, "TBPRECOS_CBBindingSource").Current, DataRowView)("Vd_Triplo_Base"))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub TabelasPrecosAsksNoCalculationModeForCuts()
        ProgramForms.RunSta(
            Sub()
                SignIn()
                ' Two transformation types are seeded: CORTE, and one that is not a cut, so the
                ' mode combo can be checked in both states.
                TestDatabase.Execute("INSERT INTO CATEGORIAS (Cod_Categoria, Descricao) VALUES (1, 'Vidro'); " &
                                     "INSERT INTO TIPOS_TRANSFORM (Codigo, Descricao) VALUES ('CORTE', 'Corte'); " &
                                     "INSERT INTO TIPOS_TRANSFORM (Codigo, Descricao) VALUES ('Lapidação', 'Lapidação'); " &
                                     "INSERT INTO TBPRECOS_CB (Descricao) VALUES ('Geral')")
                Using dialogs As New Dialogs(), form As New Brirobex.Tabelas_Precos()
                    form.Show()
                    Ui.Pump()
                    Dim tipo = ProgramForms.Control(Of ComboBox)(form, "ComboBox2")
                    Dim modo = ProgramForms.Control(Of ComboBox)(form, "cboModoCalculo_TR")
                    ' SelectedValue is matched against the combo's value member, here the type
                    ' codes. The mode combo must be enabled for this non-cut type.
                    tipo.SelectedValue = "Lapidação"
                    Assert.True(modo.Enabled)

                    tipo.SelectedValue = "CORTE"
                    Assert.False(modo.Enabled)
                End Using
            End Sub)
    End Sub

End Class

' The pickers (PickCliente, PickProduto) as the user drives them.
Public Class PickersTests

    ''' <summary>
    ''' As in the other classes, Create runs once for each test, because xUnit constructs the class
    ''' anew for each one.
    ''' </summary>
    Public Sub New()
        TestDatabase.Create()
    End Sub

    <Fact>
    Public Sub PickClienteIgnoresADoubleClickOnAColumnHeader()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                TestDatabase.Execute("INSERT INTO CLIENTES (Codigo_Manual, Nome_Cliente, Activo) VALUES ('C1', 'Cliente Um', 1)")
                Using dialogs As New Dialogs(), form As New Brirobex.PickCliente("1")
                    form.Show()
                    Ui.Pump()
                    Dim lista = ProgramForms.Control(Of DataGridView)(form, "CLIENTESDataGridView")
                    ' Row index -1 is the column header row. The handler must not treat it as a
                    ' pick, so the form's DialogResult must stay other than OK.
                    ProgramForms.Invoke(form, "CLIENTESDataGridView_CellDoubleClick", lista, New DataGridViewCellEventArgs(1, -1))
                    Assert.NotEqual(DialogResult.OK, form.DialogResult)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub PickProdutoKeepsTheCheckedSearchModeWhenClickedAgain()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                TestDatabase.Execute("INSERT INTO PRODUTOS (Codigo, Descricao, Activo) VALUES ('VD4', 'Float 4mm', 1); " &
                                     "INSERT INTO PRODUTOS (Codigo, Descricao, Activo) VALUES ('LM4', 'Laminado 4mm', 1)")
                Using dialogs As New Dialogs(), form As New Brirobex.PickProduto()
                    form.Show()
                    Ui.Pump()
                    ' The description search is checked at start; clicking it again keeps it.
                    ProgramForms.Click(form, "DescricaoToolStripMenuItem1")
                    ' 'Lam' appears only in the description Laminado 4mm. The code LM4 does not
                    ' contain it, so a single LM4 row proves the search still runs on the
                    ' description.
                    ProgramForms.Control(Of ToolStripTextBox)(form, "txtPesqProduto").Text = "Lam"
                    Dim lista = ProgramForms.Control(Of DataGridView)(form, "PRODUTOSDataGridView")
                    Assert.Equal({"LM4"}, lista.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)))
                End Using
            End Sub)
    End Sub
End Class
