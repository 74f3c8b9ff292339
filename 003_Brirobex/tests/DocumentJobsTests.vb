Imports System.Reflection

' Jobs of the sales documents that end in a result: a quote exported to a production order and
' to an invoice, the first invoice closed with its final number, printed, listed and e-mailed.
Public Class DocumentJobsTests

    ''' <summary>
    ''' The year is read once per instance and used in every document code these tests build or
    ''' expect, such as "ORC &lt;year&gt;/1" and "TFT &lt;year&gt;/1", so the codes follow the
    ''' current year.
    ''' </summary>
    Private ReadOnly _year As String = Date.Today.Year.ToString()

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this constructor rebuilds the database before
    ''' every test. It then seeds one customer, one product, one VAT rate and one saved quote.
    ''' </summary>
    Public Sub New()
        TestDatabase.Create()
        TestDatabase.Execute("UPDATE CONFIGURACOES SET StockManagementV2 = 1")
        ' This customer's e-mail is the address the first mail test later expects in its RCPT TO
        ' line.
        TestDatabase.Execute("INSERT INTO CLIENTES (Codigo_Manual, Nome_Cliente, Tipo_Cliente, Activo, Email) VALUES ('C1', 'Cliente Um', 1, 1, 'cliente@example.test')")
        TestDatabase.Execute("INSERT INTO PRODUTOS (Codigo, Descricao, Activo, Med_X, Med_Y, Existencias, Move_Stock) VALUES ('FL4', 'Float 4mm', 1, 3210, 2250, 10, 0)")
        ' The 23% rate is the same Taxa_Iva that the quote header and its line carry below.
        TestDatabase.Execute("INSERT INTO TIPOS_IVA (Codigo, Descricao, Taxa, Tipo, Activo, TaxCountryRegion, TaxTableEntry) VALUES ('NOR', 'Taxa Normal', 23, 'NOR', 1, 'PT', '1000-8999')")
        ' A saved quote of this year for a customer in Lisbon: 2 x (1000 x 500) of FL4 at 20.00/m2 with 23% VAT.
        TestDatabase.Execute("INSERT INTO DOCUMENTO_CB (Codigo, Tipo_Doc, Cod_Cliente, Nome_Cliente, DataEmissao, Pais, Cod_Postal, Emitir, BLOQUEIA_EXPORTACOES, InvoiceStatus, N_Linhas, Area_Total, Valor_Base, Descontos, ValorTotal, ValorIva, GrandTotal, Taxa_Iva, Moeda, Cambio) " &
                             "VALUES ('ORC " & _year & "/1', 12, 'C1', 'Cliente Um', '" & Date.Today.ToString("yyyy-MM-dd") & "', 'Portugal', '1000-001', 1, 0, 'N', 1, 1, 20, 0, 20, 4.6, 24.6, '23', 'EUR', 1)")
        ' The line's Codigo holds the header's Codigo_Auto, which is 1 for the first header of the
        ' fresh database. Its figures agree with the header: Area is 2 x 0.5 = 1 m2, Preco_Total
        ' is 1 x 20 = 20 and Valor_Iva is 20 x 23% = 4.6, so the header has ValorTotal 20 and
        ' GrandTotal 24.6.
        TestDatabase.Execute("INSERT INTO DOCUMENTO_LN (Codigo, Linha, Cod_Prod, Descricao, TpProd, Quantidade, Largura, Altura, Area_Unit, Area, Preco_M2, Preco_Unit, Preco_Total, Taxa_Iva, Valor_Iva, BLOQUEIA_EXPORTACOES, Tipo_Doc) " &
                             "VALUES (1, 1, 'FL4', 'Float 4mm', 'VS', 2, 1000, 500, 0.5, 1, 20, 10, 20, 23, 4.6, 0, 12)")
    End Sub

    ''' <summary>Exports the quote to the destination type as Documentos' export items open Tree_Export_Doc.</summary>
    Private Sub ExportQuote(destination As Integer)
        ' The origin and destination types are set on the main form before the export form is
        ' created. The origin 12 matches the Tipo_Doc of the quote inserted above.
        ProgramForms.Principal().TpDocOrigem = 12
        ProgramForms.Principal().TpDocDestino = destination
        ' The third argument names the quote by its code, and Using disposes the export form once
        ' the export has run.
        Using form = ProgramForms.Create("Tree_Export_Doc", "EXPORTA", "ORC " & _year & "/1")
            ' The export runs inside Answering, which is given Yes and then OK as replies. This
            ' keeps the boxes the export raises from blocking the thread.
            ProgramForms.Answering({DialogResult.Yes, DialogResult.OK}, Sub() ProgramForms.ExportFirst(form))
        End Using
    End Sub

    ''' <summary>The quote exported to an invoice, and the invoices' editor open on its list.</summary>
    Private Function InvoicesEditor() As Form
        ' The caller gets the invoice with an empty stack of boxes. The export to type 1 makes the
        ' invoice that the print, list and e-mail tests all look for.
        ProgramForms.LoggedIn()
        ExportQuote(1)
        ' TipoDocumento is set, as text, before Documentos is created, so the editor opens on
        ' type-1 documents.
        ProgramForms.Principal().TipoDocumento = "1"
        Dim form = ProgramForms.Create("Documentos")
        form.Show()
        ' Pumping lets the shown form finish loading before callers reach its controls; the caller
        ' owns the form and disposes it.
        Ui.Pump()
        Return form
    End Function

    ''' <summary>The rows of one data source in the FastReport stand-in's preview window.</summary>
    Private Shared Function PreviewRows(preview As Form, source As String) As List(Of DataRow)
        ' Each Single throws when the preview has no tab control or several, no tab with that
        ' name, or a tab without exactly one grid. A changed report therefore fails loudly instead
        ' of giving empty rows.
        Dim tabs = preview.Controls.OfType(Of TabControl)().Single()
        Dim grid = tabs.TabPages.Cast(Of TabPage)().Single(Function(t) t.Text = source).Controls.OfType(Of DataGridView)().Single()
        ' The rows come from the DataTable bound to the grid, so they carry every column of the
        ' source, not only the shown ones.
        Return CType(grid.DataSource, DataTable).Rows.Cast(Of DataRow)().ToList()
    End Function

    <Fact>
    Public Sub AQuoteExportedToAProductionOrderMovesTheOrdersCounter()
        ' RunSta runs the forms on a single-threaded apartment thread, which Windows Forms and its
        ' dialogs need.
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                ExportQuote(4)

                ' Counting every type-4 header works because the fresh database holds none before
                ' the export.
                Assert.Equal(1, Convert.ToInt32(TestDatabase.Scalar("SELECT COUNT(*) FROM DOCUMENTO_CB WHERE Tipo_Doc = 4")))
                ' The order took number 1; the counter holds the next one.
                Assert.Equal(2L, Convert.ToInt64(TestDatabase.Scalar("SELECT Contador FROM TIPOS_DOCUMENTOS WHERE Codigo = 4")))
            End Sub)
    End Sub

    ' Closing (issuing) a document sits behind the licence-validity check of the save button and
    ' of DocumentosController.EmitirDocumento; behind it comes EmitirDocumentoLoad, which reads
    ' the document and gives its final number.
    <Fact>
    Public Sub TheFirstInvoiceOfTheYearIsClosedWithNumberOne()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                ExportQuote(1)
                ' The exported invoice is the only type-1 header, so its Codigo_Auto is read
                ' without ambiguity.
                Dim invoiceId = CLng(TestDatabase.Scalar("SELECT Codigo_Auto FROM DOCUMENTO_CB WHERE Tipo_Doc = 1"))

                ' The assertions read slot 20 of the returned arguments as the final code and slot
                ' 21 as its number: "FT <year>/1" and 1 for the first invoice of the year.
                Dim args = ProgramForms.IssueLoad(invoiceId, True)
                Assert.Equal("FT " & _year & "/1", args(20))
                Assert.Equal(1, args(21))
            End Sub)
    End Sub

    ' A second quote like the first, both exported whole into one grouped invoice.
    <Fact>
    Public Sub TwoQuotesExportedIntoOneGroupedInvoiceAreBothAccepted()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                ' Copies header 1 as "ORC <year>/2" with the same customer, date and flags. The
                ' totals columns are not copied.
                TestDatabase.Execute("INSERT INTO DOCUMENTO_CB (Codigo, Tipo_Doc, Cod_Cliente, Nome_Cliente, DataEmissao, Pais, Cod_Postal, Emitir, BLOQUEIA_EXPORTACOES, InvoiceStatus, N_Linhas, Moeda, Cambio) " &
                                     "SELECT 'ORC " & _year & "/2', Tipo_Doc, Cod_Cliente, Nome_Cliente, DataEmissao, Pais, Cod_Postal, Emitir, BLOQUEIA_EXPORTACOES, InvoiceStatus, N_Linhas, Moeda, Cambio FROM DOCUMENTO_CB WHERE Codigo_Auto = 1")
                ' The copied line gets Codigo 2, the Codigo_Auto of the second header, so each
                ' quote has one line.
                TestDatabase.Execute("INSERT INTO DOCUMENTO_LN (Codigo, Linha, Cod_Prod, Descricao, TpProd, Quantidade, Largura, Altura, Area_Unit, Area, Preco_M2, Preco_Unit, Preco_Total, Taxa_Iva, Valor_Iva, BLOQUEIA_EXPORTACOES, Tipo_Doc) " &
                                     "SELECT 2, Linha, Cod_Prod, Descricao, TpProd, Quantidade, Largura, Altura, Area_Unit, Area, Preco_M2, Preco_Unit, Preco_Total, Taxa_Iva, Valor_Iva, BLOQUEIA_EXPORTACOES, Tipo_Doc FROM DOCUMENTO_LN WHERE Codigo_Auto = 1")
                ProgramForms.Principal().TpDocOrigem = 12
                ProgramForms.Principal().TpDocDestino = 1
                ' Unlike the one-quote export above, the code argument stops at the slash with no
                ' number after it. Every box is answered Yes and its text recorded.
                Using replies As New Replies(Function(text) "Yes"), form = ProgramForms.Create("Tree_Export_Doc", "EXPORTA", "ORC " & _year & "/")
                    form.Show()
                    ' DoEvents lets the shown form fill its tree before its nodes are read.
                    Application.DoEvents()
                    ' The tree and its nodes are reached by reflection through Member, and
                    ' Selected is set the same way. This marks every header node without knowing
                    ' the tree's type at compile time.
                    For Each header In CType(ProgramForms.Member(ProgramForms.Member(form, "TreeListView"), "Nodes"), IEnumerable)
                        header.GetType().GetProperty("Selected").SetValue(header, True)
                    Next
                    ProgramForms.Click(form, "btnOK")
                End Using

                ' Both selected quotes land in a single invoice, and each quote is then marked
                ' Aceite in EstOrcamento.
                Assert.Equal(1, Convert.ToInt32(TestDatabase.Scalar("SELECT COUNT(*) FROM DOCUMENTO_CB WHERE Tipo_Doc = 1")))
                Assert.Equal(2, Convert.ToInt32(TestDatabase.Scalar("SELECT COUNT(*) FROM DOCUMENTO_CB WHERE Tipo_Doc = 12 AND EstOrcamento = 'Aceite'")))
            End Sub)
    End Sub

    ' An issued delivery guide whose first line went into a cash sale and second into a works guide.
    <Fact>
    Public Sub TheCashSaleListsTheDeliveryGuideLinesNotSoldYet()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                ' This type-7 header is the second header row, so its Codigo_Auto is 2, which both
                ' lines below point at.
                TestDatabase.Execute("INSERT INTO DOCUMENTO_CB (Codigo, Tipo_Doc, Cod_Cliente, Nome_Cliente, DataEmissao, Emitir, InvoiceStatus) VALUES ('GR " & _year & "/1', 7, 'C1', 'Cliente Um', '" & Date.Today.ToString("yyyy-MM-dd") & "', 1, 'N')")
                TestDatabase.Execute("INSERT INTO DOCUMENTO_LN (Codigo, Linha, Cod_Prod, Descricao, TpProd, Quantidade, Largura, Altura, Export_VND, Export_GTO, Tipo_Doc) VALUES " &
                                     "(2, 1, 'FL4', 'Float 4mm', 'VS', 1, 1000, 500, 1, 0, 7), (2, 2, 'FL4', 'Float 4mm', 'VS', 1, 1000, 500, 0, 1, 7)")
                ' The _FC properties feed Tree_Export_Doc_FC: origin type 7, destination type 13.
                ProgramForms.Principal().TpDocOrigem_FC = 7
                ProgramForms.Principal().TpDocDestino_FC = 13
                Using form = ProgramForms.Create("Tree_Export_Doc_FC")
                    form.Show()
                    Application.DoEvents()
                    ' Single fails the test unless the guide is the one header node in the tree.
                    Dim header = CType(ProgramForms.Member(ProgramForms.Member(form, "TreeListView"), "Nodes"), IEnumerable).Cast(Of Object)().Single()
                    ' Each child node's Text is its line number, so the expected list is just "2".
                    Dim lines = CType(ProgramForms.Member(header, "Nodes"), IEnumerable).Cast(Of Object)().Select(Function(n) CStr(ProgramForms.Member(n, "Text")))
                    Assert.Equal({"2"}, lines)
                End Using
            End Sub)
    End Sub

    ' The same list; then the server stops answering and the user searches by document code.
    <Fact>
    Public Sub ASearchByDocumentCodeTheServerFailsEmptiesTheListAndSaysSo()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                TestDatabase.Execute("INSERT INTO DOCUMENTO_CB (Codigo, Tipo_Doc, Cod_Cliente, Nome_Cliente, DataEmissao, Emitir, InvoiceStatus) VALUES ('GR " & _year & "/1', 7, 'C1', 'Cliente Um', '" & Date.Today.ToString("yyyy-MM-dd") & "', 1, 'N')")
                ' This time there is one unexported line, so the list starts with one header node.
                TestDatabase.Execute("INSERT INTO DOCUMENTO_LN (Codigo, Linha, Cod_Prod, Descricao, TpProd, Quantidade, Largura, Altura, Tipo_Doc) VALUES (2, 1, 'FL4', 'Float 4mm', 'VS', 1, 1000, 500, 7)")
                ProgramForms.Principal().TpDocOrigem_FC = 7
                ProgramForms.Principal().TpDocDestino_FC = 13
                ' Every box is answered OK and its text recorded for the final check.
                Using replies As New Replies(Function(text) "OK"), form = ProgramForms.Create("Tree_Export_Doc_FC")
                    form.Show()
                    Application.DoEvents()
                    ' nodes keeps the tree's own collection, so enumerating it again after the
                    ' search shows the emptied list.
                    Dim nodes = CType(ProgramForms.Member(ProgramForms.Member(form, "TreeListView"), "Nodes"), IEnumerable)
                    Assert.Single(nodes.Cast(Of Object)())
                    ' The connection setting now points to loopback port 1 with a 2-second
                    ' timeout, so the search's query fails quickly instead of reaching the test
                    ' database.
                    TestDatabase.Settings()("BrirobexConnectionString") = "Data Source=127.0.0.1,1;Initial Catalog=Brirobex;User Id=sa;Password=sa;Connect Timeout=2;Encrypt=False"
                    Try
                        ' This menu item makes the search box look up by document code.
                        ProgramForms.Click(form, "DocumentoToolStripMenuItem")
                        ' Typed into the box: setting Text under Mono first empties it, which lists every document.
                        ProgramForms.Control(Of ToolStripTextBox)(form, "ToolStripTextBox1").TextBox.AppendText("GR")
                    Finally
                        ' Finally restores the real connection even when the search throws, so
                        ' nothing after this step uses the unreachable address.
                        TestDatabase.Settings()("BrirobexConnectionString") = TestDatabase.ConnectionString
                    End Try

                    ' Re-enumerating the same collection gives no nodes: the failed search cleared
                    ' the tree.
                    Assert.Empty(nodes.Cast(Of Object)())
                    ' Exactly one box was raised, and it carries the search-error text.
                    Assert.Equal({"Erro ao pesquisar os documentos!"}, replies.Messages)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub AnInvoicePrintedWithoutLogoShowsItsLines()
        ProgramForms.RunSta(
            Sub()
                Using form = InvoicesEditor()
                    ' Both lists stay empty unless the preview opens, so a missing preview shows
                    ' up as an assertion mismatch rather than a null.
                    Dim header As New List(Of DataRow), lines As New List(Of DataRow)
                    ' Boxes starting with "Deseja imprimir" get No. Any other box gets its first
                    ' button, since answer gives Nothing for it.
                    Using replies As New Replies(Function(text) If(text.StartsWith("Deseja imprimir"), "No", Nothing),
                                                 Function(f)
                                                     ' Returning False leaves other modal windows for a
                                                     ' later tick. The report preview is read, closed and
                                                     ' marked as handled with True.
                                                     If f.Text <> "Factura_A_SL" Then Return False
                                                     header = PreviewRows(f, "DOCUMENTO_CB")
                                                     lines = PreviewRows(f, "DOCUMENTO_LN")
                                                     f.Close()
                                                     Return True
                                                 End Function)
                        ProgramForms.Click(form, "SemLogotipoToolStripMenuItem")
                    End Using

                    ' One header row with the invoice's code, and one line whose Preco_Total is
                    ' the quote's 20.
                    Assert.Equal({"TFT " & _year & "/1"}, header.Select(Function(r) CStr(r("Codigo"))))
                    Assert.Equal({20D}, lines.Select(Function(r) Convert.ToDecimal(r("Preco_Total"))))
                End Using
            End Sub)
    End Sub

    ' Ten lines or more: the cutting guide prints line 10 after line 9, not after line 1.
    <Fact>
    Public Sub TheCuttingGuideOfAnInvoicePrintsItsLinesInOrder()
        For linha = 2 To 10
            TestDatabase.Execute("INSERT INTO DOCUMENTO_LN (Codigo, Linha, Cod_Prod, Descricao, TpProd, Quantidade, Largura, Altura, Area_Unit, Area, Preco_M2, Preco_Unit, Preco_Total, Taxa_Iva, Valor_Iva, BLOQUEIA_EXPORTACOES, Tipo_Doc) " &
                                 "VALUES (1, " & linha & ", 'FL4', 'Float 4mm', 'VS', 2, 1000, 500, 0.5, 1, 20, 10, 20, 23, 4.6, 0, 12)")
        Next
        ProgramForms.RunSta(
            Sub()
                Using form = InvoicesEditor()
                    Dim lines As New List(Of DataRow)
                    Using replies As New Replies(Function(text) If(text.StartsWith("Deseja imprimir"), "No", Nothing),
                                                 Function(f)
                                                     If f.Text <> "Factura_A_SL" Then Return False
                                                     lines = PreviewRows(f, "DOCUMENTO_LN")
                                                     f.Close()
                                                     Return True
                                                 End Function)
                        ' This second no-logo item prints the cutting guide of the invoice.
                        ProgramForms.Click(form, "SemLogotipoToolStripMenuItem2")
                    End Using

                    ' The expected list is "1.a", "2.a" up to "10.a" in that order. A sort on the
                    ' Linha text would put "10.a" straight after "1.a", and this check catches
                    ' that.
                    Assert.Equal(Enumerable.Range(1, 10).Select(Function(n) n & ".a"), lines.Select(Function(r) CStr(r("Linha"))))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub TheDocumentListReportListsTheDocumentsShown()
        ProgramForms.RunSta(
            Sub()
                Using form = InvoicesEditor()
                    Dim listed As New List(Of DataRow)
                    ' Every box is answered Yes; only the ListaDocumentos preview is read and
                    ' closed.
                    Using replies As New Replies(Function(text) "Yes",
                                                 Function(f)
                                                     If f.Text <> "ListaDocumentos" Then Return False
                                                     ' The list report's data source is named ADOQuery1.
                                                     listed = PreviewRows(f, "ADOQuery1")
                                                     f.Close()
                                                     Return True
                                                 End Function)
                        ProgramForms.Click(form, "ListagemDeDocumentosToolStripMenuItem")
                    End Using

                    ' The report holds exactly the one invoice the editor shows.
                    Assert.Equal({"TFT " & _year & "/1"}, listed.Select(Function(r) CStr(r("Codigo"))))
                End Using
            End Sub)
    End Sub

    ' The invoice dated in February of an earlier year, listed with every year ("+") and February
    ' picked in the year and month boxes.
    <Fact>
    Public Sub TheDocumentListOfEveryYearInFebruaryShowsItsDocuments()
        ProgramForms.RunSta(
            Sub()
                Using form = InvoicesEditor()
                    ' The date is moved after the editor has loaded, so only a reload started by
                    ' the two boxes below can show the new date.
                    TestDatabase.Execute("UPDATE DOCUMENTO_CB SET DataEmissao = '2024-02-10' WHERE Tipo_Doc = 1")
                    ProgramForms.Control(Of ToolStripComboBox)(form, "cboAnos1").SelectedIndex = 0
                    ProgramForms.Control(Of ToolStripComboBox)(form, "cboMeses1").SelectedIndex = 2
                    Dim grid = ProgramForms.Control(Of DataGridView)(form, "DOCUMENTO_CBDataGridView")
                    ' The new-row placeholder is skipped; the invoice must still be listed under
                    ' its earlier-year date.
                    Assert.Equal({"TFT " & _year & "/1"}, grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells("CodDoc").Value)))
                End Using
            End Sub)
    End Sub

    ' Sending by e-mail (BtnSendEmail) sits behind the licence-validity check; behind it,
    ' Envia_Documento_Email makes the PDF, asks for the addresses and sends to the SMTP server of
    ' the settings (here a listener of the test).
    <Fact>
    Public Sub AnInvoiceIsEMailedWithItsPdfToTheCustomer()
        ' The listener wraps RunSta so it keeps accepting while the form sends. It is stopped only
        ' after its conversations have been checked.
        Using smtp As New SmtpListener()
            ' The mail settings point the program at the listener's loopback port without SSL,
            ' with a fixed sender address.
            TestDatabase.Execute("UPDATE CONFIGURACOES SET SMTP = '127.0.0.1', SmtpPort = " & smtp.Port & ", SmtpSsl = 0, FROMEMAIL = 'vidros@example.test'")
            ProgramForms.RunSta(
                Sub()
                    Using form = InvoicesEditor()
                        ' messages is copied out inside the Using, and the assertion runs after
                        ' the timer has stopped.
                        Dim messages As List(Of String)
                        Using replies As New Replies(Function(text) Nothing,
                                                     Function(f)
                                                         If TypeOf f IsNot Brirobex.EnderecosEmail Then Return False
                                                         ' The addresses window is accepted with the OK
                                                         ' button inside its FlowLayoutPanel, without edits,
                                                         ' and the mail then goes to the customer's own
                                                         ' address.
                                                         f.Controls.OfType(Of FlowLayoutPanel)().Single().Controls.OfType(Of Button)().Single(Function(b) b.Text = "OK").PerformClick()
                                                         Return True
                                                     End Function)
                            ' Envia_Documento_Email is called by name with the document code, the
                            ' body text and "1".
                            ProgramForms.Invoke(form, "Envia_Documento_Email", "TFT " & _year & "/1", "Documento em anexo.", "1")
                            messages = replies.Messages
                        End Using

                        ' The only box raised is the success message.
                        Assert.Equal({"email enviado com sucesso!"}, messages)
                    End Using
                End Sub)
            ' Single requires exactly one SMTP conversation to have been recorded.
            Dim mail = smtp.Messages.Single()
            ' The recorded conversation holds both the envelope and the message body. So the
            ' recipient, and the attachment name "TFT_<year>-1.pdf" for "TFT <year>/1", can both
            ' be found in it.
            Assert.Contains("RCPT TO:<cliente@example.test>", mail)
            Assert.Contains("TFT_" & _year & "-1.pdf", mail)
        End Using
    End Sub

    ' A bad entry between two good addresses: both good ones get the mail, and the summary names
    ' each address with its result.
    <Fact>
    Public Sub AnInvoiceIsEMailedToEveryGoodAddressOfTheList()
        Using smtp As New SmtpListener()
            TestDatabase.Execute("UPDATE CONFIGURACOES SET SMTP = '127.0.0.1', SmtpPort = " & smtp.Port & ", SmtpSsl = 0, FROMEMAIL = 'vidros@example.test'")
            ProgramForms.RunSta(
                Sub()
                    ' The editor and replies share one Using, which disposes them in reverse
                    ' order, so the timer stops before the form goes.
                    Using form = InvoicesEditor(), replies As New Replies(Function(text) Nothing,
                                                                        Function(f)
                                                                            If TypeOf f IsNot Brirobex.EnderecosEmail Then Return False
                                                                            ' Three entries separated by ";" with the bad "x" in
                                                                            ' the middle.
                                                                            CType(f, Brirobex.EnderecosEmail).TextBox1.Text = "cliente@example.test;x;outro@example.test"
                                                                            ' AcceptButton submits the edited list, as Enter in
                                                                            ' the window would.
                                                                            CType(f, Brirobex.EnderecosEmail).AcceptButton.PerformClick()
                                                                            Return True
                                                                        End Function)
                        ProgramForms.Invoke(form, "Envia_Documento_Email", "TFT " & _year & "/1", "Documento em anexo.", "1")
                        ' The box for "x" comes first. The summary then names the failed entry
                        ' before the two sent ones, and every summary line ends in vbCrLf, the
                        ' last one included.
                        Assert.Equal({"Endereço de Email inválido!", "x - Erro!" & vbCrLf & "cliente@example.test - Sucesso!" & vbCrLf & "outro@example.test - Sucesso!" & vbCrLf}, replies.Messages)
                    End Using
                End Sub)
            ' One conversation for each of the two good addresses.
            Assert.Equal(2, smtp.Messages.Count)
        End Using
    End Sub
