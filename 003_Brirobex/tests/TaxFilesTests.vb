Imports System.IO
Imports System.Reflection
Imports System.Xml

' The files for the tax authority, through the forms as the user drives them: the SAF-T (PT)
' export of a month (FrmSaft10401, opened by the main form with the connection string) and the
' stock file (ComunicaStocks). Neither sits behind a licence or module check.
Public Class TaxFilesTests
    Implements IDisposable

    Private ReadOnly _folder As String = Path.Combine(Path.GetTempPath(), "TaxFilesTests" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        ' xUnit builds a new instance of the class for each test, so each test gets its own fresh
        ' catalog and its own empty folder, and later tests see no rows or files from earlier
        ' ones.
        TestDatabase.Create()
        Directory.CreateDirectory(_folder)
    End Sub

    ''' <summary>
    ''' Deletes the folder with everything the test saved in it; the catalog made by
    ''' TestDatabase.Create is left as it is.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(_folder, True)
    End Sub

    ''' <summary>
    ''' Answers the save dialog that action opens as the user would: types the file's full name and
    ''' presses Save (the dialog is Mono's own form here, reached through its fields). It opens in
    ''' the file's folder: Mono's dialog opens in the last folder used in any run (~/.mono/mwf_config),
    ''' or in the desktop folder once that one is gone, and refuses every name while the folder it
    ''' shows does not exist.
    ''' </summary>
    Friend Shared Sub SavingAs(dialog As SaveFileDialog, fileName As String, action As Action)
        ' Mono keeps the dialog's window and controls in private instance fields, so they can only
        ' be reached by reflection with these flags.
        Const members As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
        dialog.InitialDirectory = Path.GetDirectoryName(fileName)
        ' A Windows Forms timer ticks on the UI thread. The modal dialog's own message loop keeps
        ' dispatching those ticks while action is blocked inside ShowDialog, which is how the
        ' handler reaches a dialog that no code here returns from.
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    ' Ticks that come before the dialog is built or shown find the field Nothing
                    ' or the window hidden and do nothing. Ticks after it has closed also return
                    ' here.
                    Dim form = CType(GetType(CommonDialog).GetField("form", members).GetValue(dialog), Form)
                    If form Is Nothing OrElse Not form.Visible Then Return
                    ' The file name goes into the name box as the user would type it. The full
                    ' path works with InitialDirectory set to the same folder.
                    CType(GetType(FileDialog).GetField("fileNameComboBox", members).GetValue(dialog), ComboBox).Text = fileName
                    ' If the dialog refuses the name and stays open, the next tick 100 ms later
                    ' types it and presses Save again.
                    CType(GetType(FileDialog).GetField("openSaveButton", members).GetValue(dialog), Button).PerformClick()
                End Sub
            timer.Start()
            ' Returns only once the dialog has closed and action has finished. End Using then
            ' disposes the timer, so no stray tick outlives the call.
            action()
        End Using
    End Sub

    ' An invoice in March 2025 and another in April 2025 of one customer, each with one line.
    Private Shared Sub InvoicesOfTwoMonths()
        ' One VAT rate of 23, which the lines below use for both the totals and each line's
        ' Taxa_Iva.
        TestDatabase.Execute("INSERT INTO TIPOS_IVA (Codigo, Descricao, Taxa, Activo, TaxCountryRegion, TaxTableEntry) VALUES ('NOR', 'Taxa normal', 23, 1, 'PT', 'NOR')")
        TestDatabase.Execute("INSERT INTO CLIENTES (Codigo_Manual, Nome_Cliente, Tipo_Cliente, Activo, NIF, Morada, Cidade, Cod_Postal, Pais) VALUES ('C1', 'Cliente Um', 1, 1, '123456789', 'Rua Um', 'Leiria', '2400-001', 'PT')")
        TestDatabase.Execute("INSERT INTO PRODUTOS (Codigo, Descricao, Activo, Med_X, Med_Y, Existencias, Move_Stock) VALUES ('FL4', 'Float 4mm', 1, 3210, 2250, 10, 0)")
        ' Invoice 1 falls inside the March range the SAF-T tests filter on. Invoice 2, on 2 April,
        ' falls just outside it.
        For Each invoice In {New With {.Number = 1, .Day = "2025-03-14", .Net = 100D}, New With {.Number = 2, .Day = "2025-04-02", .Net = 200D}}
            Dim code = "FT 2025/" & invoice.Number
            ' For Net 100 this gives "100, 23.00, 123.00" (decimal keeps the scale of 0.23 and
            ' 1.23). For Net 200 it gives "200, 46.00, 246.00". The three values fill ValorTotal,
            ' ValorIva and GrandTotal in that order.
            Dim totals = invoice.Net.ToString(Globalization.CultureInfo.InvariantCulture) & ", " & (invoice.Net * 0.23D).ToString(Globalization.CultureInfo.InvariantCulture) & ", " & (invoice.Net * 1.23D).ToString(Globalization.CultureInfo.InvariantCulture)
            ' The same header goes into both tables under the same code. Only DOCFINAL_CB gets
            ' lines and is read back by the tests.
            For Each table In {"DOCUMENTO_CB", "DOCFINAL_CB"}
                TestDatabase.Execute("INSERT INTO " & table & " (Codigo, Tipo_Doc, Cod_Cliente, Nome_Cliente, DataEmissao, Emitir, InvoiceStatus, Serie, ValorTotal, ValorIva, GrandTotal) " &
                                     "VALUES ('" & code & "', 1, 'C1', 'Cliente Um', '" & invoice.Day & "', 1, 'N', '2025', " & totals & ")")
            Next
            ' The line is tied to its header by the header's generated Codigo_Auto, not by the
            ' text code, so the key is read back after the insert.
            Dim id = TestDatabase.Scalar("SELECT Codigo_Auto FROM DOCFINAL_CB WHERE Codigo = '" & code & "'")
            ' Split(","c)(0) takes the net, e.g. "100", as both unit price and line total of the
            ' single line of quantity 1.
            TestDatabase.Execute("INSERT INTO DOCFINAL_LN (Codigo, Linha, Cod_Prod, Descricao, Quantidade, Preco_Unit, Preco_Total, Taxa_Iva, Tipo_Doc) " &
                                 "VALUES (" & id.ToString() & ", 1, 'FL4', 'Float 4mm', 1, " & totals.Split(","c)(0) & ", " & totals.Split(","c)(0) & ", 23, 1)")
        Next
    End Sub

    <Fact>
    Public Sub TheSaftExportOfAMonthHoldsThatMonthsDocuments()
        ProgramForms.RunSta(
            Sub()
                InvoicesOfTwoMonths()
                ProgramForms.LoggedIn()

                ' The form checks the file against the schema beside the program's executable
                ' (Application.StartupPath), where the build puts it; under the test runner that is
                ' the runner's folder, so the program's shipped copy is placed there for the run.
                Dim schema = Path.Combine(Application.StartupPath, "SAFTPT10401XSD10.xsd")
                ' Remembers whether this test put the schema there, so the Finally deletes only a
                ' copy it placed and keeps one that already existed.
                Dim placed = Not File.Exists(schema)
                If placed Then File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SAFTPT10401XSD10.xsd"), schema)
                Dim messages As List(Of String)
                Try
                    Using form = ProgramForms.Create("FrmSaft10401", TestDatabase.ConnectionString)
                        ' The list Answering returns is joined into the failure text of the first
                        ' assertion, so a failed export shows what the form reported.
                        messages = ProgramForms.Answering(DialogResult.OK,
                            Sub()
                                form.Show()
                                Application.DoEvents()
                                ProgramForms.Control(Of DateTimePicker)(form, "DtpDateBegin").Value = New Date(2025, 3, 1)
                                ' The end time of 23:59:59 takes in the whole of 31 March. Invoice
                                ' 1 (14 March) is inside the range and invoice 2 (2 April) is
                                ' outside.
                                ProgramForms.Control(Of DateTimePicker)(form, "DtpDateEnd").Value = New Date(2025, 3, 31, 23, 59, 59)
                                ' The filter runs before Create. The cancel test checks that
                                ' Create is enabled once the filter has run.
                                ProgramForms.Click(form, "BtnFilter")
                                SavingAs(ProgramForms.Control(Of SaveFileDialog)(form, "SaveFileDialog"), Path.Combine(_folder, "saft.xml"),
                                         Sub() ProgramForms.Click(form, "BtnCreate"))
                            End Sub)
                    End Using
                Finally
                    If placed Then File.Delete(schema)
                End Try

                ' The file is saved under the folder and name chosen in the dialog.
                Dim saved = Path.Combine(_folder, "saft.xml")
                ' When the file is missing, the messages the form showed become the failure text.
                Assert.True(File.Exists(saved), String.Join(" | ", messages))
                Dim saft As New XmlDocument()
                saft.Load(saved)
                Dim ns As New XmlNamespaceManager(saft.NameTable)
                ns.AddNamespace("s", "urn:OECD:StandardAuditFile-Tax:PT_1.04_01")
                ' Only InvoiceNo elements in the SAF-T namespace are collected. Expecting exactly
                ' {"FT 2025/1"} proves both that the April invoice is excluded and that March is
                ' present.
                Dim invoices = saft.SelectNodes("/s:AuditFile/s:SourceDocuments/s:SalesInvoices/s:Invoice/s:InvoiceNo", ns).Cast(Of XmlNode)().Select(Function(n) n.InnerText).ToList()
                Assert.Equal({"FT 2025/1"}, invoices)
                Assert.Equal("1", saft.SelectSingleNode("//s:SalesInvoices/s:NumberOfEntries", ns).InnerText)
                ' TotalCredit is the March invoice's net of 100 alone. Adding the April invoice
                ' would make it 300.00.
                Assert.Equal("100.00", saft.SelectSingleNode("//s:SalesInvoices/s:TotalCredit", ns).InnerText)
                Assert.Equal("2025-03-01", saft.SelectSingleNode("/s:AuditFile/s:Header/s:StartDate", ns).InnerText)
                Assert.Equal("admin", saft.SelectSingleNode("//s:Invoice/s:SourceID", ns).InnerText)
                ' The month's documents are marked as sent to the tax authority; the other month's are not.
                Assert.True(CBool(TestDatabase.Scalar("SELECT SentAT FROM DOCFINAL_CB WHERE Codigo = 'FT 2025/1'")))
                ' ISNULL turns an unset SentAT into 0, so CBool reads False both for 0 and for a
                ' never-written value.
                Assert.False(CBool(TestDatabase.Scalar("SELECT ISNULL(SentAT, 0) FROM DOCFINAL_CB WHERE Codigo = 'FT 2025/2'")))
            End Sub)
    End Sub

    <Fact>
    Public Sub CancellingTheSaftSaveDialogWritesNoFile()
        ProgramForms.RunSta(
            Sub()
                InvoicesOfTwoMonths()
                ProgramForms.LoggedIn()
                Dim schema = Path.Combine(Application.StartupPath, "SAFTPT10401XSD10.xsd")
                Dim placed = Not File.Exists(schema)
                If placed Then File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SAFTPT10401XSD10.xsd"), schema)
                Dim messages As List(Of String)
                Dim folder As String = Nothing
                Try
                    Using form = ProgramForms.Create("FrmSaft10401", TestDatabase.ConnectionString)
                        messages = ProgramForms.Answering(DialogResult.OK,
                            Sub()
                                form.Show()
                                Application.DoEvents()
                                ProgramForms.Control(Of DateTimePicker)(form, "DtpDateBegin").Value = New Date(2025, 3, 1)
                                ProgramForms.Control(Of DateTimePicker)(form, "DtpDateEnd").Value = New Date(2025, 3, 31, 23, 59, 59)
                                ProgramForms.Click(form, "BtnFilter")
                                ' Confirms the filter has enabled Create, so a missing file below
                                ' comes from the cancel and not from a disabled button.
                                Assert.True(ProgramForms.Control(Of Button)(form, "BtnCreate").Enabled)
                                Dim dialog = ProgramForms.Control(Of SaveFileDialog)(form, "SaveFileDialog")
                                ' Same polling as SavingAs, but the handler presses Cancel instead
                                ' of Save, and InitialDirectory is left to whatever the form sets.
                                Using timer As New Timer With {.Interval = 100}
                                    AddHandler timer.Tick,
                                        Sub()
                                            Dim shown = CType(GetType(CommonDialog).GetField("form", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialog), Form)
                                            If shown Is Nothing OrElse Not shown.Visible Then Return
                                            CType(GetType(FileDialog).GetField("cancelButton", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialog), Button).PerformClick()
                                        End Sub
                                    timer.Start()
                                    ProgramForms.Click(form, "BtnCreate")
                                End Using
                                ' Read after the dialog has closed. If the action stopped earlier,
                                ' folder stays Nothing and the Path.Combine below throws
                                ' ArgumentNullException.
                                folder = dialog.InitialDirectory
                            End Sub)
                    End Using
                Finally
                    If placed Then File.Delete(schema)
                End Try

                ' Cancel writes nothing, neither in the dialog's folder nor anywhere it reports.
                Assert.Empty(messages)
                ' Checks that no file named 999999990_202503.xml exists in the folder the dialog
                ' showed.
                Assert.False(File.Exists(Path.Combine(folder, "999999990_202503.xml")))
            End Sub)
    End Sub

    ' A transport guide waiting for its AT code, with none stored yet.
    <Fact>
    Public Sub SavingTheAtCodesLeavesAGuideWithoutACodeUnsent()
        ProgramForms.RunSta(
            Sub()
                For Each table In {"DOCUMENTO_CB", "DOCFINAL_CB"}
                    ' The row uses Tipo_Doc 7 with SentAT explicitly 0, and no AT code column is
                    ' given, so ATDocCodeID starts as NULL.
                    TestDatabase.Execute("INSERT INTO " & table & " (Codigo, Tipo_Doc, Cod_Cliente, Nome_Cliente, DataEmissao, Emitir, InvoiceStatus, SentAT) " &
                                         "VALUES ('GT 2025/1', 7, 'C1', 'Cliente Um', '2025-03-14', 1, 'N', 0)")
                Next
                ProgramForms.LoggedIn()
                ' Unlike FrmSaft10401, this form is created without a connection string.
                Using form = ProgramForms.Create("GuiasAT")
                    ProgramForms.Answering(DialogResult.OK,
                        Sub()
                            form.Show()
                            Application.DoEvents()
                            ' The button runs with nothing to store. The two assertions below
                            ' check that the guide's state is untouched.
                            ProgramForms.Click(form, "ToolStripButton2")
                        End Sub)
                End Using

                Assert.False(CBool(TestDatabase.Scalar("SELECT SentAT FROM DOCFINAL_CB WHERE Codigo = 'GT 2025/1'")))
                ' Scalar returns DBNull.Value for a NULL column, so IsDBNull proves no code was
                ' written.
                Assert.True(IsDBNull(TestDatabase.Scalar("SELECT ATDocCodeID FROM DOCFINAL_CB WHERE Codigo = 'GT 2025/1'")))
            End Sub)
    End Sub

    ' Two articles with opening stock (StockZero): PERFIL 10 with a stock note of +5 in March 2025 and
    ' another of +7 in April, and FL4 3 with no movement; both counted in units.
    Private Shared Sub ArticlesWithStock()
        TestDatabase.Execute("INSERT INTO UMEDIDA (Descricao) VALUES ('Un')")
        TestDatabase.Execute("INSERT INTO PRODUTOS (Codigo, Descricao, Activo, Move_Stock, Tipo, UM_Compra) VALUES ('PERFIL', 'Perfil U', 1, 1, 'M', 1)")
        TestDatabase.Execute("INSERT INTO PRODUTOS (Codigo, Descricao, Activo, Move_Stock, Tipo, UM_Compra) VALUES ('FL4', 'Float 4mm', 1, 1, 'M', 1)")
        ' Every row of PRODUTOS gets one opening row: 10 for PERFIL and 3 for any other code.
        TestDatabase.Execute("INSERT INTO StockZero (ID, Code, Stock, IsArchived) SELECT Cod_Auto, Codigo, CASE Codigo WHEN 'PERFIL' THEN 10 ELSE 3 END, 0 FROM PRODUTOS")
        For Each movement In {New With {.Day = "2025-03-10", .Quantity = 5}, New With {.Day = "2025-04-10", .Quantity = 7}}
            TestDatabase.Execute("INSERT INTO StockHeader (Code, DocDate, DocTypeID, SourceDate, Lines, IsActive, CreatedAt) VALUES ('NS', '" & movement.Day & "', 33, '" & movement.Day & "', 1, 1, '" & movement.Day & "')")
            ' MAX(h.ID) over all headers picks the header just inserted. The PERFIL filter and the
            ' GROUP BY give exactly one body row per movement.
            TestDatabase.Execute("INSERT INTO StockBody (StockHeaderID, Type, StockTypeID, ProductID, ProductCode, StockIn, IsArchived, IsActive) " &
                                 "SELECT MAX(h.ID), 1, 'E=0A.ACE', p.Cod_Auto, p.Codigo, " & movement.Quantity & ", 0, 1 FROM StockHeader h, PRODUTOS p WHERE p.Codigo = 'PERFIL' GROUP BY p.Cod_Auto, p.Codigo")
        Next
    End Sub

    ' Opens the stock file form, runs action on it and answers its message boxes (Yes to its questions).
    Private Shared Function OnStockForm(action As Action(Of Form)) As List(Of String)
        Using form = ProgramForms.Create("ComunicaStocks")
            Return ProgramForms.Answering({DialogResult.Yes, DialogResult.OK},
                Sub()
                    form.Show()
                    Application.DoEvents()
                    ' The form is shown and its events pumped before action runs, so the controls
                    ' are live when action drives them.
                    action(form)
                End Sub)
        End Using
    End Function

    ' The count of a month's last day: filter, show the values, fill the missing ones (no purchases)
    ' with zero and store it.
    Private Shared Sub CountStock(form As Form, day As Date)
        ' Only the end date is set. For 31 March 2025, PERFIL counts 10 + 5 = 15, because the +7
        ' of 10 April is later, and FL4 counts 3.
        ProgramForms.Control(Of DateTimePicker)(form, "dtpEndDate").Value = day
        ProgramForms.Click(form, "BtnFilter")
        ProgramForms.Control(Of CheckBox)(form, "ChkAmount").Checked = True
        ProgramForms.Click(form, "BtnFillEmptyValues")
        ' Locking stores the count. The next-month test relies on this to find the stored rows
        ' afterwards.
        ProgramForms.Click(form, "BtnLock")
    End Sub

    Private Shared Sub ExportStock(form As Form, fileName As String)
        ' The export goes through the same save dialog handling as the SAF-T test.
        SavingAs(ProgramForms.Control(Of SaveFileDialog)(form, "SaveFileDialog1"), fileName, Sub() ProgramForms.Click(form, "BtnExportXML"))
    End Sub

    ' The stock rows of the file: code, quantity, unit and category of each.
    Private Shared Function StockRows(stockFile As XmlDocument) As List(Of String)
        Dim ns As New XmlNamespaceManager(stockFile.NameTable)
        ns.AddNamespace("ns", "urn:StockFile:PT_1_02")
        ' Each Stock element becomes one line such as "PERFIL 15.00 UN M". Its four child elements
        ' are required: a missing one makes n(...) Nothing and InnerText throws.
        Return stockFile.SelectNodes("/ns:StockFile/ns:Stock", ns).Cast(Of XmlNode)().Select(
            Function(n) n("ns:ProductCode").InnerText & " " & n("ns:ClosingStockQuantity").InnerText & " " & n("ns:UnitOfMeasure").InnerText & " " & n("ns:ProductCategory").InnerText).ToList()
    End Function

    <Fact>
    Public Sub TheStockFileHoldsTheArticlesStockAtTheMonthsEnd()
        ProgramForms.RunSta(
            Sub()
                ArticlesWithStock()
                ProgramForms.LoggedIn()
                Dim target = Path.Combine(_folder, "Stock_1_02.xml")

                Dim messages = OnStockForm(
                    Sub(form)
                        CountStock(form, New Date(2025, 3, 31))
                        ExportStock(form, target)
                    End Sub)

                Assert.True(File.Exists(target), String.Join(" | ", messages))
                ' Besides the file existing, the form must have reported success in a message box.
                Assert.Contains("Ficheiro de stocks gerado com sucesso.", messages)
                Dim stockFile As New XmlDocument()
                stockFile.Load(target)
                Dim ns As New XmlNamespaceManager(stockFile.NameTable)
                ns.AddNamespace("ns", "urn:StockFile:PT_1_02")
                Assert.Equal("999999990", stockFile.SelectSingleNode("/ns:StockFile/ns:StockHeader/ns:TaxRegistrationNumber", ns).InnerText)
                Assert.Equal("2025-03-31", stockFile.SelectSingleNode("/ns:StockFile/ns:StockHeader/ns:EndDate", ns).InnerText)
                ' OrderBy makes the comparison independent of the order the rows appear in the
                ' file. Exactly two rows are expected, one per article.
                Assert.Equal({"FL4 3.00 UN M", "PERFIL 15.00 UN M"}, StockRows(stockFile).OrderBy(Function(r) r))
            End Sub)
    End Sub

    <Fact>
    Public Sub AnArticleWithMovementsButNoOpeningStockIsInTheStockFile()
        ProgramForms.RunSta(
            Sub()
                ArticlesWithStock()
                ' With PERFIL's opening row removed, its count is the March movement alone: 0 + 5
                ' = 5.
                TestDatabase.Execute("DELETE FROM StockZero WHERE Code = 'PERFIL'")
                ProgramForms.LoggedIn()
                Dim target = Path.Combine(_folder, "Stock_1_02.xml")

                OnStockForm(
                    Sub(form)
                        CountStock(form, New Date(2025, 3, 31))
                        ExportStock(form, target)
                    End Sub)

                Dim stockFile As New XmlDocument()
                stockFile.Load(target)
                Assert.Equal({"FL4 3.00 UN M", "PERFIL 5.00 UN M"}, StockRows(stockFile).OrderBy(Function(r) r))
            End Sub)
    End Sub

    <Fact>
    Public Sub StoringTheNextMonthsCountLeavesThePreviousMonthsRowsAsTheyWere()
        ProgramForms.RunSta(
            Sub()
                ArticlesWithStock()
                ProgramForms.LoggedIn()

                OnStockForm(Sub(form) CountStock(form, New Date(2025, 3, 31)))
                ' A fresh form instance stores April's count, while March's stored rows stay in
                ' the database.
                OnStockForm(Sub(form) CountStock(form, New Date(2025, 4, 30)))

                ' Two rows per month, one for each article. 20250331 and 20250430 are the two
                ' count days written as yyyyMMdd.
                Assert.Equal(2, Convert.ToInt32(TestDatabase.Scalar("SELECT COUNT(*) FROM StockComBody WHERE StockComHeaderID = 20250331")))
                Assert.Equal(2, Convert.ToInt32(TestDatabase.Scalar("SELECT COUNT(*) FROM StockComBody WHERE StockComHeaderID = 20250430")))
            End Sub)
    End Sub
End Class
