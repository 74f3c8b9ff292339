' A quote typed in Documentos as the user types it, then optimised (Optimiza_ORC, which the
' optimise item opens with the document's code behind its licence check).
Public Class TypedQuoteTests

    Public Sub New()
        TestDatabase.Create()
    End Sub

    ''' <summary>
    ''' Documentos for quotes as MonoTypingTests opens it (customer C1, glass FL4 at 20.00 per m²),
    ''' with a second glass FL6 and spacer CX12, New and the customer typed, on the lines tab.
    ''' </summary>
    Private Shared Function StartQuote() As Form
        ProgramForms.LoggedIn()
        ProgramForms.Control(Of Object)(ProgramForms.Principal(), "LblDeviceID").Text = "PC1"
        TestDatabase.Execute("INSERT INTO CLIENTES (Codigo_Manual, Nome_Cliente, Tipo_Cliente, Activo, Pais, Cod_Postal, Tb_Precos) VALUES ('C1', 'Cliente Um', 1, 1, 'Portugal', '1000-001', 1); " &
                             "INSERT INTO PRODUTOS (Codigo, Descricao, Activo, Med_X, Med_Y, Existencias, Move_Stock, Tipo_Prod_1) VALUES ('FL4', 'Float 4mm', 1, 3210, 2250, 10, 0, 1); " &
                             "INSERT INTO PRODUTOS (Codigo, Descricao, Activo, Med_X, Med_Y, Existencias, Move_Stock, Tipo_Prod_1) VALUES ('FL6', 'Float 6mm', 1, 3210, 2250, 10, 0, 1); " &
                             "INSERT INTO PRODUTOS (Codigo, Descricao, Activo, Existencias, Move_Stock) VALUES ('CX12', 'Caixa 12mm', 1, 10, 0); " &
                             "INSERT INTO MODO_CALCULO (Descricao, Unid) VALUES ('Peso', 'kg'); INSERT INTO MODO_CALCULO (Descricao, Unid) VALUES ('Unidade', 'un'); " &
                             "INSERT INTO MODO_CALCULO (Descricao, Unid) VALUES ('Área', 'm2'); " &
                             "INSERT INTO TBPRECOS_CB (Descricao) VALUES ('Geral'); INSERT INTO TBPRECOS_LN (Id_CB, CodProduto, Preco, MdCalculo) VALUES (1, 'FL4', 20, 3)")
        Return Start("12", "C1")
    End Function

    ''' <summary>Documentos opened for the document type, as the menu opens it.</summary>
    Private Shared Function Open(tipoDocumento As String) As Form
        ProgramForms.Principal().TipoDocumento = tipoDocumento
        Dim form = ProgramForms.Create("Documentos")
        form.Show()
        Ui.Pump()
        Return form
    End Function

    ''' <summary>Documentos for the document type, New and the customer's or supplier's code typed, on the lines tab.</summary>
    Private Shared Function Start(tipoDocumento As String, entidade As String) As Form
        Dim form = Open(tipoDocumento)
        ProgramForms.Invoke(form, "Novo_Documento")
        Type(form, "Cod_ClienteTextBox", entidade)
        ProgramForms.Control(Of TabControl)(form, "TabControl1").SelectedIndex = 1
        Ui.Pump()
        Return form
    End Function

    Private Shared Sub Type(form As Form, name As String, text As String)
        Dim box = ProgramForms.Control(Of Control)(form, name)
        box.Focus()
        box.Text = text
    End Sub

    ''' <summary>
    ''' A new line of the type (behind Nova_Linha's licence check): its quantity (1 unless given),
    ''' glasses and spacer, area calculation, the edges typed (mm and how many along each side), the
    ''' sizes, VAT at 23%; offset panes typed after ticking Decalado; then Save.
    ''' </summary>
    Private Shared Sub TypeLine(form As Form, tipo As String, codes As String(), largura As String, altura As String, aresta As Integer, arestas As Integer, Optional panes As String() = Nothing, Optional quantidade As String = "1")
        ProgramForms.Invoke(form, "Abre_Linha", tipo)
        Type(form, "QuantidadeTextBox", quantidade)
        For i = 0 To codes.Length - 1
            ProgramForms.Control(Of ComboBox)(form, {"Vd1", "Cx1", "Vd2"}(i)).SelectedValue = codes(i)
        Next
        ProgramForms.Control(Of ComboBox)(form, "MdCalcComboBox").SelectedValue = 3
        For Each edge In {"ArestaMMNumericUpDown", "ArestaMM_2NumericUpDown", "NArestasLargNumericUpDown", "NArestasAltNumericUpDown"}
            Type(form, edge, CStr(If(edge.StartsWith("N"), arestas, aresta)))
        Next
        Type(form, "LarguraTextBox", largura)
        Type(form, "AlturaTextBox", altura)
        Type(form, "Taxa_IvaTextBox", "23")
        If panes IsNot Nothing Then
            ProgramForms.Invoke(ProgramForms.Control(Of CheckBox)(form, "DecaladoCheckBox"), "OnClick", EventArgs.Empty)
            For i = 0 To panes.Length - 1
                Type(form, {"LargOpti_1TextBox", "AltOpti_1TextBox", "LargOpti_2TextBox", "AltOpti_2TextBox"}(i), panes(i))
            Next
        End If
        ProgramForms.Invoke(form, "Grava_Linha")
        Assert.Equal(largura, ProgramForms.Control(Of TextBox)(form, "LarguraTextBox").Text)
    End Sub

    ''' <summary>
    ''' A single glass of 1000 x 500 and a double glass of 800 x 600 typed, then an offset double
    ''' glass whose second pane is typed 690 x 390: optimising the quote makes a batch per glass
    ''' whose lines measure the sizes typed plus their edges. After each Save the line boxes
    ''' show the line just saved, also when the first line was looked at in the list before.
    ''' </summary>
    <Fact>
    Public Sub ATypedQuoteIsOptimisedWithItsTypedSizes()
        ProgramForms.RunSta(
            Sub()
                Using dialogs As New Dialogs(), form = StartQuote()
                    TypeLine(form, "VS", {"FL4"}, "1000", "500", 2, 2)
                    TypeLine(form, "VD", {"FL4", "CX12", "FL6"}, "800", "600", 3, 1)
                    Dim lines = ProgramForms.Control(Of DevComponents.AdvTree.AdvTree)(form, "AdvTree1")
                    ' The double glass, without jobs, lists its second pane under it.
                    Assert.Contains("2º", lines.Nodes(1).Nodes.Cast(Of DevComponents.AdvTree.Node)().Select(Function(n) n.Text))
                    lines.SelectedNode = lines.Nodes(0)
                    TypeLine(form, "VD", {"FL4", "CX12", "FL6"}, "700", "400", 4, 1, {"700", "400", "690", "390"})

                    Using optimiser = ProgramForms.Create("Optimiza_ORC", ProgramForms.Control(Of TextBox)(form, "CodigoTextBox2").Text)
                        optimiser.Show()
                        Ui.Pump()
                    End Using

                    Assert.Empty(dialogs.Messages)
                    Assert.Equal({"FL4 1 1004 504", "FL4 2 803 603", "FL4 3 704 404", "FL6 2 803 603", "FL6 3 694 394"}, Batches())
                    ' The single glass first, without a second glass, makes no batch without a glass.
                    Assert.Equal(0, Convert.ToInt32(TestDatabase.Scalar("SELECT COUNT(*) FROM LOTES_TEMP_CB WHERE Cod_Produto = ''")))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' With the price table's double-glass base FL4 / CX12 / FL4 at 30 per m², a double glass
    ''' FL6 / CX12 / FL4 costs the base plus FL6's extra of 5, and only its first glass has an add-on.
    ''' </summary>
    <Fact>
    Public Sub ADoubleGlassAddsOnlyTheGlassThatDiffersFromTheBase()
        ProgramForms.RunSta(
            Sub()
                Using dialogs As New Dialogs(), form = StartQuote()
                    TestDatabase.Execute("UPDATE TBPRECOS_CB SET Vd_Duplo_Base = 'FL4', Caixa_base = 'CX12', Vd_Duplo_Preco_Base = 30; UPDATE TBPRECOS_LN SET Preco_Duplo = 2; " &
                                         "INSERT INTO TBPRECOS_LN (Id_CB, CodProduto, Preco, MdCalculo, Preco_Duplo) VALUES (1, 'FL6', 25, 3, 5)")
                    TypeLine(form, "VD", {"FL6", "CX12", "FL4"}, "800", "600", 3, 1)
                    Assert.Equal({35D, 5D, 0D, 0D}, {"Preco_M2", "Valor1", "ValorCXDP", "Valor2"}.Select(Function(c) Convert.ToDecimal(TestDatabase.Scalar("SELECT " & c & " FROM DOCUMENTO_LN"))))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' A single glass FL6 of 1200 x 700 and a double glass FL4/CX12/FL6 of 450 x 300 typed with the
    ''' same edges (2 mm, one along each side): the FL6 batch double-clicked in Optimiza_ORC opens
    ''' Optimizacao, whose Start lays both panes, their typed sizes plus edges, on one sheet.
    ''' </summary>
    <Fact>
    Public Sub AQuoteBatchIsLaidOnSheets()
        ProgramForms.RunSta(
            Sub()
                Using dialogs As New Dialogs(), form = StartQuote()
                    TestDatabase.Execute("INSERT INTO FABRICANTES_MAQUINAS (Descricao) VALUES ('Bottero'); " &
                                         "INSERT INTO MAQUINAS (Codigo_Fabricante, Modelo, Max_Chapa_X, Max_Chapa_Y, N_Niveis, Corte_Maximo) VALUES (1, 'VSX', 6000, 3210, 4, 0); " &
                                         "INSERT INTO LINHA_MAQUINAS (Descricao, Fabricante, Maquina, Pasta_OPT, Predefinicao, Posicao_Chapa) VALUES ('Linha 1', 1, 1, '" & IO.Path.GetTempPath() & "', 1, 'Horizontal'); " &
                                         "UPDATE PRODUTOS SET Armazem = 'Armazém Chapa', Espessura = 6, Recorte_X1 = 0, Recorte_Y1 = 0, Recorte_X2 = 0, Recorte_Y2 = 0, Distancia_Min = 10, Tipo_Prod_3 = 0, Prioritario = 0 WHERE Codigo = 'FL6'")
                    TypeLine(form, "VS", {"FL6"}, "1200", "700", 2, 1)
                    TypeLine(form, "VD", {"FL4", "CX12", "FL6"}, "450", "300", 2, 1)

                    Using batches = ProgramForms.Create("Optimiza_ORC", ProgramForms.Control(Of TextBox)(form, "CodigoTextBox2").Text)
                        batches.Show()
                        Ui.Pump()
                        Dim lots = ProgramForms.Control(Of DataGridView)(batches, "LOTES_TEMP_CBDataGridView")
                        lots.CurrentCell = lots.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells(1).Value) = "FL6").Cells(0)
                        ProgramForms.Invoke(batches, "LOTES_TEMP_CBDataGridView_CellDoubleClick", lots, New DataGridViewCellEventArgs(0, lots.CurrentCell.RowIndex))
                        Ui.Pump()
                    End Using
                    ' It opened Optimizacao as a child of the main window, which is not shown (see MenuFormsTests): shown on its own.
                    ProgramForms.Principal().MdiChildren.Single(Function(f) f.GetType().Name = "Optimizacao").Dispose()
                    Using optimiser = ProgramForms.Create("Optimizacao", "Optimize_orc")
                        optimiser.Show()
                        Ui.Pump()
                        ProgramForms.Click(optimiser, "cbStart")
                        Ui.Pump()

                        Assert.Empty(dialogs.Messages)
                        Assert.Equal("2", ProgramForms.Control(Of Control)(optimiser, "txtVD").Text)
                        Assert.Equal("2", ProgramForms.Control(Of Control)(optimiser, "txtTotalVidros").Text)
                        Assert.Equal("1", ProgramForms.Control(Of Control)(optimiser, "txtTotalChapas").Text)
                        Dim drawing = CType(ProgramForms.Member(optimiser, "draw_Dll"), FensaRia.FensaRia)
                        Dim sheet = drawing.infoSheet(drawing.indexListaDeChapas(0))
                        ' Each pane's longer and shorter side, whichever way it was laid.
                        Dim panes = Enumerable.Range(0, sheet.getNoPieces()).Select(Function(i) {sheet.getUsed(i).getL(), sheet.getUsed(i).getW()})
                        Assert.Equal({"1202 702", "452 302"}, panes.Select(Function(p) p.Max() & " " & p.Min()).OrderBy(Function(x) x).ToArray())
                        ' The panes' share of the sheet, as a percentage, in "Superfície utilizada" and "Rendimento global".
                        Dim covered = 100 * panes.Sum(Function(p) p(0) * p(1)) / (sheet.getLength() * sheet.getWidth())
                        Assert.InRange(CDbl(ProgramForms.Control(Of Control)(optimiser, "tbUtilizedSurface").Text.Replace(" %", "")), covered - 0.01, covered + 0.01)
                        Assert.InRange(CDbl(ProgramForms.Control(Of Control)(optimiser, "txtRendGlobal").Text), covered - 0.01, covered + 0.01)
                        Assert.NotNull(ProgramForms.Control(Of PictureBox)(optimiser, "Picture1").Image)
                    End Using
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Loads the issue of a document behind the licence and hash checks (ProgramForms.IssueLoad) and
    ''' stores its code, ATCUD, date and Emitir as the issue stores them; returns the arguments it fills.
    ''' </summary>
    Private Shared Function Issue(codigo As String) As Object()
        Dim id = CLng(TestDatabase.Scalar("SELECT Codigo_Auto FROM DOCUMENTO_CB WHERE Codigo = '" & codigo & "'"))
        Dim args = ProgramForms.IssueLoad(id, False)
        Dim documento = CType(args(2), Brirobex.Model.DocumentoCbTable)
        documento.Codigo = CStr(args(20))
        documento.ATCUD = CStr(args(22))
        documento.DataEmissao = CDate(args(18))
        documento.Emitir = True
        Assert.True(CBool(documento.Save("Codigo", "ATCUD", "DataEmissao", "Emitir")))
        Return args
    End Function

    ''' <summary>
    ''' Exports an issued document in Tree_Export_Doc as Documentos' export items open it, the
    ''' supplier's document code asked in CodDataDocFor; returns the messages shown.
    ''' </summary>
    Private Shared Function Export(codigo As String, origem As Integer, destino As Integer) As List(Of String)
        ProgramForms.Principal().TpDocOrigem = origem
        ProgramForms.Principal().TpDocDestino = destino
        Dim supplierDocument = Function(f As Form)
                                   If f.GetType().Name <> "CodDataDocFor" Then Return False
                                   ProgramForms.Control(Of TextBox)(f, "TextBox1").Text = "FTF 77"
                                   ProgramForms.Click(f, "BtnOK")
                                   Return True
                               End Function
        Using replies As New Replies(Function(text) "Yes", supplierDocument), form = ProgramForms.Create("Tree_Export_Doc", "EXPORTA", codigo)
            ProgramForms.ExportFirst(form)
            Return replies.Messages
        End Using
    End Function

    ''' <summary>
    ''' A quote of two lines typed for C1, issued, is exported to an invoice draft with both lines,
    ''' whose issue gets its number and ATCUD (the header keeps the country the customer gave it,
    ''' by which the lines' tax is found); a supplier order of two lines typed for F1, issued, is
    ''' exported to a supplier invoice with both lines, which puts the sheets into stock.
    ''' Documentos opened again takes the issued order, which has no final copy, as issued without
    ''' a message, names its supplier beside the code and opens its lines; the invoice, issued here
    ''' without its final copy, still gives the message.
    ''' </summary>
    <Fact>
    Public Sub TypedDocumentsAreIssuedAndExportedWithTheirLines()
        ProgramForms.RunSta(
            Sub()
                Dim year = Date.Today.Year.ToString()
                Using dialogs As New Dialogs(), form = StartQuote()
                    TypeLine(form, "VS", {"FL6"}, "1200", "700", 0, 0, quantidade:="3")
                    TypeLine(form, "VS", {"FL4"}, "450", "300", 0, 0, quantidade:="4")
                    Assert.Empty(dialogs.Messages)
                End Using
                TestDatabase.Execute("INSERT INTO TIPOS_IVA (Codigo, Descricao, Taxa, Tipo, Activo, TaxCountryRegion, TaxTableEntry) VALUES ('NOR', 'Taxa Normal', 23, 'NOR', 1, 'PT', '1000-8999'); " &
                                     "INSERT INTO FORNECEDORES (Codigo_Manual, Nome, NIF, Pais, Cod_Postal, Activo) VALUES ('F1', 'Fornecedor Um', '503504564', 'Portugal', '4000-001', 1); UPDATE PRODUTOS SET Move_Stock = 1")
                Assert.DoesNotContain(Export(CStr(Issue("TOR " & year & "/1")(20)), 12, 1), Function(m) m.StartsWith("Erro") OrElse m.StartsWith("Sem"))
                Dim draft = CStr(TestDatabase.Scalar("SELECT Codigo FROM DOCUMENTO_CB WHERE Tipo_Doc = 1"))
                Assert.Equal(2, Convert.ToInt32(TestDatabase.Scalar("SELECT COUNT(*) FROM DOCUMENTO_LN ln JOIN DOCUMENTO_CB cb ON cb.Codigo_Auto = ln.Codigo WHERE cb.Tipo_Doc = 1")))
                Dim invoice = Issue(draft)
                Assert.Equal({"FT " & year & "/1", "0-1", "Portugal"}, {invoice(20), invoice(22), TestDatabase.Scalar("SELECT Pais FROM DOCUMENTO_CB WHERE Tipo_Doc = 1")})

                Using dialogs As New Dialogs(), form = Start("23", "F1")
                    TypeLine(form, "VS", {"FL4"}, "3210", "2250", 0, 0, quantidade:="2")
                    TypeLine(form, "VS", {"FL6"}, "3210", "2250", 0, 0, quantidade:="3")
                    Assert.Empty(dialogs.Messages)
                End Using
                Assert.Equal("ENC " & year & "/1", Issue("TENC " & year & "/1")(20))
                Assert.DoesNotContain(Export("ENC " & year & "/1", 23, 14), Function(m) m.StartsWith("Erro") OrElse m.StartsWith("Sem"))
                Assert.Equal(2, Convert.ToInt32(TestDatabase.Scalar("SELECT COUNT(*) FROM DOCUMENTO_LN ln JOIN DOCUMENTO_CB cb ON cb.Codigo_Auto = ln.Codigo WHERE cb.Tipo_Doc = 14 AND cb.CodDocFor = 'FTF 77'")))
                Assert.Equal({12D, 13D}, {"FL4", "FL6"}.Select(Function(p) Convert.ToDecimal(TestDatabase.Scalar("SELECT Existencias FROM PRODUTOS WHERE Codigo = '" & p & "'"))))
                Using dialogs As New Dialogs(), form = Open("23")
                    Assert.True(CBool(ProgramForms.Invoke(form, "isDocumentIssued", CLng(ProgramForms.Control(Of TextBox)(form, "Codigo_AutoTextBox").Text))))
                    Assert.Equal("Fornecedor Um", ProgramForms.Control(Of TextBox)(form, "txtNomeCliente").Text)
                    ProgramForms.Control(Of TabControl)(form, "TabControl1").SelectedIndex = 1
                    Assert.Equal(1, ProgramForms.Control(Of TabControl)(form, "TabControl1").SelectedIndex)
                    Assert.Empty(dialogs.Messages)
                End Using
                Using dialogs As New Dialogs(), form = Open("1")
                    Assert.Contains("Erro ao ler documento final!", dialogs.Messages)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Two lines typed, the second deleted as the delete button does once confirmed (Apaga_Linha_OP,
    ''' behind its licence check): the delete reports success, so the lines and totals are reloaded.
    ''' </summary>
    <Fact>
    Public Sub ADeletedQuoteLineIsReportedDone()
        ProgramForms.RunSta(
            Sub()
                Using dialogs As New Dialogs(), form = StartQuote()
                    TypeLine(form, "VS", {"FL4"}, "1000", "500", 0, 0)
                    TypeLine(form, "VS", {"FL4"}, "800", "600", 0, 0)
                    Dim linha = ProgramForms.Control(Of TextBox)(form, "Codigo_AutoTextBox2").Text
                    Assert.True(CBool(ProgramForms.Invoke(form, "Apaga_Linha_OP", linha)))
                    Assert.Contains("Linha apagada com sucesso!", dialogs.Messages)
                    Assert.Equal(1, Convert.ToInt32(TestDatabase.Scalar("SELECT COUNT(*) FROM DOCUMENTO_LN")))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' A single glass of 1000 x 500 priced by length (2 × 1000 + 2 × 500 mm = 3 m) at 20.00 per
    ''' metre, with surcharges on, under the category's larger-side limit: 60.00 a piece and in total.
    ''' </summary>
    <Fact>
    Public Sub AGlassPricedByLengthIsPricedByTheMetre()
        ProgramForms.RunSta(
            Sub()
                Using dialogs As New Dialogs(), form = StartQuote()
                    TypeLine(form, "VS", {"FL4"}, "1000", "500", 0, 0)
                    TestDatabase.Execute("UPDATE PRODUTOS SET ModoCalculo = 4, Categoria = 'Vidro Float' WHERE Codigo = 'FL4'; " &
                                         "INSERT INTO AGDIMENSIONAIS (Categ_Prod, TpLadoSup, VLadoSup) VALUES ('Vidro Float', 1, 2000)")
                    ProgramForms.Control(Of CheckBox)(form, "ChMdCalcCheckBox").Checked = True
                    ProgramForms.Control(Of CheckBox)(form, "AgravamentosCheckBox").Checked = True
                    Type(form, "Preco_M2TextBox", "20")
                    ProgramForms.Invoke(form, "CalcularPreco")
                    Assert.Equal({"60", "60"}, {"Preco_UnitTextBox", "Preco_TotalTextBox"}.Select(Function(n) ProgramForms.Control(Of TextBox)(form, n).Text))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Three of the glass above priced by length without surcharges: 60.00 a piece and 180.00 in total.
    ''' </summary>
    <Fact>
    Public Sub ThreeGlassesPricedByLengthArePricedByTheirMetres()
        ProgramForms.RunSta(
            Sub()
                Using dialogs As New Dialogs(), form = StartQuote()
                    TypeLine(form, "VS", {"FL4"}, "1000", "500", 0, 0, quantidade:="3")
                    TestDatabase.Execute("UPDATE PRODUTOS SET ModoCalculo = 4 WHERE Codigo = 'FL4'")
                    ProgramForms.Control(Of CheckBox)(form, "ChMdCalcCheckBox").Checked = True
                    ProgramForms.Control(Of CheckBox)(form, "AgravamentosCheckBox").Checked = False
                    Type(form, "Preco_M2TextBox", "20")
                    ProgramForms.Invoke(form, "CalcularPreco")
                    Assert.Equal({"60", "180"}, {"Preco_UnitTextBox", "Preco_TotalTextBox"}.Select(Function(n) ProgramForms.Control(Of TextBox)(form, n).Text))
                End Using
            End Sub)
    End Sub

    ''' <summary>Each batch line as glass, line, width and height, for the glasses of the quote.</summary>
    Private Shared Function Batches() As String()
        Dim lines As New List(Of String)
        Using conn As New Data.SqlClient.SqlConnection(TestDatabase.ConnectionString),
              cmd As New Data.SqlClient.SqlCommand("SELECT cb.Cod_Produto, ln.Cod_Linha, ln.Med_X, ln.Med_Y FROM LOTES_TEMP_LN ln JOIN LOTES_TEMP_CB cb ON cb.Cod_Lote = ln.Cod_Lote " &
                                                   "WHERE cb.Cod_Produto IN ('FL4', 'FL6') ORDER BY cb.Cod_Produto, ln.Cod_Linha", conn)
            conn.Open()
            Using reader = cmd.ExecuteReader()
                While reader.Read()
                    lines.Add(reader(0) & " " & reader(1) & " " & CInt(reader(2)) & " " & CInt(reader(3)))
                End While
            End Using
        End Using
        Return lines.ToArray()
    End Function

End Class