End Class

''' <summary>
''' Answers the message boxes a job opens (the button named by answer for the box's text, its
''' first button when answer gives Nothing) and hands any other modal window to other, which
''' returns True once it has dealt with it.
''' </summary>
Friend NotInheritable Class Replies
    Implements IDisposable

    ''' <summary>
    ''' The texts of the message boxes answered, in the order they were handled, for the tests to
    ''' assert on.
    ''' </summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>
    ''' Forms already handled. A box can still be visible on the next tick after its click, and
    ''' without this set it could be answered twice.
    ''' </summary>
    Private ReadOnly _done As New HashSet(Of Form)
    ''' <summary>
    ''' A Windows Forms timer ticks on the UI thread, and modal loops keep pumping its messages. The
    ''' handler therefore runs while a job waits inside a dialog.
    ''' </summary>
    Private ReadOnly _timer As New Timer With {.Interval = 100}

    Public Sub New(answer As Func(Of String, String), Optional other As Func(Of Form, Boolean) = Nothing)
        AddHandler _timer.Tick,
            Sub()
                ' ToArray takes a snapshot, because clicking a button can close a form and change
                ' Application.OpenForms during the loop.
                For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Visible AndAlso Not _done.Contains(x)).ToArray()
                    ' A form counts as a message box when its type has the private instance field
                    ' msgbox_text. That field's value is recorded and passed to answer.
                    Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    If text IsNot Nothing Then
                        _done.Add(f)
                        Messages.Add(CStr(text.GetValue(f)))
                        Dim name = answer(CStr(text.GetValue(f)))
                        Dim buttons = f.Controls.OfType(Of Button)()
                        ' "&" is stripped so "&Yes" matches "Yes". When answer gives Nothing or no
                        ' button matches, If falls back to the first button.
                        Dim button = If(buttons.FirstOrDefault(Function(b) b.Text.Replace("&", "") = name), buttons.First())
                        button.PerformClick()
                    ElseIf f.Modal AndAlso other IsNot Nothing AndAlso other(f) Then
                        _done.Add(f)
                    End If
                Next
            End Sub
        ' The timer starts in the constructor, so a Replies must exist before the call that opens
        ' the boxes.
        _timer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Disposing stops the timer; windows still open are left as they are.
        _timer.Dispose()
    End Sub
