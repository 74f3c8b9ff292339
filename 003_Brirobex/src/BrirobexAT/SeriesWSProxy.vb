' Client of the tax authority's (AT) series web service (registarSerie, consultarSeries). The
' service address comes from the caller (a setting); the credentials travel in a WS-Security
' UsernameToken built as for the transport-document service (At.SecurityHeader): a random AES key
' encrypts the password and the time, and the AT public key encrypts that key (the Nonce).
Imports System.Data.SqlClient
Imports System.IO
Imports System.Net
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Xml.Linq

Namespace Global.BrirobexAT

    Public Class SeriesWSProxy

        ''' <summary>
        ''' Series type: P (production) is sent as the service's N (normal); F is a training series
        ''' (formação) and R a recovery one (recuperação).
        ''' </summary>
        Public Enum SerieTipoEnum
            P
            F
            R
        End Enum

        ''' <summary>
        ''' Document class: SI invoices, MG goods movements, WD working documents, PY receipts.
        ''' </summary>
        Public Enum ClasseDocEnum
            SI
            MG
            WD
            PY
        End Enum

        ''' <summary>
        ''' The AT document types a series can be registered for.
        ''' </summary>
        Public Enum TipoDocEnum
            FT
            FS
            FR
            ND
            NC
            GR
            GT
            GA
            GC
            GD
            CM
            CC
            FC
            FO
            NE
            OU
            [OR]
            PF
            RC
            RG
        End Enum

        Private Const NamespaceAT As String = "http://at.gov.pt/"
        Private Const NamespaceSoap As String = "http://schemas.xmlsoap.org/soap/envelope/"
        Private Const NamespaceWss As String = "http://schemas.xmlsoap.org/ws/2002/12/secext"
        ''' <summary>
        ''' Processing means sent with every request: PI, a certified invoicing program.
        ''' </summary>
        Private Const MeioProcessamentoPI As String = "PI"

        Private ReadOnly _numCertSWFatur As String
        Private ReadOnly _serviceParam As Input.ServiceConnParam
        Private ReadOnly _dbParam As Input.DatabaseConnParam
        Private _publicKey As X509Certificate2
        Private _clientCertificate As X509Certificate2

        ''' <summary>
        ''' Problems of the last step (construction or call); Nothing when it went well.
        ''' </summary>
        Public Property Errors As String

        ''' <summary>
        ''' numCertSWFatur is the software's AT certificate number, sent with each registration.
        ''' </summary>
        Public Sub New(ByVal numCertSWFatur As String, ByVal serviceParam As Input.ServiceConnParam, ByVal dbParam As Input.DatabaseConnParam)
            _numCertSWFatur = numCertSWFatur
            _serviceParam = serviceParam
            _dbParam = dbParam

            If serviceParam Is Nothing Then
                Errors = "Os parâmetros do serviço da AT não estão definidos!"
                Return
            End If
            If Not IsNothing(serviceParam.Errors) Then
                Errors = serviceParam.Errors
                Return
            End If
            If String.IsNullOrWhiteSpace(numCertSWFatur) Then
                Errors = "O número de certificado do programa não está definido!"
                Return
            End If
            Try
                _publicKey = New X509Certificate2(serviceParam.CerFile)
            Catch ex As Exception
                Errors = $"Erro ao ler a chave pública da AT ({ex.Message})!"
                Return
            End Try
            Try
                _clientCertificate = New X509Certificate2(serviceParam.PfxFile, serviceParam.PfxPwd)
            Catch ex As Exception
                Errors = $"Erro ao ler o certificado ({ex.Message})!"
            End Try
        End Sub

#Region "Operações"

        ''' <summary>
        ''' Queries the registered series that match the given criteria. Nothing when the call
        ''' failed (Errors tells why).
        ''' </summary>
        Public Function ConsultarSeries(ByVal param As Input.SeriesConsultarParam) As Output.SeriesResp
            Errors = Nothing
            If param Is Nothing OrElse Not IsNothing(param.Errors) Then
                Errors = If(param Is Nothing, "Os critérios da consulta não estão definidos!", param.Errors)
                Return Nothing
            End If

            Dim at As XNamespace = NamespaceAT
            Dim body As New XElement(at + "consultarSeries",
                Campo("serie", param.Serie),
                Campo("tipoSerie", If(param.TipoSerie.HasValue, TipoSerieAT(param.TipoSerie.Value), Nothing)),
                Campo("classeDoc", If(param.ClasseDoc.HasValue, param.ClasseDoc.Value.ToString(), Nothing)),
                Campo("tipoDoc", If(param.TipoDoc.HasValue, param.TipoDoc.Value.ToString(), Nothing)),
                Campo("codValidacaoSerie", param.CodValidacaoSerie),
                Campo("dataRegistoDe", If(param.DataRegistoDe.HasValue, param.DataRegistoDe.Value.ToString("yyyy-MM-dd"), Nothing)),
                Campo("dataRegistoAte", If(param.DataRegistoAte.HasValue, param.DataRegistoAte.Value.ToString("yyyy-MM-dd"), Nothing)),
                Campo("estado", param.Estado),
                Campo("meioProcessamento", If(param.MeioProcessamento, MeioProcessamentoPI)))

            Return Chama("consultarSeries", body, "consultarSeriesResp")
        End Function

        ''' <summary>
        ''' Registers a series for one document type. Nothing when the call failed (Errors tells
        ''' why); otherwise the service's answer, whose infoSerie holds the validation code.
        ''' </summary>
        Public Function RegistaSerie(ByVal param As Input.SeriesRegistarParam) As Output.SeriesResp
            Errors = Nothing
            If param Is Nothing OrElse Not IsNothing(param.Errors) Then
                Errors = If(param Is Nothing, "Os dados da série não estão definidos!", param.Errors)
                Return Nothing
            End If

            Dim at As XNamespace = NamespaceAT
            Dim body As New XElement(at + "registarSerie",
                Campo("serie", param.Serie),
                Campo("tipoSerie", TipoSerieAT(param.TipoSerie)),
                Campo("classeDoc", param.ClasseDoc.ToString()),
                Campo("tipoDoc", param.TipoDoc.ToString()),
                Campo("numInicialSeq", param.NumInicialSeq.ToString()),
                Campo("dataInicioPrevUtiliz", param.DataInicioPrevUtiliz.ToString("yyyy-MM-dd")),
                Campo("numCertSWFatur", _numCertSWFatur),
                Campo("meioProcessamento", MeioProcessamentoPI))

            Return Chama("registarSerie", body, "registarSerieResp")
        End Function

        ''' <summary>
        ''' Records the series of a response in table SeriesAT (one row per series and document
        ''' type, updated when it is already there), inside the caller's transaction.
        ''' </summary>
        Public Function AtualizaBaseDados(ByVal resp As Output.SeriesResp, ByVal transaction As SqlTransaction) As Boolean
            Errors = Nothing
            If _dbParam Is Nothing OrElse Not IsNothing(_dbParam.Errors) Then
                Errors = If(_dbParam Is Nothing, "A ligação à base de dados não está definida!", _dbParam.Errors)
                Return False
            End If
            If resp Is Nothing OrElse resp.infoSerie Is Nothing Then
                Errors = "A resposta da AT não tem séries!"
                Return False
            End If

            Try
                For Each info As Output.InfoSerie In resp.infoSerie
                    Using command As New SqlCommand("UPDATE SeriesAT SET TipoSerie = @TipoSerie, ClasseDoc = @ClasseDoc, NumInicialSeq = @NumInicialSeq, DataInicioPrevUtiliz = @DataInicioPrevUtiliz, CodValidacaoSerie = @CodValidacaoSerie, DataRegisto = @DataRegisto, Estado = @Estado, NifComunicou = @NifComunicou, UpdatedAt = @UpdatedAt WHERE Serie = @Serie AND TipoDoc = @TipoDoc", _dbParam.SqlConnection, transaction)
                        ParametrosSerie(command, info)
                        If command.ExecuteNonQuery() = 0 Then
                            command.CommandText = "INSERT INTO SeriesAT (Serie, TipoSerie, ClasseDoc, TipoDoc, NumInicialSeq, DataInicioPrevUtiliz, CodValidacaoSerie, DataRegisto, Estado, NifComunicou, UpdatedAt) VALUES (@Serie, @TipoSerie, @ClasseDoc, @TipoDoc, @NumInicialSeq, @DataInicioPrevUtiliz, @CodValidacaoSerie, @DataRegisto, @Estado, @NifComunicou, @UpdatedAt)"
                            command.ExecuteNonQuery()
                        End If
                    End Using
                Next
            Catch ex As Exception
                Errors = ex.Message
                Return False
            End Try
            Return True
        End Function

#End Region

#Region "Auxiliares"

        ''' <summary>
        ''' The document class of an AT document type.
        ''' </summary>
        Public Shared Function ClasseDoTipoDoc(ByVal tipoDoc As TipoDocEnum) As ClasseDocEnum
            Select Case tipoDoc
                Case TipoDocEnum.FT, TipoDocEnum.FS, TipoDocEnum.FR, TipoDocEnum.ND, TipoDocEnum.NC
                    Return ClasseDocEnum.SI
                Case TipoDocEnum.GR, TipoDocEnum.GT, TipoDocEnum.GA, TipoDocEnum.GC, TipoDocEnum.GD
                    Return ClasseDocEnum.MG
                Case TipoDocEnum.RC, TipoDocEnum.RG
                    Return ClasseDocEnum.PY
                Case Else
                    Return ClasseDocEnum.WD
            End Select
        End Function

        ''' <summary>
        ''' A series is 1 to 35 letters, digits, '_' or '-'.
        ''' </summary>
        Friend Shared Function SerieValida(ByVal serie As String) As Boolean
            Return Regex.IsMatch(serie, "^[A-Za-z0-9_-]{1,35}$")
        End Function

        Private Shared Function TipoSerieAT(ByVal tipo As SerieTipoEnum) As String
            Return If(tipo = SerieTipoEnum.P, "N", tipo.ToString())
        End Function

        ''' <summary>
        ''' An unqualified element, or Nothing (left out of the message) when there is no value.
        ''' </summary>
        Private Shared Function Campo(ByVal name As String, ByVal value As String) As XElement
            If value Is Nothing Then Return Nothing
            Return New XElement(name, value)
        End Function

        Private Shared Sub ParametrosSerie(ByVal command As SqlCommand, ByVal info As Output.InfoSerie)
            command.Parameters.Add("@Serie", SqlDbType.VarChar, 35).Value = If(CObj(info.serie), DBNull.Value)
            command.Parameters.Add("@TipoSerie", SqlDbType.VarChar, 1).Value = If(CObj(info.tipoSerie), DBNull.Value)
            command.Parameters.Add("@ClasseDoc", SqlDbType.VarChar, 2).Value = If(CObj(info.classeDoc), DBNull.Value)
            command.Parameters.Add("@TipoDoc", SqlDbType.VarChar, 2).Value = If(CObj(info.tipoDoc), DBNull.Value)
            command.Parameters.Add("@NumInicialSeq", SqlDbType.BigInt).Value = info.numInicialSeq
            command.Parameters.Add("@DataInicioPrevUtiliz", SqlDbType.DateTime).Value = If(info.dataInicioPrevUtiliz.HasValue, CObj(info.dataInicioPrevUtiliz.Value), DBNull.Value)
            command.Parameters.Add("@CodValidacaoSerie", SqlDbType.VarChar, 35).Value = If(CObj(info.codValidacaoSerie), DBNull.Value)
            command.Parameters.Add("@DataRegisto", SqlDbType.DateTime).Value = If(info.dataRegisto.HasValue, CObj(info.dataRegisto.Value), DBNull.Value)
            command.Parameters.Add("@Estado", SqlDbType.VarChar, 1).Value = If(CObj(info.estado), DBNull.Value)
            command.Parameters.Add("@NifComunicou", SqlDbType.VarChar, 20).Value = If(CObj(info.nifComunicou), DBNull.Value)
            command.Parameters.Add("@UpdatedAt", SqlDbType.DateTime).Value = Date.Now
        End Sub

        ''' <summary>
        ''' Sends one operation and reads the element respName of its answer. A SOAP fault or a
        ''' transport error gives Nothing and sets Errors.
        ''' </summary>
        Private Function Chama(ByVal operation As String, ByVal body As XElement, ByVal respName As String) As Output.SeriesResp
            If _clientCertificate Is Nothing OrElse _publicKey Is Nothing Then
                Errors = "O cliente do serviço da AT não foi iniciado!"
                Return Nothing
            End If

            Dim soap As XNamespace = NamespaceSoap
            Dim envelope As New XDocument(
                New XElement(soap + "Envelope",
                    New XAttribute(XNamespace.Xmlns + "S", NamespaceSoap),
                    New XElement(soap + "Header", CabecalhoSeguranca()),
                    New XElement(soap + "Body", body)))

            Dim responseText As String
            Try
                Dim request As HttpWebRequest = CType(WebRequest.Create(_serviceParam.Url), HttpWebRequest)
                request.Method = "POST"
                request.ContentType = "text/xml; charset=utf-8"
                request.Headers.Add("SOAPAction", """" & NamespaceAT & operation & """")
                request.ClientCertificates.Add(_clientCertificate)
                request.Timeout = 60000
                Dim payload As Byte() = New UTF8Encoding(False).GetBytes(envelope.ToString(SaveOptions.DisableFormatting))
                request.ContentLength = payload.Length
                Using requestStream As Stream = request.GetRequestStream()
                    requestStream.Write(payload, 0, payload.Length)
                End Using
                Using response As WebResponse = request.GetResponse(), reader As New StreamReader(response.GetResponseStream(), Encoding.UTF8)
                    responseText = reader.ReadToEnd()
                End Using
            Catch ex As WebException When ex.Response IsNot Nothing
                ' A SOAP fault comes with an HTTP error status; its faultstring is the message.
                Dim faultText As String = Nothing
                Try
                    Using reader As New StreamReader(ex.Response.GetResponseStream(), Encoding.UTF8)
                        Dim fault As XElement = XDocument.Parse(reader.ReadToEnd()).Descendants().FirstOrDefault(Function(e) e.Name.LocalName = "faultstring")
                        If fault IsNot Nothing Then faultText = fault.Value
                    End Using
                Catch
                End Try
                Errors = $"Erro na comunicação com a AT ({If(faultText, ex.Message)})!"
                Return Nothing
            Catch ex As Exception
                Errors = $"Erro na comunicação com a AT ({ex.Message})!"
                Return Nothing
            End Try

            Try
                Dim resp As XElement = XDocument.Parse(responseText).Descendants().FirstOrDefault(Function(e) e.Name.LocalName = respName)
                If resp Is Nothing Then
                    Errors = $"A resposta da AT não contém <{respName}>!"
                    Return Nothing
                End If
                Return Output.SeriesResp.FromXml(resp)
            Catch ex As Exception
                Errors = $"Erro ao ler a resposta da AT ({ex.Message})!"
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' The wss:Security header: Username in clear, Password and Created encrypted with a fresh
        ''' 16-byte AES key (ECB), and that key encrypted with the AT public key (PKCS#1 v1.5) as
        ''' Nonce, all in Base64.
        ''' </summary>
        Private Function CabecalhoSeguranca() As XElement
            Dim key(0 To 15) As Byte
            Using rng As New RNGCryptoServiceProvider
                rng.GetBytes(key)
            End Using

            Dim password As String
            Dim created As String
            Using aes As Aes = Aes.Create()
                aes.Key = key
                aes.Mode = CipherMode.ECB
                aes.Padding = PaddingMode.PKCS7
                Using encryptor As ICryptoTransform = aes.CreateEncryptor()
                    Dim plain As Byte() = Encoding.UTF8.GetBytes(_serviceParam.SubUserPwd)
                    password = Convert.ToBase64String(encryptor.TransformFinalBlock(plain, 0, plain.Length))
                End Using
                Using encryptor As ICryptoTransform = aes.CreateEncryptor()
                    Dim plain As Byte() = Encoding.UTF8.GetBytes(Date.UtcNow.ToString("s") & "Z")
                    created = Convert.ToBase64String(encryptor.TransformFinalBlock(plain, 0, plain.Length))
                End Using
            End Using

            Dim nonce As String
            Using rsa As New RSACryptoServiceProvider
                rsa.FromXmlString(_publicKey.PublicKey.Key.ToXmlString(False))
                nonce = Convert.ToBase64String(rsa.Encrypt(key, False))
            End Using

            Dim wss As XNamespace = NamespaceWss
            Return New XElement(wss + "Security",
                New XAttribute(XNamespace.Xmlns + "wss", NamespaceWss),
                New XElement(wss + "UsernameToken",
                    New XElement(wss + "Username", _serviceParam.SubUserNif),
                    New XElement(wss + "Password", password),
                    New XElement(wss + "Nonce", nonce),
                    New XElement(wss + "Created", created)))
        End Function

#End Region

    End Class

End Namespace
