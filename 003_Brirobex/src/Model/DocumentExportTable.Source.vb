Namespace Model
    Partial Public Class DocumentExportTable

        ''' <summary>
        ''' The line that documentoLn was exported from, read through DocumentSLineId. Returns
        ''' Nothing when the lookup or the load fails. When the line was exported from nothing, the
        ''' first lookup (firstLevel) returns an empty line with no EntityId, and a later lookup in
        ''' the chain returns documentoLn itself, the top of the chain.
        ''' </summary>
        Public Function DocumentLineSource(ByVal documentoLn As DocumentoLnTable, ByVal firstLevel As Boolean) As DocumentoLnTable
            Dim sLineId As Long = Me.DocumentSLineId(documentoLn)
            If sLineId < 0 Then Return Nothing
            If sLineId = 0 Then
                If Not firstLevel Then Return documentoLn
                Dim emptyLine As New DocumentoLnTable(ModelContext, Nothing, Nothing)
                emptyLine.Init()
                Return emptyLine
            End If
            Dim sourceLine As New DocumentoLnTable(ModelContext, sLineId, Nothing)
            If sourceLine.Refresh() = False Then Return Nothing
            Return sourceLine
        End Function

        ''' <summary>
        ''' Runs the given queries in one batch that first fills @TCommonFilter (Id, Lines) with the
        ''' production orders (manual and automatic) due between beginDate and endDate that were
        ''' exported to a bill (billed True) or not yet (billed False), optionally only those of one
        ''' customer zone, with each order's line count. Returns one table per query, or Nothing when
        ''' the read fails.
        ''' </summary>
        Public Function DocumentManufacturingOrderBilledStatus2(ByVal beginDate As Date, ByVal endDate As Date, ByVal queries As String(), ByVal billed As Boolean, ByVal zone As String) As DataTable()
            Dim query As String = "DECLARE @TCommonFilter TABLE (Id BIGINT, Lines INT); " &
                "INSERT INTO @TCommonFilter (Id, Lines) SELECT dcb.Codigo_Auto, (SELECT COUNT(*) FROM DOCUMENTO_LN dln WHERE dln.Codigo = dcb.Codigo_Auto) " &
                "FROM DOCUMENTO_CB dcb WHERE dcb.Tipo_Doc IN (@TipoManual, @TipoAutomatica) AND dcb.Data_Entrega >= @DataInicio AND dcb.Data_Entrega <= @DataFim " &
                "AND " & If(billed, "EXISTS", "NOT EXISTS") & " (SELECT 1 FROM " & TableName & " de WHERE de.SId = dcb.Codigo_Auto AND de.IsActive = 1 AND de.IsDeleted = 0)"
            Dim queryParameters As New Dictionary(Of SqlClient.SqlParameter, Object)
            queryParameters.Add(New SqlClient.SqlParameter("@TipoManual", SqlDbType.Int), CInt(DocumentoCbTable.TipoDocumento.OrdemProducaoManualCliente))
            queryParameters.Add(New SqlClient.SqlParameter("@TipoAutomatica", SqlDbType.Int), CInt(DocumentoCbTable.TipoDocumento.OrdemProducaoAutomaticaCliente))
            queryParameters.Add(New SqlClient.SqlParameter("@DataInicio", SqlDbType.DateTime), beginDate)
            queryParameters.Add(New SqlClient.SqlParameter("@DataFim", SqlDbType.DateTime), endDate)
            If Not String.IsNullOrWhiteSpace(zone) Then
                query &= " AND dcb.Zona_Cliente = @Zona"
                queryParameters.Add(New SqlClient.SqlParameter("@Zona", SqlDbType.Int), CInt(zone))
            End If
            query &= "; " & String.Join("; ", queries)
            Dim readSuccess As Boolean
            Dim result As DataTable() = ModelContext.ExecuteMultiple(query, queryParameters, readSuccess)
            If Not readSuccess Then Return Nothing
            Return result
        End Function

    End Class
End Namespace