End Class

''' <summary>
''' A listener on a free local port (below 32768: the settings hold the port as a smallint) that
''' takes mail as an SMTP server does and keeps each conversation.
''' </summary>
Friend NotInheritable Class SmtpListener
    Implements IDisposable

    ''' <summary>
    ''' One entry per connection: each command line and each data line of that conversation, with
    ''' line breaks between them.
    ''' </summary>
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly _listener As Net.Sockets.TcpListener

    Public Sub New()
        ' Next excludes its upper bound, so ports run from 20000 to 31999.
        Dim random As New Random()
        Do
            _listener = New Net.Sockets.TcpListener(Net.IPAddress.Loopback, random.Next(20000, 32000))
            Try
                ' Start throws SocketException when the port is taken; the loop then tries another
                ' random port until one binds.
                _listener.Start()
                Exit Do
            Catch ex As Net.Sockets.SocketException
            End Try
        Loop
        ' A background thread does not keep the process alive if the listener is never stopped;
        ' Serve runs there.
        Dim thread As New Threading.Thread(AddressOf Serve) With {.IsBackground = True}
        thread.Start()
    End Sub

    Public ReadOnly Property Port As Integer
        Get
            ' Read from the bound endpoint, so the port is the one actually in use.
            Return CType(_listener.LocalEndpoint, Net.IPEndPoint).Port
        End Get
    End Property

    ''' <summary>
    ''' Clients are served one at a time. A conversation is stored when the client sends QUIT or
    ''' closes the connection.
    ''' </summary>
    Private Sub Serve()
        Try
            While True
                Using client = _listener.AcceptTcpClient(), stream = client.GetStream(),
                      reader As New IO.StreamReader(stream), writer As New IO.StreamWriter(stream) With {.AutoFlush = True, .NewLine = vbCrLf}
                    Dim talk As New Text.StringBuilder()
                    ' The 220 greeting is written before anything is read, as SMTP clients wait
                    ' for it.
                    writer.WriteLine("220 localhost")
                    Dim line = reader.ReadLine()
                    While line IsNot Nothing
                        talk.AppendLine(line)
                        ' The verb is the first space-separated word, upper-cased, so "quit" and
                        ' "QUIT" are treated alike.
                        Dim verb = line.Split(" "c)(0).ToUpperInvariant()
                        ' After DATA, every line up to the lone "." is stored as the message, and
                        ' 250 then accepts it.
                        If verb = "DATA" Then
                            writer.WriteLine("354 go on")
                            line = reader.ReadLine()
                            While line IsNot Nothing AndAlso line <> "."
                                talk.AppendLine(line)
                                line = reader.ReadLine()
                            End While
                            writer.WriteLine("250 ok")
                        ElseIf verb = "QUIT" Then
                            writer.WriteLine("221 bye")
                            Exit While
                        Else
                            ' Every other command, such as EHLO, MAIL or RCPT, gets 250.
                            writer.WriteLine("250 ok")
                        End If
                        line = reader.ReadLine()
                    End While
                    ' Locked because this background thread adds to a list that the test thread
                    ' reads.
                    SyncLock Messages
                        Messages.Add(talk.ToString())
                    End SyncLock
                End Using
            End While
        Catch ex As Net.Sockets.SocketException
        Catch ex As ObjectDisposedException
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Stop closes the listening socket, which is what ends the serve thread.
        _listener.Stop()
    End Sub
