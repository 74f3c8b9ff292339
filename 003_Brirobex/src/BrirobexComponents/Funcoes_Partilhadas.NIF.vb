' Tax number (NIF) check of the customer and document forms: the check digit first, then the EU
' VIES service, which also gives the registered name and address.
Imports System.Net
Imports System.Xml

''' <summary>
''' Result of VerificaNIF. Any other value is an error, given with its exception.
''' </summary>
Public Enum ESTADO_NIF As Integer
    INVALIDO = -1
    NAO_ENCONTRADO = 0
    ENCONTRADO = 1
End Enum

Partial Public Module Funcoes_Partilhadas

    ''' <summary>
    ''' The VIES checkVat service (SOAP).
    ''' </summary>
    Public ViesServiceUrl As String = "https://ec.europa.eu/taxation_customs/vies/services/checkVatService"

    ''' <summary>
    ''' VerificaNIF's result when the service cannot answer.
    ''' </summary>
    Private Const NIF_ERRO As Integer = 2

    ''' <summary>
    ''' Checks the NIF of a country code ("PT"). A Portuguese NIF with a wrong check digit is
    ''' INVALIDO without asking the service. Otherwise VIES decides between ENCONTRADO (name and
    ''' address are filled in: the address lines, then the postal code and locality of the last
    ''' line "1000-001 LISBOA") and NAO_ENCONTRADO. 2, with ex, when the service cannot answer.
    ''' </summary>
    Public Function VerificaNIF(ByVal pais As String, ByVal nif As String, ByRef nome As String, ByRef morada As String, ByRef codPostal As String, ByRef localidade As String, ByRef ex As Exception) As Integer
        ex = Nothing
        nome = String.Empty
        morada = String.Empty
        codPostal = String.Empty
        localidade = String.Empty

        pais = If(pais, "").Trim.ToUpperInvariant
        nif = If(nif, "").Replace(" ", "").Trim.ToUpperInvariant
        If nif.StartsWith(pais) AndAlso pais.Length = 2 Then nif = nif.Substring(2)

        If nif.Length = 0 Then Return ESTADO_NIF.INVALIDO
        If pais = "PT" AndAlso Not NIFPortuguesValido(nif) Then Return ESTADO_NIF.INVALIDO

        Dim resposta As XmlDocument
        Try
            Dim pedido As String = "<soapenv:Envelope xmlns:soapenv=""http://schemas.xmlsoap.org/soap/envelope/"" xmlns:urn=""urn:ec.europa.eu:taxud:vies:services:checkVat:types"">" &
                                   "<soapenv:Header/><soapenv:Body><urn:checkVat>" &
                                   "<urn:countryCode>" & SecurityElementEscape(pais) & "</urn:countryCode>" &
                                   "<urn:vatNumber>" & SecurityElementEscape(nif) & "</urn:vatNumber>" &
                                   "</urn:checkVat></soapenv:Body></soapenv:Envelope>"
            Using client As New WebClient()
                client.Encoding = System.Text.Encoding.UTF8
                client.Headers(HttpRequestHeader.ContentType) = "text/xml; charset=utf-8"
                client.Headers("SOAPAction") = """"""
                resposta = New XmlDocument()
                resposta.LoadXml(client.UploadString(ViesServiceUrl, pedido))
            End Using
        Catch e As Exception
            ex = e
            Return NIF_ERRO
        End Try

        Dim valido As String = ElementoVies(resposta, "valid")
        If valido Is Nothing Then
            Dim falha As String = ElementoVies(resposta, "faultstring")
            ex = New Exception(If(falha, "Resposta inválida do serviço de validação de NIF!"))
            Return NIF_ERRO
        End If
        If Not String.Equals(valido.Trim, "true", StringComparison.OrdinalIgnoreCase) Then Return ESTADO_NIF.NAO_ENCONTRADO

        nome = LimpaVies(ElementoVies(resposta, "name"))

        Dim linhas As New List(Of String)
        For Each linha As String In If(ElementoVies(resposta, "address"), "").Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            If linha.Trim.Length > 0 Then linhas.Add(linha.Trim)
        Next
        If linhas.Count > 0 Then
            Dim ultima As String = linhas(linhas.Count - 1)
            Dim postal As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(ultima, "^(\d{4}-\d{3})\s+(.+)$")
            If postal.Success Then
                codPostal = postal.Groups(1).Value
                localidade = postal.Groups(2).Value.Trim
                linhas.RemoveAt(linhas.Count - 1)
            End If
        End If
        morada = LimpaVies(String.Join(" ", linhas))

        Return ESTADO_NIF.ENCONTRADO
    End Function

    ''' <summary>
    ''' Nine digits whose last is the modulo 11 check digit of the first eight (weights 9 to 2;
    ''' a result of 10 or 11 gives 0).
    ''' </summary>
    Private Function NIFPortuguesValido(ByVal nif As String) As Boolean
        If nif.Length <> 9 OrElse Not nif.All(Function(c) Char.IsDigit(c)) Then Return False

        Dim soma As Integer = 0
        For i As Integer = 0 To 7
            soma += (AscW(nif(i)) - AscW("0"c)) * (9 - i)
        Next
        Dim controlo As Integer = 11 - (soma Mod 11)
        If controlo >= 10 Then controlo = 0

        Return controlo = AscW(nif(8)) - AscW("0"c)
    End Function

    Private Function ElementoVies(ByVal documento As XmlDocument, ByVal nome As String) As String
        For Each node As XmlNode In documento.GetElementsByTagName("*")
            If node.LocalName = nome Then Return node.InnerText
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' VIES writes "---" when it does not disclose a field.
    ''' </summary>
    Private Function LimpaVies(ByVal text As String) As String
        text = If(text, "").Trim
        If text = "---" Then Return String.Empty
        Return text
    End Function

    Private Function SecurityElementEscape(ByVal text As String) As String
        Return System.Security.SecurityElement.Escape(text)
    End Function

End Module
