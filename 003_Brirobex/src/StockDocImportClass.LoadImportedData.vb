' Loads a stock batch and the stock document import rows tied to it or to one document, and keeps
' the results in class fields that other parts of StockDocImportClass read. _LoadBatch refreshes
' the batch header and its lines, reads all, locked and inactive import rows for that batch, and
' loads the stock note document type. _LoadImportedDocumentData and _LoadImportedBatchData run the
' same SQL against the import table, joined to document, line and unit tables, and filter it by
' document or by batch before placing the rows in _data. The batch variant also totals pieces and
' area per movement kind, then derives a balance and percentages against outgoing area. Each
' function returns False on failure and passes an Exception through ex when it builds one.
Option Explicit On

Imports System.Data.SqlClient
Imports Brirobex.Model

Partial Public Class StockDocImportClass

    ''' <summary>
    ''' Returns False with ex set for a non-positive id or any failed load. Only the three
    ''' dictionaries and _batchID wait until every check passes. _loteCb, _loteLns and
    ''' _tipoDocumento are overwritten as soon as they are built, so a failure can leave them
    ''' holding the new batch while the lists still belong to the previous one.
    ''' </summary>
    Private Function _LoadBatch(Optional ByVal id As Int64 = -1, Optional ByRef ex As Exception = Nothing) As Boolean
        ex = Nothing

        ' The default of -1 and an id of zero both fall into the Else branch.
        If id > 0 Then
            Dim lote As New Model.LotesCbTable(_modelContext, id, Nothing)
            _loteCb = lote
        Else
            ex = New Exception("Lote sem Identificadores!")
            Return False
        End If

        If Not _loteCb.Refresh() Then
            ex = New Exception("Erro ao carregar Lote!")
            Return False
        End If

        _loteLns = _loteCb.GetLines()

        ' Both a Nothing result and an empty line set are rejected, so after success _loteLns
        ' holds at least one line.
        If IsNothing(_loteLns) Then
            ex = New Exception("Erro ao ler corpo de Lote!")
            Return False
        End If

        If _loteLns.Count = 0 Then
            ex = New Exception("O Lote não tem corpo (linhas)!")
            Return False
        End If

        Dim context As New EntityContext(Of StockDocImportTable)(_modelContext, New StockDocImportTable(_modelContext, Nothing, Nothing))

        Dim list As Dictionary(Of String, StockDocImportTable)
        Dim listLocked As Dictionary(Of String, StockDocImportTable)
        Dim listDeleted As Dictionary(Of String, StockDocImportTable)

        ' All three List calls filter by the batch's EntityId and order by ID ascending. The
        ' second also requires IsLocked = True and the third IsActive = False. The first has no
        ' condition on either flag.
        list = context.List(New Dictionary(Of String, Object) From {{"BatchID", _loteCb.EntityId}}, _
                            New Dictionary(Of String, String) From {{"ID", "ASC"}}, Nothing)

        listLocked = context.List(New Dictionary(Of String, Object) From {{"BatchID", _loteCb.EntityId}, {"IsLocked", True}}, _
                            New Dictionary(Of String, String) From {{"ID", "ASC"}}, Nothing)

        listDeleted = context.List(New Dictionary(Of String, Object) From {{"BatchID", _loteCb.EntityId}, {"IsActive", False}}, _
                            New Dictionary(Of String, String) From {{"ID", "ASC"}}, Nothing)

        ' Each list that comes back Nothing fails with its own message, so the query that failed
        ' can be told apart.
        If IsNothing(list) Then
            ex = New Exception("Erro ao ler tabela de importação de documentos!")
            Return False
        End If

        If IsNothing(listLocked) Then
            ex = New Exception("Erro ao ler tabela de importação de documentos (locked)!")
            Return False
        End If

        If IsNothing(listDeleted) Then
            ex = New Exception("Erro ao ler tabela de importação de documentos (deleted)!")
            Return False
        End If

        ' The document type is keyed by the NotaStock enum value, and it must refresh successfully
        ' before the batch is accepted.
        _tipoDocumento = New TiposDocumentosTable(_modelContext, DocumentoCbTable.TipoDocumento.NotaStock, Nothing)

        If Not _tipoDocumento.Refresh() Then
            ex = New Exception("Erro ao carregar Tipo de Documento NSP!")
            Return False
        End If

        _stockDocImportTableDic = list
        _stockDocImportTableLockedDic = listLocked
        _stockDocImportTableDeletedDic = listDeleted
        _batchID = _loteCb.EntityId

        Return True

    End Function

    ''' <summary>
    ''' Fills _data with the import rows for one document (DocId = id), ordered by ID, and does not
    ''' validate id. An empty result returns False without setting ex, so ex = Nothing on a False
    ''' return means no rows were found, and _data keeps its previous value.
    ''' </summary>
    Private Function _LoadImportedDocumentData(ByVal id As Int64, Optional ByRef ex As Exception = Nothing) As Boolean

        Dim parameters As New Dictionary(Of SqlParameter, Object)
        Dim hasError As Boolean
        Dim q As String = String.Empty
        Dim data As DataTable

        ex = Nothing

        ' The id travels as a BigInt parameter and is not concatenated into the SQL text.
        parameters.Add(New SqlParameter("@ID", SqlDbType.BigInt), id)

        q += "SELECT" & vbCrLf
        q += "    sdi.ID" & vbCrLf
        q += "    , sdi.Type" & vbCrLf
        q += "    , sdi.StockTypeID" & vbCrLf
        q += "    , sdi.BatchID" & vbCrLf
        q += "    , sdi.BatchLineID" & vbCrLf
        q += "    , sdi.DocID" & vbCrLf
        q += "    , sdi.DocLineID" & vbCrLf
        ' BatchLineCode turns the line's auto id into a 1-based position within its batch. If the
        ' batch's lines have Cod_Auto 501 to 505, BatchLineID 503 gets code 3. If the batch has no
        ' lines, ISNULL substitutes 0 and the code becomes BatchLineID + 1.
        q += "    , sdi.BatchLineID - ISNULL((SELECT MIN(Cod_Auto) FROM Lotes_Ln WHERE Cod_Lote = sdi.BatchID), 0) + 1 AS BatchLineCode" & vbCrLf
        q += "    , dcb.Codigo AS DocCode" & vbCrLf
        q += "    , dln.Linha AS DocLineCode" & vbCrLf
        q += "    , dln.Descricao AS DocLineDescription" & vbCrLf
        q += "    , sdi.ProductID" & vbCrLf
        q += "    , sdi.MeasurementUnitID" & vbCrLf
        q += "    , sdi.ProductType" & vbCrLf
        q += "    , sdi.ProductCode" & vbCrLf
        ' TOP 1 keeps the subquery to a single value when several products share the code, but
        ' with no ORDER BY the query doesn't fix which description is returned.
        q += "    , (SELECT TOP 1 p.Descricao FROM Produtos p WHERE p.Codigo = sdi.ProductCode) AS ProductDescription" & vbCrLf
        q += "    , sdi.Height" & vbCrLf
        q += "    , sdi.Width" & vbCrLf
        ' Measure scales both dimensions by 1/1000 and rounds to four decimals: Height 2000 and
        ' Width 1500 give 2.0 * 1.5 = 3.0000. A NULL in either dimension yields NULL.
        q += "    , CAST(ROUND(sdi.Height / 1000.0 * sdi.Width / 1000.0, 4) AS DECIMAL(18,4)) AS Measure" & vbCrLf
        q += "    , mc.Unid AS MeasurementUnitCode" & vbCrLf
        ' Quantity takes the first non-null of StockOut, StockIn, Garbage and Produced, or 0.0 if
        ' all are NULL, so a row with StockIn 4 and Produced 6 reports 4. QuantityMeasure
        ' multiplies that value by the rounded Measure.
        q += "    , ISNULL(sdi.StockOut, ISNULL(sdi.StockIn, ISNULL(sdi.Garbage, ISNULL(sdi.Produced, 0.0)))) AS Quantity" & vbCrLf
        q += "    , ISNULL(sdi.StockOut, ISNULL(sdi.StockIn, ISNULL(sdi.Garbage, ISNULL(sdi.Produced, 0.0)))) * CAST(ROUND(sdi.Height / 1000.0 * sdi.Width / 1000.0, 4) AS DECIMAL(18,4)) AS QuantityMeasure" & vbCrLf
        q += "    , sdi.Produced" & vbCrLf
        q += "    , sdi.Garbage" & vbCrLf
        q += "    , sdi.StockIn" & vbCrLf
        q += "    , sdi.StockOut" & vbCrLf
        q += "    , sdi.Comments" & vbCrLf
        ' Finished is the constant 1 on every row and is not read from the table.
        q += "    , 1 AS Finished" & vbCrLf
        q += "    , sdi.IsLocked" & vbCrLf
        q += "    , sdi.IsActive" & vbCrLf
        q += "    , sdi.CreatedAt" & vbCrLf
        q += "    , sdi.CreatedBy" & vbCrLf
        q += "FROM StockDocImport sdi" & vbCrLf
        ' Left joins keep import rows whose document, document line or unit is missing. For those
        ' rows DocCode, DocLineCode, DocLineDescription or MeasurementUnitCode come back NULL.
        q += "LEFT OUTER JOIN Documento_Cb dcb ON sdi.DocID = dcb.Codigo_Auto" & vbCrLf
        q += "LEFT OUTER JOIN Documento_Ln dln ON sdi.DocLineID = dln.Codigo_Auto" & vbCrLf
        q += "LEFT OUTER JOIN Modo_Calculo mc ON sdi.MeasurementUnitID = mc.Cod_Modo" & vbCrLf
        q += "WHERE" & vbCrLf
        q += "    sdi.DocId = @ID" & vbCrLf
        q += "ORDER BY" & vbCrLf
        q += "    sdi.ID" & vbCrLf


        data = _modelContext.ExecuteReader(q, parameters, hasError)

        If Not hasError Then
            _modelContext.LogException(_modelContext.LastException)
            ex = New Exception("Erro ao ler Tabela de Importação de Documentos!")
            Return False
        End If

        If data.Rows.Count < 1 Then
            Return False
        End If

        _data = data

        Return True

    End Function

    ''' <summary>
    ''' Runs the same query as _LoadImportedDocumentData, but filtered by BatchID. When rows are
    ''' found it replaces _data and recomputes every total from zero. An empty result returns False
    ''' with ex still Nothing, and leaves _data and the totals from any earlier call untouched.
    ''' </summary>
    Private Function _LoadImportedBatchData(ByVal id As Int64, Optional ByRef ex As Exception = Nothing) As Boolean

        Dim parameters As New Dictionary(Of SqlParameter, Object)
        Dim hasError As Boolean
        Dim q As String = String.Empty
        Dim data As DataTable


        ex = Nothing

        parameters.Add(New SqlParameter("@ID", SqlDbType.BigInt), id)

        q += "SELECT" & vbCrLf
        q += "    sdi.ID" & vbCrLf
        q += "    , sdi.Type" & vbCrLf
        q += "    , sdi.StockTypeID" & vbCrLf
        q += "    , sdi.BatchID" & vbCrLf
        q += "    , sdi.BatchLineID" & vbCrLf
        q += "    , sdi.DocID" & vbCrLf
        q += "    , sdi.DocLineID" & vbCrLf
        q += "    , sdi.BatchLineID - ISNULL((SELECT MIN(Cod_Auto) FROM Lotes_Ln WHERE Cod_Lote = sdi.BatchID), 0) + 1 AS BatchLineCode" & vbCrLf
        q += "    , dcb.Codigo AS DocCode" & vbCrLf
        q += "    , dln.Linha AS DocLineCode" & vbCrLf
        q += "    , dln.Descricao AS DocLineDescription" & vbCrLf
        q += "    , sdi.ProductID" & vbCrLf
        q += "    , sdi.MeasurementUnitID" & vbCrLf
        q += "    , sdi.ProductType" & vbCrLf
        q += "    , sdi.ProductCode" & vbCrLf
        q += "    , (SELECT TOP 1 p.Descricao FROM Produtos p WHERE p.Codigo = sdi.ProductCode) AS ProductDescription" & vbCrLf
        q += "    , sdi.Height" & vbCrLf
        q += "    , sdi.Width" & vbCrLf
        q += "    , CAST(ROUND(sdi.Height / 1000.0 * sdi.Width / 1000.0, 4) AS DECIMAL(18,4)) AS Measure" & vbCrLf
        q += "    , mc.Unid AS MeasurementUnitCode" & vbCrLf
        q += "    , ISNULL(sdi.StockOut, ISNULL(sdi.StockIn, ISNULL(sdi.Garbage, ISNULL(sdi.Produced, 0.0)))) AS Quantity" & vbCrLf
        q += "    , ISNULL(sdi.StockOut, ISNULL(sdi.StockIn, ISNULL(sdi.Garbage, ISNULL(sdi.Produced, 0.0)))) * CAST(ROUND(sdi.Height / 1000.0 * sdi.Width / 1000.0, 4) AS DECIMAL(18,4)) AS QuantityMeasure" & vbCrLf
        q += "    , sdi.Produced" & vbCrLf
        q += "    , sdi.Garbage" & vbCrLf
        q += "    , sdi.StockIn" & vbCrLf
        q += "    , sdi.StockOut" & vbCrLf
        q += "    , sdi.Comments" & vbCrLf
        q += "    , 1 AS Finished" & vbCrLf
        q += "    , sdi.IsLocked" & vbCrLf
        q += "    , sdi.IsActive" & vbCrLf
        q += "    , sdi.CreatedAt" & vbCrLf
        q += "    , sdi.CreatedBy" & vbCrLf
        q += "FROM StockDocImport sdi" & vbCrLf
        q += "LEFT OUTER JOIN Documento_Cb dcb ON sdi.DocID = dcb.Codigo_Auto" & vbCrLf
        q += "LEFT OUTER JOIN Documento_Ln dln ON sdi.DocLineID = dln.Codigo_Auto" & vbCrLf
        q += "LEFT OUTER JOIN Modo_Calculo mc ON sdi.MeasurementUnitID = mc.Cod_Modo" & vbCrLf
        q += "WHERE" & vbCrLf
        q += "    sdi.BatchID = @ID" & vbCrLf
        q += "ORDER BY" & vbCrLf
        q += "    sdi.ID" & vbCrLf


        data = _modelContext.ExecuteReader(q, parameters, hasError)

        If Not hasError Then
            _modelContext.LogException(_modelContext.LastException)
            ex = New Exception("Erro ao ler Tabela de Importação de Documentos!")
            Return False
        End If

        If data.Rows.Count < 1 Then
            Return False
        End If

        _data = data

        ' The totals are reset before the loop so a repeat call does not add onto the previous
        ' batch's figures.
        _outPieces = 0
        _outArea = 0
        _inPieces = 0
        _inArea = 0

        _balancesArea = 0

        _producedPieces = 0
        _producedArea = 0
        _garbagePieces = 0
        _garbageArea = 0

        _outPercent = 0
        _inPercent = 0
        _producedPercent = 0
        _garbagePercent = 0

        For Each linha As DataRow In _data.Rows
            ' Each movement column is checked separately, so one row can count in several
            ' categories. Every category adds the coalesced Quantity, not its own column: with
            ' StockIn 4 and Produced 6, both _inPieces and _producedPieces grow by 4.
            If Not IsDBNull(linha("Produced")) And Not IsNothing(linha("Produced")) Then
                ' Produzidos
                _producedPieces += linha("Quantity")
                ' Area is recomputed here with Decimal division and no rounding, so it can differ
                ' slightly from the SQL Measure column, which is rounded to four places. For
                ' example, Quantity 3, Height 1250 and Width 800 add 3 * 1.25 * 0.8 = 3.0.
                _producedArea += (linha("Quantity") * (linha("Height") / 1000D) * (linha("Width") / 1000D))
            End If

            If Not IsDBNull(linha("Garbage")) And Not IsNothing(linha("Garbage")) Then
                ' Desperdicios
                _garbagePieces += linha("Quantity")
                _garbageArea += (linha("Quantity") * (linha("Height") / 1000D) * (linha("Width") / 1000D))
            End If

            If Not IsDBNull(linha("StockIn")) And Not IsNothing(linha("StockIn")) Then
                ' Entradas
                _inPieces += linha("Quantity")
                _inArea += (linha("Quantity") * (linha("Height") / 1000D) * (linha("Width") / 1000D))
            End If

            If Not IsDBNull(linha("StockOut")) And Not IsNothing(linha("StockOut")) Then
                ' Saídas
                _outPieces += linha("Quantity")
                _outArea += (linha("Quantity") * (linha("Height") / 1000D) * (linha("Width") / 1000D))
            End If
        Next


        ' The balance is incoming minus outgoing area, so it is negative when more area went out
        ' than came in.
        _balancesArea = _inArea - _outArea

        ' Outgoing area is the 100% reference. When it is zero, the other percentages stay at the
        ' 0 set above and the division is never reached. For example, out 10, in 7.5 and produced
        ' 2.345 give 75 and 23.45, each rounded to two decimals.
        _outPercent = 100

        If Not _outArea = 0 Then
            _inPercent = Math.Round((Convert.ToDouble(_inArea) * 100.0) / Convert.ToDouble(_outArea), 2)
            _producedPercent = Math.Round((Convert.ToDouble(_producedArea) * 100.0) / Convert.ToDouble(_outArea), 2)
            _garbagePercent = Math.Round((Convert.ToDouble(_garbageArea) * 100.0) / Convert.ToDouble(_outArea), 2)
        End If

        Return True

    End Function

End Class
