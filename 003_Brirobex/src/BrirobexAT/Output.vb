' Answers of the tax authority's (AT) series web service, read from the SOAP response by
' SeriesWSProxy.
Imports System.Globalization
Imports System.Xml.Linq

Namespace Global.BrirobexAT.Output

    ''' <summary>
    ''' registarSerieResp / consultarSeriesResp: the result of the operation and the series it
    ''' concerns (none, one, or the list that matched a query).
    ''' </summary>
    Public Class SeriesResp

        Public Property infoResultOper As InfoResultOper
        Public Property infoSerie As InfoSerie()

        ''' <summary>
        ''' Reads the response element; names are compared without their namespace.
        ''' </summary>
        Friend Shared Function FromXml(ByVal resp As XElement) As SeriesResp
            Dim result As New SeriesResp
            Dim oper As XElement = resp.Elements().FirstOrDefault(Function(e) e.Name.LocalName = "infoResultOper")
            If oper IsNot Nothing Then
                result.infoResultOper = New InfoResultOper With {
                    .codResultOper = CInt(Val(Filho(oper, "codResultOper"))),
                    .msgResultOper = Filho(oper, "msgResultOper")}
            End If
            result.infoSerie = resp.Elements().Where(Function(e) e.Name.LocalName = "infoSerie").Select(Function(e) Global.BrirobexAT.Output.InfoSerie.FromXml(e)).ToArray()
            Return result
        End Function

        Friend Shared Function Filho(ByVal parent As XElement, ByVal name As String) As String
            Dim child As XElement = parent.Elements().FirstOrDefault(Function(e) e.Name.LocalName = name)
            Return If(child Is Nothing, Nothing, child.Value)
        End Function
    End Class

    Public Class InfoResultOper
        ''' <summary>
        ''' 2001: series registered; 2002: query done. Other codes are errors.
        ''' </summary>
        Public Property codResultOper As Integer
        Public Property msgResultOper As String
    End Class

    Public Class InfoSerie
        Public Property serie As String
        Public Property tipoSerie As String
        Public Property classeDoc As String
        Public Property tipoDoc As String
        Public Property numInicialSeq As Long
        Public Property dataInicioPrevUtiliz As Date?
        ''' <summary>
        ''' The series validation code, the first part of the documents' ATCUD.
        ''' </summary>
        Public Property codValidacaoSerie As String
        Public Property dataRegisto As Date?
        ''' <summary>
        ''' A: active, N: cancelled (anulada), F: closed (finalizada).
        ''' </summary>
        Public Property estado As String
        Public Property nifComunicou As String

        Friend Shared Function FromXml(ByVal e As XElement) As InfoSerie
            Return New InfoSerie With {
                .serie = SeriesResp.Filho(e, "serie"),
                .tipoSerie = SeriesResp.Filho(e, "tipoSerie"),
                .classeDoc = SeriesResp.Filho(e, "classeDoc"),
                .tipoDoc = SeriesResp.Filho(e, "tipoDoc"),
                .numInicialSeq = CLng(Val(SeriesResp.Filho(e, "numInicialSeq"))),
                .dataInicioPrevUtiliz = Data(SeriesResp.Filho(e, "dataInicioPrevUtiliz")),
                .codValidacaoSerie = SeriesResp.Filho(e, "codValidacaoSerie"),
                .dataRegisto = Data(SeriesResp.Filho(e, "dataRegisto")),
                .estado = SeriesResp.Filho(e, "estado"),
                .nifComunicou = SeriesResp.Filho(e, "nifComunicou")}
        End Function

        Private Shared Function Data(ByVal text As String) As Date?
            Dim value As Date
            If Date.TryParse(text, CultureInfo.InvariantCulture, DateTimeStyles.AdjustToUniversal Or DateTimeStyles.AssumeUniversal, value) Then
                Return value
            End If
            Return Nothing
        End Function
    End Class

End Namespace
