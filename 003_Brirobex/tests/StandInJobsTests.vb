' Jobs that stopped in the SQL Server stand-in where SQL Server lets the program's SQL through: a
' supplier order accepted into a supplier invoice (its stock helper writes PRODUTOS on a connection
' of its own while the export's transaction is open) and the customers' debt control (blank text
' read as an integer).
Public Class StandInJobsTests

    ''' <summary>
    ''' A new database for each test, because xUnit builds a new instance per test.
    ''' </summary>
    Public Sub New()
        TestDatabase.Create()
    End Sub

    ''' <summary>The rows of one data source in the FastReport stand-in's preview window.</summary>
    Private Shared Function PreviewRows(preview As Form, source As String) As List(Of DataRow)
        ' Each Single call throws unless the preview has exactly one TabControl, exactly one tab
        ' titled with the source and exactly one grid on that tab.
        Dim tabs = preview.Controls.OfType(Of TabControl)().Single()
        Dim grid = tabs.TabPages.Cast(Of TabPage)().Single(Function(t) t.Text = source).Controls.OfType(Of DataGridView)().Single()
        Return CType(grid.DataSource, DataTable).Rows.Cast(Of DataRow)().ToList()
    End Function

    ''' <summary>
    ''' Accepts an issued supplier order of two lines (2 sheets of FL4 and 3 of FL6, the second
    ''' line of the product type given) into a supplier invoice in Tree_Export_Doc, with the
    ''' supplier's document code and date asked in CodDataDocFor, after the earlier steps given;
    ''' returns the messages shown.
    ''' </summary>
    Private Shared Function AcceptSupplierOrder(secondType As String, ParamArray before() As String) As List(Of String)
        ProgramForms.LoggedIn()
        ' Supplier F1, which the order's Cod_Cliente refers to.
        TestDatabase.Execute("INSERT INTO FORNECEDORES (Codigo_Manual, Nome, NIF, Pais, Activo) VALUES ('F1', 'Fornecedor Um', '503504564', 'Portugal', 1)")
        ' Two sheet glasses that move stock, with 5 sheets ordered each.
        TestDatabase.Execute("INSERT INTO PRODUTOS (Codigo, Descricao, Activo, Med_X, Med_Y, Existencias, Existen_Encom, Move_Stock) VALUES " &
                             "('FL4', 'Float 4mm', 1, 3210, 2250, 10, 5, 1), ('FL6', 'Float 6mm', 1, 3210, 2250, 0, 5, 1)")
        ' An issued supplier order (type 23) dated today, declaring two lines. Its lines refer to
        ' it through Codigo 1, the Codigo_Auto of the first header in a new database; the join on
        ' Codigo_Auto in the first test relies on this.
        TestDatabase.Execute("INSERT INTO DOCUMENTO_CB (Codigo, Tipo_Doc, Cod_Cliente, Nome_Cliente, DataEmissao, Pais, Emitir, BLOQUEIA_EXPORTACOES, InvoiceStatus, N_Linhas, Moeda, Cambio) " &
                             "VALUES ('ENC 2026/1', 23, 'F1', 'Fornecedor Um', '" & Date.Today.ToString("yyyy-MM-dd") & "', 'Portugal', 1, 0, 'N', 2, 'EUR', 1)")
        ' Both lines are 3210 x 2250 sheets, 2 of FL4 and 3 of FL6. Only the second line's TpProd
        ' varies between tests.
        TestDatabase.Execute("INSERT INTO DOCUMENTO_LN (Codigo, Linha, Cod_Prod, Descricao, TpProd, Quantidade, Largura, Altura, Preco_Unit, Preco_Total, Taxa_Iva, BLOQUEIA_EXPORTACOES, Tipo_Doc) VALUES " &
                             "(1, 1, 'FL4', 'Float 4mm', 'VS', 2, 3210, 2250, 10, 20, 23, 0, 23), (1, 2, 'FL6', 'Float 6mm', '" & secondType & "', 3, 3210, 2250, 10, 30, 23, 0, 23)")
        ' The extra statements run once the order exists and before the export, so they can point
        ' at it as SId 1.
        For Each earlier In before
            TestDatabase.Execute(earlier)
        Next
        ' Source type 23 and destination type 14 are set on the main form before Tree_Export_Doc
        ' is created.
        ProgramForms.Principal().TpDocOrigem = 23
        ProgramForms.Principal().TpDocDestino = 14
        ' Fills the supplier's document code with FTF 77 and confirms. It returns False for any
        ' other form so that other windows are handled as usual.
        Dim supplierDocument = Function(f As Form)
                                   If f.GetType().Name <> "CodDataDocFor" Then Return False
                                   ProgramForms.Control(Of TextBox)(f, "TextBox1").Text = "FTF 77"
                                   ProgramForms.Click(f, "BtnOK")
                                   Return True
                               End Function
        ' Every message is answered "Yes". The form is created with the "EXPORTA" mode and the
        ' order code.
        Using replies As New Replies(Function(text) "Yes", supplierDocument), form = ProgramForms.Create("Tree_Export_Doc", "EXPORTA", "ENC 2026/1")
            ProgramForms.ExportFirst(form)
            ' Returning inside Using still disposes the replies after the messages are read.
            Return replies.Messages
        End Using
    End Function

    Private Shared Function Stock(column As String) As Decimal()
        ' The codes are in a fixed order, FL4 then FL6, so the result can be compared with an
        ' array position by position.
        Return {"FL4", "FL6"}.Select(Function(p) Convert.ToDecimal(TestDatabase.Scalar("SELECT " & column & " FROM PRODUTOS WHERE Codigo = '" & p & "'"))).ToArray()
    End Function

    <Fact>
    Public Sub ASupplierOrderIsAcceptedIntoASupplierInvoiceWithItsStock()
        ProgramForms.RunSta(
            Sub()
                Dim started = Date.Now
                Dim messages = AcceptSupplierOrder("VS")

                ' The time limit catches an export that waits instead of finishing.
                Assert.True(Date.Now - started < TimeSpan.FromSeconds(8), "the export took " & (Date.Now - started).ToString())
                Assert.DoesNotContain(messages, Function(m) m.StartsWith("Erro"))
                ' Both order lines must reach the new type 14 invoice that carries the supplier's
                ' code FTF 77.
                Assert.Equal(2, Convert.ToInt32(TestDatabase.Scalar("SELECT COUNT(*) FROM DOCUMENTO_LN ln JOIN DOCUMENTO_CB cb ON cb.Codigo_Auto = ln.Codigo WHERE cb.Tipo_Doc = 14 AND cb.CodDocFor = 'FTF 77'")))
                ' Stock in hand: FL4 10 + 2 = 12 and FL6 0 + 3 = 3. Ordered stock: 5 - 2 = 3 and 5
                ' - 3 = 2.
                Assert.Equal({12D, 3D}, Stock("Existencias"))
                Assert.Equal({3D, 2D}, Stock("Existen_Encom"))
            End Sub)
    End Sub

    ' One of the 2 sheets of FL4 was accepted before into supplier invoice FTF 2026/9.
    <Fact>
    Public Sub ASupplierOrderAcceptedInPartMovesOnlyTheStockLeft()
        ProgramForms.RunSta(
            Sub()
                Dim messages = AcceptSupplierOrder("VS",
                    "INSERT INTO DOCUMENTO_CB (Codigo, Tipo_Doc, Cod_Cliente, Nome_Cliente, Emitir, InvoiceStatus) VALUES ('FTF 2026/9', 14, 'F1', 'Fornecedor Um', 1, 'N')",
                    "INSERT INTO DOCUMENTO_LN (Codigo, Linha, Cod_Prod, Descricao, TpProd, Quantidade, Largura, Altura, Tipo_Doc) VALUES (2, 1, 'FL4', 'Float 4mm', 'VS', 1, 3210, 2250, 14)",
                    "INSERT INTO DocumentExport (ParentId, STypeId, DTypeId, SId, DId, SIssued, SStatus, DStatus, SLineId, DLineId, IsActive, IsDeleted) VALUES " &
                    "(NULL, 23, 14, 1, 2, 1, 'N', 'N', NULL, NULL, 1, 0), (1, 23, 14, 1, 2, 1, 'N', 'N', 1, 3, 1, 0)")

                Assert.DoesNotContain(messages, Function(m) m.StartsWith("Erro"))
                ' Only the one FL4 sheet left moves: 10 + 1 = 11 in stock and 5 - 1 = 4 ordered.
                ' FL6 moves in full, as in the previous test.
                Assert.Equal({11D, 3D}, Stock("Existencias"))
                Assert.Equal({4D, 2D}, Stock("Existen_Encom"))
            End Sub)
    End Sub

    ' The second line's unknown product type stops the export after the first line was written.
    <Fact>
    Public Sub AFailedSupplierOrderAcceptanceRollsBackWhatItWrote()
        ProgramForms.RunSta(
            Sub()
                ' XX is a product type the export does not know, so it stops on the second line.
                Dim messages = AcceptSupplierOrder("XX")

                Assert.Contains("Erro ao obter Tipo de Produto de Linha de documento (desconhecido)!", messages)
                ' No type 14 header, only the two order lines, and ordered stock back at 5 each:
                ' the first line's writes were undone along with the rest.
                Assert.Equal(0, Convert.ToInt32(TestDatabase.Scalar("SELECT COUNT(*) FROM DOCUMENTO_CB WHERE Tipo_Doc = 14")))
                Assert.Equal(2, Convert.ToInt32(TestDatabase.Scalar("SELECT COUNT(*) FROM DOCUMENTO_LN")))
                Assert.Equal({5D, 5D}, Stock("Existen_Encom"))
            End Sub)
    End Sub

    ''' <summary>
    ''' The debt control on two invoices of customer C1 issued ten days ago, one due in ten days
    ''' (in term) and one due yesterday (overdue), and the credit of 20 left on C1's receipt of five
    ''' days ago; the period starts a month ago.
    ''' </summary>
    Private Shared Function DebtControl(mode As String) As Form
        ' The customer C1 that both invoices and the receipt belong to.
        TestDatabase.Execute("INSERT INTO CLIENTES (Codigo_Manual, Nome_Cliente, NIF, Pais, Activo) VALUES ('C1', 'Cliente Um', '501964843', 'Portugal', 1)")
        For Each invoice In {"FT 2026/1", "FT 2026/2"}
            ' Both invoices were issued ten days ago with 123 pending. FT 2026/1 falls due in ten
            ' days (in term) and FT 2026/2 fell due yesterday (overdue).
            TestDatabase.Execute("INSERT INTO DOCUMENTO_CB (Codigo, Tipo_Doc, Cod_Cliente, Nome_Cliente, DataEmissao, DataVencimento, Emitir, InvoiceStatus, Liquidado, GrandTotal, VPendente) VALUES ('" &
                                 invoice & "', 1, 'C1', 'Cliente Um', '" & Date.Today.AddDays(-10).ToString("yyyy-MM-dd") & "', '" &
                                 Date.Today.AddDays(If(invoice.EndsWith("1"), 10, -1)).ToString("yyyy-MM-dd") & "', 1, 'N', 0, 123, 123)")
        Next
        ' A receipt of 20 dated five days ago, all of it left as credit.
        TestDatabase.Execute("INSERT INTO PAGAMENTO_AUTO_CLI_CB (Codigo, Cod_Cliente, Nome_Cliente, Data_Emissao, Valor_Pagamento, Credito, PaymentStatus) VALUES ('PGC 2026/1', 'C1', 'Cliente Um', '" &
                             Date.Today.AddDays(-5).ToString("yyyy-MM-dd") & "', 20, 20, 'N')")
        Dim form = ProgramForms.Create("Controlo_Deb_Clientes")
        form.Show()
        Ui.Pump()
        ' GbConsulta is a ComboBox; its item picks the listing mode, "Por Data" or "Por Cliente".
        ProgramForms.Control(Of ComboBox)(form, "GbConsulta").SelectedItem = mode
        ' A start one month back puts both invoices (ten days ago) and the receipt (five days ago)
        ' inside the period.
        ProgramForms.Control(Of DateTimePicker)(form, "DtpData_Inicio").Value = Date.Today.AddMonths(-1)
        ' Returned already shown; the caller disposes it with Using.
        Return form
    End Function

    Private Shared Function Listed(form As Form, grid As String) As String()
        ' Reads each row's Documento cell in grid order, so the assertions also check the order.
        Return ProgramForms.Control(Of DataGridView)(form, grid).Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("Documento").Value)).ToArray()
    End Function

    <Fact>
    Public Sub TheDebtControlByDateListsAndPrintsInvoicesInTermAndOverdue()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                Using form = DebtControl("Por Data")
                    Dim printed As New List(Of DataRow)
                    ' "Yes" answers the question about the detailed printout. The form handler
                    ' takes the report preview, keeps the ADOQuery1 rows and closes the preview.
                    Using replies As New Replies(Function(text) "Yes",
                                                 Function(f)
                                                     If Not f.Text.StartsWith("Controlo_Debitos_Clientes") Then Return False
                                                     printed = PreviewRows(f, "ADOQuery1")
                                                     f.Close()
                                                     Return True
                                                 End Function)
                        ProgramForms.Click(form, "NormalToolStripMenuItem")
                        Assert.Equal({"Deseja imprimir o mapa detalhado?"}, replies.Messages)
                    End Using

                    ' The receipt's credit is listed with the in-term invoice, and the overdue
                    ' invoice appears in its own grid.
                    Assert.Equal({"FT 2026/1", "Crédito C. Corrente"}, Listed(form, "Controlo_DEbitos_Dentro_ValidadeDataGridView"))
                    Assert.Equal({"FT 2026/2"}, Listed(form, "Controlo_DEbitos_Fora_ValidadeDataGridView"))
                    ' The printed report holds all three documents together, in this order.
                    Assert.Equal({"FT 2026/1", "FT 2026/2", "Crédito C. Corrente"}, printed.Select(Function(r) CStr(r("Documento"))))
                    ' The overdue grid must fill the display area of GroupBox3.
                    Assert.Equal(ProgramForms.Control(Of GroupBox)(form, "GroupBox3").DisplayRectangle, ProgramForms.Control(Of DataGridView)(form, "Controlo_DEbitos_Fora_ValidadeDataGridView").Bounds)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub TheDebtControlByCustomerPrintsLettersAAndB()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                Using form = DebtControl("Por Cliente")
                    ' Selects the first customer in the filter grid so that the letters have a
                    ' customer to print for.
                    ProgramForms.Control(Of DataGridView)(form, "FiltroDataGridView").Rows(0).Selected = True
                    Dim letters As New List(Of String), printed As New List(Of DataRow)
                    Using replies As New Replies(Function(text) "OK",
                                                 Function(f)
                                                     If Not f.Text.StartsWith("Controlo_Debitos_Clientes") Then Return False
                                                     letters.Add(f.Text)
                                                     printed = PreviewRows(f, "ADOQuery1")
                                                     f.Close()
                                                     Return True
                                                 End Function)
                        ' Letter A, then letter B. Each preview's title is recorded in order, and
                        ' printed keeps only the rows of the last preview, letter B's.
                        ProgramForms.Click(form, "AAvisoToolStripMenuItem")
                        ProgramForms.Click(form, "BAvisoToolStripMenuItem")
                        ' Neither letter may show a message.
                        Assert.Empty(replies.Messages)
                    End Using

                    Assert.Equal({"FT 2026/1", "Crédito C. Corrente"}, Listed(form, "Controlo_DEbitos_Dentro_ValidadeDataGridView"))
                    Assert.Equal({"FT 2026/2"}, Listed(form, "Controlo_DEbitos_Fora_ValidadeDataGridView"))
                    Assert.Equal({"Controlo_Debitos_Clientes_C1", "Controlo_Debitos_Clientes_C2"}, letters)
                    Assert.Equal({"FT 2026/1", "FT 2026/2", "Crédito C. Corrente"}, printed.Select(Function(r) CStr(r("Documento"))))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub TheDebtControlByCustomerWithNoCustomerSelectedOnlyWarns()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                Using form = DebtControl("Por Cliente")
                    ' With no customer selected, BtnOk is expected only to warn, with a single
                    ' message.
                    ProgramForms.Control(Of DataGridView)(form, "FiltroDataGridView").ClearSelection()
                    Using replies As New Replies(Function(text) "OK")
                        ProgramForms.Click(form, "BtnOk")
                        Assert.Equal({"Filtro de clientes vazio!"}, replies.Messages)
                    End Using
                End Using
            End Sub)
    End Sub
End Class
