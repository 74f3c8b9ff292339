Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Text

Namespace Model
''' <summary>
''' The members of DocumentoCbTable that its callers use for numbering, issuing, hashing and
''' navigating a document, written from those callers and from the same methods of DocFinalCbTable.
''' </summary>
Partial Public Class DocumentoCbTable

#Region "Document type groups"
    ''' <summary>
    ''' Stock document abbreviations, valued by their TIPOS_DOCUMENTOS code as Tipo_Doc holds it.
    ''' </summary>
    Public Enum TipoDoc As Integer
        FT = TipoDocumento.FaturaCliente
        GR = TipoDocumento.GuiaRemesaCliente
        GRD = TipoDocumento.GuiaDevolucaoCliente
        NSD = 47
        NJF = 48
        NJD = 49
        NJM = 50
        NJU = 51
        NSP = 52
        NSF = 53
        NSM = 54
        NSU = 55
        NSO = 56
    End Enum

    ''' <summary>
    ''' The types that are issued with a definitive code, a hash and an ATCUD.
    ''' </summary>
    Public Shared ReadOnly TipoDocumentosEmissao As List(Of Integer) = New List(Of Integer) From {
        TipoDocumento.FaturaCliente, TipoDocumento.NotaDebitoCliente, TipoDocumento.NotaCreditoCliente,
        TipoDocumento.FaturaSimplificadaCliente, TipoDocumento.FaturaReciboCliente, TipoDocumento.FaturaAdiantamentoCliente,
        TipoDocumento.NotaCreditoAdiantamentoCliente, TipoDocumento.GuiaRemesaCliente, TipoDocumento.GuiaTransporteCliente,
        TipoDocumento.GuiaTransporteInternacionalCliente, TipoDocumento.GuiaDevolucaoCliente, TipoDocumento.GuiaDevolucaoFornecedor,
        TipoDocumento.GuiaMovimentacaoAtivosPropriosFornecedor, TipoDocumento.OrcamentoCliente}

    ''' <summary>
    ''' The types whose printed form and QR code carry prices and totals.
    ''' </summary>
    Public Shared ReadOnly TipoDocumentosPrecos As List(Of Integer) = New List(Of Integer) From {
        TipoDocumento.FaturaCliente, TipoDocumento.NotaDebitoCliente, TipoDocumento.NotaCreditoCliente,
        TipoDocumento.FaturaSimplificadaCliente, TipoDocumento.FaturaReciboCliente, TipoDocumento.FaturaAdiantamentoCliente,
        TipoDocumento.NotaCreditoAdiantamentoCliente, TipoDocumento.OrcamentoCliente}

    ''' <summary>
    ''' The tax authority's document type code for each of our types.
    ''' </summary>
    Public Shared ReadOnly BrirobexATDocTypeTranslator As Dictionary(Of TipoDocumento, BrirobexAT.SeriesWSProxy.TipoDocEnum) = New Dictionary(Of TipoDocumento, BrirobexAT.SeriesWSProxy.TipoDocEnum) From {
        {TipoDocumento.FaturaCliente, BrirobexAT.SeriesWSProxy.TipoDocEnum.FT}, {TipoDocumento.FaturaAdiantamentoCliente, BrirobexAT.SeriesWSProxy.TipoDocEnum.FT},
        {TipoDocumento.FaturaSimplificadaCliente, BrirobexAT.SeriesWSProxy.TipoDocEnum.FS}, {TipoDocumento.FaturaReciboCliente, BrirobexAT.SeriesWSProxy.TipoDocEnum.FR},
        {TipoDocumento.NotaDebitoCliente, BrirobexAT.SeriesWSProxy.TipoDocEnum.ND}, {TipoDocumento.NotaCreditoCliente, BrirobexAT.SeriesWSProxy.TipoDocEnum.NC},
        {TipoDocumento.NotaCreditoAdiantamentoCliente, BrirobexAT.SeriesWSProxy.TipoDocEnum.NC}, {TipoDocumento.GuiaRemesaCliente, BrirobexAT.SeriesWSProxy.TipoDocEnum.GR},
        {TipoDocumento.GuiaTransporteCliente, BrirobexAT.SeriesWSProxy.TipoDocEnum.GT}, {TipoDocumento.GuiaTransporteInternacionalCliente, BrirobexAT.SeriesWSProxy.TipoDocEnum.FO},
        {TipoDocumento.GuiaDevolucaoCliente, BrirobexAT.SeriesWSProxy.TipoDocEnum.GD}, {TipoDocumento.GuiaDevolucaoFornecedor, BrirobexAT.SeriesWSProxy.TipoDocEnum.GD},
        {TipoDocumento.GuiaMovimentacaoAtivosPropriosFornecedor, BrirobexAT.SeriesWSProxy.TipoDocEnum.GA}, {TipoDocumento.OrcamentoCliente, BrirobexAT.SeriesWSProxy.TipoDocEnum.[OR]},
        {TipoDocumento.OrdemProducaoManualCliente, BrirobexAT.SeriesWSProxy.TipoDocEnum.NE}, {TipoDocumento.OrdemProducaoAutomaticaCliente, BrirobexAT.SeriesWSProxy.TipoDocEnum.NE},
        {TipoDocumento.PagamentoCliente, BrirobexAT.SeriesWSProxy.TipoDocEnum.RC}}
