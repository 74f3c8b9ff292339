' Rules of the shared modules (Funcoes_Partilhadas, the NumeroTo* modules, VerificaNIF) that the
' jobs rest on.
Imports Brirobex

''' <summary>
''' Each test that reads data builds a new database with TestDatabase.Create. The two VerificaNIF
''' tests need none; they change the shared Funcoes_Partilhadas.ViesServiceUrl and restore it in a
''' Finally block, so later tests see the old address.
''' </summary>
Public Class SharedModuleTests

    <Fact>
    Public Sub SecurityAppAccessRefusesARightTheUsersDepartmentLacks()
        TestDatabase.Create()
        ' Clears only the A right of role ADM on this one section. After logging in as admin, R on
        ' the same section is expected to stay granted, A to be refused, and a section with no
        ' rights row to be refused too.
        TestDatabase.Execute("UPDATE SecurityAppAccess SET A = 0 WHERE RoleID = 'ADM' AND SectionID = 'FRM.MAPAS.TOP10CLIENTES'")
        ' Filled inside the STA delegate and checked after RunSta returns, so the assertion runs
        ' on the test's own thread.
        Dim granted As New List(Of Boolean)

        ProgramForms.RunSta(Sub()
                                ProgramForms.LoggedIn("admin")
                                granted.Add(Funcoes_Partilhadas.SecurityAppAccess("FRM.MAPAS.TOP10CLIENTES", "R"))
                                granted.Add(Funcoes_Partilhadas.SecurityAppAccess("FRM.MAPAS.TOP10CLIENTES", "A"))
                                granted.Add(Funcoes_Partilhadas.SecurityAppAccess("FRM.OUTRA", "R"))
                            End Sub)

        ' The order matches the three calls: R granted, A revoked, unknown section refused.
        Assert.Equal({True, False, False}, granted)
    End Sub

    <Fact>
    Public Sub ExecutaQueryReadsTheValue()
        TestDatabase.Create()

        ' Expected to read the company text that the newly created database holds.
        Assert.Equal("Empresa", Funcoes_Partilhadas.Verifica_Empresa())
    End Sub

    <Fact>
    Public Sub ExecutaQueryShowsTheErrorAndGivesTheDefault()
        TestDatabase.Create()
        Dim result As Integer

        ' Answering replies OK to each box shown while the delegate runs and returns the texts
        ' shown. The query names a table the database lacks, so the call fails; it must return the
        ' default (7, the last argument) and show the error text given as the third argument.
        Dim shown = ProgramForms.Answering(DialogResult.OK, Sub() result = Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_Integer("SELECT Nada FROM Tabela_Inexistente", "", "Erro de teste!", 7))

        Assert.Equal(7, result)
        Assert.Equal({"Erro de teste!"}, shown)
    End Sub

    <Fact>
    Public Sub ExecutaQueryNoErrorMsgFailsSilently()
        TestDatabase.Create()
        Dim result As String = Nothing

        ' Gets the same failing query and an error text, but this variant must return its default
        ' "x" and show no box at all.
        Dim shown = ProgramForms.Answering(DialogResult.OK, Sub() result = Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_String_No_ErrorMsg("SELECT Nada FROM Tabela_Inexistente", "", "Erro de teste!", "x"))

        Assert.Equal("x", result)
        Assert.Empty(shown)
    End Sub

    <Fact>
    Public Sub LicenceNeverGrantedCountsAsExpired()
        TestDatabase.Create()
        Dim days As Long

        ' The seeded database grants no licence, and any box shown is answered OK. Only a
        ' non-negative day count is required, because the exact count depends on today's date.
        ProgramForms.Answering(DialogResult.OK, Sub() days = Funcoes_Partilhadas.Verifica_Validade_Licensa())

        Assert.True(days >= 0)
    End Sub

    ' As the receipts and payments write the amount (NumeroToEuro.NumberToEuro and its siblings).
    <Theory>
    <InlineData("NumeroToEuro", "2001000.5", "dois milhões e mil euros e cinquenta cêntimos")>
    <InlineData("NumeroToKwanza", "1000000", "um milhão de kwanzas")>
    <InlineData("NumeroToDollarKZ", "1234.01", "mil duzentos e trinta e quatro dólares e um cêntimo")>
    <InlineData("NumeroToReal", "14.16", "quatorze reais e dezesseis centavos")>
    <InlineData("NumeroToDollar", "1250.05", "One Thousand, Two Hundred Fifty Dollars and Five Cents")>
    <InlineData("NumeroToDollar", "-12.50", "-Twelve Dollars and Fifty Cents")>
    Public Sub AmountInWords(moduleName As String, amount As String, words As String)
        ' Resolves the module by name inside the program's assembly, so each moduleName must be a
        ' type in the Brirobex namespace.
        Dim m = GetType(Funcoes_Partilhadas).Assembly.GetType("Brirobex." & moduleName)
        ' Parses with the invariant culture so that "2001000.5" always reads the dot as the
        ' decimal separator, whatever culture the machine uses.
        Dim value = Decimal.Parse(amount, Globalization.CultureInfo.InvariantCulture)

        ' The method name comes from the module name: NumeroToEuro gives NumberToEuro. It is
        ' invoked with Nothing as the target because module members are shared, and it takes the
        ' Decimal as its only argument.
        Assert.Equal(words, CStr(m.GetMethod(moduleName.Replace("Numero", "Number")).Invoke(Nothing, {value})))
    End Sub

    <Fact>
    Public Sub VerificaNifRefusesAWrongCheckDigitWithoutAskingTheService()
        ' Filled by reference only when the service answers; they stay empty here.
        Dim nome = "", morada = "", codPostal = "", localidade = ""
        Dim ex As Exception = Nothing
        Dim saved = Funcoes_Partilhadas.ViesServiceUrl
        ' Points the service at loopback port 1, where no answer is expected. INVALIDO with no
        ' exception therefore shows that 999999991 is refused by its check digit before any
        ' request is made.
        Funcoes_Partilhadas.ViesServiceUrl = "http://127.0.0.1:1/"
        Try
            Assert.Equal(CInt(ESTADO_NIF.INVALIDO), Funcoes_Partilhadas.VerificaNIF("PT", "999999991", nome, morada, codPostal, localidade, ex))
            Assert.Null(ex)
        Finally
            Funcoes_Partilhadas.ViesServiceUrl = saved
        End Try
    End Sub

    <Fact>
    Public Sub VerificaNifTakesNameAndAddressFromTheServiceAnswer()
        ' Binding to port 0 lets the system pick a free port. Stopping the listener releases the
        ' port so that HttpListener can take the same number.
        Dim port = New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        port.Start()
        Dim url = "http://127.0.0.1:" & CType(port.LocalEndpoint, Net.IPEndPoint).Port & "/"
        port.Stop()
        ' A checkVat SOAP answer whose address puts the street on one line and the postcode and
        ' locality on a second line after a line feed.
        Dim answer = Text.Encoding.UTF8.GetBytes("<soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body>" &
            "<checkVatResponse xmlns=""urn:ec.europa.eu:taxud:vies:services:checkVat:types""><countryCode>PT</countryCode><vatNumber>999999990</vatNumber>" &
            "<valid>true</valid><name>EMPRESA LDA</name><address>RUA DA PRAIA 1" & vbLf & "1000-001 LISBOA</address></checkVatResponse></soap:Body></soap:Envelope>")
        Dim nome = "", morada = "", codPostal = "", localidade = ""
        Dim ex As Exception = Nothing
        Dim saved = Funcoes_Partilhadas.ViesServiceUrl
        Using listener As New Net.HttpListener()
            listener.Prefixes.Add(url)
            listener.Start()
            ' Only one BeginGetContext is made, so exactly one request is answered, with the
            ' canned bytes as UTF-8 XML.
            listener.BeginGetContext(Sub(ar)
                                         Dim context = listener.EndGetContext(ar)
                                         context.Response.ContentType = "text/xml; charset=utf-8"
                                         context.Response.OutputStream.Write(answer, 0, answer.Length)
                                         context.Response.Close()
                                     End Sub, Nothing)
            Funcoes_Partilhadas.ViesServiceUrl = url
            Try
                ' The number is passed with its country prefix and spaces. ENCONTRADO shows that
                ' VerificaNIF accepts it in that form and reads the answer.
                Assert.Equal(CInt(ESTADO_NIF.ENCONTRADO), Funcoes_Partilhadas.VerificaNIF("PT", "PT 999 999 990", nome, morada, codPostal, localidade, ex))
            Finally
                Funcoes_Partilhadas.ViesServiceUrl = saved
            End Try
        End Using

        ' The address's first line becomes morada. The second line, "1000-001 LISBOA", is split
        ' into the postcode and the locality.
        Assert.Equal({"EMPRESA LDA", "RUA DA PRAIA 1", "1000-001", "LISBOA"}, {nome, morada, codPostal, localidade})
    End Sub
End Class