End Class

' A batch of two glass lines optimised (Optimizacao, on the optimal2dx stand-in), saved, opened in
' the cutting view (fmOptiview) and exported to the cutting table's file (Optima).
Public Class OptimisationJobsTests
    Implements IDisposable

    ''' <summary>
    ''' Each instance gets its own folder, named with a GUID in "N" form, so tests never share
    ''' export files.
    ''' </summary>
    Private ReadOnly _folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "opt" & Guid.NewGuid().ToString("N"))

    ''' <summary>
    ''' Rebuilt before every test, as xUnit makes a new instance per test and calls Dispose after
    ''' it.
    ''' </summary>
    Public Sub New()
        TestDatabase.Create()
        IO.Directory.CreateDirectory(_folder)
        ' An Optima cutting line, the sheet glass in the sheet warehouse and a batch of two glass
        ' lines: 2 of 1000 x 800 and 1 of 500 x 400 (mm), which fit on one sheet.
        TestDatabase.Execute("INSERT INTO FABRICANTES_MAQUINAS (Descricao) VALUES ('Optima')")
        TestDatabase.Execute("INSERT INTO MAQUINAS (Codigo_Fabricante, Modelo, Max_Chapa_X, Max_Chapa_Y, N_Niveis, Corte_Maximo) VALUES (1, 'Optima', 6000, 3210, 4, 0)")
        ' Pasta_OPT is the folder where the exports below must land, and the line is marked
        ' Predefinicao.
        TestDatabase.Execute("INSERT INTO LINHA_MAQUINAS (Descricao, Fabricante, Maquina, Pasta_OPT, Predefinicao, Posicao_Chapa) VALUES ('Linha 1', 1, 1, '" & _folder & "', 1, '0')")
        ' The product's 3210 x 2250 sheet is what the three pieces are placed on.
        TestDatabase.Execute("INSERT INTO PRODUTOS (Codigo, Descricao, Armazem, Med_X, Med_Y, Existencias, Espessura, Recorte_X1, Recorte_Y1, Recorte_X2, Recorte_Y2, Distancia_Min, Tipo_Prod_3, Prioritario) " &
                             "VALUES ('FL4', 'Float 4mm', 'Armazém Chapa', 3210, 2250, 2, 4, 0, 0, 0, 0, 10, 0, 0)")
        ' Optz starts at 0, and saving the optimisation must turn it on.
        TestDatabase.Execute("INSERT INTO LOTES_CB (Data, Optz, Cod_Produto) VALUES ('2026-01-05', 0, 'FL4')")
        ' Both lines belong to batch 1. Quantities 2 and 1 make the three pieces counted below.
        TestDatabase.Execute("INSERT INTO LOTES_LN (Cod_Lote, Cod_OP, Cod_Linha, Med_X, Med_Y, Quantidade, Quant_Seguranca, CodForma) VALUES (1, 'OP A/25', '1', 1000, 800, 2, 0, '0')")
        TestDatabase.Execute("INSERT INTO LOTES_LN (Cod_Lote, Cod_OP, Cod_Linha, Med_X, Med_Y, Quantidade, Quant_Seguranca, CodForma) VALUES (1, 'OP A/25', '2', 500, 400, 1, 0, '0')")
    End Sub

    ''' <summary>Optimizacao opened on the batch, as Lotes_Ops opens it, with the batch optimised.</summary>
    Private Shared Function OptimisedBatch() As Form
        ' Shared because it uses no instance state; it logs in first and returns the form still
        ' open for saving or exporting.
        ProgramForms.LoggedIn()
        ' Batch code and product code are given as text and match the seeded LOTES_CB and PRODUTOS
        ' rows.
        ProgramForms.Principal().CodLoteOptz = "1"
        ProgramForms.Principal().CodProdOptz = "FL4"
        Dim form = ProgramForms.Create("Optimizacao", "Optimizacao")
        form.Show()
        Application.DoEvents()
        ' cbStart runs the optimisation on the batch.
        ProgramForms.Click(form, "cbStart")
        Return form
    End Function

    <Fact>
    Public Sub ASavedOptimisationOpensInTheCuttingView()
        ProgramForms.RunSta(
            Sub()
                Using form = OptimisedBatch()
                    ' ToolStripButton1 saves. Every box would get OK, with its text returned, and
                    ' none is expected.
                    Dim messages = ProgramForms.Answering(DialogResult.OK, Sub() ProgramForms.Click(form, "ToolStripButton1"))
                    Assert.Empty(messages)
                End Using
                Assert.True(CBool(TestDatabase.Scalar("SELECT Optz FROM LOTES_CB WHERE Cod_Lote = 1")))
                ' Pieces: 2 + 1 = 3 rows for batch '1', with ID_Lote compared as text.
                Assert.Equal(3, Convert.ToInt32(TestDatabase.Scalar("SELECT COUNT(*) FROM Piece WHERE ID_Lote = '1'")))

                ' Lotes_Ops opens the cutting view of an optimised batch so.
                Using view = New Brirobex.fmOptiview("1")
                    ' The view is shown inside Answering, so a box raised while it loads is
                    ' answered and recorded instead of blocking.
                    Dim opening = ProgramForms.Answering(DialogResult.OK, Sub()
                                                                             view.Show()
                                                                             Ui.Pump()
                                                                         End Sub)
                    Assert.Empty(opening)
                    ' SheetInfo_Array and NoUsedSheets are the view's own members, read by
                    ' reflection.
                    Dim sheets = CType(ProgramForms.Member(view, "SheetInfo_Array"), FensaRia.SheetInfo())
                    Assert.Equal(1, CInt(ProgramForms.Member(view, "NoUsedSheets")))
                    ' The single used sheet holds all three pieces.
                    Assert.Equal(3, sheets(0).getNoPieces())
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub ASmallPaneAndAnAllZeroOrderNumberOpenInTheCuttingView()
        ' A 10 x 10 pane is a few pixels on screen, and "AB-000-X" has only zeros between its dashes.
        TestDatabase.Execute("UPDATE LOTES_LN SET Cod_OP = 'AB-000-X'")
        TestDatabase.Execute("UPDATE LOTES_LN SET Med_X = 10, Med_Y = 10 WHERE Cod_Linha = '2'")
        ProgramForms.RunSta(
            Sub()
                Using form = OptimisedBatch()
                    Assert.Empty(ProgramForms.Answering(DialogResult.OK, Sub() ProgramForms.Click(form, "ToolStripButton1")))
                End Using
                Using view = New Brirobex.fmOptiview("1")
                    Dim opening = ProgramForms.Answering(DialogResult.OK, Sub()
                                                                             view.Show()
                                                                             Ui.Pump()
                                                                         End Sub)
                    Assert.Empty(opening)
                    ' Picture1 has an image only once the view has drawn the sheet with both
                    ' panes.
                    Assert.NotNull(ProgramForms.Control(Of PictureBox)(view, "Picture1").Image)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub AOneSheetOptimisationIsExportedToAnOptimaFile()
        ProgramForms.RunSta(
            Sub()
                Using form = OptimisedBatch()
                    ' Saved, then exported: the stock question is answered Yes, and the file dialog saves under the line's folder.
                    Using replies As New Replies(Function(text) "Yes", AddressOf SaveDialog)
                        ProgramForms.Click(form, "ToolStripButton1")
                        ' ToolStripButton2 exports, after the save above has stored the
                        ' optimisation.
                        ProgramForms.Click(form, "ToolStripButton2")
                        ' The message names the line's folder joined with "1.OPT", the batch code
                        ' plus the extension.
                        Assert.Contains("Optimização exportada: " & IO.Path.Combine(_folder, "1.OPT"), replies.Messages)
                    End Using
                End Using
                Dim file = IO.File.ReadAllText(IO.Path.Combine(_folder, "1.OPT"))
                Assert.StartsWith("[OPT_Header]", file)
                ' One [OPT_Pattern] section for the one sheet; the pattern escapes the brackets.
                Assert.Equal(1, Text.RegularExpressions.Regex.Matches(file, "\[OPT_Pattern\]").Count)

                ' The cutting view exports the stored file again.
                IO.File.Delete(IO.Path.Combine(_folder, "1.OPT"))
                ' The view reads the stored optimisation and writes it again through the same save
                ' dialog. No box is expected.
                Using view = New Brirobex.fmOptiview("1"), replies As New Replies(Function(text) "OK", AddressOf SaveDialog)
                    view.Show()
                    Ui.Pump()
                    ProgramForms.Click(view, "BtnExportOpt")
                    ' The failure text joins the box texts, so an unexpected box shows what it
                    ' said.
                    Assert.True(replies.Messages.Count = 0, String.Join(" | ", replies.Messages))
                End Using
                ' The second export must match the first character for character.
                Assert.Equal(file, IO.File.ReadAllText(IO.Path.Combine(_folder, "1.OPT")))
            End Sub)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The folder is deleted with its contents after each test.
        IO.Directory.Delete(_folder, True)
    End Sub

    ''' <summary>Clicks Save in a file dialog.</summary>
    Private Shared Function SaveDialog(f As Form) As Boolean
        ' The search walks the whole control tree, since the button can sit inside panels. "&" is
        ' stripped before comparing.
        Dim button = AllControls(f).OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = "Save")
        ' False leaves the window to be offered again on the next tick.
        If button Is Nothing Then Return False
        button.PerformClick()
        Return True
    End Function

    ''' <summary>
    ''' Depth-first: each control is yielded before its children.
    ''' </summary>
    Private Shared Iterator Function AllControls(parent As Control) As IEnumerable(Of Control)
        For Each c As Control In parent.Controls
            Yield c
            For Each child In AllControls(c)
                Yield child
            Next
        Next
    End Function
End Class

' The product ledger (FrmCheckingAccountProduct, "Conta Corrente de Artigos"): the document lines
' of the product picked in PickProduto.
Public Class ProductLedgerTests

    ''' <summary>
    ''' One customer, two products and an issued invoice with one line of each product.
    ''' </summary>
    Public Sub New()
        TestDatabase.Create()
        TestDatabase.Execute("INSERT INTO CLIENTES (Codigo_Manual, Nome_Cliente, Tipo_Cliente, Activo) VALUES ('C1', 'Cliente Um', 1, 1)")
        TestDatabase.Execute("INSERT INTO PRODUTOS (Codigo, Descricao, Activo) VALUES ('FL4', 'Float 4mm', 1)")
        TestDatabase.Execute("INSERT INTO PRODUTOS (Codigo, Descricao, Activo) VALUES ('FL6', 'Float 6mm', 1)")
        ' An issued invoice with a line of each glass.
        TestDatabase.Execute("INSERT INTO DOCUMENTO_CB (Codigo, Tipo_Doc, Cod_Cliente, Nome_Cliente, DataEmissao, Emitir, InvoiceStatus) " &
                             "VALUES ('FT " & Date.Today.Year & "/1', 1, 'C1', 'Cliente Um', '" & Date.Today.ToString("yyyy-MM-dd") & "', 1, 'N')")
        ' Codigo 1 is the invoice's Codigo_Auto.
        TestDatabase.Execute("INSERT INTO DOCUMENTO_LN (Codigo, Linha, Cod_Prod, Descricao, TpProd, Quantidade, Largura, Altura, Preco_Total, Tipo_Doc) VALUES (1, 1, 'FL4', 'Float 4mm', 'VS', 2, 1000, 500, 20, 1)")
        TestDatabase.Execute("INSERT INTO DOCUMENTO_LN (Codigo, Linha, Cod_Prod, Descricao, TpProd, Quantidade, Largura, Altura, Preco_Total, Tipo_Doc) VALUES (1, 2, 'FL6', 'Float 6mm', 'VS', 1, 800, 600, 15, 1)")
    End Sub

    <Fact>
    Public Sub APickedProductListsItsDocumentLines()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                Using form = ProgramForms.Create("FrmCheckingAccountProduct")
                    form.Show()
                    Ui.Pump()
                    Dim product = ProgramForms.Control(Of TextBox)(form, "TxtProduct1")
                    ' Any box gets its first button and is recorded; the Empty check below expects
                    ' none.
                    Using replies As New Replies(Function(text) Nothing,
                                                 Function(f)
                                                     ' Only the product picker is handled. Pumping lets
                                                     ' its grid fill before the row is searched.
                                                     If TypeOf f IsNot Brirobex.PickProduto Then Return False
                                                     Ui.Pump()
                                                     Dim list = ProgramForms.Control(Of DataGridView)(f, "PRODUTOSDataGridView")
                                                     ' The row whose first cell is "FL4"; Single fails if
                                                     ' there is none or several.
                                                     Dim row = list.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells(0).Value) = "FL4")
                                                     ' The current cell is moved to that row before the
                                                     ' handler runs, as a real double-click would leave
                                                     ' it.
                                                     list.CurrentCell = row.Cells(0)
                                                     ' The double-click handler is called directly with
                                                     ' the arguments for column 0 of that row.
                                                     ProgramForms.Invoke(f, "PRODUTOSDataGridView_CellDoubleClick", list, New DataGridViewCellEventArgs(0, row.Index))
                                                     Return True
                                                 End Function)
                        ' BtnProduct1 opens the picker, which the handler above answers.
                        ProgramForms.Click(form, "BtnProduct1")
                        ' Enter in the box moves on, which checks the product and loads its lines.
                        product.Focus()
                        ' The KeyDown handler is invoked directly with Enter after the box takes
                        ' focus.
                        ProgramForms.Invoke(form, "TxtProduct1_KeyDown", product, New KeyEventArgs(Keys.Enter))
                        Ui.Pump()
                        Assert.Empty(replies.Messages)
                    End Using

                    ' The picked product appears as "code .:[produto] description".
                    Assert.Equal("FL4 .:[produto] Float 4mm", product.Text)
                    Dim lines = ProgramForms.Control(Of DataGridView)(form, "DgvData")
                    ' Only the FL4 line is listed; the FL6 line of the same invoice is left out.
                    Assert.Equal({"Float 4mm"}, lines.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(CType(r.DataBoundItem, DataRowView)("Description"))))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub AFirstLineWithoutADescriptionIsListedWithAnEmptyDescription()
        ' The FL4 line loses its Descricao.
        TestDatabase.Execute("UPDATE DOCUMENTO_LN SET Descricao = NULL WHERE Cod_Prod = 'FL4'")
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                Using form = ProgramForms.Create("FrmCheckingAccountProduct")
                    form.Show()
                    Ui.Pump()
                    Dim product = ProgramForms.Control(Of TextBox)(form, "TxtProduct1")
                    product.Focus()
                    ' Typing the full text skips the picker.
                    product.Text = "FL4 .:[produto] Float 4mm"
                    ProgramForms.Invoke(form, "TxtProduct1_KeyDown", product, New KeyEventArgs(Keys.Enter))
                    Ui.Pump()

                    ' The line is still listed, and the description label shows an empty string.
                    Assert.Equal(1, ProgramForms.Control(Of DataGridView)(form, "DgvData").Rows.Count)
                    Assert.Equal("", ProgramForms.Control(Of Label)(form, "LblDescription").Text)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub ASupplierPickedAfterACustomerListsTheSuppliersDocumentLines()
        ' A supplier coded F1, whose documents are type 14.
        TestDatabase.Execute("INSERT INTO FORNECEDORES (Codigo_Manual, Nome, Activo) VALUES ('F1', 'Fornecedor Um', 1)")
        ' A supplier's invoice with a line of the same glass.
        TestDatabase.Execute("INSERT INTO DOCUMENTO_CB (Codigo, Tipo_Doc, Cod_Cliente, Nome_Cliente, DataEmissao, Emitir, InvoiceStatus) " &
                             "VALUES ('FTF " & Date.Today.Year & "/1', 14, 'F1', 'Fornecedor Um', '" & Date.Today.ToString("yyyy-MM-dd") & "', 1, 'N')")
        ' Codigo 2 points at the supplier's invoice, the second header.
        TestDatabase.Execute("INSERT INTO DOCUMENTO_LN (Codigo, Linha, Cod_Prod, Descricao, TpProd, Quantidade, Largura, Altura, Preco_Total, Tipo_Doc) VALUES (2, 1, 'FL4', 'Float 4mm comprado', 'VS', 1, 1000, 500, 8, 14)")
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                Using form = ProgramForms.Create("FrmCheckingAccountProduct")
                    form.Show()
                    Ui.Pump()
                    ' The product, then the customer, then the supplier, each typed and left with Enter.
                    For Each box In {"TxtProduct1:FL4 .:[produto] Float 4mm", "TxtEntity:C1 .:[cliente] Cliente Um", "TxtEntity:F1 .:[fornecedor] Fornecedor Um"}
                        Dim text = ProgramForms.Control(Of TextBox)(form, box.Split(":"c)(0))
                        text.Focus()
                        ' The text starts after the first colon, so the colon inside ".:[" stays
                        ' in it.
                        text.Text = box.Substring(box.IndexOf(":"c) + 1)
                        ' The handler name is built from the control's name, such as
                        ' "TxtEntity_KeyDown".
                        ProgramForms.Invoke(form, text.Name & "_KeyDown", text, New KeyEventArgs(Keys.Enter))
                        Ui.Pump()
                    Next

                    ' Entering a supplier after a customer switches the list to the supplier's
                    ' documents.
                    Assert.True(ProgramForms.Control(Of RadioButton)(form, "RadDocumentsSupplier").Checked)
                    Dim lines = ProgramForms.Control(Of DataGridView)(form, "DgvData")
                    ' Only the supplier's line is listed, not the customer's FL4 line.
                    Assert.Equal({"Float 4mm comprado"}, lines.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(CType(r.DataBoundItem, DataRowView)("Description"))))
                End Using
            End Sub)
    End Sub
