Imports System.Reflection

' A series "2026" communicated to the AT (the series-service stand-in, stubs/AtServices) through
' FrmSerial: its invoice and receipts carry the AT code of the series' line for their type. Receipts
' and invoices issued seconds apart are dated to the second, so the next is not refused.
Public Class SeriesDatesTests

    ''' <summary>
    ''' Today's year as text, used in the quote codes and in the seeded invoices' issue date, while
    ''' the series code itself stays the fixed "2026" in every row and form below.
    ''' </summary>
    Private ReadOnly _year As String = Date.Today.Year.ToString()

    ''' <summary>
    ''' Each test gets a fresh database and this seed: one customer with code '1', product FL4, the
    ''' NOR VAT type, two issued invoices of another series and two saved quotes of series "2026".
    ''' </summary>
    Public Sub New()
        TestDatabase.Create()
        TestDatabase.Execute("UPDATE CONFIGURACOES SET StockManagementV2 = 1, SMTP = '', FROMEMAIL = '', BccEmail = '', USERNAME = '', USERPASS = ''")
        TestDatabase.Execute("INSERT INTO CLIENTES (Codigo_Manual, Nome_Cliente, NIF, Tipo_Cliente, Pais, Cod_Postal, Activo) VALUES ('1', 'Cliente Um', '501964843', 1, 'Portugal', '1000-001', 1)")
        TestDatabase.Execute("INSERT INTO PRODUTOS (Codigo, Descricao, Activo, Med_X, Med_Y, Existencias, Move_Stock) VALUES ('FL4', 'Float 4mm', 1, 3210, 2250, 10, 0)")
        TestDatabase.Execute("INSERT INTO TIPOS_IVA (Codigo, Descricao, Taxa, Tipo, Activo, TaxCountryRegion, TaxTableEntry) VALUES ('NOR', 'Taxa Normal', 23, 'NOR', 1, 'PT', '1000-8999')")
        ' Two issued invoices of another series that the receipts settle: 100.00 and 50.50.
        For Each fatura In {"'FT X/1', 81.3, 18.7, 100", "'FT X/2', 41.06, 9.44, 50.5"}
            ' Each tuple fills Codigo, Valor_Base, ValorIva and GrandTotal, e.g. 81.3 + 18.7 = 100
            ' and 41.06 + 9.44 = 50.5; both are issued (Emitir 1), not settled (Liquidado 0) and
            ' dated within the current year.
            TestDatabase.Execute("INSERT INTO DOCUMENTO_CB (Codigo, Valor_Base, ValorIva, GrandTotal, Tipo_Doc, Cod_Cliente, Nome_Cliente, Pais, Cod_Postal, DataEmissao, Emitir, InvoiceStatus, Liquidado) " &
                                 "VALUES (" & fatura & ", 1, '1', 'Cliente Um', 'Portugal', '1000-001', '" & _year & "-01-05', 1, 'N', 0)")
        Next
        ' Selects over every DOCUMENTO_CB row, so it must run before the quotes are inserted: at
        ' this point it gives exactly the two invoices one line each, copying their base and VAT
        ' values.
        TestDatabase.Execute("INSERT INTO DOCUMENTO_LN (Codigo, Linha, Cod_Prod, Descricao, TpProd, UMedida, MdCalc, Quantidade, Preco_M2, Preco_Unit, PrecoBase, Preco_Total, Taxa_Iva, Valor_Iva, TaxCountryRegion, TaxCode, Tipo_Doc) " &
                             "SELECT Codigo_Auto, 1, 'FL4', 'Float 4mm', 'PC', 'UN', '2', 1, 0, Valor_Base, Valor_Base, Valor_Base, 23, ValorIva, 'PT', 'NOR', 1 FROM DOCUMENTO_CB")
        ' Also has no WHERE and so touches only the two invoices; VPendente = GrandTotal leaves
        ' their whole amounts, 100 and 50.5, open for the receipts to settle.
        TestDatabase.Execute("UPDATE DOCUMENTO_CB SET ValorTotal = Valor_Base, GrandTotal3D = GrandTotal, Total_Sem_Retencao = GrandTotal, VPendente = GrandTotal")
        ' Two saved quotes of the series: 2 x (1000 x 500) of FL4 at 20.00/m2 with 23% VAT.
        For Each quote In {"ORC " & _year & "/1", "ORC " & _year & "/2"}
            ' Quote totals: 2 panes of 1000 x 500 mm make 1 m², which at 20 per m² gives 20; 23%
            ' VAT adds 4.6, giving 24.6.
            TestDatabase.Execute("INSERT INTO DOCUMENTO_CB (Codigo, Serie, Tipo_Doc, Cod_Cliente, Nome_Cliente, DataEmissao, Pais, Cod_Postal, Emitir, BLOQUEIA_EXPORTACOES, InvoiceStatus, N_Linhas, Area_Total, Valor_Base, Descontos, ValorTotal, ValorIva, GrandTotal, Taxa_Iva, Moeda, Cambio) " &
                                 "VALUES ('" & quote & "', '2026', 12, '1', 'Cliente Um', '" & Date.Today.ToString("yyyy-MM-dd") & "', 'Portugal', '1000-001', 1, 0, 'N', 1, 1, 20, 0, 20, 4.6, 24.6, '23', 'EUR', 1)")
            ' Finds the quote's Codigo_Auto by its code and adds its single line: 0.5 m² per pane
            ' and 10 per pane.
            TestDatabase.Execute("INSERT INTO DOCUMENTO_LN (Codigo, Linha, Cod_Prod, Descricao, TpProd, Quantidade, Largura, Altura, Area_Unit, Area, Preco_M2, Preco_Unit, Preco_Total, Taxa_Iva, Valor_Iva, BLOQUEIA_EXPORTACOES, Tipo_Doc) " &
                                 "SELECT Codigo_Auto, 1, 'FL4', 'Float 4mm', 'VS', 2, 1000, 500, 0.5, 1, 20, 10, 20, 23, 4.6, 0, 12 FROM DOCUMENTO_CB WHERE Codigo = '" & quote & "'")
        Next
    End Sub

    ''' <summary>The series "2026" from today, saved in FrmSerials (Novo) as the user fills it.</summary>
    Private Shared Sub NewSeries()
        ' Receives the forms the Dialogs helper meets; any form other than FrmSerial, or one whose
        ' CmbPeriods has fewer than two items, is left alone (False), since index 1 is selected
        ' below.
        Dim fill = Function(f As Form)
                       If Not TypeOf f Is Brirobex.FrmSerial OrElse ProgramForms.Control(Of ComboBox)(f, "CmbPeriods").Items.Count < 2 Then Return False
                       ProgramForms.Control(Of TextBox)(f, "TxtSerialCode").Text = "2026"
                       ProgramForms.Control(Of TextBox)(f, "TxtSerialDescription").Text = "Série 2026"
                       ProgramForms.Control(Of ComboBox)(f, "CmbTypes").SelectedIndex = 1
                       ProgramForms.Control(Of ComboBox)(f, "CmbPeriods").SelectedIndex = 1
                       ProgramForms.Control(Of DateTimePicker)(f, "DtpSerialBeginDate").Value = Date.Today
                       ProgramForms.Control(Of CheckBox)(f, "ChkSerialIsDefault").Checked = True
                       ProgramForms.Invoke(f, "TmrCounters_Tick", Nothing, EventArgs.Empty) ' the counters' refresh keeps what was typed
                       ' BtnSave is a toolbar item, so it is clicked through PerformClick rather
                       ' than ProgramForms.Click on the form.
                       ProgramForms.Control(Of ToolStripItem)(f, "BtnSave").PerformClick()
                       Return True
                   End Function
        ' No replies are given: the Empty assertion holds only if creating the series opened no
        ' message box.
        Using dialogs As New Dialogs(other:=fill), form As New Brirobex.FrmSerials()
            form.Show()
            Ui.Pump()
            ' Opens FrmSerial, which the fill callback completes and saves.
            ProgramForms.Click(form, "BtnToolbarNew")
            Assert.Empty(dialogs.Messages)
        End Using
    End Sub

    ''' <summary>
    ''' Communicates the series' lines of the given types to the AT stand-in (FrmSerial, the line's
    ''' context menu Comunicar), as the user does with the company's AT sub-user and certificate.
    ''' </summary>
    Private Shared Sub Communicate(ParamArray types() As String)
        ' Walks up from the test's base folder, one parent at a time, until a folder holding
        ' stubs/AtServices is reached.
        Dim stubs = AppDomain.CurrentDomain.BaseDirectory
        While Not IO.Directory.Exists(IO.Path.Combine(stubs, "stubs", "AtServices"))
            stubs = IO.Path.GetDirectoryName(stubs.TrimEnd(IO.Path.DirectorySeparatorChar))
        End While
        stubs = IO.Path.Combine(stubs, "stubs", "AtServices")
        ' Starts dotnet without the shell, stdout redirected so the server's output can be read
        ' below.
        Dim run = Function(args As String)
                      Return Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("dotnet", args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
                  End Function
        Dim dll = IO.Path.Combine(stubs, "bin", "Debug", "AtServices.dll")
        ' Builds the service project only when its dll is absent, waiting for the build to end.
        If Not IO.File.Exists(dll) Then run("build """ & IO.Path.Combine(stubs, "AtServices.csproj") & """ -nologo -v q").WaitForExit()
        ' The AT's public key and the company's certificate beside the program, where FrmSerial reads them.
        Dim program = IO.Path.GetDirectoryName(New Uri(GetType(Brirobex.FrmSerial).Assembly.CodeBase).LocalPath)
        ' A new folder per run, named by a GUID, for the generated keys.
        Dim keys = IO.Path.Combine(IO.Path.GetTempPath(), "at" & Guid.NewGuid().ToString("N"))
        ' The PFX password given here is the pwdCertPFX the configuration is set to below.
        run("""" & dll & """ make-certs """ & keys & """ pfxpw").WaitForExit()
        ' Copied over any existing files; the Finally block deletes both copies and the key
        ' folder.
        IO.File.Copy(IO.Path.Combine(keys, "ChaveCifraPublicaAT2025.cer"), IO.Path.Combine(program, "ChaveCifraPublicaAT2025.cer"), True)
        IO.File.Copy(IO.Path.Combine(keys, "Cliente.pfx"), IO.Path.Combine(program, "999999990_0914.pfx"), True)
        TestDatabase.Execute("UPDATE CONFIGURACOES SET ServerAT = '401', SubUserAT = '999999990/1', SubUserATpwd = 'segredo', pwdCertPFX = 'pfxpw'")
        ' Port 0 lets the system choose a free port; the listener is stopped at once so the server
        ' can bind that port.
        Dim free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        free.Start()
        Dim port = CType(free.LocalEndpoint, Net.IPEndPoint).Port
        free.Stop()
        TestDatabase.Settings()("AT_SeriesWSServiceUrl") = "http://127.0.0.1:" & port & "/SeriesWSService"
        ' The server gets the same port as the configured service URL.
        Dim server = run("""" & dll & """ " & port)
        Try
            ' Blocks until the server writes its first line, so the form is not shown before the
            ' server has started.
            server.StandardOutput.ReadLine()
            ' The series saved by NewSeries, found by its code.
            Dim id = CInt(TestDatabase.Scalar("SELECT ID FROM Serial WHERE Code = '2026'"))
            ' Three replies per type (Yes, Yes, OK) answer the three message boxes one
            ' communication opens.
            Using dialogs As New Dialogs(replies:=types.SelectMany(Function(t) {"Yes", "Yes", "OK"}).ToArray()), form As New Brirobex.FrmSerial(id)
                form.Show()
                Ui.Pump()
                For Each type In types
                    ' A type may sit in either grid (suffix 1 or 2); rows not found are skipped,
                    ' and the current cell picks the row the context menu acts on.
                    For Each sufixo In {"1", "2"}
                        Dim grid = ProgramForms.Control(Of DataGridView)(form, "DgvSerialDocType" & sufixo)
                        Dim row = grid.Rows.Cast(Of DataGridViewRow)().FirstOrDefault(Function(r) CStr(r.Cells("DgcSerialDocTypeDocTypeCode" & sufixo).Value) = type)
                        If row Is Nothing Then Continue For
                        grid.CurrentCell = row.Cells("DgcSerialDocTypeDocTypeCode" & sufixo)
                        ProgramForms.Click(form, "MnuComunicate" & sufixo)
                    Next
                Next
                ' Succeeds only when every type produced its three messages and the last reports
                ' success.
                Assert.True(dialogs.Messages.Count = 3 * types.Length AndAlso dialogs.Messages.Last().Contains("comunicada com sucesso"), String.Join(" | ", dialogs.Messages))
            End Using
        Finally
            ' Runs even when the assertion fails, so the server process and the copied files never
            ' outlive the test.
            server.Kill()
            IO.File.Delete(IO.Path.Combine(program, "ChaveCifraPublicaAT2025.cer"))
            IO.File.Delete(IO.Path.Combine(program, "999999990_0914.pfx"))
            IO.Directory.Delete(keys, True)
        End Try
    End Sub

    ''' <summary>
    ''' Parses the name into the form's nested FormModeEnum and passes it to ChangeFormMode with
    ''' Nothing as its second argument.
    ''' </summary>
    Private Shared Sub Mode(form As Form, name As String)
        Dim modes = form.GetType().GetNestedType("FormModeEnum", BindingFlags.Public Or BindingFlags.NonPublic)
        ProgramForms.Invoke(form, "ChangeFormMode", [Enum].Parse(modes, name), Nothing)
    End Sub

    ''' <summary>
    ''' A receipt in cash of the customer's first pending invoice, saved (Create and Compute begin
    ''' behind the licence check: the form mode they change to).
    ''' </summary>
    Private Shared Sub Receipt(valor As String)
        Using dialogs As New Dialogs(), form = ProgramForms.Create("Pagamentos_Automaticos_ClientesNew")
            form.Show()
            Ui.Pump()
            ' Transition before the customer and document are chosen, Detail once they are,
            ' setting the modes the form's own create and compute steps would reach.
            Mode(form, "Transition")
            Dim clientes = ProgramForms.Control(Of DataGridView)(form, "DgvClientes")
            ' Row 0 is the only customer seeded.
            clientes.CurrentCell = clientes.Rows(0).Cells("Codigo_Manual")
            Dim documentos = ProgramForms.Control(Of DataGridView)(form, "DgvClienteDocumentos")
            ' Selects only the first row of the customer's documents; the tests pay "100" and then
            ' "50,5", the two invoice totals in their seeded order.
            documentos.ClearSelection()
            documentos.Rows(0).Selected = True
            Mode(form, "Detail")
            ProgramForms.Control(Of RadioButton)(form, "RadPagamentoTipoNumerario").PerformClick()
            ' Decimal comma, as the program's regional settings expect.
            ProgramForms.Control(Of TextBox)(form, "TxtPagamentoValor").Text = valor
            Dim linhas = ProgramForms.Control(Of DataGridView)(form, "DgvPagamentoDocumentos")
            linhas.CurrentCell = linhas.Rows(0).Cells("Pagamento")
            linhas.BeginEdit(True)
            linhas.EditingControl.Text = valor
            ' EndEdit commits the payment typed into the first line before the save.
            linhas.EndEdit()
            ProgramForms.Invoke(form, "SaveFormData")
            ' Any message box during the save fails the receipt, and its text is shown.
            Assert.True(dialogs.Messages.Count = 0, String.Join(" | ", dialogs.Messages))
        End Using
    End Sub

    ''' <summary>
    ''' Exports the quote to an invoice (Tree_Export_Doc) and loads its issue behind the licence
    ''' and hash checks (ProgramForms.IssueLoad): the arguments it fills.
    ''' </summary>
    Private Function Invoice(quote As String) As Object()
        ' Origin 12 and destination 1 are the Tipo_Doc values of the seeded quotes and invoices.
        ProgramForms.Principal().TpDocOrigem = 12
        ProgramForms.Principal().TpDocDestino = 1
        Using form = ProgramForms.Create("Tree_Export_Doc", "EXPORTA", quote)
            ProgramForms.Answering({DialogResult.Yes, DialogResult.OK}, Sub() ProgramForms.ExportFirst(form))
        End Using
        ' The seeded invoices are already issued (Emitir 1), so the highest unissued type-1
        ' document is the invoice the export just created.
        Dim invoiceId = CLng(TestDatabase.Scalar("SELECT MAX(Codigo_Auto) FROM DOCUMENTO_CB WHERE Tipo_Doc = 1 AND Emitir = 0"))
        Return ProgramForms.IssueLoad(invoiceId, True)
    End Function

    <Fact>
    Public Sub TheInvoiceAndReceiptsOfACommunicatedSeriesCarryTheirLinesATCode()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                ' Order matters: the series must exist before it is communicated, and be
                ' communicated before documents take its AT codes.
                NewSeries()
                Communicate("FT", "PGC")
                Dim ft = CStr(TestDatabase.Scalar("SELECT ATCode FROM SerialDocType WHERE Code = 'FT@2026'"))
                Dim pgc = CStr(TestDatabase.Scalar("SELECT ATCode FROM SerialDocType WHERE Code = 'PGC@2026'"))
                ' Both codes must be present (eight or more characters) and distinct per type.
                Assert.True(ft.Length >= 8 AndAlso pgc.Length >= 8 AndAlso ft <> pgc, ft & " " & pgc)

                Dim args = Invoice("ORC " & _year & "/1")
                Assert.Equal("FT 2026/1", args(20))
                ' The ATCUD is the type's AT code, a dash, and the document's number within the
                ' series, here 1.
                Assert.Equal(ft & "-1", args(22))

                Receipt("100")
                Receipt("50,5")
                ' Receipt numbers run 1 then 2, so their ATCUDs end -1 and -2 after the receipt
                ' type's code.
                Assert.Equal(pgc & "-1", TestDatabase.Scalar("SELECT ATCUD FROM PAGAMENTO_AUTO_CLI_CB WHERE Codigo = 'PGC 2026/1'"))
                Assert.Equal(pgc & "-2", TestDatabase.Scalar("SELECT ATCUD FROM PAGAMENTO_AUTO_CLI_CB WHERE Codigo = 'PGC 2026/2'"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ReceiptsAndInvoicesIssuedSecondsApartAreBothAccepted()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                ' The series' receipt line as FrmSerial leaves it once communicated.
                TestDatabase.Execute("INSERT INTO Serial (Code, Description, BeginDate, EndDate, ATCode, IsDefault, IsActive, IsDeleted) VALUES ('2026', 'Série 2026', '2000-01-01', '2099-12-31', '1', 1, 1, 0)")
                ' Points at the Serial row inserted just above as ID 1, the first ID of the fresh
                ' table.
                TestDatabase.Execute("INSERT INTO SerialDocType (Code, ATCode, SerialID, SerialCode, DocTypeID, DocTypeCode, ATDocTypeCode, Start, Counter, IsDefault, IsActive, IsDeleted) " &
                                     "VALUES ('PGC@2026', 'AAJFJ3KM', 1, '2026', 26, 'PGC', 'RC', 1, 1, 0, 1, 0)")
                ' In the second half of a minute, where a date kept to the minute rounds up past the next.
                While Date.Now.Second < 30 OrElse Date.Now.Second > 40
                    Threading.Thread.Sleep(200)
                End While
                Receipt("100")
                ' Puts the second receipt at least a second after the first, so dates kept to the
                ' second differ.
                Threading.Thread.Sleep(1500)
                Receipt("50,5")
                ' Both receipts were stored, the second not refused.
                Assert.Equal(2, Convert.ToInt32(TestDatabase.Scalar("SELECT COUNT(*) FROM PAGAMENTO_AUTO_CLI_CB")))

                ' The first invoice issued as the issue stores it (the server's time, Emitir), the second seconds later.
                Dim first = Invoice("ORC " & _year & "/1")
                ' Argument 2 is the loaded document; it is given the server date (18) and marked
                ' issued, and only those two columns are saved, as the issue stores them.
                Dim documento = CType(first(2), Brirobex.Model.DocumentoCbTable)
                documento.DataEmissao = CDate(first(18))
                documento.Emitir = True
                Assert.True(CBool(documento.Save("DataEmissao", "Emitir")))
                ' The second invoice's load then reads the first's stored date as its type's last
                ' issue date (19).
                Threading.Thread.Sleep(1500)
                Dim second = Invoice("ORC " & _year & "/2")
                ' EmitirDocumentoValidation refuses when the last issue date is later than the server's.
                Assert.True(CDate(second(19)) <= CDate(second(18)), second(19) & " > " & second(18))
                ' The last issue date it reads is exactly the first invoice's stored server date.
                Assert.Equal(CDate(first(18)), CDate(second(19)))
            End Sub)
    End Sub
End Class
