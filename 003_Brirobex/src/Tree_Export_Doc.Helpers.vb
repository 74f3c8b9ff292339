Imports System.Data.SqlClient

' Helpers of the export/copy of documents that Tree_Export_Doc.IniciaExportacao, .ExportaDocumento,
' .ExportaLinhas call, in the manner of the other helpers of Tree_Export_Doc.Methods (one command on
' _modelContext, inside the export's transaction; False, or -1, on error after logging it).
Partial Public Class Tree_Export_Doc

    Private Function Executa_Export(ByVal sql As String, ByVal parameters As Dictionary(Of SqlParameter, Object)) As Boolean
        Dim success As Boolean = False
        _modelContext.ExecuteNonQuery(sql, parameters, success)
        If Not success Then
            _modelContext.LogException(_modelContext.LastException)
            Return False
        End If
        Return True
    End Function

    Private Shared Sub AddParameterId(ByRef parameters As Dictionary(Of SqlParameter, Object), ByVal name As String, ByVal value As Long)
        If parameters Is Nothing Then parameters = New Dictionary(Of SqlParameter, Object)
        parameters.Add(New SqlParameter(name, SqlDbType.BigInt), value)
    End Sub

    ''' <summary>
    ''' Marks the document (by its id) as ready.
    ''' </summary>
    Private Function Ordem_Set_Pronta(ByVal DocumentoCbId As Long) As Boolean
        Dim parameters As Dictionary(Of SqlParameter, Object) = Nothing
        AddParameterId(parameters, "@Id", DocumentoCbId)
        Return Executa_Export("UPDATE DOCUMENTO_CB SET Pronto = 1 WHERE Codigo_Auto = @Id", parameters)
    End Function

    ''' <summary>
    ''' Marks every line of the document (by its id) as ready.
    ''' </summary>
    Private Function Set_All_Linhas_Prontas(ByVal DocumentoCbId As Long) As Boolean
        Dim parameters As Dictionary(Of SqlParameter, Object) = Nothing
        AddParameterId(parameters, "@Id", DocumentoCbId)
        Return Executa_Export("UPDATE DOCUMENTO_LN SET Pronto = 1 WHERE Codigo = @Id", parameters)
    End Function

    ''' <summary>
    ''' Marks the origin document (by its code) as issued once it has been exported.
    ''' </summary>
    Private Function Marcar_Documentos_Emitidos(ByVal CodDocumento As String) As Boolean
        Dim parameters As Dictionary(Of SqlParameter, Object) = Nothing
        AddParameter(parameters, "@Codigo", CodDocumento)
        Return Executa_Export("UPDATE DOCUMENTO_CB SET Emitir = 1 WHERE Codigo = @Codigo", parameters)
    End Function

    ''' <summary>
    ''' When documents are grouped into one, adds each origin's order reference (Requisicao) and
    ''' notes (Observacoes) to those of the new document, as "; "-separated lists.
    ''' </summary>
    Private Function Actualiza_Requisicao_Observacoes(ByVal CodOrigem As String, ByVal CodDestino As String) As Boolean
        Dim parameters As Dictionary(Of SqlParameter, Object) = Nothing
        AddParameter(parameters, "@Origem", CodOrigem)
        AddParameter(parameters, "@Destino", CodDestino)
        Return Executa_Export(
            "UPDATE D SET " &
            "Requisicao = LEFT(CASE WHEN ISNULL(D.Requisicao,'') = '' THEN ISNULL(O.Requisicao,'') WHEN ISNULL(O.Requisicao,'') = '' THEN D.Requisicao ELSE D.Requisicao + '; ' + O.Requisicao END, 100), " &
            "Observacoes = CASE WHEN ISNULL(D.Observacoes,'') = '' THEN ISNULL(O.Observacoes,'') WHEN ISNULL(O.Observacoes,'') = '' THEN D.Observacoes ELSE D.Observacoes + '; ' + O.Observacoes END " &
            "FROM DOCUMENTO_CB D CROSS JOIN (SELECT TOP 1 Requisicao, Observacoes FROM DOCUMENTO_CB WHERE Codigo = @Origem) O WHERE D.Codigo = @Destino", parameters)
    End Function

    ''' <summary>
    ''' Sets a quote whose lines were all exported to the "Aceite" state.
    ''' </summary>
    Private Function EstOrcamentoAceiteUpdate(ByVal CodDocumento As String) As Boolean
        Dim parameters As Dictionary(Of SqlParameter, Object) = Nothing
        AddParameter(parameters, "@Codigo", CodDocumento)
        AddParameter(parameters, "@Estado", "Aceite")
        Return Executa_Export("UPDATE DOCUMENTO_CB SET EstOrcamento = @Estado WHERE Codigo = @Codigo", parameters)
    End Function

    ''' <summary>
    ''' Gives the new document its own barcode ("*O-code*"), replacing the one copied from the
    ''' origin.
    ''' </summary>
    Private Function Actualiza_CodBarras_Documento(ByVal CodDocumento As String) As Boolean
        Dim parameters As Dictionary(Of SqlParameter, Object) = Nothing
        AddParameter(parameters, "@Codigo", CodDocumento)
        AddParameter(parameters, "@CBarras", "*O-" & CodDocumento & "*")
        Return Executa_Export("UPDATE DOCUMENTO_CB SET CBarras = @CBarras WHERE Codigo = @Codigo", parameters)
    End Function

    ''' <summary>
    ''' Copies the jobs of the three panes of an origin line to the exported line, under the new
    ''' document's job header, with new barcodes ("*W-n-CodAuto-CodWork*").
    ''' </summary>
    Private Function Exportar_Trabalhos_Linhas(ByVal CodDocAuto As String, ByVal LinhaOrigem As String, ByVal LinhaDestino As String, ByVal CodWorkCB As String) As Boolean
        Dim tabelas() As String = {"DOCUMENTO_WORK_LN", "DOCUMENTO_WORK_LN_2", "DOCUMENTO_WORK_LN_3"}
        For n As Integer = 0 To tabelas.Length - 1
            Dim parameters As Dictionary(Of SqlParameter, Object) = Nothing
            AddParameterId(parameters, "@Origem", CLng(Val(LinhaOrigem)))
            AddParameterId(parameters, "@Destino", CLng(Val(LinhaDestino)))
            AddParameterId(parameters, "@CodigoCB", CLng(Val(CodWorkCB)))
            If Not Executa_Export(
                "INSERT INTO " & tabelas(n) & " (CodigoCB, Codwork, Quantidade, CodLinhaDocumento, Valor, Pronto, Executing, Preco) " &
                "SELECT @CodigoCB, Codwork, Quantidade, @Destino, Valor, 0, 0, Preco FROM " & tabelas(n) & " WHERE CodLinhaDocumento = @Origem " &
                "UPDATE " & tabelas(n) & " SET CodBarras = '*W-" & (n + 1) & "-' + CAST(CodAuto AS VARCHAR) + '-' + Codwork + '*' WHERE CodLinhaDocumento = @Destino", parameters) Then
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Marks the exported lines of the origin document as exported to the destination type
    ''' (its Export_ flag), so that they are not exported again.
    ''' </summary>
    Private Function Marcar_Linhas_Exportadas_Agrupadas(ByVal CodDocumento As String, ByVal Linhas As String) As Boolean
        Dim FieldName As String = GetFieldNameByDocumentType(Me._tpDocDestino, "Export")
        If FieldName = String.Empty Then Return False

        Dim lineIds As New List(Of String)
        For Each item As String In If(Linhas, "").Split(","c)
            Dim lineId As Long
            If Not Long.TryParse(item.Trim(), lineId) Then Return False
            lineIds.Add(lineId.ToString())
        Next
        If lineIds.Count = 0 Then Return True

        Dim parameters As Dictionary(Of SqlParameter, Object) = Nothing
        Return Executa_Export("UPDATE DOCUMENTO_LN SET " & FieldName & " = 1 WHERE Codigo_Auto IN (" & String.Join(",", lineIds.ToArray()) & ")", parameters)
    End Function

    ''' <summary>
    ''' Lowers the ordered stock (Existen_Encom, floored at 0) of the product size when a
    ''' purchase order is received. Returns 0, or -1 on error.
    ''' </summary>
    Private Function Descontar_Stock_Encomendado(ByVal Codprod As String, ByVal MedX As String, ByVal MedY As String, ByVal Quant As String) As Integer
        If Not GetMoveStock(Codprod, MedX, MedY).Equals(True) Then Return 0
        Dim parameters As Dictionary(Of SqlParameter, Object) = Nothing
        AddParameter(parameters, "@Codigo", Codprod)
        AddParameter(parameters, "@MedX", MedX)
        AddParameter(parameters, "@MedY", MedY)
        parameters.Add(New SqlParameter("@Quant", SqlDbType.Float), Val(If(Quant, "").Replace(",", ".")))
        Return If(Executa_Export("UPDATE PRODUTOS SET Existen_Encom = CASE WHEN ISNULL(Existen_Encom,0) - @Quant < 0 THEN 0 ELSE ISNULL(Existen_Encom,0) - @Quant END " &
                                 "WHERE Codigo = @Codigo AND MED_X = @MedX AND MED_Y = @MedY", parameters), 0, -1)
    End Function

    ''' <summary>
    ''' Lowers the available stock (Existen_Dispon) of the product size. Returns 0, or -1 on
    ''' error.
    ''' </summary>
    Private Function Descontar_Stock_Disponivel(ByVal Codprod As String, ByVal MedX As String, ByVal MedY As String, ByVal Quant As String) As Integer
        If Not GetMoveStock(Codprod, MedX, MedY).Equals(True) Then Return 0
        Dim parameters As Dictionary(Of SqlParameter, Object) = Nothing
        AddParameter(parameters, "@Codigo", Codprod)
        AddParameter(parameters, "@MedX", MedX)
        AddParameter(parameters, "@MedY", MedY)
        parameters.Add(New SqlParameter("@Quant", SqlDbType.Float), Val(If(Quant, "").Replace(",", ".")))
        Return If(Executa_Export("UPDATE PRODUTOS SET Existen_Dispon = ISNULL(Existen_Dispon,0) - @Quant WHERE Codigo = @Codigo AND MED_X = @MedX AND MED_Y = @MedY", parameters), 0, -1)
    End Function

End Class