End Class

' The recapitulative maps (Principal's "Recapitulativo" of customers and of suppliers): per entity,
' its invoices less its credit notes over the chosen days.
Public Class RecapitulativeMapsTests

    Public Sub New()
        TestDatabase.Create()
    End Sub

    ''' <summary>
    ''' The arguments come in pairs of document type and GrandTotal.
    ''' </summary>
    Private Shared Sub Documents(ParamArray typesAndTotals As Object())
        Dim today = Date.Today.ToString("yyyy-MM-dd")
        ' i runs 0, 2, 4, so the codes D0, D2 and D4 stay unique.
        For i = 0 To typesAndTotals.Length - 1 Step 2
            ' Every document is for entity '102', dated today and issued.
            TestDatabase.Execute("INSERT INTO DOCUMENTO_CB (Codigo, Tipo_Doc, Cod_Cliente, Nome_Cliente, DataEmissao, GrandTotal, Emitir, InvoiceStatus) " &
                                 "VALUES ('D" & i & "', " & typesAndTotals(i).ToString() & ", '102', 'Entidade 102', '" & today & "', " & typesAndTotals(i + 1).ToString() & ", 1, 'N')")
        Next
    End Sub

    ''' <summary>
    ''' One GrandTotal per grid row, read from the bound row.
    ''' </summary>
    Private Shared Function Totals(grid As DataGridView) As Decimal()
        Return grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) Convert.ToDecimal(CType(r.DataBoundItem, DataRowView)("GrandTotal"))).ToArray()
    End Function

    <Fact>
    Public Sub TheCustomersMapGivesInvoicesLessCreditNotes()
        ' An invoice of 369, its remittance guide and a credit note of 123.
        Documents(1, 369, 7, 369, 11, 123)
        ' The result is 369 − 123 = 246 in a single row; the guide's 369 is not added.
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                Using form = ProgramForms.Create("Recapitulativo")
                    form.Show()
                    Ui.Pump()
                    ' Button1 builds the customers' map.
                    ProgramForms.Click(form, "Button1")
                    Assert.Equal({246D}, Totals(ProgramForms.Control(Of DataGridView)(form, "DataGridView1")))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub TheSuppliersMapGivesInvoicesLessCreditNotes()
        ' Two invoices of 123 and a credit note of 123.
        Documents(14, 123, 14, 123, 18, 123)
        ' The result is 123 + 123 − 123 = 123.
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                Using form = ProgramForms.Create("RecapitulativoFor")
                    form.Show()
                    Ui.Pump()
                    ' BtnFiltrar builds the suppliers' map.
                    ProgramForms.Click(form, "BtnFiltrar")
                    Assert.Equal({123D}, Totals(ProgramForms.Control(Of DataGridView)(form, "DataGridView1")))
                End Using
            End Sub)
    End Sub
End Class
