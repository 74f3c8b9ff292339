' Parameters of the client of the tax authority's (AT) series web service (SeriesWSProxy). Each
' object checks its own values when built and reports the problems through Errors (Nothing when
' they were accepted).
Imports System.Data.SqlClient
Imports System.IO

Namespace Global.BrirobexAT.Input

    ''' <summary>
    ''' Where and as whom the service is called: the service address, the sub-user (NIF/number) and
    ''' its password, the AT public key (.cer) that encrypts the credentials, and the client
    ''' certificate (.pfx) with its password.
    ''' </summary>
    Public Class ServiceConnParam

        Public ReadOnly Property Url As String
        Public ReadOnly Property SubUserNif As String
        Public ReadOnly Property SubUserPwd As String
        Public ReadOnly Property CerFile As String
        Public ReadOnly Property PfxFile As String
        Public ReadOnly Property PfxPwd As String
        Public ReadOnly Property Errors As String

        Public Sub New(ByVal url As String, ByVal subUserNif As String, ByVal subUserPwd As String, ByVal cerFile As String, ByVal pfxFile As String, ByVal pfxPwd As String)
            Me.Url = url
            Me.SubUserNif = subUserNif
            Me.SubUserPwd = subUserPwd
            Me.CerFile = cerFile
            Me.PfxFile = pfxFile
            Me.PfxPwd = pfxPwd

            Dim problems As New List(Of String)
            Dim serviceUri As Uri = Nothing
            If Not Uri.TryCreate(url, UriKind.Absolute, serviceUri) OrElse (serviceUri.Scheme <> Uri.UriSchemeHttps AndAlso serviceUri.Scheme <> Uri.UriSchemeHttp) Then
                problems.Add($"O endereço do serviço da AT <{url}> não é válido!")
            End If
            If String.IsNullOrWhiteSpace(subUserNif) Then
                problems.Add("O utilizador da AT não está configurado!")
            End If
            If String.IsNullOrWhiteSpace(subUserPwd) Then
                problems.Add("A palavra-passe do utilizador da AT não está configurada!")
            End If
            If String.IsNullOrWhiteSpace(cerFile) OrElse Not File.Exists(cerFile) Then
                problems.Add($"O ficheiro da chave pública da AT <{cerFile}> não existe!")
            End If
            If String.IsNullOrWhiteSpace(pfxFile) OrElse Not File.Exists(pfxFile) Then
                problems.Add($"O ficheiro do certificado <{pfxFile}> não existe!")
            End If
            If problems.Count > 0 Then
                Errors = String.Join(Environment.NewLine, problems)
            End If
        End Sub
    End Class

    ''' <summary>
    ''' The database where AtualizaBaseDados records the series the service returns.
    ''' </summary>
    Public Class DatabaseConnParam

        Public ReadOnly Property SqlConnection As SqlConnection
        Public ReadOnly Property Errors As String

        Public Sub New(ByVal sqlConnection As SqlConnection)
            Me.SqlConnection = sqlConnection
            If sqlConnection Is Nothing Then
                Errors = "A ligação à base de dados não está definida!"
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Criteria of consultarSeries. Only the ones given (not Nothing) are sent.
    ''' </summary>
    Public Class SeriesConsultarParam

        Public ReadOnly Property Serie As String
        Public ReadOnly Property TipoSerie As SeriesWSProxy.SerieTipoEnum?
        Public ReadOnly Property ClasseDoc As SeriesWSProxy.ClasseDocEnum?
        Public ReadOnly Property TipoDoc As SeriesWSProxy.TipoDocEnum?
        Public ReadOnly Property CodValidacaoSerie As String
        Public ReadOnly Property DataRegistoDe As Date?
        Public ReadOnly Property DataRegistoAte As Date?
        Public ReadOnly Property Estado As String
        Public ReadOnly Property MeioProcessamento As String
        Public ReadOnly Property Errors As String

        Public Sub New(ByVal serie As String,
                       ByVal tipoSerie As SeriesWSProxy.SerieTipoEnum?,
                       ByVal classeDoc As SeriesWSProxy.ClasseDocEnum?,
                       ByVal tipoDoc As SeriesWSProxy.TipoDocEnum?,
                       ByVal codValidacaoSerie As String,
                       ByVal dataRegistoDe As Date?,
                       ByVal dataRegistoAte As Date?,
                       ByVal estado As String,
                       ByVal meioProcessamento As String)
            Me.Serie = serie
            Me.TipoSerie = tipoSerie
            ' The class follows from the document type when only the type is given.
            If Not classeDoc.HasValue AndAlso tipoDoc.HasValue Then
                classeDoc = SeriesWSProxy.ClasseDoTipoDoc(tipoDoc.Value)
            End If
            Me.ClasseDoc = classeDoc
            Me.TipoDoc = tipoDoc
            Me.CodValidacaoSerie = codValidacaoSerie
            Me.DataRegistoDe = dataRegistoDe
            Me.DataRegistoAte = dataRegistoAte
            Me.Estado = estado
            Me.MeioProcessamento = meioProcessamento

            If Not String.IsNullOrEmpty(serie) AndAlso Not SeriesWSProxy.SerieValida(serie) Then
                Errors = $"A série <{serie}> só pode ter letras, algarismos, '_' e '-' (até 35 caracteres)!"
            ElseIf dataRegistoDe.HasValue AndAlso dataRegistoAte.HasValue AndAlso dataRegistoDe.Value > dataRegistoAte.Value Then
                Errors = "A data de registo inicial é posterior à final!"
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Values of registarSerie: the series, its type, the AT document type, the first number of
    ''' the sequence and the first day the series may be used.
    ''' </summary>
    Public Class SeriesRegistarParam

        Public ReadOnly Property Serie As String
        Public ReadOnly Property TipoSerie As SeriesWSProxy.SerieTipoEnum
        Public ReadOnly Property ClasseDoc As SeriesWSProxy.ClasseDocEnum
        Public ReadOnly Property TipoDoc As SeriesWSProxy.TipoDocEnum
        Public ReadOnly Property NumInicialSeq As Long
        Public ReadOnly Property DataInicioPrevUtiliz As Date
        Public ReadOnly Property Errors As String

        Public Sub New(ByVal serie As String, ByVal tipoSerie As SeriesWSProxy.SerieTipoEnum, ByVal tipoDoc As SeriesWSProxy.TipoDocEnum, ByVal numInicialSeq As Long, ByVal dataInicioPrevUtiliz As Date)
            Me.Serie = serie
            Me.TipoSerie = tipoSerie
            Me.TipoDoc = tipoDoc
            Me.ClasseDoc = SeriesWSProxy.ClasseDoTipoDoc(tipoDoc)
            Me.NumInicialSeq = numInicialSeq
            Me.DataInicioPrevUtiliz = dataInicioPrevUtiliz.Date

            If String.IsNullOrEmpty(serie) OrElse Not SeriesWSProxy.SerieValida(serie) Then
                Errors = $"A série <{serie}> só pode ter letras, algarismos, '_' e '-' (até 35 caracteres)!"
            ElseIf numInicialSeq < 1 Then
                Errors = "O número inicial da sequência tem que ser superior a zero!"
            End If
        End Sub
    End Class

End Namespace
