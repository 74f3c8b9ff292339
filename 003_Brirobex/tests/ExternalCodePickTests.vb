' A quote in Documentos gets a line from a customer's external code picked in the codes dialog
' (Documentos' "Código Externo", behind its licence check: DocumentosController.AdicionarCodigoExternoCliente).
Public Class ExternalCodePickTests

    Public Sub New()
        TestDatabase.Create()
    End Sub

    ''' <summary>
    ''' Focuses the control and sets its Text, then pumps the message loop so the handlers raised by
    ''' the change run before the next step reads the form.
    ''' </summary>
    Private Shared Sub Type(form As Form, name As String, text As String)
        Dim box = ProgramForms.Control(Of Control)(form, name)
        box.Focus()
        box.Text = text
        Ui.Pump()
    End Sub

    ''' <summary>
    ''' FindStringExact gives -1 when no item has exactly that text, and SelectedIndex -1 clears the
    ''' selection, so a missing item leaves the combo box empty instead of throwing; the pump lets
    ''' the selection handlers run before the next step.
    ''' </summary>
    Private Shared Sub Pick(form As Form, name As String, text As String)
        Dim box = ProgramForms.Control(Of ComboBox)(form, name)
        box.Focus()
        box.SelectedIndex = box.FindStringExact(text)
        Ui.Pump()
    End Sub

    ''' <summary>
    ''' Customer 1 typed in Clientes (VAT Normal at 23%, no exemption, price table Geral) and its code J1
    ''' (FL4, 1000 x 800, 12,5 per m²) with the works BIS and FURO typed in its codes dialog. (Numeric
    ''' customer code: the model looks up the customer's article prices, PRODUTOS_CLIENTES.CodCliente
    ''' int, by it.) The notes, if given, are typed in J1's notes.
    ''' </summary>
    Private Shared Sub CustomerWithCodeJ1(Optional notas As String = "")
        ' The log-in comes first, then the main form from ProgramForms.Principal() gets its
        ' document type and device label, before any form of the setup opens.
        ProgramForms.LoggedIn()
        ProgramForms.Principal().TipoDocumento = "12"
        ' Control(Of Object) returns Object, so Text here is a late-bound property access.
        ProgramForms.Control(Of Object)(ProgramForms.Principal(), "LblDeviceID").Text = "PC1"
        ' Setup rows as their forms store them: the VAT rate, price table, calculation modes,
        ' article and works.
        TestDatabase.Execute("INSERT INTO TIPOS_IVA (Codigo, Descricao, Taxa, Activo) VALUES ('NOR', 'Normal', 23, 1); " &
                             "INSERT INTO TBPRECOS_CB (Descricao) VALUES ('Geral'); " &
                             "INSERT INTO MODO_CALCULO (Descricao, Unid) VALUES ('Peso', 'kg'), ('Unidade', 'un'), ('Área', 'm2'); " &
                             "INSERT INTO PRODUTOS (Codigo, Descricao, Activo, Med_X, Med_Y, Existencias, Move_Stock, Tipo_Prod_1, Tipo_Prod_2, TpTemperado, Categoria, Peso, Espessura, Espessura2, Espessura3) VALUES ('FL4', 'Float 4mm', 1, 3210, 2250, 10, 0, 1, 0, 0, 'Float', 10, 4, 0, 0); " &
                             "INSERT INTO TBPRECOS_LN (Id_CB, CodProduto, Preco, Preco_Duplo, Preco_Triplo, DESCONTO, MdCalculo) VALUES (1, 'FL4', 20, 0, 0, 0, 3); " &
                             "INSERT INTO NEW_TRANSFORM_CB (Codigo, Descricao, MdCalculo, ID_TB_Precos) VALUES ('BIS', 'Bisel', 2, 1), ('FURO', 'Furo', 2, 1)")
        ' The Dialogs scope spans both the customer form and the codes form, so the Assert.Empty
        ' at its end covers every message either one shows.
        Using dialogs As New Dialogs(replies:={"OK"}), clientes As New Brirobex.Clientes()
            clientes.Show()
            Ui.Pump()
            ' The new customer's manual code is 1, the same value that is passed to the codes form
            ' and typed in Documentos' Cod_ClienteTextBox later.
            ProgramForms.Click(clientes, "BindingNavigatorAddNewItem")
            Type(clientes, "Codigo_ManualTextBox", "1")
            Type(clientes, "Nome_ClienteTextBox", "Vidraria Um")
            Dim tabs = ProgramForms.Control(Of TabControl)(clientes, "TabControl1")
            ' The VAT and price-table combo boxes sit on the third tab; they are picked only after
            ' that tab is shown and pumped, since data-bound lists on a tab page not yet shown can
            ' still be empty.
            tabs.SelectedTab = ProgramForms.Control(Of TabPage)(clientes, "TabPage3")
            Ui.Pump()
            Pick(clientes, "Tipo_IVAComboBox", "Normal")
            Pick(clientes, "Tb_PrecosComboBox", "Geral")
            ' Going back to the first tab before the save runs the save with the page the form
            ' opens on in front.
            tabs.SelectedIndex = 0
            Ui.Pump()
            ProgramForms.Click(clientes, "CLIENTESBindingNavigatorSaveItem")
            Ui.Pump()
            ' The "1" given to the codes form is the customer just saved, so J1 is stored for that
            ' customer.
            Using codes = ProgramForms.Create("Codigos_Externos_Cliente", "Edit", "1")
                codes.Show()
                Ui.Pump()
                ProgramForms.Click(codes, "BindingNavigatorAddNewItem")
                Type(codes, "Cod_ExternoTextBox", "J1")
                Type(codes, "QuantTextBox", "1")
                Type(codes, "Med_XTextBox", "1000")
                Type(codes, "Med_YTextBox", "800")
                Pick(codes, "TipoComboBox", "VS")
                Pick(codes, "Cod_ProdComboBox", "FL4")
                ' The price uses a decimal comma, the same format the asserted results such as
                ' "10,000" are read back in.
                Type(codes, "TxtPrecoManual", "12,5")
                Pick(codes, "MdCalcComboBox", "Área")
                ' With the default empty notes this still types into the box, so every call goes
                ' through the same steps.
                Type(codes, "TextBoxX1", notas)
                ' For each work, the add button has to come before the pick, and the composite
                ' save comes after its quantity; each pass stores one work row under J1, two in
                ' all.
                For Each work In {"BIS", "FURO"}
                    ProgramForms.Click(codes, "btnAdicionarComposto")
                    Pick(codes, "Cod_WorkComboBox", work)
                    Type(codes, "QuantTextBox1", "2")
                    ProgramForms.Click(codes, "btnGravarComposto")
                Next
                ' The code header is saved only after both works are stored, with the works still
                ' attached.
                ProgramForms.Click(codes, "CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigatorSaveItem")
                Ui.Pump()
            End Using
            Assert.Empty(dialogs.Messages)
        End Using
    End Sub

    ''' <summary>
    ''' Customer 1 and its code J1 (CustomerWithCodeJ1); a new quote for it, whose "Código Externo" picks
    ''' J1 (double-click in the dialog): the quote gets J1's line, its works and the cut.
    ''' </summary>
    <Fact>
    Public Sub AQuoteGetsALinePickedFromTheCustomersExternalCodes()
        ' RunSta runs the body on a single-threaded apartment thread, which Windows Forms needs.
        ProgramForms.RunSta(
            Sub()
                CustomerWithCodeJ1()

                ' Collects the code that the dialog's first row shows, so the test proves the row
                ' it double-clicked held J1.
                Dim picked As New List(Of String)
                Using dialogs As New Dialogs(other:=Function(f)
                                                        ' The callback returns False for any form but the
                                                        ' codes dialog; for that one it does what the user
                                                        ' would do and returns True.
                                                        If f.GetType().Name <> "Codigos_Externos_Cliente" Then Return False
                                                        Dim grid = ProgramForms.Control(Of DataGridView)(f, "dgvCodigos")
                                                        grid.Focus()
                                                        grid.CurrentCell = grid.Rows(0).Cells("CodExternoDataGridViewTextBoxColumn")
                                                        picked.Add(CStr(grid.CurrentCell.Value))
                                                        ' Cell (column 0, row 0) matches the current cell
                                                        ' set above, so the handler sees the same row that
                                                        ' was recorded in picked.
                                                        ProgramForms.Invoke(f, "dgvCodigos_CellDoubleClick", grid, New DataGridViewCellEventArgs(0, 0))
                                                        Return True
                                                    End Function),
                      form = ProgramForms.Create("Documentos")
                    form.Show()
                    Ui.Pump()
                    ' The document is created first and the customer code is typed into it
                    ' afterwards, so the header row the controller reads already has its customer.
                    ProgramForms.Invoke(form, "Novo_Documento")
                    Type(form, "Cod_ClienteTextBox", "1")
                    ProgramForms.Control(Of TabControl)(form, "TabControl1").SelectedIndex = 1
                    Ui.Pump()

                    ' What btnCodExterno does behind its licence check.
                    Dim header = ProgramForms.Control(Of BindingSource)(form, "DOCUMENTO_CBBindingSource")
                    Dim controller As New Brirobex.DocumentosController(TestDatabase.ConnectionString, "admin")
                    ' The document is identified by Codigo_Auto of the header's current row; False
                    ' is the plain (not grouped) pick, while the grouped tests pass True.
                    Dim added = controller.AdicionarCodigoExternoCliente(CLng(CType(header.Current, DataRowView)("Codigo_Auto")), False, Nothing, True)
                    ' The dialog messages are joined into the failure text, so a refused add shows
                    ' why.
                    Assert.True(added, String.Join(" | ", dialogs.Messages))
                    ' The controller writes to the database directly; Actualiza_Linhas reloads the
                    ' form's lines, so the tree count checked below comes from the stored rows.
                    ProgramForms.Invoke(form, "Actualiza_Linhas")

                    Assert.Equal({"J1"}, picked)
                    Assert.Empty(dialogs.Messages)
                    ' Price worked out: 1000 x 800 is 0,8 m² when the sizes are read as
                    ' millimetres, and 0,8 x 12,5 (J1's manual price, Área mode) gives the 10,000
                    ' expected; the description joins the article's text with both works.
                    Assert.Equal({"J1", "FL4", "1000", "800", "Float 4mm + BIS + FURO", "10,000"},
                                 Row("SELECT CodigoExternoClienteCbCode, Cod_Prod, Largura, Altura, Descricao, Preco_Total FROM DOCUMENTO_LN"))
                    ' CORTE was never typed; it comes with the line, next to the two works from
                    ' J1, and Works() returns them sorted.
                    Assert.Equal({"BIS", "CORTE", "FURO"}, Works())
                    Assert.Equal(1, ProgramForms.Control(Of DevComponents.AdvTree.AdvTree)(form, "AdvTree1").Nodes.Count)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Customer 1 and its code J1 (CustomerWithCodeJ1) with the notes "Canto d'Ávila"; a new quote
    ''' for it gets J1's line, which is then duplicated: the quote has two lines with those notes, the
    ''' second with its own barcode.
    ''' </summary>
    <Fact>
    Public Sub AQuoteLineFromACodeWithNotesIsDuplicated()
        ProgramForms.RunSta(
            Sub()
                ' The apostrophe in the notes is why the count query below doubles it inside its
                ' SQL literal.
                CustomerWithCodeJ1("Canto d'Ávila")
                Using dialogs As New Dialogs(other:=Function(f)
                                                        If f.GetType().Name <> "Codigos_Externos_Cliente" Then Return False
                                                        ' No current cell is set here; the handler alone
                                                        ' gets row 0, which is J1.
                                                        ProgramForms.Invoke(f, "dgvCodigos_CellDoubleClick", ProgramForms.Control(Of DataGridView)(f, "dgvCodigos"), New DataGridViewCellEventArgs(0, 0))
                                                        Return True
                                                    End Function),
                      form = ProgramForms.Create("Documentos")
                    form.Show()
                    Ui.Pump()
                    ProgramForms.Invoke(form, "Novo_Documento")
                    Type(form, "Cod_ClienteTextBox", "1")
                    ProgramForms.Control(Of TabControl)(form, "TabControl1").SelectedIndex = 1
                    Ui.Pump()
                    Dim header = ProgramForms.Control(Of BindingSource)(form, "DOCUMENTO_CBBindingSource")
                    Dim controller As New Brirobex.DocumentosController(TestDatabase.ConnectionString, "admin")
                    Assert.True(controller.AdicionarCodigoExternoCliente(CLng(CType(header.Current, DataRowView)("Codigo_Auto")), False, Nothing, True), String.Join(" | ", dialogs.Messages))
                    ProgramForms.Invoke(form, "Actualiza_Linhas")
                    Dim lines = ProgramForms.Control(Of DevComponents.AdvTree.AdvTree)(form, "AdvTree1")
                    ' The tree's only line is selected and pumped before the duplicate call, so
                    ' that call runs with a line selected.
                    lines.SelectedNode = lines.Nodes(0)
                    Ui.Pump()

                    ProgramForms.Invoke(form, "Duplicar_Linha_Documento", "")
                    Assert.Empty(dialogs.Messages)
                    Assert.Equal(2, Convert.ToInt32(TestDatabase.Scalar("SELECT COUNT(*) FROM DOCUMENTO_LN WHERE Notas = 'Canto d''Ávila'")))
                    ' The duplicate is the row with Codigo_Auto 2, and its barcode carries that
                    ' number.
                    Assert.Equal("*L-2*", TestDatabase.Scalar("SELECT CBarras FROM DOCUMENTO_LN WHERE Codigo_Auto = 2"))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Customer 1 and its code J1 (CustomerWithCodeJ1) in two groups, KIT1 (J1 twice) and KIT2 (J1
    ''' once); a new quote for it, whose grouped code picks KIT2 taken 3 times: the quote gets J1's line
    ''' for 3 pieces, the 3 to be produced.
    ''' </summary>
    <Fact>
    Public Sub AQuoteGetsAGroupedCodeTakenThreeTimes()
        ProgramForms.RunSta(
            Sub()
                CustomerWithCodeJ1()
                ' KIT1 and KIT2 take header IDs 1 and 2 in insert order; the body rows point at
                ' them by HeaderID, and ExternalCodeID 1 is J1, the only code row stored so far.
                TestDatabase.Execute("INSERT INTO GroupedExternalCodeHeader (Code, ClientID, ClientCode, Description, IsActive, CreatedAt, CreatedBy) VALUES ('KIT1', 1, '1', 'Kit um', 1, '2025-03-01', 'admin'), ('KIT2', 1, '1', 'Kit dois', 1, '2025-03-01', 'admin'); " &
                                     "INSERT INTO GroupedExternalCodeBody (HeaderID, HeaderCode, ExternalCodeID, ExternalCodeCode, Quantity) VALUES (1, 'KIT1', 1, 'J1', 2), (2, 'KIT2', 1, 'J1', 1)")
                Using dialogs As New Dialogs(other:=Function(f)
                                                        If f.GetType().Name <> "FrmGroupedExternalCodes" Then Return False
                                                        Dim grid = ProgramForms.Control(Of DataGridView)(f, "DgvMain")
                                                        grid.Focus()
                                                        ' Row 1 is KIT2, the second header; its quantity
                                                        ' cell is set to 3 before the double-click takes the
                                                        ' group.
                                                        grid.CurrentCell = grid.Rows(1).Cells("DgcQuantity")
                                                        grid.CurrentCell.Value = 3
                                                        ProgramForms.Invoke(f, "DgvMain_CellDoubleClick", grid, New DataGridViewCellEventArgs(0, 1))
                                                        Return True
                                                    End Function),
                      form = ProgramForms.Create("Documentos")
                    form.Show()
                    Ui.Pump()
                    ProgramForms.Invoke(form, "Novo_Documento")
                    Type(form, "Cod_ClienteTextBox", "1")
                    ProgramForms.Control(Of TabControl)(form, "TabControl1").SelectedIndex = 1
                    Ui.Pump()

                    ' What btnGroupedExternalCode does behind its licence check.
                    Dim header = ProgramForms.Control(Of BindingSource)(form, "DOCUMENTO_CBBindingSource")
                    Dim controller As New Brirobex.DocumentosController(TestDatabase.ConnectionString, "admin")
                    Dim added = controller.AdicionarCodigoExternoCliente(CLng(CType(header.Current, DataRowView)("Codigo_Auto")), True, Nothing, True)
                    Assert.True(added, String.Join(" | ", dialogs.Messages))
                    ' KIT2 holds J1 once, so taking it 3 times gives 1 x 3 = 3 pieces, both as
                    ' quantity and as quantity to produce; KIT1 would have given 2 x 3 = 6.
                    Assert.Equal({"J1", "KIT2", "3,000", "3"}, Row("SELECT CodigoExternoClienteCbCode, GroupedExternalCodeHeaderCode, Quantidade, QuantProduzir FROM DOCUMENTO_LN"))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Customer 1 with the codes J1 (CustomerWithCodeJ1) and J2 (a copy of J1, 600 x 400) in the group
    ''' KIT (J1 and J2 once each); a new quote for it gets KIT, and J2's line is then deleted. Changing
    ''' KIT's quantity to 2 is refused (J2 has no line) and leaves J1's line as it was.
    ''' </summary>
    <Fact>
    Public Sub AGroupQuantityChangeWithALineMissingIsRefused()
        ProgramForms.RunSta(
            Sub()
                CustomerWithCodeJ1()
                ' J2 copies every field of J1 but its code and sizes, 600 x 400, and becomes code
                ' row 2, the ExternalCodeID the KIT body uses.
                TestDatabase.Execute("INSERT INTO CODIGOS_EXTERNOS_CLIENTE_CB (Cod_Cliente, Tipo, Cod_Externo, Quant, Cod_Prod, Med_X, Med_Y, VMed_X, VMed_Y, Preco_Manual, MdCalc, Desconto_1, Desconto_2, Desconto_3, Agravamentos, Notas) " &
                                     "SELECT Cod_Cliente, Tipo, 'J2', Quant, Cod_Prod, 600, 400, VMed_X, VMed_Y, Preco_Manual, MdCalc, Desconto_1, Desconto_2, Desconto_3, Agravamentos, Notas FROM CODIGOS_EXTERNOS_CLIENTE_CB WHERE Cod_Externo = 'J1'; " &
                                     "INSERT INTO GroupedExternalCodeHeader (Code, ClientID, ClientCode, Description, IsActive, CreatedAt, CreatedBy) VALUES ('KIT', 1, '1', 'Kit', 1, '2025-03-01', 'admin'); " &
                                     "INSERT INTO GroupedExternalCodeBody (HeaderID, HeaderCode, ExternalCodeID, ExternalCodeCode, Quantity) VALUES (1, 'KIT', 1, 'J1', 1), (1, 'KIT', 2, 'J2', 1)")
                Using dialogs As New Dialogs(other:=Function(f)
                                                        If f.GetType().Name <> "FrmGroupedExternalCodes" Then Return False
                                                        Dim grid = ProgramForms.Control(Of DataGridView)(f, "DgvMain")
                                                        grid.Focus()
                                                        grid.CurrentCell = grid.Rows(0).Cells("DgcQuantity")
                                                        ' KIT is row 0, taken with the quantity the grid
                                                        ' shows, so the first add gives one J1 line and one
                                                        ' J2 line.
                                                        ProgramForms.Invoke(f, "DgvMain_CellDoubleClick", grid, New DataGridViewCellEventArgs(0, 0))
                                                        Return True
                                                    End Function),
                      form = ProgramForms.Create("Documentos")
                    form.Show()
                    Ui.Pump()
                    ProgramForms.Invoke(form, "Novo_Documento")
                    Type(form, "Cod_ClienteTextBox", "1")
                    ProgramForms.Control(Of TabControl)(form, "TabControl1").SelectedIndex = 1
                    Ui.Pump()
                    Dim header = ProgramForms.Control(Of BindingSource)(form, "DOCUMENTO_CBBindingSource")
                    Dim documentId = CLng(CType(header.Current, DataRowView)("Codigo_Auto"))
                    Dim controller As New Brirobex.DocumentosController(TestDatabase.ConnectionString, "admin")
                    Assert.True(controller.AdicionarCodigoExternoCliente(documentId, True, Nothing, True), String.Join(" | ", dialogs.Messages))
                    ' Removing J2's line straight from the table leaves KIT with one of its two
                    ' lines missing.
                    TestDatabase.Execute("DELETE FROM DOCUMENTO_LN WHERE CodigoExternoClienteCbCode = 'J2'")

                    controller = New Brirobex.DocumentosController(TestDatabase.ConnectionString, "admin")
                    ' The dictionary asks for quantity 2 for key 1, KIT's header ID; the fourth
                    ' argument is left to its default this time.
                    Assert.False(controller.AdicionarCodigoExternoCliente(documentId, True, New Dictionary(Of Integer, Decimal) From {{1, 2D}}))
                    Assert.Contains("Erro ao obter linha de documento com código externo agrupado!", dialogs.Messages)
                    ' J1's line keeps its 1000 width and 1,000 quantity, so the refused change
                    ' altered no line.
                    Assert.Equal({"J1", "1000", "1,000"}, Row("SELECT CodigoExternoClienteCbCode, Largura, Quantidade FROM DOCUMENTO_LN"))
                End Using
            End Sub)
    End Sub

    ''' <summary>The works of the quote's lines.</summary>
    Private Shared Function Works() As String()
        ' Reads the works of every line in DOCUMENTO_WORK_LN, ordered by Codwork, so the result
        ' can be compared with a fixed array.
        Dim rows As New List(Of String)
        Using conn As New SqlConnection(TestDatabase.ConnectionString), cmd As New SqlCommand("SELECT Codwork FROM DOCUMENTO_WORK_LN ORDER BY Codwork", conn)
            conn.Open()
            Using reader = cmd.ExecuteReader()
                While reader.Read()
                    rows.Add(CStr(reader(0)))
                End While
            End Using
        End Using
        Return rows.ToArray()
    End Function

    ''' <summary>The values of the first row the query gives, as text.</summary>
    Private Shared Function Row(sql As String) As String()
        ' Only the first row is read; with no row the function returns an empty array, which makes
        ' the caller's Assert.Equal fail instead of throwing.
        Using conn As New SqlConnection(TestDatabase.ConnectionString), cmd As New SqlCommand(sql, conn)
            conn.Open()
            Using reader = cmd.ExecuteReader()
                If Not reader.Read() Then Return {}
                ' Convert.ToString turns DBNull into an empty string and formats numbers in the
                ' current culture, which is why the expected values use decimal commas.
                Return Enumerable.Range(0, reader.FieldCount).Select(Function(i) Convert.ToString(reader(i))).ToArray()
            End Using
        End Using
    End Function

End Class
