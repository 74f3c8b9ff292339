Imports System.Reflection

' Jobs of the sales documents that end in a result: a quote exported to a production order and
' to an invoice, the first invoice closed with its final number, printed, listed and e-mailed.
Public Class DocumentJobsTests

    Private ReadOnly _year As String = Date.Today.Year.ToString()

    Public Sub New()
        TestDatabase.Create()
        TestDatabase.Execute("UPDATE CONFIGURACOES SET StockManagementV2 = 1")
        TestDatabase.Execute("INSERT INTO CLIENTES (Codigo_Manual, Nome_Cliente, Tipo_Cliente, Activo, Email) VALUES ('C1', 'Cliente Um', 1, 1, 'cliente@example.test')")
        TestDatabase.Execute("INSERT INTO PRODUTOS (Codigo, Descricao, Activo, Med_X, Med_Y, Existencias, Move_Stock) VALUES ('FL4', 'Float 4mm', 1, 3210, 2250, 10, 0)")
        TestDatabase.Execute("INSERT INTO TIPOS_IVA (Codigo, Descricao, Taxa, Tipo, Activo, TaxCountryRegion, TaxTableEntry) VALUES ('NOR', 'Taxa Normal', 23, 'NOR', 1, 'PT', '1000-8999')")
        ' A saved quote of this year for a customer in Lisbon: 2 x (1000 x 500) of FL4 at 20.00/m2 with 23% VAT.
        TestDatabase.Execute("INSERT INTO DOCUMENTO_CB (Codigo, Tipo_Doc, Cod_Cliente, Nome_Cliente, DataEmissao, Pais, Cod_Postal, Emitir, BLOQUEIA_EXPORTACOES, InvoiceStatus, N_Linhas, Area_Total, Valor_Base, Descontos, ValorTotal, ValorIva, GrandTotal, Taxa_Iva, Moeda, Cambio) " &
                             "VALUES ('ORC " & _year & "/1', 12, 'C1', 'Cliente Um', '" & Date.Today.ToString("yyyy-MM-dd") & "', 'Portugal', '1000-001', 1, 0, 'N', 1, 1, 20, 0, 20, 4.6, 24.6, '23', 'EUR', 1)")
        TestDatabase.Execute("INSERT INTO DOCUMENTO_LN (Codigo, Linha, Cod_Prod, Descricao, TpProd, Quantidade, Largura, Altura, Area_Unit, Area, Preco_M2, Preco_Unit, Preco_Total, Taxa_Iva, Valor_Iva, BLOQUEIA_EXPORTACOES, Tipo_Doc) " &
                             "VALUES (1, 1, 'FL4', 'Float 4mm', 'VS', 2, 1000, 500, 0.5, 1, 20, 10, 20, 23, 4.6, 0, 12)")
    End Sub

    ''' <summary>Exports the quote to the destination type as Documentos' export items open Tree_Export_Doc.</summary>
    Private Sub ExportQuote(destination As Integer)
        ProgramForms.Principal().TpDocOrigem = 12
        ProgramForms.Principal().TpDocDestino = destination
        Using form = ProgramForms.Create("Tree_Export_Doc", "EXPORTA", "ORC " & _year & "/1")
            ProgramForms.Answering({DialogResult.Yes, DialogResult.OK},
                Sub()
                    form.Show()
                    Application.DoEvents()
                    Dim tree = ProgramForms.Member(form, "TreeListView")
                    Dim nodes = tree.GetType().GetProperty("Nodes").GetValue(tree)
                    Dim header = nodes.GetType().GetProperty("Item", {GetType(Integer)}).GetValue(nodes, {0})
                    header.GetType().GetProperty("Selected").SetValue(header, True)
                    ProgramForms.Click(form, "btnOK")
                End Sub)
        End Using
    End Sub

    ''' <summary>The quote exported to an invoice, and the invoices' editor open on its list.</summary>
    Private Function InvoicesEditor() As Form
        ProgramForms.LoggedIn()
        ExportQuote(1)
        ProgramForms.Principal().TipoDocumento = "1"
        Dim form = ProgramForms.Create("Documentos")
        form.Show()
        Ui.Pump()
        Return form
    End Function

    ''' <summary>The rows of one data source in the FastReport stand-in's preview window.</summary>
    Private Shared Function PreviewRows(preview As Form, source As String) As List(Of DataRow)
        Dim tabs = preview.Controls.OfType(Of TabControl)().Single()
        Dim grid = tabs.TabPages.Cast(Of TabPage)().Single(Function(t) t.Text = source).Controls.OfType(Of DataGridView)().Single()
        Return CType(grid.DataSource, DataTable).Rows.Cast(Of DataRow)().ToList()
    End Function

    <Fact>
    Public Sub AQuoteExportedToAProductionOrderMovesTheOrdersCounter()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                ExportQuote(4)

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
                Dim invoiceId = CLng(TestDatabase.Scalar("SELECT Codigo_Auto FROM DOCUMENTO_CB WHERE Tipo_Doc = 1"))

                Dim controller As New Brirobex.DocumentosController(TestDatabase.ConnectionString, "admin")
                Dim args As Object() = {invoiceId, 0L, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 0D, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing,
                                        Date.MinValue, Date.MinValue, Date.MinValue, Nothing, 0, Nothing, True}
                Dim loaded As Boolean
                Dim messages = ProgramForms.Answering(DialogResult.OK, Sub() loaded = CBool(ProgramForms.Invoke(controller, "EmitirDocumentoLoad", args)))

                Assert.True(loaded, String.Join(" | ", messages))
                Assert.Equal("FT " & _year & "/1", args(20))
                Assert.Equal(1, args(21))
            End Sub)
    End Sub

    <Fact>
    Public Sub AnInvoicePrintedWithoutLogoShowsItsLines()
        ProgramForms.RunSta(
            Sub()
                Using form = InvoicesEditor()
                    Dim header As New List(Of DataRow), lines As New List(Of DataRow)
                    Using replies As New Replies(Function(text) If(text.StartsWith("Deseja imprimir"), "No", Nothing),
                                                 Function(f)
                                                     If f.Text <> "Factura_A_SL" Then Return False
                                                     header = PreviewRows(f, "DOCUMENTO_CB")
                                                     lines = PreviewRows(f, "DOCUMENTO_LN")
                                                     f.Close()
                                                     Return True
                                                 End Function)
                        ProgramForms.Click(form, "SemLogotipoToolStripMenuItem")
                    End Using

                    Assert.Equal({"TFT " & _year & "/1"}, header.Select(Function(r) CStr(r("Codigo"))))
                    Assert.Equal({20D}, lines.Select(Function(r) Convert.ToDecimal(r("Preco_Total"))))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub TheDocumentListReportListsTheDocumentsShown()
        ProgramForms.RunSta(
            Sub()
                Using form = InvoicesEditor()
                    Dim listed As New List(Of DataRow)
                    Using replies As New Replies(Function(text) "Yes",
                                                 Function(f)
                                                     If f.Text <> "ListaDocumentos" Then Return False
                                                     listed = PreviewRows(f, "ADOQuery1")
                                                     f.Close()
                                                     Return True
                                                 End Function)
                        ProgramForms.Click(form, "ListagemDeDocumentosToolStripMenuItem")
                    End Using

                    Assert.Equal({"TFT " & _year & "/1"}, listed.Select(Function(r) CStr(r("Codigo"))))
                End Using
            End Sub)
    End Sub

    ' Sending by e-mail (BtnSendEmail) sits behind the licence-validity check; behind it,
    ' Envia_Documento_Email makes the PDF, asks for the addresses and sends to the SMTP server of
    ' the settings (here a listener of the test).
    <Fact>
    Public Sub AnInvoiceIsEMailedWithItsPdfToTheCustomer()
        Using smtp As New SmtpListener()
            TestDatabase.Execute("UPDATE CONFIGURACOES SET SMTP = '127.0.0.1', SmtpPort = " & smtp.Port & ", SmtpSsl = 0, FROMEMAIL = 'vidros@example.test'")
            ProgramForms.RunSta(
                Sub()
                    Using form = InvoicesEditor()
                        Dim messages As List(Of String)
                        Using replies As New Replies(Function(text) Nothing,
                                                     Function(f)
                                                         If TypeOf f IsNot Brirobex.EnderecosEmail Then Return False
                                                         f.Controls.OfType(Of FlowLayoutPanel)().Single().Controls.OfType(Of Button)().Single(Function(b) b.Text = "OK").PerformClick()
                                                         Return True
                                                     End Function)
                            ProgramForms.Invoke(form, "Envia_Documento_Email", "TFT " & _year & "/1", "Documento em anexo.", "1")
                            messages = replies.Messages
                        End Using

                        Assert.Equal({"email enviado com sucesso!"}, messages)
                    End Using
                End Sub)
            Dim mail = smtp.Messages.Single()
            Assert.Contains("RCPT TO:<cliente@example.test>", mail)
            Assert.Contains("TFT_" & _year & "-1.pdf", mail)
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

    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly _done As New HashSet(Of Form)
    Private ReadOnly _timer As New Timer With {.Interval = 100}

    Public Sub New(answer As Func(Of String, String), Optional other As Func(Of Form, Boolean) = Nothing)
        AddHandler _timer.Tick,
            Sub()
                For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Visible AndAlso Not _done.Contains(x)).ToArray()
                    Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    If text IsNot Nothing Then
                        _done.Add(f)
                        Messages.Add(CStr(text.GetValue(f)))
                        Dim name = answer(CStr(text.GetValue(f)))
                        Dim buttons = f.Controls.OfType(Of Button)()
                        Dim button = If(buttons.FirstOrDefault(Function(b) b.Text.Replace("&", "") = name), buttons.First())
                        button.PerformClick()
                    ElseIf f.Modal AndAlso other IsNot Nothing AndAlso other(f) Then
                        _done.Add(f)
                    End If
                Next
            End Sub
        _timer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Dispose()
    End Sub
End Class

''' <summary>
''' A listener on a free local port (below 32768: the settings hold the port as a smallint) that
''' takes mail as an SMTP server does and keeps each conversation.
''' </summary>
Friend NotInheritable Class SmtpListener
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly _listener As Net.Sockets.TcpListener

    Public Sub New()
        Dim random As New Random()
        Do
            _listener = New Net.Sockets.TcpListener(Net.IPAddress.Loopback, random.Next(20000, 32000))
            Try
                _listener.Start()
                Exit Do
            Catch ex As Net.Sockets.SocketException
            End Try
        Loop
        Dim thread As New Threading.Thread(AddressOf Serve) With {.IsBackground = True}
        thread.Start()
    End Sub

    Public ReadOnly Property Port As Integer
        Get
            Return CType(_listener.LocalEndpoint, Net.IPEndPoint).Port
        End Get
    End Property

    Private Sub Serve()
        Try
            While True
                Using client = _listener.AcceptTcpClient(), stream = client.GetStream(),
                      reader As New IO.StreamReader(stream), writer As New IO.StreamWriter(stream) With {.AutoFlush = True, .NewLine = vbCrLf}
                    Dim talk As New Text.StringBuilder()
                    writer.WriteLine("220 localhost")
                    Dim line = reader.ReadLine()
                    While line IsNot Nothing
                        talk.AppendLine(line)
                        Dim verb = line.Split(" "c)(0).ToUpperInvariant()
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
                            writer.WriteLine("250 ok")
                        End If
                        line = reader.ReadLine()
                    End While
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
        _listener.Stop()
    End Sub
End Class