#End Region

#Region "Linked entities"
    Public Function GetDocFinalCb() As DocFinalCbTable
        If IsNothing(Me.EntityId) Or IsNothing(Me.EntityLastDatabaseLoad) Or Me.EntityIsDeleted Then Return Nothing
        Dim myDocFinal As DocFinalCbTable = New DocFinalCbTable(MyBase.ModelContext, Me.EntityId, Nothing)
        ' A document not yet issued, or of a type not copied to the final documents on issue, has no
        ' final record: it gets an empty one (no id, not issued).
        If myDocFinal.Refresh() = False Then Return If(Me.Emitir.GetValueOrDefault() AndAlso TipoDocumentosEmissao.Contains(Me.Tipo_Doc.GetValueOrDefault()), Nothing, New DocFinalCbTable(MyBase.ModelContext))
        Return myDocFinal
    End Function

    ''' <summary>
    ''' The production header (DOCUMENTO_WORK_CB) whose CodDocumento is this document's code, or a
    ''' new initialised one when there is none.
    ''' </summary>
    Public Function GetDocumentoWorkCb() As DocumentoWorkCbTable
        If IsNothing(Me.EntityId) Or IsNothing(Me.EntityLastDatabaseLoad) Or Me.EntityIsDeleted Then Return Nothing
        Dim myContext As New EntityContext(Of DocumentoWorkCbTable)(MyBase.ModelContext, New DocumentoWorkCbTable(MyBase.ModelContext))
        Dim criteria As New Dictionary(Of String, Object)
        criteria.Add("CodDocumento", Me.Codigo)
        Dim found As Dictionary(Of String, DocumentoWorkCbTable) = myContext.List(criteria)
        If IsNothing(found) Then Return Nothing
        If found.Count > 0 Then Return found.Values.First
        Dim newWorkCb As New DocumentoWorkCbTable(MyBase.ModelContext)
        newWorkCb.Init()
        newWorkCb.CodDocumento = Me.Codigo
        Return newWorkCb
    End Function

    Public Function GetWorkLines() As Dictionary(Of String, DocumentoWorkLnTable)
        Dim lines As Dictionary(Of String, DocumentoLnTable) = Me.GetLines()
        If IsNothing(lines) Then Return Nothing
        Dim result As New Dictionary(Of String, DocumentoWorkLnTable)
        For Each line As DocumentoLnTable In lines.Values
            Dim work As Dictionary(Of String, DocumentoWorkLnTable) = line.GetWorkLines()
            If IsNothing(work) Then Return Nothing
            For Each item In work
                result(item.Key) = item.Value
            Next
        Next
        Return result
    End Function

    Public Function GetWorkLines2() As Dictionary(Of String, DocumentoWorkLn2Table)
        Dim lines As Dictionary(Of String, DocumentoLnTable) = Me.GetLines()
        If IsNothing(lines) Then Return Nothing
        Dim result As New Dictionary(Of String, DocumentoWorkLn2Table)
        For Each line As DocumentoLnTable In lines.Values
            Dim work As Dictionary(Of String, DocumentoWorkLn2Table) = line.GetWorkLines2()
            If IsNothing(work) Then Return Nothing
            For Each item In work
                result(item.Key) = item.Value
            Next
        Next
        Return result
    End Function

    Public Function GetWorkLines3() As Dictionary(Of String, DocumentoWorkLn3Table)
        Dim lines As Dictionary(Of String, DocumentoLnTable) = Me.GetLines()
        If IsNothing(lines) Then Return Nothing
        Dim result As New Dictionary(Of String, DocumentoWorkLn3Table)
        For Each line As DocumentoLnTable In lines.Values
            Dim work As Dictionary(Of String, DocumentoWorkLn3Table) = line.GetWorkLines3()
            If IsNothing(work) Then Return Nothing
            For Each item In work
                result(item.Key) = item.Value
            Next
        Next
        Return result
    End Function

    ''' <summary>
    ''' The lines in Linha order, keyed as GetLines keys them.
    ''' </summary>
    Public Function GetLinesAsOrderedDictionary() As Specialized.OrderedDictionary
        Dim lines As Dictionary(Of String, DocumentoLnTable) = Me.GetLines()
        If IsNothing(lines) Then Return Nothing
        Dim result As New Specialized.OrderedDictionary
        For Each item In lines
            result.Add(item.Key, item.Value)
        Next
        Return result
    End Function

    ''' <summary>
    ''' True when a line of this document refers to the given grouped external code header.
    ''' </summary>
    Public Function HasGroupedExternalCode(ByVal header As GroupedExternalCodeHeaderTable) As Boolean
        If IsNothing(header) OrElse IsNothing(header.EntityId) Then Return False
        Dim lines As Dictionary(Of String, DocumentoLnTable) = Me.GetLines()
        If IsNothing(lines) Then Return False
        For Each line As DocumentoLnTable In lines.Values
            If Not IsNothing(line.GroupedExternalCodeHeaderId) AndAlso line.GroupedExternalCodeHeaderId.ToString = header.EntityId.ToString Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Price of the service lines (those whose product is not stocked) and of the product lines, as
    ''' the sum of each line's Valor.
    ''' </summary>
    Public Function GetServicosPrice() As Decimal
        Return Me.SumLines(True)
    End Function

    Public Function GetProdutosPrice() As Decimal
        Return Me.SumLines(False)
    End Function

    Private Function SumLines(ByVal services As Boolean) As Decimal
        Dim total As Decimal = 0
        Dim lines As Dictionary(Of String, DocumentoLnTable) = Me.GetLines()
        If IsNothing(lines) Then Return 0
        For Each line As DocumentoLnTable In lines.Values
            Dim produto As ProdutosTable = line.GetProduto()
            Dim isService As Boolean = Not IsNothing(produto) AndAlso Not IsNothing(produto.Move_Stock) AndAlso produto.Move_Stock = False
            If isService = services AndAlso Not IsNothing(line.Preco_Total) Then total += line.Preco_Total.Value
        Next
        Return total
    End Function

    ''' <summary>
    ''' The date the document was created, read from the date part of Criado ("user: dd-MM-yyyy ...").
    ''' </summary>
    Public Function GetDateCriado() As Date?
        If IsNothing(Me.Criado) OrElse Me.Criado.IndexOf(":") < 0 Then Return Nothing
        Dim text As String = Me.Criado.Substring(Me.Criado.IndexOf(":") + 1).Trim
        Dim value As Date
        If Date.TryParse(text, value) Then Return value
        If text.Length >= 10 AndAlso Date.TryParse(text.Substring(0, 10), value) Then Return value
        Return Nothing
    End Function
#End Region

#Region "Numbering"
    Private Shared Function CodeNumber(ByVal code As String) As Integer
        Dim parts As Dictionary(Of String, Object) = SplitCode(code)
        If IsNothing(parts) Then Return 0
        Return CInt(parts("Number"))
    End Function

    ''' <summary>
    ''' Next temporary (draft) code of a document type: its TmpAbrv, a space, the year as series,
    ''' "/" and one more than the highest temporary number already used for that type.
    ''' </summary>
    Public Shared Function GetTempNextCode2(ByVal modelContext As ModelContext, ByVal tipoDoc As Object, ByVal updateCounter As Boolean, ByRef number As Integer) As String
        Dim tipoDocumento As New TiposDocumentosTable(modelContext, CInt(tipoDoc), Nothing)
        If tipoDocumento.Refresh() = False Then Return Nothing
        Dim prefix As String = If(IsNothing(tipoDocumento.TmpAbrv) OrElse tipoDocumento.TmpAbrv.Trim = "", "TMP", tipoDocumento.TmpAbrv.Trim) & " " & Now.Year.ToString & "/"
        Dim parameters As New Dictionary(Of SqlParameter, Object)
        parameters.Add(New SqlParameter("@Tipo_Doc", SqlDbType.Int), CInt(tipoDoc))
        parameters.Add(New SqlParameter("@Prefix", SqlDbType.VarChar, 50), prefix & "%")
        Dim isSuccess As Boolean
        Dim codes As DataTable = modelContext.ExecuteReader("SELECT Codigo FROM documento_cb WHERE Tipo_Doc = @Tipo_Doc AND Codigo LIKE @Prefix", parameters, isSuccess)
        If Not isSuccess OrElse IsNothing(codes) Then Return Nothing
        Dim last As Integer = 0
        For Each row As DataRow In codes.Rows
            last = Math.Max(last, CodeNumber(row("Codigo").ToString))
        Next
        number = last + 1
        Return prefix & number.ToString
    End Function

    ''' <summary>
    ''' Next definitive code of this document's type and series: Abreviatura, a space, Serie, "/"
    ''' and the type's counter, which holds the next number (the settings reset it to 1 for a new
    ''' period). With updateCounter the counter moves on by one.
    ''' </summary>
    Public Function GetEmissaoNextCode2(ByVal updateCounter As Boolean, ByRef number As Integer) As String
        If IsNothing(Me.Tipo_Doc) Then Return Nothing
        Dim tipoDocumento As New TiposDocumentosTable(MyBase.ModelContext, Me.Tipo_Doc.Value, Nothing)
        If tipoDocumento.Refresh() = False Then Return Nothing
        number = Math.Max(1, CInt(If(tipoDocumento.Contador, 1)))
        If updateCounter Then
            tipoDocumento.Contador = number + 1
            If tipoDocumento.Save("Contador") = False Then Return Nothing
        End If
        Return Me.BuildCode(tipoDocumento, number)
    End Function

    Private Function BuildCode(ByVal tipoDocumento As TiposDocumentosTable, ByVal number As Integer) As String
        Dim serie As String = If(IsNothing(Me.Serie) OrElse Me.Serie.Trim = "", Now.Year.ToString, Me.Serie.Trim)
        Return If(tipoDocumento.Abreviatura, "").Trim & " " & serie & "/" & number.ToString
    End Function

    Public Function CheckIfCodeExists(ByVal code As String) As Boolean
        Dim parameters As New Dictionary(Of SqlParameter, Object)
        parameters.Add(New SqlParameter("@Codigo", SqlDbType.VarChar, 20), code)
        Dim found As Object = MyBase.ModelContext.ExecuteScalar("SELECT COUNT(*) FROM documento_cb WHERE Codigo = @Codigo", parameters)
        Return Not IsNothing(found) AndAlso Not IsDBNull(found) AndAlso CLng(found) > 0
    End Function

    ''' <summary>
    ''' The number of the code must follow the highest number already issued in its type and series
    ''' (Min: not below it; Max: exactly one above it).
    ''' </summary>
    Public Function CheckCodeNumberSequenceMin(ByVal code As String) As Boolean
        Dim number As Integer = CodeNumber(code)
        Return number > 0 AndAlso number > Me.LastIssuedNumber(code)
    End Function

    Public Function CheckCodeNumberSequenceMax(ByVal code As String) As Boolean
        Dim number As Integer = CodeNumber(code)
        Return number > 0 AndAlso number = Me.LastIssuedNumber(code) + 1
    End Function

    Private Function LastIssuedNumber(ByVal code As String) As Integer
        Dim parts As Dictionary(Of String, Object) = SplitCode(code)
        If IsNothing(parts) Then Return 0
        Dim parameters As New Dictionary(Of SqlParameter, Object)
        parameters.Add(New SqlParameter("@Prefix", SqlDbType.VarChar, 50), parts("Type") & " " & parts("Serie") & "/%")
        Dim codes As DataTable = MyBase.ModelContext.ExecuteReader("SELECT Codigo FROM documento_cb WHERE Emitir = 1 AND Codigo LIKE @Prefix", parameters)
        Dim last As Integer = 0
        If Not IsNothing(codes) Then
            For Each row As DataRow In codes.Rows
                last = Math.Max(last, CodeNumber(row("Codigo").ToString))
            Next
        End If
        Return last
    End Function

    ''' <summary>
    ''' The latest issue date of this document's type, so a new document is not dated before it;
    ''' Date.MinValue when none of the type has been issued yet, Nothing when it cannot be read.
    ''' </summary>
    Public Function GetLastDataEmissao() As Date?
        Dim parameters As New Dictionary(Of SqlParameter, Object)
        parameters.Add(New SqlParameter("@Tipo_Doc", SqlDbType.Int), If(Me.Tipo_Doc, 0))
        Dim isSuccess As Boolean
        Dim value As Object = MyBase.ModelContext.ExecuteScalar("SELECT MAX(DataEmissao) FROM documento_cb WHERE Tipo_Doc = @Tipo_Doc AND Emitir = 1", parameters, isSuccess)
        If Not isSuccess Then Return Nothing
        If IsNothing(value) OrElse IsDBNull(value) Then Return Date.MinValue
        Return CDate(value)
    End Function

    ''' <summary>
    ''' After a temporary code is replaced, points the rows that hold the old code at the new one.
    ''' </summary>
    Public Function UpdateDocumentsTempCode(ByVal oldCode As String, ByVal newCode As Object) As Boolean
        Dim parameters As New Dictionary(Of SqlParameter, Object)
        parameters.Add(New SqlParameter("@Old", SqlDbType.VarChar, 20), oldCode)
        parameters.Add(New SqlParameter("@New", SqlDbType.VarChar, 20), If(newCode, "").ToString)
        Dim isSuccess As Boolean
        MyBase.ModelContext.ExecuteNonQuery("UPDATE documento_work_cb SET CodDocumento = @New WHERE CodDocumento = @Old", parameters, isSuccess)
        Return isSuccess
    End Function
#End Region

#Region "ATCUD and hash"
    ''' <summary>
    ''' ATCUD: the validation code that the tax authority gave the series' line for the document's
    ''' type ("0" while it has none), "-", and the number.
    ''' </summary>
    Public Function BuildATCUD(ByVal number As Integer) As String
        Dim parameters As New Dictionary(Of SqlParameter, Object)
        parameters.Add(New SqlParameter("@Serie", SqlDbType.VarChar, 50), If(Me.Serie, ""))
        parameters.Add(New SqlParameter("@Tipo_Doc", SqlDbType.Int), If(Me.Tipo_Doc, 0))
        Dim validation As Object = MyBase.ModelContext.ExecuteScalar("SELECT ATCode FROM SerialDocType WHERE SerialCode = @Serie AND DocTypeID = @Tipo_Doc", parameters)
        Return Me.BuildATCUD(If(IsNothing(validation) OrElse IsDBNull(validation) OrElse validation.ToString.Trim = "", "0", validation.ToString), number)
    End Function

    Public Function BuildATCUD(ByVal validationCode As String, ByVal number As Integer) As String
        Return validationCode & "-" & number.ToString
    End Function

    ''' <summary>
    ''' Builds "date;date-time;definitive code;total;previous hash" into hashText and returns its
    ''' RSA-SHA1 signature, as DocFinalCbTable.BuildDocumentHash does, for the definitive code of the
    ''' given number and the given issue time. withPreviousHash False starts a chain (no previous
    ''' hash is read).
    ''' </summary>
    Public Function BuildDocumentHash2(ByVal issueDate As Date, ByVal number As Integer, ByVal withPreviousHash As Boolean, ByRef hashText As String) As String
        If IsNothing(Me.Tipo_Doc) Or IsNothing(Me.Total_Sem_Retencao) Then Return Nothing
        Dim tipoDocumento As New TiposDocumentosTable(MyBase.ModelContext, Me.Tipo_Doc.Value, Nothing)
        If tipoDocumento.Refresh() = False Then Return Nothing
        Dim code As String = Me.BuildCode(tipoDocumento, number)
        Dim lastHash As String = String.Empty
        If withPreviousHash AndAlso number > 1 Then
            Dim previous As New DocumentoCbTable(MyBase.ModelContext, Nothing, Me.BuildCode(tipoDocumento, number - 1))
            If previous.Refresh() = False OrElse IsNothing(previous.Hash) Then Return Nothing
            lastHash = previous.Hash
        End If
        hashText = issueDate.ToString("yyyy-MM-dd") & ";" & issueDate.ToString("yyyy-MM-dd") & "T" & issueDate.TimeOfDay.ToString.Substring(0, 8) & ";" & code & ";" & Me.Total_Sem_Retencao.ToString.Replace(",", ".") & ";" & lastHash
        Dim RSAHashingProvider As RSACryptoServiceProvider = Nothing
        Try
            RSAHashingProvider = New RSACryptoServiceProvider
            RSAHashingProvider.FromXmlString("YOUR_RSA_PRIVATE_KEY_XML")
        Catch ex As Exception
            If Not IsNothing(RSAHashingProvider) Then RSAHashingProvider.Clear()
            Return Nothing
        End Try
        Try
            Return Convert.ToBase64String(RSAHashingProvider.SignData(Encoding.GetEncoding("Windows-1252").GetBytes(hashText), "SHA1"))
        Finally
            RSAHashingProvider.Clear()
        End Try
    End Function

    ''' <summary>
    ''' Checks the stored Hash against HashText with the public key, as DocFinalCbTable.VerifyHash
    ''' does. The arguments, when given, replace the stored Hash and HashText.
    ''' </summary>
    Public Function VerifyHash(ByVal hash As String, ByVal hashText As String) As Boolean
        Dim checkHash As String = If(hash, Me.Hash)
        Dim checkText As String = If(hashText, Me.HashText)
        If IsNothing(checkHash) OrElse checkHash.Trim.Length <> 172 Then Return False
        If IsNothing(checkText) OrElse checkText.Trim.Length < 40 Then Return False
        Try
            Using RSAHashingProvider As New RSACryptoServiceProvider
                RSAHashingProvider.FromXmlString("<RSAKeyValue><Modulus>z+BNykeC0tOdC55p2G+FMO4dPjH7WxVVFzmNNtLyF2q0/y0h4NkeJoLNs0g1wo/HApJD5wR2BCa6RcRhisAmQQthoT84pqeSEhOL5h65Z9EeA90xmmFTh9sOHUta86Nz6WVwqI4kQLK9kY28i/1W089AKMiWfExwh2OMmiiCGuk=</Modulus><Exponent>AQAB</Exponent></RSAKeyValue>")
                Return RSAHashingProvider.VerifyData(Encoding.GetEncoding("Windows-1252").GetBytes(checkText), "SHA1", Convert.FromBase64String(checkHash))
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function
#End Region

End Class
End Namespace
