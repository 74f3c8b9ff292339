' Rules of the shared modules (Funcoes_Partilhadas, the NumeroTo* modules, VerificaNIF) that the
' jobs rest on.
Imports System.Reflection
Imports Brirobex

Public Class SharedModuleTests

    ' Runs action, answering each message box it shows with OK; returns the texts each box held.
    Private Shared Function AnswerMessageBoxes(action As Action) As List(Of String)
        Dim shown As New List(Of String)
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    For Each f In Application.OpenForms.Cast(Of Form)().ToArray()
                        Dim ok = f.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = "OK")
                        If ok Is Nothing Then Continue For
                        Dim texts = f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(f)))
                        shown.Add(f.Text & "|" & String.Join("|", texts))
                        ok.PerformClick()
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        Return shown
    End Function

    ' The logged-in user, as Login leaves it in Principal's status bar (My.Forms.Principal.lblUser).
    Private Shared Sub LogIn(user As String)
        Dim myProject = GetType(Funcoes_Partilhadas).Assembly.GetType("Brirobex.My.MyProject")
        Dim forms = myProject.GetProperty("Forms", BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(Nothing)
        Dim principal = forms.GetType().GetProperty("Principal").GetValue(forms)
        Dim label = principal.GetType().GetProperty("lblUser", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(principal)
        label.Text = user
    End Sub

    <Fact>
    Public Sub SecurityAppAccessRefusesARightTheUsersDepartmentLacks()
        TestDatabase.Create()
        TestDatabase.Execute("INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.MAPAS.TOP10CLIENTES', 'Top 10', 'Mapas')")
        TestDatabase.Execute("INSERT INTO SecurityAppAccess (RoleID, SectionID, C, R, U, D, L, A) VALUES ('ADM', 'FRM.MAPAS.TOP10CLIENTES', 1, 1, 1, 1, 1, 0)")
        LogIn("admin")

        Assert.True(Funcoes_Partilhadas.SecurityAppAccess("FRM.MAPAS.TOP10CLIENTES", "R"))
        Assert.False(Funcoes_Partilhadas.SecurityAppAccess("FRM.MAPAS.TOP10CLIENTES", "A"))
        Assert.False(Funcoes_Partilhadas.SecurityAppAccess("FRM.OUTRA", "R"))
    End Sub

    <Fact>
    Public Sub ExecutaQueryReadsTheValue()
        TestDatabase.Create()

        Assert.Equal("Empresa", Funcoes_Partilhadas.Verifica_Empresa())
    End Sub

    <Fact>
    Public Sub ExecutaQueryShowsTheErrorAndGivesTheDefault()
        TestDatabase.Create()
        Dim result As Integer

        Dim shown = AnswerMessageBoxes(Sub() result = Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_Integer("SELECT Nada FROM Tabela_Inexistente", "", "Erro de teste!", 7))

        Assert.Equal(7, result)
        Assert.Single(shown)
        Assert.Contains("Erro de teste!", shown(0))
    End Sub

    <Fact>
    Public Sub ExecutaQueryNoErrorMsgFailsSilently()
        TestDatabase.Create()
        Dim result As String = Nothing

        Dim shown = AnswerMessageBoxes(Sub() result = Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_String_No_ErrorMsg("SELECT Nada FROM Tabela_Inexistente", "", "Erro de teste!", "x"))

        Assert.Equal("x", result)
        Assert.Empty(shown)
    End Sub

    <Fact>
    Public Sub LicenceNeverGrantedCountsAsExpired()
        TestDatabase.Create()
        Dim days As Long

        AnswerMessageBoxes(Sub() days = Funcoes_Partilhadas.Verifica_Validade_Licensa())

        Assert.True(days >= 0)
    End Sub

    ' As the receipts and payments write the amount (NumeroToEuro.NumberToEuro and its siblings).
    <Theory>
    <InlineData("NumeroToEuro", "2001000.5", "dois milhões e mil euros e cinquenta cêntimos")>
    <InlineData("NumeroToKwanza", "1000000", "um milhão de kwanzas")>
    <InlineData("NumeroToDollarKZ", "1234.01", "mil duzentos e trinta e quatro dólares e um cêntimo")>
    <InlineData("NumeroToReal", "14.16", "quatorze reais e dezesseis centavos")>
    <InlineData("NumeroToDollar", "1250.05", "One Thousand, Two Hundred Fifty Dollars and Five Cents")>
    Public Sub AmountInWords(moduleName As String, amount As String, words As String)
        Dim m = GetType(Funcoes_Partilhadas).Assembly.GetType("Brirobex." & moduleName)
        Dim value = Decimal.Parse(amount, Globalization.CultureInfo.InvariantCulture)

        Assert.Equal(words, CStr(m.GetMethod(moduleName.Replace("Numero", "Number")).Invoke(Nothing, {value})))
    End Sub

    <Fact>
    Public Sub VerificaNifRefusesAWrongCheckDigitWithoutAskingTheService()
        Dim nome = "", morada = "", codPostal = "", localidade = ""
        Dim ex As Exception = Nothing
        Dim saved = Funcoes_Partilhadas.ViesServiceUrl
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
        Dim port = New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        port.Start()
        Dim url = "http://127.0.0.1:" & CType(port.LocalEndpoint, Net.IPEndPoint).Port & "/"
        port.Stop()
        Dim answer = Text.Encoding.UTF8.GetBytes("<soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body>" &
            "<checkVatResponse xmlns=""urn:ec.europa.eu:taxud:vies:services:checkVat:types""><countryCode>PT</countryCode><vatNumber>999999990</vatNumber>" &
            "<valid>true</valid><name>EMPRESA LDA</name><address>RUA DA PRAIA 1" & vbLf & "1000-001 LISBOA</address></checkVatResponse></soap:Body></soap:Envelope>")
        Dim nome = "", morada = "", codPostal = "", localidade = ""
        Dim ex As Exception = Nothing
        Dim saved = Funcoes_Partilhadas.ViesServiceUrl
        Using listener As New Net.HttpListener()
            listener.Prefixes.Add(url)
            listener.Start()
            listener.BeginGetContext(Sub(ar)
                                         Dim context = listener.EndGetContext(ar)
                                         context.Response.ContentType = "text/xml; charset=utf-8"
                                         context.Response.OutputStream.Write(answer, 0, answer.Length)
                                         context.Response.Close()
                                     End Sub, Nothing)
            Funcoes_Partilhadas.ViesServiceUrl = url
            Try
                Assert.Equal(CInt(ESTADO_NIF.ENCONTRADO), Funcoes_Partilhadas.VerificaNIF("PT", "PT 999 999 990", nome, morada, codPostal, localidade, ex))
            Finally
                Funcoes_Partilhadas.ViesServiceUrl = saved
            End Try
        End Using

        Assert.Equal({"EMPRESA LDA", "RUA DA PRAIA 1", "1000-001", "LISBOA"}, {nome, morada, codPostal, localidade})
    End Sub
End Class
