' Builds, for one document header ID, the table of stock movement rows for that document and
' stores it in _data. It first reads each line's OFM strings and parses them into three per-line
' dictionaries: pieces taken out, sizes put back and garbage sizes. Every parsed entry becomes an
' extra SELECT spliced into one large UNION ALL query, next to fixed SELECTs for PC parts, lines
' with a UniqueProductID, VS lines, 'CX' rows from CaixaDp and CaixaTrp, and rows from the three
' Documento_Work tables. After the query runs, each row is checked against
' _IsStockAlreadyProcessed, and rows of processed lines are deleted. Each row that matches a
' put-back size gets a product ID, either from an existing product with the same code and sizes or
' from a new copy of the line's product, which is then updated and registered in StockZero. The
' dictionaries must be filled before the query text is finished, and they are read again when
' matching rows, so the OFM step has to stay first.
Imports System.Data.SqlClient

Partial Public Class StockDocImportClass

    ''' <summary>
    ''' Returns True with the movement table in _data, or False. False with ex set means a query,
    ''' parse, lookup or write failed; False with ex still Nothing happens only when the combined
    ''' query returns no rows. Each write to Produtos and StockZero is its own _modelContext call,
    ''' so a failure later in the row loop returns False after earlier writes have already been
    ''' executed.
    ''' </summary>
    Private Function _LoadDocumentData(
            id As Long,
            Optional ByRef ex As Exception = Nothing
        ) As Boolean

        ' Cleared first so that a False return with ex still Nothing, as at the empty-result
        ' check, cannot be confused with an exception object passed in by the caller.
        ex = Nothing

        ' Shared success flag for every _modelContext call in this method; each call site treats
        ' False as failure. It is reset to False before each later call so a True left from the
        ' previous statement cannot hide a failed one.
        Dim hasContent As Boolean
        ' Accumulates the whole UNION ALL statement. Every block except the last ends with UNION
        ' ALL, so each appended block must be followed by another SELECT. The fixed
        ' Documento_Work_Ln_3 block has no trailing UNION ALL and must stay last, directly before
        ' ORDER BY.
        Dim firstDocSequence As String = String.Empty


        ' Maps a document line ID (Codigo_Auto) to product ID → piece count, parsed from
        ' OFM_StockOut_IDs. Every line returned by the OFM query gets an entry, because that query
        ' only returns lines whose OFM_StockOut_IDs is not empty; '1234x2,5678x1' gives {1234: 2,
        ' 5678: 1}.
        Dim _paquetesLinhas As New Dictionary(Of Long, Dictionary(Of Long, Integer))
        ' _plancasLinhas maps a line ID to a two-number size → quantity parsed from OFM_StockIn,
        ' and _chapasLinhas does the same from OFM_Garbage. A line gets an entry only when its
        ' string is not blank. Integer() keys compare by reference, so two equal sizes in one line
        ' become two separate keys and raise no duplicate-key error.
        Dim _plancasLinhas As New Dictionary(Of Long, Dictionary(Of Integer(), Integer))
        Dim _chapasLinhas As New Dictionary(Of Long, Dictionary(Of Integer(), Integer))

        Dim dtDocument As DataTable
        ' Parameters are passed as a SqlParameter → value map. @ID is shared by every SELECT in
        ' the combined statement, and @ProductDescription is added later, only if generated rows
        ' reference it.
        Dim sqlParameters As New Dictionary(Of SqlParameter, Object)
        Dim sqlQuery As String = String.Empty

        ' @ID is the header's Codigo_Auto. Every block filters on dcb.Codigo_Auto = @ID, and the
        ' OFM query compares it with dln.Codigo, which the joins link to that same header column.
        sqlParameters.Add(New SqlParameter("@ID", SqlDbType.BigInt), id)

        ' Sort 1, first part: lines with TpProd 'PC' that have no sizes and no UniqueProductID,
        ' joined to their product by code. The column list of this first SELECT fixes the names
        ' and order for the whole UNION ALL, so every later block, fixed or generated, must list
        ' the same columns in the same order.
        firstDocSequence &= "SELECT" & vbCrLf
        firstDocSequence &= "    NULL AS ID" & vbCrLf
        firstDocSequence &= "    , 1 AS Sort" & vbCrLf
        ' Type sign: 1 for Tipo_Doc 11, 14, 16, 22 and 24; -1 for 1, 7, 8, 9, 13, 18, 20 and 45; 0
        ' otherwise, which within the WHERE list leaves only 5. StockIn, StockOut and Garbage
        ' below use the same three sets, so Quantity lands in exactly one of them. For example, a
        ' line of 3 on a type 14 document gives Type 1, StockIn 3, StockOut NULL and Garbage NULL.
        firstDocSequence &= "    , CASE WHEN dcb.Tipo_Doc IN (11, 14, 16, 22, 24) THEN 1 WHEN dcb.Tipo_Doc IN (1, 7, 8, 9, 13, 18, 20, 45) THEN -1 ELSE 0 END AS Type" & vbCrLf
        ' StockTypeID splits the same sets more finely: 11 is kept apart from 14, 16, 22 and 24,
        ' and 18 and 20 are kept apart from the other negative types. The code strings are passed
        ' on unchanged. This CASE and the Type CASE are repeated in every fixed block and must be
        ' changed together if a Tipo_Doc value is added.
        firstDocSequence &= "    , CASE WHEN dcb.Tipo_Doc IN (14, 16, 22, 24) THEN 'E-FA.COM' WHEN dcb.Tipo_Doc = 11 THEN 'E~CA.DVA' WHEN dcb.Tipo_Doc IN (18, 20) THEN 'S-AF.DEV' WHEN dcb.Tipo_Doc IN (1, 7, 8, 9, 13, 45) THEN 'S-AP.TRA' WHEN dcb.Tipo_Doc IN (5) THEN 'L~PL-NCD' ELSE NULL END AS StockTypeID" & vbCrLf
        firstDocSequence &= "    , NULL AS BatchID" & vbCrLf
        firstDocSequence &= "    , NULL AS BatchLineID" & vbCrLf
        ' DocID and DocLineID tie each output row to its header and line. The row loop loads the
        ' line from DocLineID to check earlier processing and to match put-back sizes.
        firstDocSequence &= "    , dln.Codigo AS DocID" & vbCrLf
        firstDocSequence &= "    , dln.Codigo_Auto AS DocLineID" & vbCrLf
        firstDocSequence &= "    , NULL AS BatchLineCode" & vbCrLf
        firstDocSequence &= "    , dcb.Codigo AS DocCode" & vbCrLf
        firstDocSequence &= "    , dln.Linha AS DocLineCode" & vbCrLf
        firstDocSequence &= "    , dln.Descricao AS DocLineDescription" & vbCrLf
        ' A part is reported as 'CX' when its product has Tipo_Prod_4 = 1 and as 'PC' otherwise;
        ' the later Sort 3 blocks use 'CX' as a literal.
        firstDocSequence &= "    , CASE WHEN p.Tipo_Prod_4 = 1 THEN 'CX' ELSE 'PC' END AS ProductType" & vbCrLf
        firstDocSequence &= "    , p.Cod_Auto AS ProductID" & vbCrLf
        firstDocSequence &= "    , dln.Cod_Prod AS ProductCode" & vbCrLf
        firstDocSequence &= "    , p.Descricao AS ProductDescription" & vbCrLf
        firstDocSequence &= "    , NULL AS Height" & vbCrLf
        firstDocSequence &= "    , NULL AS Width" & vbCrLf
        firstDocSequence &= "    , NULL AS Measure" & vbCrLf
        firstDocSequence &= "    , p.ModoCalculo AS MeasurementUnitID" & vbCrLf
        ' The unit code is looked up in Modo_Calculo by the product's ModoCalculo; with no
        ' matching row the column is NULL rather than an error.
        firstDocSequence &= "    , (SELECT Unid FROM Modo_Calculo WHERE Cod_Modo = p.ModoCalculo) AS MeasurementUnitCode" & vbCrLf
        firstDocSequence &= "    , dln.Quantidade AS Quantity" & vbCrLf
        firstDocSequence &= "    , NULL AS QuantityMeasure" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dcb.Tipo_Doc IN (11, 14, 16, 22, 24) THEN dln.Quantidade ELSE NULL END AS StockIn" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dcb.Tipo_Doc IN (1, 7, 8, 9, 13, 18, 20, 45) THEN dln.Quantidade ELSE NULL END AS StockOut" & vbCrLf
        firstDocSequence &= "    , NULL AS Produced" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dcb.Tipo_Doc IN (5) THEN dln.Quantidade ELSE NULL END AS Garbage" & vbCrLf
        firstDocSequence &= "    , NULL AS Comments" & vbCrLf
        ' Finished, IsLocked and IsActive are the constants 1, 0 and 1 in every block, fixed or
        ' generated, so every returned row starts finished, unlocked and active.
        firstDocSequence &= "    , 1 AS Finished" & vbCrLf
        firstDocSequence &= "    , 0 AS IsLocked" & vbCrLf
        firstDocSequence &= "    , 1 AS IsActive" & vbCrLf
        ' The joins are written as LEFT OUTER, but the WHERE tests on dcb and p columns drop any
        ' line whose header or product is missing, so those joins act as inner joins. The
        ' StockDocImport join is an anti-join: sdi.DocLineID IS NULL keeps only lines that have no
        ' row there yet.
        firstDocSequence &= "FROM Documento_Ln dln" & vbCrLf
        firstDocSequence &= "LEFT OUTER JOIN Documento_Cb dcb ON dln.Codigo = dcb.Codigo_Auto" & vbCrLf
        firstDocSequence &= "LEFT OUTER JOIN Produtos p ON dln.Cod_Prod = p.Codigo" & vbCrLf
        firstDocSequence &= "LEFT OUTER JOIN StockDocImport sdi ON dln.Codigo_Auto = sdi.DocLineID" & vbCrLf
        firstDocSequence &= "WHERE" & vbCrLf
        firstDocSequence &= "    dcb.Tipo_Doc IN (1, 5, 7, 8, 9, 11, 13, 14, 16, 18, 20, 22, 24, 45)" & vbCrLf
        ' Lines whose header InvoiceStatus is 'A' are excluded. A NULL InvoiceStatus also fails
        ' the <> comparison in SQL, so such headers are excluded too.
        firstDocSequence &= "    AND dcb.InvoiceStatus <> 'A'" & vbCrLf
        firstDocSequence &= "    AND dcb.Codigo_Auto = @ID" & vbCrLf
        firstDocSequence &= "    AND dln.TpProd = 'PC'" & vbCrLf
        ' ISNULL turns a missing Altura or Largura into 0, so this block takes lines whose sizes
        ' are both absent or zero. This is the exact complement of the > 0 tests in the next
        ' block.
        firstDocSequence &= "    AND ISNULL(dln.Altura, 0) = 0" & vbCrLf
        firstDocSequence &= "    AND ISNULL(dln.Largura, 0) = 0" & vbCrLf
        firstDocSequence &= "    AND dln.UniqueProductID IS NULL" & vbCrLf
        ' Only products that are active and have Move_Stock = 1 produce rows; the same two tests
        ' appear in every fixed block that joins Produtos.
        firstDocSequence &= "    AND p.Activo = 1" & vbCrLf
        firstDocSequence &= "    AND p.Move_Stock = 1" & vbCrLf
        firstDocSequence &= "    AND sdi.DocLineID IS NULL" & vbCrLf
        firstDocSequence &= vbCrLf
        firstDocSequence &= "UNION ALL" & vbCrLf
        ' Sort 1, second part: VD and VT lines with both sizes set and a UniqueProductID. The
        ' product is joined by UniqueProductID against Cod_Auto rather than by code, and
        ' ProductType still comes from Tipo_Prod_4.
        firstDocSequence &= "SELECT" & vbCrLf
        firstDocSequence &= "    NULL AS ID" & vbCrLf
        firstDocSequence &= "    , 1 AS Sort" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dcb.Tipo_Doc IN (11, 14, 16, 22, 24) THEN 1 WHEN dcb.Tipo_Doc IN (1, 7, 8, 9, 13, 18, 20, 45) THEN -1 ELSE 0 END AS Type" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dcb.Tipo_Doc IN (14, 16, 22, 24) THEN 'E-FA.COM' WHEN dcb.Tipo_Doc = 11 THEN 'E~CA.DVA' WHEN dcb.Tipo_Doc IN (18, 20) THEN 'S-AF.DEV' WHEN dcb.Tipo_Doc IN (1, 7, 8, 9, 13, 45) THEN 'S-AP.TRA' WHEN dcb.Tipo_Doc IN (5) THEN 'L~PL-NCD' ELSE NULL END AS StockTypeID" & vbCrLf
        firstDocSequence &= "    , NULL AS BatchID" & vbCrLf
        firstDocSequence &= "    , NULL AS BatchLineID" & vbCrLf
        firstDocSequence &= "    , dln.Codigo AS DocID" & vbCrLf
        firstDocSequence &= "    , dln.Codigo_Auto AS DocLineID" & vbCrLf
        firstDocSequence &= "    , NULL AS BatchLineCode" & vbCrLf
        firstDocSequence &= "    , dcb.Codigo AS DocCode" & vbCrLf
        firstDocSequence &= "    , dln.Linha AS DocLineCode" & vbCrLf
        firstDocSequence &= "    , dln.Descricao AS DocLineDescription" & vbCrLf
        firstDocSequence &= "    , CASE WHEN p.Tipo_Prod_4 = 1 THEN 'CX' ELSE 'PC' END AS ProductType" & vbCrLf
        firstDocSequence &= "    , p.Cod_Auto AS ProductID" & vbCrLf
        ' ProductCode here is UniqueProductCode, not Cod_Prod, so the final ORDER BY on
        ' ProductCode sorts these rows by that code within their line and Sort.
        firstDocSequence &= "    , dln.UniqueProductCode AS ProductCode" & vbCrLf
        firstDocSequence &= "    , p.Descricao AS ProductDescription" & vbCrLf
        ' Height is the smaller and Width the larger of Altura and Largura, so orientation is
        ' normalised: Altura 2000 and Largura 1500 give Height 1500 and Width 2000. The same pair
        ' of CASEs appears in the fixed Sort 2 and Sort 3 blocks.
        firstDocSequence &= "    , CASE WHEN dln.Altura < dln.Largura THEN dln.Altura ELSE dln.Largura END AS Height" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dln.Largura > dln.Altura THEN dln.Largura ELSE dln.Altura END AS Width" & vbCrLf
        firstDocSequence &= "    , dln.Area AS Measure" & vbCrLf
        firstDocSequence &= "    , p.ModoCalculo AS MeasurementUnitID" & vbCrLf
        firstDocSequence &= "    , (SELECT Unid FROM Modo_Calculo WHERE Cod_Modo = p.ModoCalculo) AS MeasurementUnitCode" & vbCrLf
        firstDocSequence &= "    , dln.Quantidade AS Quantity" & vbCrLf
        ' QuantityMeasure is Quantidade × Area rounded to 3 decimals, e.g. 4 × 0.3333 = 1.3332,
        ' stored as 1.333 in DECIMAL(18,3).
        firstDocSequence &= "    , CAST(ROUND(dln.Quantidade * dln.Area, 3) AS DECIMAL(18,3)) AS QuantityMeasure" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dcb.Tipo_Doc IN (11, 14, 16, 22, 24) THEN dln.Quantidade ELSE NULL END AS StockIn" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dcb.Tipo_Doc IN (1, 7, 8, 9, 13, 18, 20, 45) THEN dln.Quantidade ELSE NULL END AS StockOut" & vbCrLf
        firstDocSequence &= "    , NULL AS Produced" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dcb.Tipo_Doc IN (5) THEN dln.Quantidade ELSE NULL END AS Garbage" & vbCrLf
        firstDocSequence &= "    , NULL AS Comments" & vbCrLf
        firstDocSequence &= "    , 1 AS Finished" & vbCrLf
        firstDocSequence &= "    , 0 AS IsLocked" & vbCrLf
        firstDocSequence &= "    , 1 AS IsActive" & vbCrLf
        firstDocSequence &= "FROM Documento_Ln dln" & vbCrLf
        firstDocSequence &= "LEFT OUTER JOIN Documento_Cb dcb ON dln.Codigo = dcb.Codigo_Auto" & vbCrLf
        firstDocSequence &= "LEFT OUTER JOIN Produtos p ON dln.UniqueProductID = p.Cod_Auto" & vbCrLf
        firstDocSequence &= "LEFT OUTER JOIN StockDocImport sdi ON dln.Codigo_Auto = sdi.DocLineID" & vbCrLf
        firstDocSequence &= "WHERE" & vbCrLf
        firstDocSequence &= "    dcb.Tipo_Doc IN (1, 5, 7, 8, 9, 11, 13, 14, 16, 18, 20, 22, 24, 45)" & vbCrLf
        firstDocSequence &= "    AND dcb.InvoiceStatus <> 'A'" & vbCrLf
        firstDocSequence &= "    AND dcb.Codigo_Auto = @ID" & vbCrLf
        firstDocSequence &= "    AND dln.TpProd IN ('VD','VT')" & vbCrLf
        firstDocSequence &= "    AND ISNULL(dln.Altura, 0) > 0" & vbCrLf
        firstDocSequence &= "    AND ISNULL(dln.Largura, 0) > 0" & vbCrLf
        firstDocSequence &= "    AND dln.UniqueProductID IS NOT NULL" & vbCrLf
        firstDocSequence &= "    AND p.Activo = 1" & vbCrLf
        firstDocSequence &= "    AND p.Move_Stock = 1" & vbCrLf
        firstDocSequence &= "    AND sdi.DocLineID IS NULL" & vbCrLf
        firstDocSequence &= vbCrLf
        firstDocSequence &= "UNION ALL" & vbCrLf
        firstDocSequence &= vbCrLf
        ' Sort 2 fixed part: VS lines with VChapa = 1. The Height, Width and Measure rules are the
        ' same as in the previous block, but the product is found by code and size, as in the join
        ' below.
        firstDocSequence &= "SELECT" & vbCrLf
        firstDocSequence &= "    NULL AS ID" & vbCrLf
        firstDocSequence &= "    , 2 AS Sort" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dcb.Tipo_Doc IN (11, 14, 16, 22, 24) THEN 1 WHEN dcb.Tipo_Doc IN (1, 7, 8, 9, 13, 18, 20, 45) THEN -1 ELSE 0 END AS Type" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dcb.Tipo_Doc IN (14, 16, 22, 24) THEN 'E-FA.COM' WHEN dcb.Tipo_Doc = 11 THEN 'E~CA.DVA' WHEN dcb.Tipo_Doc IN (18, 20) THEN 'S-AF.DEV' WHEN dcb.Tipo_Doc IN (1, 7, 8, 9, 13, 45) THEN 'S-AP.TRA' WHEN dcb.Tipo_Doc IN (5) THEN 'L~PL-NCD' ELSE NULL END AS StockTypeID" & vbCrLf
        firstDocSequence &= "    , NULL AS BatchID" & vbCrLf
        firstDocSequence &= "    , NULL AS BatchLineID" & vbCrLf
        firstDocSequence &= "    , dln.Codigo AS DocID" & vbCrLf
        firstDocSequence &= "    , dln.Codigo_Auto AS DocLineID" & vbCrLf
        firstDocSequence &= "    , NULL AS BatchLineCode" & vbCrLf
        firstDocSequence &= "    , dcb.Codigo AS DocCode" & vbCrLf
        firstDocSequence &= "    , dln.Linha AS DocLineCode" & vbCrLf
        firstDocSequence &= "    , dln.Descricao AS DocLineDescription" & vbCrLf
        ' ProductType is fixed to 'VS' for every row of this block, whatever the product's
        ' Tipo_Prod_4.
        firstDocSequence &= "    , 'VS' AS ProductType" & vbCrLf
        firstDocSequence &= "    , p.Cod_Auto AS ProductID" & vbCrLf
        firstDocSequence &= "    , dln.Cod_Prod AS ProductCode" & vbCrLf
        firstDocSequence &= "    , p.Descricao AS ProductDescription" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dln.Altura < dln.Largura THEN dln.Altura ELSE dln.Largura END AS Height" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dln.Largura > dln.Altura THEN dln.Largura ELSE dln.Altura END AS Width" & vbCrLf
        firstDocSequence &= "    , dln.Area AS Measure" & vbCrLf
        ' These rows are always counted in the unit whose Unid is 'UN', whatever the product's
        ' ModoCalculo. The ID is looked up in Modo_Calculo and the code is written as a literal.
        firstDocSequence &= "    , (SELECT Cod_Modo FROM Modo_Calculo WHERE Unid = 'UN') AS MeasurementUnitID" & vbCrLf
        firstDocSequence &= "    , 'UN' AS MeasurementUnitCode" & vbCrLf
        firstDocSequence &= "    , dln.Quantidade AS Quantity" & vbCrLf
        firstDocSequence &= "    , CAST(ROUND(dln.Quantidade * dln.Area, 3) AS DECIMAL(18,3)) AS QuantityMeasure" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dcb.Tipo_Doc IN (11, 14, 16, 22, 24) THEN dln.Quantidade ELSE NULL END AS StockIn" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dcb.Tipo_Doc IN (1, 7, 8, 9, 13, 18, 20, 45) THEN dln.Quantidade ELSE NULL END AS StockOut" & vbCrLf
        firstDocSequence &= "    , NULL AS Produced" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dcb.Tipo_Doc IN (5) THEN dln.Quantidade ELSE NULL END AS Garbage" & vbCrLf
        firstDocSequence &= "    , NULL AS Comments" & vbCrLf
        firstDocSequence &= "    , 1 AS Finished" & vbCrLf
        firstDocSequence &= "    , 0 AS IsLocked" & vbCrLf
        firstDocSequence &= "    , 1 AS IsActive" & vbCrLf
        firstDocSequence &= "FROM Documento_Ln dln" & vbCrLf
        firstDocSequence &= "LEFT OUTER JOIN Documento_Cb dcb ON dln.Codigo = dcb.Codigo_Auto" & vbCrLf
        ' The product must share the line's code and its sizes in either orientation: a line with
        ' Altura 1500 and Largura 2000 matches Med_Y 1500 with Med_X 2000, or Med_X 1500 with
        ' Med_Y 2000. A line whose sizes match no active product gives no row, and each matching
        ' product gives its own row.
        firstDocSequence &= "LEFT OUTER JOIN Produtos p ON dln.Cod_Prod = p.Codigo AND ((dln.Altura = p.Med_Y AND dln.Largura = p.Med_X) OR (dln.Altura = p.Med_X AND dln.Largura = p.Med_Y))" & vbCrLf
        firstDocSequence &= "LEFT OUTER JOIN StockDocImport sdi ON dln.Codigo_Auto = sdi.DocLineID" & vbCrLf
        firstDocSequence &= "WHERE" & vbCrLf
        firstDocSequence &= "    dcb.Tipo_Doc IN (1, 5, 7, 8, 9, 11, 13, 14, 16, 18, 20, 22, 24, 45)" & vbCrLf
        firstDocSequence &= "    AND dcb.InvoiceStatus <> 'A'" & vbCrLf
        firstDocSequence &= "    AND dcb.Codigo_Auto = @ID" & vbCrLf
        firstDocSequence &= "    AND dln.TpProd = 'VS'" & vbCrLf
        ' VChapa = 1 sends VS lines through this fixed block. A VS line with VChapa = 0 gets Sort
        ' 2 rows only from the generated blocks, so it has none unless it carries OFM data.
        firstDocSequence &= "    AND dln.VChapa = 1" & vbCrLf
        firstDocSequence &= "    AND p.Activo = 1" & vbCrLf
        firstDocSequence &= "    AND p.Move_Stock = 1" & vbCrLf
        firstDocSequence &= "    AND sdi.DocLineID IS NULL" & vbCrLf
        firstDocSequence &= vbCrLf
        firstDocSequence &= "UNION ALL" & vbCrLf
        firstDocSequence &= vbCrLf

        ' The OFM query returns one row per line of the document that has stock-out data. It runs
        ' before the main statement is finished because its parsed contents decide which extra
        ' SELECTs are appended.
        Dim dtConsumos As DataTable
        Dim sqlConsumosParameters = New Dictionary(Of SqlParameter, Object)()
        Dim sqlConsumos As String = String.Empty

        sqlConsumosParameters.Add(New SqlParameter("@ID", SqlDbType.BigInt), id)

        ' LEN(...) > 0 excludes NULL and empty OFM_StockOut_IDs, so the CStr on that column below
        ' never sees DBNull. The description subquery takes the active product with the line's
        ' Cod_Prod and the lowest Cod_Auto, and yields NULL when none is active. This query does
        ' not filter TpProd or VChapa, while the generated blocks do, so a line that fails those
        ' filters is parsed here but yields no generated rows.
        sqlConsumos = "SELECT Codigo_Auto AS ID, OFM_StockOut_IDs, OFM_StockIn, OFM_Garbage, (SELECT TOP 1 p.Descricao FROM Produtos p WHERE p.Activo = 1 AND p.Codigo = dln.Cod_Prod ORDER BY p.Cod_Auto ASC) AS ProductDescription FROM Documento_Ln dln WHERE dln.Codigo = @ID AND LEN(OFM_StockOut_IDs) > 0"
        dtConsumos = _modelContext.ExecuteReader(
                    sqlConsumos,
                    sqlConsumosParameters,
                    hasContent
                )

        ' A failed read stops the load before any parsing. A successful read with zero rows skips
        ' the whole OFM section, and the statement goes on with the fixed Sort 3 and Sort 4
        ' blocks.
        If hasContent = False Then
            ex = New Exception("Erro ao obter informações de OFM!")
            Return False
        End If
        If dtConsumos.Rows.Count > 0 Then

            ' Holds the description from the last OFM row read. After the loop it becomes the
            ' single @ProductDescription value shown on every generated put-back and garbage row,
            ' whatever line they belong to. The OFM query has no ORDER BY, so the server decides
            ' which row is read last.
            Dim productDescriptionForWhichToBuildProducts As String = String.Empty

            For Each consumoRow As DataRow In dtConsumos.Rows

                ' ID is the line's Codigo_Auto. It becomes the key of all three dictionaries and,
                ' later, the DocLineID written into the generated SELECTs.
                Dim lnID As Long = CLng(consumoRow("ID"))
                Dim stockOutIDs As String = CStr(consumoRow("OFM_StockOut_IDs"))
                ' OFM_StockIn and OFM_Garbage are optional. Nothing or DBNull becomes an empty
                ' string, so the Trim.Length tests below decide whether to parse them.
                Dim stockInIDs As String = CStr(If(IsNothing(consumoRow("OFM_StockIn")) Or IsDBNull(consumoRow("OFM_StockIn")), String.Empty, consumoRow("OFM_StockIn")))
                Dim stockGarbageIDs As String = CStr(If(IsNothing(consumoRow("OFM_Garbage")) Or IsDBNull(consumoRow("OFM_Garbage")), String.Empty, consumoRow("OFM_Garbage")))

                Dim stockOutIDsMainParts() As String = Nothing
                Dim stockInIDsMainParts() As String = Nothing
                Dim stockGarbageIDsMainParts() As String = Nothing

                ' The inner dictionaries are created before parsing so that the Add calls can
                ' index by lnID. _paquetesLinhas always gets one; the other two get one only when
                ' their string has non-blank text, the same tests that guard the blocks that fill
                ' them.
                If _paquetesLinhas.Keys.Contains(lnID) = False Then _paquetesLinhas.Add(lnID, New Dictionary(Of Long, Integer))
                If _plancasLinhas.Keys.Contains(lnID) = False And stockInIDs.Trim.Length > 0 Then _plancasLinhas.Add(lnID, New Dictionary(Of Integer(), Integer))
                If _chapasLinhas.Keys.Contains(lnID) = False And stockGarbageIDs.Trim.Length > 0 Then _chapasLinhas.Add(lnID, New Dictionary(Of Integer(), Integer))

                ' Stock-out format: comma-separated items, each written as 'productIDxcount'.
                ' Split always returns at least one element, so an empty item, as from a trailing
                ' comma in '1234x2,', reaches the component check and fails it there.
                stockOutIDsMainParts = stockOutIDs.Split(","c)
                If stockOutIDsMainParts.Length = 0 Then
                    ex = New Exception("Erro ao obter informações de OFM (stockOutIDsMainParts)!")
                    Return False
                End If

                For Each stockOutIDsMainPart In stockOutIDsMainParts
                    Dim stockOutIDsMainPartComponents() As String = stockOutIDsMainPart.Split("x"c)
                    ' Each item must split into exactly two parts on 'x'; '1234' or '1234x2x1'
                    ' stops the load with ex set.
                    If stockOutIDsMainPartComponents.Length <> 2 Then
                        ex = New Exception("Erro ao obter informações de OFM (stockOutIDsMainParts (x))!")
                        Return False
                    End If
                    ' IsNumeric accepts forms such as '2.5' or ' 3', so a value that passes is
                    ' converted with CLng or CInt, which round a fractional value instead of
                    ' rejecting it. A value too large for Long or Integer makes the conversion
                    ' throw, and the Catch below turns that into a False return.
                    If IsNumeric(stockOutIDsMainPartComponents(0)) = False Or IsNumeric(stockOutIDsMainPartComponents(1)) = False Then
                        ex = New Exception("Erro ao obter informações de OFM (stockOutIDsMainParts (invalid parameter types))!")
                        Return False
                    End If
                    Dim componentPiecesID As Long = -1
                    Dim componentPiecesQty As Integer = -1
                    Try
                        componentPiecesID = CLng(stockOutIDsMainPartComponents(0))
                        componentPiecesQty = CInt(stockOutIDsMainPartComponents(1))
                    Catch exParse As Exception
                        ex = New Exception("Erro ao obter informações de OFM (stockOutIDsMainParts (invalid parameter types #2))!")
                        Return False
                    End Try
                    ' Adding a product ID that the same line already holds makes Dictionary.Add
                    ' throw. No Catch here handles it, so a repeated ID within one
                    ' OFM_StockOut_IDs string leaves the method through that exception instead of
                    ' a False return.
                    _paquetesLinhas(lnID).Add(componentPiecesID, componentPiecesQty)
                Next

                ' Stock-in format: comma-separated 'AxBxcount' triples. The first number is stored
                ' at index 0 and is later written as Height and as Med_Y, and the second is stored
                ' at index 1 and written as Width and as Med_X, whatever the local variable names
                ' say. '800x600x2' gives key {800, 600} with quantity 2. Unlike the fixed blocks,
                ' these sizes are not reordered, so Height can exceed Width.
                If stockInIDs.Trim.Length > 0 Then

                    stockInIDsMainParts = stockInIDs.Split(","c)
                    If stockInIDsMainParts.Length = 0 Then
                        ex = New Exception("Erro ao obter informações de OFM (stockInMainParts)!")
                        Return False
                    End If

                    For Each stockInIDsMainPart In stockInIDsMainParts
                        Dim stockInIDsMainPartComponents() As String = stockInIDsMainPart.Split("x"c)
                        If stockInIDsMainPartComponents.Length <> 3 Then
                            ex = New Exception("Erro ao obter informações de OFM (stockInMainParts (x))!")
                            Return False
                        End If
                        If IsNumeric(stockInIDsMainPartComponents(0)) = False Or _
                            IsNumeric(stockInIDsMainPartComponents(1)) = False Or _
                            IsNumeric(stockInIDsMainPartComponents(2)) = False Then
                            ex = New Exception("Erro ao obter informações de OFM (stockInMainParts (invalid parameter types))!")
                            Return False
                        End If

                        Dim componentPiecesWidth As Integer = -1
                        Dim componentPiecesHeight As Integer = -1
                        Dim componentPiecesQty As Integer = -1
                        Try
                            ' The CLng results are narrowed to Integer on assignment. That
                            ' narrowing happens inside the Try, so a size beyond the Integer range
                            ' also ends in the parse error below.
                            componentPiecesWidth = CLng(stockInIDsMainPartComponents(0))
                            componentPiecesHeight = CLng(stockInIDsMainPartComponents(1))
                            componentPiecesQty = CInt(stockInIDsMainPartComponents(2))
                        Catch exParse As Exception
                            ex = New Exception("Erro ao obter informações de OFM (stockInMainParts (invalid parameter types #2))!")
                            Return False
                        End Try
                        _plancasLinhas(lnID).Add(
                            New Integer() {
                                componentPiecesWidth,
                                componentPiecesHeight
                            },
                            componentPiecesQty
                        )
                    Next

                End If

                ' Garbage uses the same 'AxBxcount' format and index meaning as stock-in and fills
                ' _chapasLinhas. A line can have both stock-in and garbage entries, and each
                ' string is parsed and validated on its own.
                If stockGarbageIDs.Trim.Length > 0 Then

                    stockGarbageIDsMainParts = stockGarbageIDs.Split(","c)
                    If stockGarbageIDsMainParts.Length = 0 Then
                        ex = New Exception("Erro ao obter informações de OFM (stockGarbageParts)!")
                        Return False
                    End If

                    For Each stockGarbageIDsMainPart In stockGarbageIDsMainParts
                        Dim stockGarbageIDsMainPartComponents() As String = stockGarbageIDsMainPart.Split("x"c)
                        If stockGarbageIDsMainPartComponents.Length <> 3 Then
                            ex = New Exception("Erro ao obter informações de OFM (stockGarbageMainParts (x))!")
                            Return False
                        End If
                        If IsNumeric(stockGarbageIDsMainPartComponents(0)) = False Or _
                            IsNumeric(stockGarbageIDsMainPartComponents(1)) = False Or _
                            IsNumeric(stockGarbageIDsMainPartComponents(2)) = False Then
                            ex = New Exception("Erro ao obter informações de OFM (stockGarbageMainParts (invalid parameter types))!")
                            Return False
                        End If

                        Dim componentPiecesWidth As Integer = -1
                        Dim componentPiecesHeight As Integer = -1
                        Dim componentPiecesQty As Integer = -1
                        Try
                            componentPiecesWidth = CLng(stockGarbageIDsMainPartComponents(0))
                            componentPiecesHeight = CLng(stockGarbageIDsMainPartComponents(1))
                            componentPiecesQty = CInt(stockGarbageIDsMainPartComponents(2))
                        Catch exParse As Exception
                            ex = New Exception("Erro ao obter informações de OFM (stockGarbageMainParts (invalid parameter types #2))!")
                            Return False
                        End Try
                        _chapasLinhas(lnID).Add(
                            New Integer() {
                                componentPiecesWidth,
                                componentPiecesHeight
                            },
                            componentPiecesQty
                        )
                    Next

                End If


                ' Every OFM row must resolve to a non-blank active product description, even a row
                ' with only stock-out items, because the description feeds the shared
                ' @ProductDescription. One missing or blank description fails the whole document.
                If IsNothing(consumoRow("ProductDescription")) Or IsDBNull(consumoRow("ProductDescription")) Then
                    ex = New Exception("Erro ao obter informações de OFM (product description)!")
                    Return False
                End If
                If consumoRow("ProductDescription").ToString.Trim.Length = 0 Then
                    ex = New Exception("Erro ao obter informações de OFM (product description - vazio)!")
                    Return False
                End If

                productDescriptionForWhichToBuildProducts = CStr(consumoRow("ProductDescription"))

            Next

            ' Added only here, inside the branch that appends the SELECTs referencing
            ' @ProductDescription, so the parameter exists exactly when the statement text needs
            ' it.
            sqlParameters.Add(New SqlParameter("@ProductDescription", SqlDbType.NVarChar), productDescriptionForWhichToBuildProducts)

            ' One Sort 2 stock-out row per parsed pair. The line ID, product ID and count are
            ' written into the SQL text from the parsed Long and Integer values. The row appears
            ' only if its line is a VS line with VChapa = 0 on this document and is not yet in
            ' StockDocImport; otherwise the block returns nothing.
            For Each kpValue In _paquetesLinhas
                For Each kpValue2 In kpValue.Value

                    firstDocSequence &= "SELECT" & vbCrLf
                    firstDocSequence &= "    NULL AS ID" & vbCrLf
                    firstDocSequence &= "    , 2 AS Sort" & vbCrLf
                    ' Generated stock-out rows always have Type -1 and the same StockTypeID that
                    ' the fixed blocks give to negative document types, whatever the document's
                    ' own Tipo_Doc is.
                    firstDocSequence &= "    , -1 AS Type" & vbCrLf
                    firstDocSequence &= "    , 'S-AP.TRA' AS StockTypeID" & vbCrLf
                    firstDocSequence &= "    , NULL AS BatchID" & vbCrLf
                    firstDocSequence &= "    , NULL AS BatchLineID" & vbCrLf
                    firstDocSequence &= "    , dln.Codigo AS DocID" & vbCrLf
                    ' The dictionary key is written as DocLineID, and the filter at the end of the
                    ' block restricts dln to that same Codigo_Auto, so the row stays tied to the
                    ' line it was parsed from.
                    firstDocSequence &= "    , " & kpValue.Key & " AS DocLineID" & vbCrLf
                    firstDocSequence &= "    , NULL AS BatchLineCode" & vbCrLf
                    firstDocSequence &= "    , dcb.Codigo AS DocCode" & vbCrLf
                    firstDocSequence &= "    , dln.Linha AS DocLineCode" & vbCrLf
                    firstDocSequence &= "    , dln.Descricao AS DocLineDescription" & vbCrLf
                    firstDocSequence &= "    , 'VS' AS ProductType" & vbCrLf
                    ' ProductID is the parsed ID itself, while ProductCode stays the line's
                    ' Cod_Prod. Description, sizes and measure come from subqueries on that ID,
                    ' which give NULL when the product is inactive, has Move_Stock other than 1 or
                    ' does not exist, but the row is still produced.
                    firstDocSequence &= "    , " & kpValue2.Key & " AS ProductID" & vbCrLf
                    firstDocSequence &= "    , dln.Cod_Prod AS ProductCode" & vbCrLf
                    firstDocSequence &= "    , (SELECT p.Descricao FROM Produtos p WHERE p.Activo = 1 AND p.Move_Stock = 1 AND p.Cod_Auto = " & kpValue2.Key & ") AS ProductDescription" & vbCrLf
                    ' Height and Width are the smaller and larger of Med_Y and Med_X, and Measure
                    ' is Med_Y/1000 × Med_X/1000 rounded to 3 places, the same area that
                    ' QuantityMeasure multiplies by the count.
                    firstDocSequence &= "    , (SELECT CASE WHEN p.Med_Y < p.Med_X THEN p.Med_Y ELSE p.Med_X END FROM Produtos p WHERE p.Activo = 1 AND p.Move_Stock = 1 AND p.Cod_Auto = " & kpValue2.Key & ") AS Height" & vbCrLf
                    firstDocSequence &= "    , (SELECT CASE WHEN p.Med_X > p.Med_Y THEN p.Med_X ELSE p.Med_Y END FROM Produtos p WHERE p.Activo = 1 AND p.Move_Stock = 1 AND p.Cod_Auto = " & kpValue2.Key & ") AS Width" & vbCrLf
                    firstDocSequence &= "    , (SELECT CAST(ROUND((p.Med_Y / 1000 * p.Med_X / 1000), 3) AS DECIMAL(18,3)) FROM Produtos p WHERE p.Activo = 1 AND p.Move_Stock = 1 AND p.Cod_Auto = " & kpValue2.Key & ") AS Measure" & vbCrLf
                    firstDocSequence &= "    , (SELECT Cod_Modo FROM Modo_Calculo WHERE Unid = 'UN') AS MeasurementUnitID" & vbCrLf
                    firstDocSequence &= "    , 'UN' AS MeasurementUnitCode" & vbCrLf
                    ' The parsed count goes into Quantity and StockOut, and QuantityMeasure
                    ' multiplies it by the product's area; StockIn and Garbage stay NULL on these
                    ' rows.
                    firstDocSequence &= "    , " & kpValue2.Value & " AS Quantity" & vbCrLf
                    firstDocSequence &= "    , CAST(ROUND(" & kpValue2.Value & " * (SELECT (p.Med_Y / 1000 * p.Med_X / 1000) FROM Produtos p WHERE p.Activo = 1 AND p.Move_Stock = 1 AND p.Cod_Auto = " & kpValue2.Key & "), 3) AS DECIMAL(18,3)) AS QuantityMeasure" & vbCrLf
                    firstDocSequence &= "    , NULL AS StockIn" & vbCrLf
                    firstDocSequence &= "    , " & kpValue2.Value & " AS StockOut" & vbCrLf
                    firstDocSequence &= "    , NULL AS Produced" & vbCrLf
                    firstDocSequence &= "    , NULL AS Garbage" & vbCrLf
                    firstDocSequence &= "    , NULL AS Comments" & vbCrLf
                    firstDocSequence &= "    , 1 AS Finished" & vbCrLf
                    firstDocSequence &= "    , 0 AS IsLocked" & vbCrLf
                    firstDocSequence &= "    , 1 AS IsActive" & vbCrLf
                    firstDocSequence &= "FROM Documento_Ln dln" & vbCrLf
                    firstDocSequence &= "LEFT OUTER JOIN Documento_Cb dcb ON dln.Codigo = dcb.Codigo_Auto" & vbCrLf
                    firstDocSequence &= "LEFT OUTER JOIN StockDocImport sdi ON dln.Codigo_Auto = sdi.DocLineID" & vbCrLf
                    firstDocSequence &= "WHERE" & vbCrLf
                    firstDocSequence &= "    dcb.Tipo_Doc IN (1, 5, 7, 8, 9, 11, 13, 14, 16, 18, 20, 22, 24, 45)" & vbCrLf
                    firstDocSequence &= "    AND dcb.InvoiceStatus <> 'A'" & vbCrLf
                    firstDocSequence &= "    AND dcb.Codigo_Auto = @ID" & vbCrLf
                    firstDocSequence &= "    AND dln.TpProd = 'VS'" & vbCrLf
                    ' VChapa = 0 and TpProd = 'VS' must hold here, while VS lines with VChapa = 1
                    ' go through the fixed Sort 2 block. The same three filters are repeated in
                    ' the stock-in and garbage blocks.
                    firstDocSequence &= "    AND dln.VChapa = 0" & vbCrLf
                    firstDocSequence &= "    AND LEN(dln.OFM_StockOut_IDs) > 0" & vbCrLf
                    firstDocSequence &= "    AND sdi.DocLineID IS NULL" & vbCrLf
                    firstDocSequence &= "    AND dln.Codigo_Auto = " & kpValue.Key & vbCrLf
                    firstDocSequence &= vbCrLf
                    firstDocSequence &= "UNION ALL" & vbCrLf
                    firstDocSequence &= vbCrLf

                Next
            Next

            ' One Sort 2 stock-in row per parsed size. ProductID is NULL in the SQL. The row loop
            ' fills it after the query, once a matching or newly created product is known.
            ' ProductDescription comes from @ProductDescription.
            For Each kpValue In _plancasLinhas
                For Each kpValue2 In kpValue.Value

                    firstDocSequence &= "SELECT" & vbCrLf
                    firstDocSequence &= "    NULL AS ID" & vbCrLf
                    firstDocSequence &= "    , 2 AS Sort" & vbCrLf
                    firstDocSequence &= "    , 1 AS Type" & vbCrLf
                    ' Stock-in rows always use Type 1 and their own StockTypeID code, independent
                    ' of the document's Tipo_Doc mapping.
                    firstDocSequence &= "    , 'E-PA.APR' AS StockTypeID" & vbCrLf
                    firstDocSequence &= "    , NULL AS BatchID" & vbCrLf
                    firstDocSequence &= "    , NULL AS BatchLineID" & vbCrLf
                    firstDocSequence &= "    , dln.Codigo AS DocID" & vbCrLf
                    firstDocSequence &= "    , " & kpValue.Key & " AS DocLineID" & vbCrLf
                    firstDocSequence &= "    , NULL AS BatchLineCode" & vbCrLf
                    firstDocSequence &= "    , dcb.Codigo AS DocCode" & vbCrLf
                    firstDocSequence &= "    , dln.Linha AS DocLineCode" & vbCrLf
                    firstDocSequence &= "    , dln.Descricao AS DocLineDescription" & vbCrLf
                    firstDocSequence &= "    , 'VS' AS ProductType" & vbCrLf
                    firstDocSequence &= "    , NULL AS ProductID" & vbCrLf
                    firstDocSequence &= "    , dln.Cod_Prod AS ProductCode" & vbCrLf
                    firstDocSequence &= "    , @ProductDescription AS ProductDescription" & vbCrLf
                    firstDocSequence &= "    , " & kpValue2.Key(0) & " AS Height" & vbCrLf
                    firstDocSequence &= "    , " & kpValue2.Key(1) & " AS Width" & vbCrLf
                    ' Measure is the area in the parsed sizes divided by 1000: '800x600x2' gives
                    ' 0.8 × 0.6 = 0.480 and QuantityMeasure 2 × 0.48 = 0.960. The .0 literals
                    ' force decimal arithmetic, so integer sizes are not cut down by integer
                    ' division.
                    firstDocSequence &= "    , CAST(ROUND((" & kpValue2.Key(0) & " / 1000.0 * " & kpValue2.Key(1) & "/ 1000.0), 3) AS DECIMAL(18,3)) AS Measure" & vbCrLf
                    firstDocSequence &= "    , (SELECT Cod_Modo FROM Modo_Calculo WHERE Unid = 'UN') AS MeasurementUnitID" & vbCrLf
                    firstDocSequence &= "    , 'UN' AS MeasurementUnitCode" & vbCrLf
                    firstDocSequence &= "    , " & kpValue2.Value & " AS Quantity" & vbCrLf
                    firstDocSequence &= "    , CAST(ROUND(" & kpValue2.Value & " * (" & kpValue2.Key(0) & " / 1000.0 * " & kpValue2.Key(1) & " / 1000.0), 3) AS DECIMAL(18,3)) AS QuantityMeasure" & vbCrLf
                    ' StockIn carries the parsed count directly, unlike the fixed blocks, where it
                    ' depends on Tipo_Doc.
                    firstDocSequence &= "    , " & kpValue2.Value & " AS StockIn" & vbCrLf
                    firstDocSequence &= "    , NULL AS StockOut" & vbCrLf
                    firstDocSequence &= "    , NULL AS Produced" & vbCrLf
                    firstDocSequence &= "    , NULL AS Garbage" & vbCrLf
                    firstDocSequence &= "    , NULL AS Comments" & vbCrLf
                    firstDocSequence &= "    , 1 AS Finished" & vbCrLf
                    firstDocSequence &= "    , 0 AS IsLocked" & vbCrLf
                    firstDocSequence &= "    , 1 AS IsActive" & vbCrLf
                    firstDocSequence &= "FROM Documento_Ln dln" & vbCrLf
                    firstDocSequence &= "LEFT OUTER JOIN Documento_Cb dcb ON dln.Codigo = dcb.Codigo_Auto" & vbCrLf
                    firstDocSequence &= "LEFT OUTER JOIN StockDocImport sdi ON dln.Codigo_Auto = sdi.DocLineID" & vbCrLf
                    firstDocSequence &= "WHERE" & vbCrLf
                    firstDocSequence &= "    dcb.Tipo_Doc IN (1, 5, 7, 8, 9, 11, 13, 14, 16, 18, 20, 22, 24, 45)" & vbCrLf
                    firstDocSequence &= "    AND dcb.InvoiceStatus <> 'A'" & vbCrLf
                    firstDocSequence &= "    AND dcb.Codigo_Auto = @ID" & vbCrLf
                    firstDocSequence &= "    AND dln.TpProd = 'VS'" & vbCrLf
                    firstDocSequence &= "    AND dln.VChapa = 0" & vbCrLf
                    firstDocSequence &= "    AND LEN(dln.OFM_StockOut_IDs) > 0" & vbCrLf
                    firstDocSequence &= "    AND sdi.DocLineID IS NULL" & vbCrLf
                    firstDocSequence &= "    AND dln.Codigo_Auto = " & kpValue.Key & vbCrLf
                    firstDocSequence &= vbCrLf
                    firstDocSequence &= "UNION ALL" & vbCrLf
                    firstDocSequence &= vbCrLf

                Next
            Next

            ' One Sort 2 garbage row per parsed size, with ProductID NULL and the description from
            ' @ProductDescription. The row loop iterates only _plancasLinhas, so a garbage row
            ' gets a ProductID only if its line, Height, Width and Quantity happen to equal a
            ' stock-in entry.
            For Each kpValue In _chapasLinhas
                For Each kpValue2 In kpValue.Value

                    firstDocSequence &= "SELECT" & vbCrLf
                    firstDocSequence &= "    NULL AS ID" & vbCrLf
                    firstDocSequence &= "    , 2 AS Sort" & vbCrLf
                    ' Garbage rows always have Type 0 and their own StockTypeID, and only the
                    ' Garbage column carries the count.
                    firstDocSequence &= "    , 0 AS Type" & vbCrLf
                    firstDocSequence &= "    , 'L-PL.DES' AS StockTypeID" & vbCrLf
                    firstDocSequence &= "    , NULL AS BatchID" & vbCrLf
                    firstDocSequence &= "    , NULL AS BatchLineID" & vbCrLf
                    firstDocSequence &= "    , dln.Codigo AS DocID" & vbCrLf
                    firstDocSequence &= "    , " & kpValue.Key & " AS DocLineID" & vbCrLf
                    firstDocSequence &= "    , NULL AS BatchLineCode" & vbCrLf
                    firstDocSequence &= "    , dcb.Codigo AS DocCode" & vbCrLf
                    firstDocSequence &= "    , dln.Linha AS DocLineCode" & vbCrLf
                    firstDocSequence &= "    , dln.Descricao AS DocLineDescription" & vbCrLf
                    firstDocSequence &= "    , 'VS' AS ProductType" & vbCrLf
                    firstDocSequence &= "    , NULL AS ProductID" & vbCrLf
                    firstDocSequence &= "    , dln.Cod_Prod AS ProductCode" & vbCrLf
                    firstDocSequence &= "    , @ProductDescription AS ProductDescription" & vbCrLf
                    firstDocSequence &= "    , " & kpValue2.Key(0) & " AS Height" & vbCrLf
                    firstDocSequence &= "    , " & kpValue2.Key(1) & " AS Width" & vbCrLf
                    firstDocSequence &= "    , CAST(ROUND((" & kpValue2.Key(0) & " / 1000.0 * " & kpValue2.Key(1) & "/ 1000.0), 3) AS DECIMAL(18,3)) AS Measure" & vbCrLf
                    firstDocSequence &= "    , (SELECT Cod_Modo FROM Modo_Calculo WHERE Unid = 'UN') AS MeasurementUnitID" & vbCrLf
                    firstDocSequence &= "    , 'UN' AS MeasurementUnitCode" & vbCrLf
                    firstDocSequence &= "    , " & kpValue2.Value & " AS Quantity" & vbCrLf
                    firstDocSequence &= "    , CAST(ROUND(" & kpValue2.Value & " * (" & kpValue2.Key(0) & " / 1000.0 * " & kpValue2.Key(1) & " / 1000.0), 3) AS DECIMAL(18,3)) AS QuantityMeasure" & vbCrLf
                    firstDocSequence &= "    , NULL AS StockIn" & vbCrLf
                    firstDocSequence &= "    , NULL AS StockOut" & vbCrLf
                    firstDocSequence &= "    , NULL AS Produced" & vbCrLf
                    firstDocSequence &= "    , " & kpValue2.Value & " AS Garbage" & vbCrLf
                    firstDocSequence &= "    , NULL AS Comments" & vbCrLf
                    firstDocSequence &= "    , 1 AS Finished" & vbCrLf
                    firstDocSequence &= "    , 0 AS IsLocked" & vbCrLf
                    firstDocSequence &= "    , 1 AS IsActive" & vbCrLf
                    firstDocSequence &= "FROM Documento_Ln dln" & vbCrLf
                    firstDocSequence &= "LEFT OUTER JOIN Documento_Cb dcb ON dln.Codigo = dcb.Codigo_Auto" & vbCrLf
                    firstDocSequence &= "LEFT OUTER JOIN StockDocImport sdi ON dln.Codigo_Auto = sdi.DocLineID" & vbCrLf
                    firstDocSequence &= "WHERE" & vbCrLf
                    firstDocSequence &= "    dcb.Tipo_Doc IN (1, 5, 7, 8, 9, 11, 13, 14, 16, 18, 20, 22, 24, 45)" & vbCrLf
                    firstDocSequence &= "    AND dcb.InvoiceStatus <> 'A'" & vbCrLf
                    firstDocSequence &= "    AND dcb.Codigo_Auto = @ID" & vbCrLf
                    firstDocSequence &= "    AND dln.TpProd = 'VS'" & vbCrLf
                    firstDocSequence &= "    AND dln.VChapa = 0" & vbCrLf
                    firstDocSequence &= "    AND LEN(dln.OFM_StockOut_IDs) > 0" & vbCrLf
                    firstDocSequence &= "    AND sdi.DocLineID IS NULL" & vbCrLf
                    firstDocSequence &= "    AND dln.Codigo_Auto = " & kpValue.Key & vbCrLf
                    firstDocSequence &= vbCrLf
                    firstDocSequence &= "UNION ALL" & vbCrLf
                    firstDocSequence &= vbCrLf

                Next
            Next

        End If

        ' Sort 3, first part: for VD and VT lines without a UniqueProductID, a row for the product
        ' named in CaixaDp, joined by code. Sizes are not required by the WHERE, so NULL sizes
        ' give NULL Height, Width, Measure and stock values.
        firstDocSequence &= "SELECT" & vbCrLf
        firstDocSequence &= "    NULL AS ID" & vbCrLf
        firstDocSequence &= "    , 3 AS Sort" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dcb.Tipo_Doc IN (11, 14, 16, 22, 24) THEN 1 WHEN dcb.Tipo_Doc IN (1, 7, 8, 9, 13, 18, 20, 45) THEN -1 ELSE 0 END AS Type" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dcb.Tipo_Doc IN (14, 16, 22, 24) THEN 'E-FA.COM' WHEN dcb.Tipo_Doc = 11 THEN 'E~CA.DVA' WHEN dcb.Tipo_Doc IN (18, 20) THEN 'S-AF.DEV' WHEN dcb.Tipo_Doc IN (1, 7, 8, 9, 13, 45) THEN 'S-AP.TRA' WHEN dcb.Tipo_Doc IN (5) THEN 'L~PL-NCD' ELSE NULL END AS StockTypeID" & vbCrLf
        firstDocSequence &= "    , NULL AS BatchID" & vbCrLf
        firstDocSequence &= "    , NULL AS BatchLineID" & vbCrLf
        firstDocSequence &= "    , dln.Codigo AS DocID" & vbCrLf
        firstDocSequence &= "    , dln.Codigo_Auto AS DocLineID" & vbCrLf
        firstDocSequence &= "    , NULL AS BatchLineCode" & vbCrLf
        firstDocSequence &= "    , dcb.Codigo AS DocCode" & vbCrLf
        firstDocSequence &= "    , dln.Linha AS DocLineCode" & vbCrLf
        firstDocSequence &= "    , dln.Descricao AS DocLineDescription" & vbCrLf
        ' ProductType is 'CX' and ProductCode is the CaixaDp code, even though the row belongs to
        ' a VD or VT line.
        firstDocSequence &= "    , 'CX' AS ProductType" & vbCrLf
        firstDocSequence &= "    , p.Cod_Auto AS ProductID" & vbCrLf
        firstDocSequence &= "    , dln.CaixaDp AS ProductCode" & vbCrLf
        firstDocSequence &= "    , p.Descricao AS ProductDescription" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dln.Altura < dln.Largura THEN dln.Altura ELSE dln.Largura END AS Height" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dln.Largura > dln.Altura THEN dln.Largura ELSE dln.Altura END AS Width" & vbCrLf
        ' Measure is the perimeter from the line's sizes divided by 1000 and rounded to 4 places:
        ' Altura 1000 and Largura 500 give (2000 + 1000) / 1000 = 3.0000. QuantityMeasure
        ' multiplies by Quantidade and rounds to 3, so 2 pieces give 6.000.
        firstDocSequence &= "    , CAST(ROUND((((dln.Altura * 2.0) + (dln.Largura * 2.0))/ 1000.0), 4) AS DECIMAL(18,4)) AS Measure" & vbCrLf
        ' The unit is always the Modo_Calculo row whose Unid is 'ML', whatever the product's own
        ' ModoCalculo.
        firstDocSequence &= "    , (SELECT Cod_Modo FROM Modo_Calculo WHERE Unid = 'ML') AS MeasurementUnitID" & vbCrLf
        firstDocSequence &= "    , 'ML' AS MeasurementUnitCode" & vbCrLf
        firstDocSequence &= "    , dln.Quantidade AS Quantity" & vbCrLf
        firstDocSequence &= "    , CAST(ROUND((((dln.Altura * 2.0) + (dln.Largura * 2.0))/ 1000.0) * dln.Quantidade, 3) AS DECIMAL(18,3)) AS QuantityMeasure" & vbCrLf
        ' For these rows StockIn, StockOut and Garbage hold that perimeter total, not the piece
        ' count: 6.000 rather than 2 in the example above. The same Tipo_Doc sets as Type decide
        ' which of the three columns is filled.
        firstDocSequence &= "    , CASE WHEN dcb.Tipo_Doc IN (11, 14, 16, 22, 24) THEN CAST(ROUND((((dln.Altura * 2.0) + (dln.Largura * 2.0))/ 1000.0) * dln.Quantidade, 3) AS DECIMAL(18,3)) ELSE NULL END AS StockIn" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dcb.Tipo_Doc IN (1, 7, 8, 9, 13, 18, 20, 45) THEN CAST(ROUND((((dln.Altura * 2.0) + (dln.Largura * 2.0))/ 1000.0) * dln.Quantidade, 3) AS DECIMAL(18,3)) ELSE NULL END AS StockOut" & vbCrLf
        firstDocSequence &= "    , NULL AS Produced" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dcb.Tipo_Doc IN (5) THEN CAST(ROUND((((dln.Altura * 2.0) + (dln.Largura * 2.0))/ 1000.0) * dln.Quantidade, 3) AS DECIMAL(18,3)) ELSE NULL END AS Garbage" & vbCrLf
        firstDocSequence &= "    , NULL AS Comments" & vbCrLf
        firstDocSequence &= "    , 1 AS Finished" & vbCrLf
        firstDocSequence &= "    , 0 AS IsLocked" & vbCrLf
        firstDocSequence &= "    , 1 AS IsActive" & vbCrLf
        firstDocSequence &= "FROM Documento_Ln dln" & vbCrLf
        firstDocSequence &= "LEFT OUTER JOIN Documento_Cb dcb ON dln.Codigo = dcb.Codigo_Auto" & vbCrLf
        firstDocSequence &= "LEFT OUTER JOIN Produtos p ON dln.CaixaDp = p.Codigo" & vbCrLf
        firstDocSequence &= "LEFT OUTER JOIN StockDocImport sdi ON dln.Codigo_Auto = sdi.DocLineID" & vbCrLf
        firstDocSequence &= "WHERE" & vbCrLf
        firstDocSequence &= "    dcb.Tipo_Doc IN (1, 5, 7, 8, 9, 11, 13, 14, 16, 18, 20, 22, 24, 45)" & vbCrLf
        firstDocSequence &= "    AND dcb.InvoiceStatus <> 'A'" & vbCrLf
        firstDocSequence &= "    AND dcb.Codigo_Auto = @ID" & vbCrLf
        ' UniqueProductID must be NULL, so a line that was reported by the second Sort 1 block
        ' gets no 'CX' row here.
        firstDocSequence &= "    AND dln.TpProd IN ('VD', 'VT')" & vbCrLf
        firstDocSequence &= "    AND dln.UniqueProductID IS NULL" & vbCrLf
        firstDocSequence &= "    AND p.Activo = 1" & vbCrLf
        firstDocSequence &= "    AND p.Move_Stock = 1" & vbCrLf
        firstDocSequence &= "    AND sdi.DocLineID IS NULL" & vbCrLf
        firstDocSequence &= vbCrLf
        firstDocSequence &= "UNION ALL" & vbCrLf
        firstDocSequence &= vbCrLf
        ' Sort 3, second part: the same shape for CaixaTrp, but only VT lines qualify. A VT line
        ' can therefore get two 'CX' rows, and a VD line at most one.
        firstDocSequence &= "SELECT" & vbCrLf
        firstDocSequence &= "    NULL AS ID" & vbCrLf
        firstDocSequence &= "    , 3 AS Sort" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dcb.Tipo_Doc IN (11, 14, 16, 22, 24) THEN 1 WHEN dcb.Tipo_Doc IN (1, 7, 8, 9, 13, 18, 20, 45) THEN -1 ELSE 0 END AS Type" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dcb.Tipo_Doc IN (14, 16, 22, 24) THEN 'E-FA.COM' WHEN dcb.Tipo_Doc = 11 THEN 'E~CA.DVA' WHEN dcb.Tipo_Doc IN (18, 20) THEN 'S-AF.DEV' WHEN dcb.Tipo_Doc IN (1, 7, 8, 9, 13, 45) THEN 'S-AP.TRA' WHEN dcb.Tipo_Doc IN (5) THEN 'L~PL-NCD' ELSE NULL END AS StockTypeID" & vbCrLf
        firstDocSequence &= "    , NULL AS BatchID" & vbCrLf
        firstDocSequence &= "    , NULL AS BatchLineID" & vbCrLf
        firstDocSequence &= "    , dln.Codigo AS DocID" & vbCrLf
        firstDocSequence &= "    , dln.Codigo_Auto AS DocLineID" & vbCrLf
        firstDocSequence &= "    , NULL AS BatchLineCode" & vbCrLf
        firstDocSequence &= "    , dcb.Codigo AS DocCode" & vbCrLf
        firstDocSequence &= "    , dln.Linha AS DocLineCode" & vbCrLf
        firstDocSequence &= "    , dln.Descricao AS DocLineDescription" & vbCrLf
        firstDocSequence &= "    , 'CX' AS ProductType" & vbCrLf
        firstDocSequence &= "    , p.Cod_Auto AS ProductID" & vbCrLf
        firstDocSequence &= "    , dln.CaixaTrp AS ProductCode" & vbCrLf
        firstDocSequence &= "    , p.Descricao AS ProductDescription" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dln.Altura < dln.Largura THEN dln.Altura ELSE dln.Largura END AS Height" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dln.Largura > dln.Altura THEN dln.Largura ELSE dln.Altura END AS Width" & vbCrLf
        firstDocSequence &= "    , CAST(ROUND((((dln.Altura * 2.0) + (dln.Largura * 2.0))/ 1000.0), 4) AS DECIMAL(18,4)) AS Measure" & vbCrLf
        firstDocSequence &= "    , (SELECT Cod_Modo FROM Modo_Calculo WHERE Unid = 'ML') AS MeasurementUnitID" & vbCrLf
        firstDocSequence &= "    , 'ML' AS MeasurementUnitCode" & vbCrLf
        firstDocSequence &= "    , dln.Quantidade AS Quantity" & vbCrLf
        firstDocSequence &= "    , CAST(ROUND((((dln.Altura * 2.0) + (dln.Largura * 2.0))/ 1000.0) * dln.Quantidade, 3) AS DECIMAL(18,3)) AS QuantityMeasure" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dcb.Tipo_Doc IN (11, 14, 16, 22, 24) THEN CAST(ROUND((((dln.Altura * 2.0) + (dln.Largura * 2.0))/ 1000.0) * dln.Quantidade, 3) AS DECIMAL(18,3)) ELSE NULL END AS StockIn" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dcb.Tipo_Doc IN (1, 7, 8, 9, 13, 18, 20, 45) THEN CAST(ROUND((((dln.Altura * 2.0) + (dln.Largura * 2.0))/ 1000.0) * dln.Quantidade, 3) AS DECIMAL(18,3)) ELSE NULL END AS StockOut" & vbCrLf
        firstDocSequence &= "    , NULL AS Produced" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dcb.Tipo_Doc IN (5) THEN CAST(ROUND((((dln.Altura * 2.0) + (dln.Largura * 2.0))/ 1000.0) * dln.Quantidade, 3) AS DECIMAL(18,3)) ELSE NULL END AS Garbage" & vbCrLf
        firstDocSequence &= "    , NULL AS Comments" & vbCrLf
        firstDocSequence &= "    , 1 AS Finished" & vbCrLf
        firstDocSequence &= "    , 0 AS IsLocked" & vbCrLf
        firstDocSequence &= "    , 1 AS IsActive" & vbCrLf
        firstDocSequence &= "FROM Documento_Ln dln" & vbCrLf
        firstDocSequence &= "LEFT OUTER JOIN Documento_Cb dcb ON dln.Codigo = dcb.Codigo_Auto" & vbCrLf
        firstDocSequence &= "LEFT OUTER JOIN Produtos p ON dln.CaixaTrp = p.Codigo" & vbCrLf
        firstDocSequence &= "LEFT OUTER JOIN StockDocImport sdi ON dln.Codigo_Auto = sdi.DocLineID" & vbCrLf
        firstDocSequence &= "WHERE" & vbCrLf
        firstDocSequence &= "    dcb.Tipo_Doc IN (1, 5, 7, 8, 9, 11, 13, 14, 16, 18, 20, 22, 24, 45)" & vbCrLf
        firstDocSequence &= "    AND dcb.InvoiceStatus <> 'A'" & vbCrLf
        firstDocSequence &= "    AND dcb.Codigo_Auto = @ID" & vbCrLf
        firstDocSequence &= "    AND dln.TpProd = 'VT'" & vbCrLf
        firstDocSequence &= "    AND dln.UniqueProductID IS NULL" & vbCrLf
        firstDocSequence &= "    AND p.Activo = 1" & vbCrLf
        firstDocSequence &= "    AND p.Move_Stock = 1" & vbCrLf
        firstDocSequence &= "    AND sdi.DocLineID IS NULL" & vbCrLf
        firstDocSequence &= vbCrLf
        firstDocSequence &= "UNION ALL" & vbCrLf
        firstDocSequence &= vbCrLf

        ' Sort 4: one 'TR' row per Documento_Work_Ln entry of this document's lines with TpProd
        ' VS, VD or VT and no UniqueProductID. Quantity and the stock columns use the work row's
        ' Quantidade. Height is NULL, so the matching in the row loop skips these rows.
        firstDocSequence &= "SELECT" & vbCrLf
        firstDocSequence &= "    NULL AS ID" & vbCrLf
        firstDocSequence &= "    , 4 AS Sort" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dcb.Tipo_Doc IN (11, 14, 16, 22, 24) THEN 1 WHEN dcb.Tipo_Doc IN (1, 7, 8, 9, 13, 18, 20, 45) THEN -1 ELSE 0 END AS Type" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dcb.Tipo_Doc IN (14, 16, 22, 24) THEN 'E-FA.COM' WHEN dcb.Tipo_Doc = 11 THEN 'E~CA.DVA' WHEN dcb.Tipo_Doc IN (18, 20) THEN 'S-AF.DEV' WHEN dcb.Tipo_Doc IN (1, 7, 8, 9, 13, 45) THEN 'S-AP.TRA' WHEN dcb.Tipo_Doc IN (5) THEN 'L~PL-NCD' ELSE NULL END AS StockTypeID" & vbCrLf
        firstDocSequence &= "    , NULL AS BatchID" & vbCrLf
        firstDocSequence &= "    , NULL AS BatchLineID" & vbCrLf
        firstDocSequence &= "    , dln.Codigo AS DocID" & vbCrLf
        firstDocSequence &= "    , dln.Codigo_Auto AS DocLineID" & vbCrLf
        firstDocSequence &= "    , NULL AS BatchLineCode" & vbCrLf
        firstDocSequence &= "    , dcb.Codigo AS DocCode" & vbCrLf
        firstDocSequence &= "    , dln.Linha AS DocLineCode" & vbCrLf
        firstDocSequence &= "    , dln.Descricao AS DocLineDescription" & vbCrLf
        firstDocSequence &= "    , 'TR' AS ProductType" & vbCrLf
        firstDocSequence &= "    , p.Cod_Auto AS ProductID" & vbCrLf
        ' ProductCode is the work row's Codwork, and the product is joined by that code.
        firstDocSequence &= "    , wln1.Codwork AS ProductCode" & vbCrLf
        firstDocSequence &= "    , p.Descricao AS ProductDescription" & vbCrLf
        firstDocSequence &= "    , NULL AS Height" & vbCrLf
        firstDocSequence &= "    , NULL AS Width" & vbCrLf
        firstDocSequence &= "    , NULL AS Measure" & vbCrLf
        ' Unit choice: the three listed Codwork codes always use the 'KG' unit. Any other code
        ' takes the unit of an active price-table line for that code, using TOP 1 with no ORDER
        ' BY, so any matching line may be picked. It falls back to 'UN' when no such line has a
        ' MdCalculo.
        firstDocSequence &= "    , CASE WHEN wln1.Codwork = 'BUTYL' OR wln1.Codwork = 'SILICA' OR wln1.Codwork = 'MONTAGEM' THEN (SELECT Cod_Modo FROM Modo_Calculo WHERE Unid = 'KG') ELSE " & vbCrLf
        firstDocSequence &= "        ISNULL((" & vbCrLf
        firstDocSequence &= "            SELECT TOP 1" & vbCrLf
        firstDocSequence &= "                mc.Cod_Modo" & vbCrLf
        firstDocSequence &= "            FROM TbPrecos_Ln tpln" & vbCrLf
        firstDocSequence &= "            LEFT OUTER JOIN TbPrecos_Cb tpcb ON tpln.Id_CB = tpcb.ID" & vbCrLf
        firstDocSequence &= "            LEFT OUTER JOIN Modo_Calculo mc ON tpln.MdCalculo = mc.Cod_Modo" & vbCrLf
        firstDocSequence &= "            WHERE" & vbCrLf
        firstDocSequence &= "                tpcb.Activa = 1" & vbCrLf
        firstDocSequence &= "                AND tpln.MdCalculo IS NOT NULL" & vbCrLf
        firstDocSequence &= "                AND tpln.CodProduto = wln1.Codwork" & vbCrLf
        ' The aliases MeasurementID and MeasurementCode differ from MeasurementUnitID and
        ' MeasurementUnitCode in the first SELECT, but UNION ALL takes its column names from the
        ' first SELECT, so these values come out under those names.
        firstDocSequence &= "    ), (SELECT Cod_Modo FROM Modo_Calculo WHERE Unid = 'UN')) END AS MeasurementID" & vbCrLf
        firstDocSequence &= "    , CASE WHEN wln1.Codwork = 'BUTYL' OR wln1.Codwork = 'SILICA' OR wln1.Codwork = 'MONTAGEM' THEN 'KG' ELSE " & vbCrLf
        firstDocSequence &= "        ISNULL((" & vbCrLf
        firstDocSequence &= "            SELECT TOP 1" & vbCrLf
        firstDocSequence &= "                mc.Unid" & vbCrLf
        firstDocSequence &= "            FROM TbPrecos_Ln tpln" & vbCrLf
        firstDocSequence &= "            LEFT OUTER JOIN TbPrecos_Cb tpcb ON tpln.Id_CB = tpcb.ID" & vbCrLf
        firstDocSequence &= "            LEFT OUTER JOIN Modo_Calculo mc ON tpln.MdCalculo = mc.Cod_Modo" & vbCrLf
        firstDocSequence &= "            WHERE" & vbCrLf
        firstDocSequence &= "                tpcb.Activa = 1" & vbCrLf
        firstDocSequence &= "                AND tpln.MdCalculo IS NOT NULL" & vbCrLf
        firstDocSequence &= "                AND tpln.CodProduto = wln1.Codwork" & vbCrLf
        firstDocSequence &= "    ), 'UN') END AS MeasurementCode" & vbCrLf
        firstDocSequence &= "    , wln1.Quantidade AS Quantity" & vbCrLf
        firstDocSequence &= "    , NULL AS QuantityMeasure" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dcb.Tipo_Doc IN (11, 14, 16, 22, 24) THEN wln1.Quantidade ELSE NULL END AS StockIn" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dcb.Tipo_Doc IN (1, 7, 8, 9, 13, 18, 20, 45) THEN wln1.Quantidade ELSE NULL END AS StockOut" & vbCrLf
        firstDocSequence &= "    , NULL AS Produced" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dcb.Tipo_Doc IN (5) THEN wln1.Quantidade ELSE NULL END AS Garbage" & vbCrLf
        firstDocSequence &= "    , NULL AS Comments" & vbCrLf
        firstDocSequence &= "    , 1 AS Finished" & vbCrLf
        firstDocSequence &= "    , 0 AS IsLocked" & vbCrLf
        firstDocSequence &= "    , 1 AS IsActive" & vbCrLf
        ' The work table drives this block and reaches the header through Documento_Ln. As
        ' elsewhere, the WHERE tests on dcb and p discard work rows without a header or without an
        ' active stock-moving product.
        firstDocSequence &= "FROM Documento_Work_Ln wln1" & vbCrLf
        firstDocSequence &= "LEFT OUTER JOIN Documento_Ln dln ON wln1.CodLinhaDocumento = dln.Codigo_Auto" & vbCrLf
        firstDocSequence &= "LEFT OUTER JOIN Documento_Cb dcb ON dln.Codigo = dcb.Codigo_Auto" & vbCrLf
        firstDocSequence &= "LEFT OUTER JOIN Produtos p ON wln1.Codwork = p.Codigo" & vbCrLf
        firstDocSequence &= "LEFT OUTER JOIN StockDocImport sdi ON dln.Codigo_Auto = sdi.DocLineID" & vbCrLf
        firstDocSequence &= "WHERE" & vbCrLf
        firstDocSequence &= "    dcb.Tipo_Doc IN (1, 5, 7, 8, 9, 11, 13, 14, 16, 18, 20, 22, 24, 45)" & vbCrLf
        firstDocSequence &= "    AND dcb.InvoiceStatus <> 'A'" & vbCrLf
        firstDocSequence &= "    AND dcb.Codigo_Auto = @ID" & vbCrLf
        ' VS lines are included, so a VS line can have both Sort 2 rows and Sort 4 rows.
        firstDocSequence &= "    AND dln.TpProd IN ('VS', 'VD', 'VT')" & vbCrLf
        firstDocSequence &= "    AND dln.UniqueProductID IS NULL" & vbCrLf
        firstDocSequence &= "    AND p.Activo = 1" & vbCrLf
        firstDocSequence &= "    AND p.Move_Stock = 1" & vbCrLf
        firstDocSequence &= "    AND sdi.DocLineID IS NULL" & vbCrLf
        firstDocSequence &= vbCrLf
        firstDocSequence &= "UNION ALL" & vbCrLf
        firstDocSequence &= vbCrLf

        ' Same shape as the previous block, reading Documento_Work_Ln_2; the final ORDER BY
        ' interleaves its rows with the others by line.
        firstDocSequence &= "SELECT" & vbCrLf
        firstDocSequence &= "    NULL AS ID" & vbCrLf
        firstDocSequence &= "    , 4 AS Sort" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dcb.Tipo_Doc IN (11, 14, 16, 22, 24) THEN 1 WHEN dcb.Tipo_Doc IN (1, 7, 8, 9, 13, 18, 20, 45) THEN -1 ELSE 0 END AS Type" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dcb.Tipo_Doc IN (14, 16, 22, 24) THEN 'E-FA.COM' WHEN dcb.Tipo_Doc = 11 THEN 'E~CA.DVA' WHEN dcb.Tipo_Doc IN (18, 20) THEN 'S-AF.DEV' WHEN dcb.Tipo_Doc IN (1, 7, 8, 9, 13, 45) THEN 'S-AP.TRA' WHEN dcb.Tipo_Doc IN (5) THEN 'L~PL-NCD' ELSE NULL END AS StockTypeID" & vbCrLf
        firstDocSequence &= "    , NULL AS BatchID" & vbCrLf
        firstDocSequence &= "    , NULL AS BatchLineID" & vbCrLf
        firstDocSequence &= "    , dln.Codigo AS DocID" & vbCrLf
        firstDocSequence &= "    , dln.Codigo_Auto AS DocLineID" & vbCrLf
        firstDocSequence &= "    , NULL AS BatchLineCode" & vbCrLf
        firstDocSequence &= "    , dcb.Codigo AS DocCode" & vbCrLf
        firstDocSequence &= "    , dln.Linha AS DocLineCode" & vbCrLf
        firstDocSequence &= "    , dln.Descricao AS DocLineDescription" & vbCrLf
        firstDocSequence &= "    , 'TR' AS ProductType" & vbCrLf
        firstDocSequence &= "    , p.Cod_Auto AS ProductID" & vbCrLf
        firstDocSequence &= "    , wln2.Codwork AS ProductCode" & vbCrLf
        firstDocSequence &= "    , p.Descricao AS ProductDescription" & vbCrLf
        firstDocSequence &= "    , NULL AS Height" & vbCrLf
        firstDocSequence &= "    , NULL AS Width" & vbCrLf
        firstDocSequence &= "    , NULL AS Measure" & vbCrLf
        firstDocSequence &= "    , CASE WHEN wln2.Codwork = 'BUTYL' OR wln2.Codwork = 'SILICA' OR wln2.Codwork = 'MONTAGEM' THEN (SELECT Cod_Modo FROM Modo_Calculo WHERE Unid = 'KG') ELSE " & vbCrLf
        firstDocSequence &= "        ISNULL((" & vbCrLf
        firstDocSequence &= "            SELECT TOP 1" & vbCrLf
        firstDocSequence &= "                mc.Cod_Modo" & vbCrLf
        firstDocSequence &= "            FROM TbPrecos_Ln tpln" & vbCrLf
        firstDocSequence &= "            LEFT OUTER JOIN TbPrecos_Cb tpcb ON tpln.Id_CB = tpcb.ID" & vbCrLf
        firstDocSequence &= "            LEFT OUTER JOIN Modo_Calculo mc ON tpln.MdCalculo = mc.Cod_Modo" & vbCrLf
        firstDocSequence &= "            WHERE" & vbCrLf
        firstDocSequence &= "                tpcb.Activa = 1" & vbCrLf
        firstDocSequence &= "                AND tpln.MdCalculo IS NOT NULL" & vbCrLf
        firstDocSequence &= "                AND tpln.CodProduto = wln2.Codwork" & vbCrLf
        firstDocSequence &= "    ), (SELECT Cod_Modo FROM Modo_Calculo WHERE Unid = 'UN')) END AS MeasurementID" & vbCrLf
        firstDocSequence &= "    , CASE WHEN wln2.Codwork = 'BUTYL' OR wln2.Codwork = 'SILICA' OR wln2.Codwork = 'MONTAGEM' THEN 'KG' ELSE " & vbCrLf
        firstDocSequence &= "        ISNULL((" & vbCrLf
        firstDocSequence &= "            SELECT TOP 1" & vbCrLf
        firstDocSequence &= "                mc.Unid" & vbCrLf
        firstDocSequence &= "            FROM TbPrecos_Ln tpln" & vbCrLf
        firstDocSequence &= "            LEFT OUTER JOIN TbPrecos_Cb tpcb ON tpln.Id_CB = tpcb.ID" & vbCrLf
        firstDocSequence &= "            LEFT OUTER JOIN Modo_Calculo mc ON tpln.MdCalculo = mc.Cod_Modo" & vbCrLf
        firstDocSequence &= "            WHERE" & vbCrLf
        firstDocSequence &= "                tpcb.Activa = 1" & vbCrLf
        firstDocSequence &= "                AND tpln.MdCalculo IS NOT NULL" & vbCrLf
        firstDocSequence &= "                AND tpln.CodProduto = wln2.Codwork" & vbCrLf
        firstDocSequence &= "    ), 'UN') END AS MeasurementCode" & vbCrLf
        firstDocSequence &= "    , wln2.Quantidade AS Quantity" & vbCrLf
        firstDocSequence &= "    , NULL AS QuantityMeasure" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dcb.Tipo_Doc IN (11, 14, 16, 22, 24) THEN wln2.Quantidade ELSE NULL END AS StockIn" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dcb.Tipo_Doc IN (1, 7, 8, 9, 13, 18, 20, 45) THEN wln2.Quantidade ELSE NULL END AS StockOut" & vbCrLf
        firstDocSequence &= "    , NULL AS Produced" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dcb.Tipo_Doc IN (5) THEN wln2.Quantidade ELSE NULL END AS Garbage" & vbCrLf
        firstDocSequence &= "    , NULL AS Comments" & vbCrLf
        firstDocSequence &= "    , 1 AS Finished" & vbCrLf
        firstDocSequence &= "    , 0 AS IsLocked" & vbCrLf
        firstDocSequence &= "    , 1 AS IsActive" & vbCrLf
        firstDocSequence &= "FROM Documento_Work_Ln_2 wln2" & vbCrLf
        firstDocSequence &= "LEFT OUTER JOIN Documento_Ln dln ON wln2.CodLinhaDocumento = dln.Codigo_Auto" & vbCrLf
        firstDocSequence &= "LEFT OUTER JOIN Documento_Cb dcb ON dln.Codigo = dcb.Codigo_Auto" & vbCrLf
        firstDocSequence &= "LEFT OUTER JOIN Produtos p ON wln2.Codwork = p.Codigo" & vbCrLf
        firstDocSequence &= "LEFT OUTER JOIN StockDocImport sdi ON dln.Codigo_Auto = sdi.DocLineID" & vbCrLf
        firstDocSequence &= "WHERE" & vbCrLf
        firstDocSequence &= "    dcb.Tipo_Doc IN (1, 5, 7, 8, 9, 11, 13, 14, 16, 18, 20, 22, 24, 45)" & vbCrLf
        firstDocSequence &= "    AND dcb.InvoiceStatus <> 'A'" & vbCrLf
        firstDocSequence &= "    AND dcb.Codigo_Auto = @ID" & vbCrLf
        firstDocSequence &= "    AND dln.TpProd IN ('VS', 'VD', 'VT')" & vbCrLf
        firstDocSequence &= "    AND dln.UniqueProductID IS NULL" & vbCrLf
        firstDocSequence &= "    AND p.Activo = 1" & vbCrLf
        firstDocSequence &= "    AND p.Move_Stock = 1" & vbCrLf
        firstDocSequence &= "    AND sdi.DocLineID IS NULL" & vbCrLf
        firstDocSequence &= vbCrLf
        firstDocSequence &= "UNION ALL" & vbCrLf
        firstDocSequence &= vbCrLf

        ' Same shape again, reading Documento_Work_Ln_3. This is the only block not followed by
        ' UNION ALL, so any new block has to be appended before it.
        firstDocSequence &= "SELECT" & vbCrLf
        firstDocSequence &= "    NULL AS ID" & vbCrLf
        firstDocSequence &= "    , 4 AS Sort" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dcb.Tipo_Doc IN (11, 14, 16, 22, 24) THEN 1 WHEN dcb.Tipo_Doc IN (1, 7, 8, 9, 13, 18, 20, 45) THEN -1 ELSE 0 END AS Type" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dcb.Tipo_Doc IN (14, 16, 22, 24) THEN 'E-FA.COM' WHEN dcb.Tipo_Doc = 11 THEN 'E~CA.DVA' WHEN dcb.Tipo_Doc IN (18, 20) THEN 'S-AF.DEV' WHEN dcb.Tipo_Doc IN (1, 7, 8, 9, 13, 45) THEN 'S-AP.TRA' WHEN dcb.Tipo_Doc IN (5) THEN 'L~PL-NCD' ELSE NULL END AS StockTypeID" & vbCrLf
        firstDocSequence &= "    , NULL AS BatchID" & vbCrLf
        firstDocSequence &= "    , NULL AS BatchLineID" & vbCrLf
        firstDocSequence &= "    , dln.Codigo AS DocID" & vbCrLf
        firstDocSequence &= "    , dln.Codigo_Auto AS DocLineID" & vbCrLf
        firstDocSequence &= "    , NULL AS BatchLineCode" & vbCrLf
        firstDocSequence &= "    , dcb.Codigo AS DocCode" & vbCrLf
        firstDocSequence &= "    , dln.Linha AS DocLineCode" & vbCrLf
        firstDocSequence &= "    , dln.Descricao AS DocLineDescription" & vbCrLf
        firstDocSequence &= "    , 'TR' AS ProductType" & vbCrLf
        firstDocSequence &= "    , p.Cod_Auto AS ProductID" & vbCrLf
        firstDocSequence &= "    , wln3.Codwork AS ProductCode" & vbCrLf
        firstDocSequence &= "    , p.Descricao AS ProductDescription" & vbCrLf
        firstDocSequence &= "    , NULL AS Height" & vbCrLf
        firstDocSequence &= "    , NULL AS Width" & vbCrLf
        firstDocSequence &= "    , NULL AS Measure" & vbCrLf
        firstDocSequence &= "    , CASE WHEN wln3.Codwork = 'BUTYL' OR wln3.Codwork = 'SILICA' OR wln3.Codwork = 'MONTAGEM' THEN (SELECT Cod_Modo FROM Modo_Calculo WHERE Unid = 'KG') ELSE " & vbCrLf
        firstDocSequence &= "        ISNULL((" & vbCrLf
        firstDocSequence &= "            SELECT TOP 1" & vbCrLf
        firstDocSequence &= "                mc.Cod_Modo" & vbCrLf
        firstDocSequence &= "            FROM TbPrecos_Ln tpln" & vbCrLf
        firstDocSequence &= "            LEFT OUTER JOIN TbPrecos_Cb tpcb ON tpln.Id_CB = tpcb.ID" & vbCrLf
        firstDocSequence &= "            LEFT OUTER JOIN Modo_Calculo mc ON tpln.MdCalculo = mc.Cod_Modo" & vbCrLf
        firstDocSequence &= "            WHERE" & vbCrLf
        firstDocSequence &= "                tpcb.Activa = 1" & vbCrLf
        firstDocSequence &= "                AND tpln.MdCalculo IS NOT NULL" & vbCrLf
        firstDocSequence &= "                AND tpln.CodProduto = wln3.Codwork" & vbCrLf
        firstDocSequence &= "    ), (SELECT Cod_Modo FROM Modo_Calculo WHERE Unid = 'UN')) END AS MeasurementID" & vbCrLf
        firstDocSequence &= "    , CASE WHEN wln3.Codwork = 'BUTYL' OR wln3.Codwork = 'SILICA' OR wln3.Codwork = 'MONTAGEM' THEN 'KG' ELSE " & vbCrLf
        firstDocSequence &= "        ISNULL((" & vbCrLf
        firstDocSequence &= "            SELECT TOP 1" & vbCrLf
        firstDocSequence &= "                mc.Unid" & vbCrLf
        firstDocSequence &= "            FROM TbPrecos_Ln tpln" & vbCrLf
        firstDocSequence &= "            LEFT OUTER JOIN TbPrecos_Cb tpcb ON tpln.Id_CB = tpcb.ID" & vbCrLf
        firstDocSequence &= "            LEFT OUTER JOIN Modo_Calculo mc ON tpln.MdCalculo = mc.Cod_Modo" & vbCrLf
        firstDocSequence &= "            WHERE" & vbCrLf
        firstDocSequence &= "                tpcb.Activa = 1" & vbCrLf
        firstDocSequence &= "                AND tpln.MdCalculo IS NOT NULL" & vbCrLf
        firstDocSequence &= "                AND tpln.CodProduto = wln3.Codwork" & vbCrLf
        firstDocSequence &= "    ), 'UN') END AS MeasurementCode" & vbCrLf
        firstDocSequence &= "    , wln3.Quantidade AS Quantity" & vbCrLf
        firstDocSequence &= "    , NULL AS QuantityMeasure" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dcb.Tipo_Doc IN (11, 14, 16, 22, 24) THEN wln3.Quantidade ELSE NULL END AS StockIn" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dcb.Tipo_Doc IN (1, 7, 8, 9, 13, 18, 20, 45) THEN wln3.Quantidade ELSE NULL END AS StockOut" & vbCrLf
        firstDocSequence &= "    , NULL AS Produced" & vbCrLf
        firstDocSequence &= "    , CASE WHEN dcb.Tipo_Doc IN (5) THEN wln3.Quantidade ELSE NULL END AS Garbage" & vbCrLf
        firstDocSequence &= "    , NULL AS Comments" & vbCrLf
        firstDocSequence &= "    , 1 AS Finished" & vbCrLf
        firstDocSequence &= "    , 0 AS IsLocked" & vbCrLf
        firstDocSequence &= "    , 1 AS IsActive" & vbCrLf
        firstDocSequence &= "FROM Documento_Work_Ln_3 wln3" & vbCrLf
        firstDocSequence &= "LEFT OUTER JOIN Documento_Ln dln ON wln3.CodLinhaDocumento = dln.Codigo_Auto" & vbCrLf
        firstDocSequence &= "LEFT OUTER JOIN Documento_Cb dcb ON dln.Codigo = dcb.Codigo_Auto" & vbCrLf
        firstDocSequence &= "LEFT OUTER JOIN Produtos p ON wln3.Codwork = p.Codigo" & vbCrLf
        firstDocSequence &= "LEFT OUTER JOIN StockDocImport sdi ON dln.Codigo_Auto = sdi.DocLineID" & vbCrLf
        firstDocSequence &= "WHERE" & vbCrLf
        firstDocSequence &= "    dcb.Tipo_Doc IN (1, 5, 7, 8, 9, 11, 13, 14, 16, 18, 20, 22, 24, 45)" & vbCrLf
        firstDocSequence &= "    AND dcb.InvoiceStatus <> 'A'" & vbCrLf
        firstDocSequence &= "    AND dcb.Codigo_Auto = @ID" & vbCrLf
        firstDocSequence &= "    AND dln.TpProd IN ('VS', 'VD', 'VT')" & vbCrLf
        firstDocSequence &= "    AND dln.UniqueProductID IS NULL" & vbCrLf
        firstDocSequence &= "    AND p.Activo = 1" & vbCrLf
        firstDocSequence &= "    AND p.Move_Stock = 1" & vbCrLf
        firstDocSequence &= "    AND sdi.DocLineID IS NULL" & vbCrLf

        ' Sorts the combined result by the line's Linha, then by Sort, then by ProductCode, so
        ' each line's rows appear together in the order of the block groups.
        firstDocSequence &= "ORDER BY" & vbCrLf
        firstDocSequence &= "    dln.Linha ASC" & vbCrLf
        firstDocSequence &= "    , Sort ASC" & vbCrLf
        firstDocSequence &= "    , ProductCode" & vbCrLf

        ' Runs the whole statement with @ID and, when OFM rows existed, @ProductDescription.
        dtDocument = _modelContext.ExecuteReader(firstDocSequence, sqlParameters, hasContent)

        ' The reason for a failed read is taken from _modelContext.LastException and logged before
        ' returning False with a generic message.
        If hasContent = False Then
            _modelContext.LogException(_modelContext.LastException)
            ex = New Exception("Erro ao decompor Documento!")
            Return False
        End If

        ' No rows is not treated as an error. ex stays Nothing, _data is left as it was, and the
        ' caller gets False.
        If dtDocument.Rows.Count < 1 Then
            Return False
        End If

        ' Every column is made writable so the row loop can assign dr("ProductID") on matched
        ' rows.
        For Each dr As DataColumn In dtDocument.Columns
            dr.ReadOnly = False
        Next

        ' Set when at least one row is deleted, so AcceptChanges runs only when a row was actually
        ' removed.
        Dim removingAnyLine As Boolean = False
        Dim linesToAdd As New List(Of DataRow)


        'Verificar L.Doc que já foram exportados!
        For Each dr As DataRow In dtDocument.Rows

            ' DocLineID must be numeric in every row. A NULL or non-numeric value stops the load,
            ' because the line object below is built from it.
            If IsNumeric(dr("DocLineID")) = False Then
                ex = New Exception("Erro ao obter ID de linha de documento para verificar exportação prévia!")
                Return False
            End If
            ' Loads the document line of this row. Rows of one line share the same DocLineID, so a
            ' line with parts, 'CX' rows and work rows is loaded and checked once for each of its
            ' rows.
            Dim dl As New Model.DocumentoLnTable(_modelContext, dr("DocLineID"), Nothing)
            If dl.Refresh = False Then
                ex = New Exception("Erro ao obter linha de documento para verificar exportação prévia!")
                Return False
            End If

            ' _IsStockAlreadyProcessed returns a nullable Boolean and reports failure through ex;
            ' its message is copied into a new exception. Nothing without ex is also treated as a
            ' failure.
            Dim isProcessedStatus = _IsStockAlreadyProcessed(dl, ex)
            If IsNothing(ex) = False Then
                ex = New Exception(ex.Message)
                Return False
            End If
            If IsNothing(isProcessedStatus) = True Then
                ex = New Exception("Erro ao verificar exportação prévia de linha de documento!")
                Return False
            End If
            ' Rows of a line that is already processed are deleted and skipped, and
            ' removingAnyLine records that the table needs AcceptChanges after the loop.
            If isProcessedStatus = True Then
                Try
                    dr.Delete()
                    removingAnyLine = True
                Catch exDel As Exception
                    ex = New Exception("Erro ao evitar linha de documento exportada previamente!")
                    Return False
                End Try
                Continue For
            End If


            ' The header, product and date lookups run only when at least one stock-in entry
            ' exists. They then run for every remaining row, not only for put-back rows, so a
            ' failed lookup on any row ends the load.
            If _plancasLinhas.Count > 0 Then

                Dim dlcb As Model.DocumentoCbTable = dl.GetDocumentoCb

                If IsNothing(dlcb) Then
                    ex = New Exception("Erro ao obter Cabeçalho de Documento!")
                    Return False
                End If

                ' dlProduct is the line's product. Its Codigo, EntityId, thicknesses and waste
                ' settings are the source for any new product created below.
                Dim dlProduct = dl.GetProduto(True, True)

                If IsNothing(dlProduct) Then
                    ex = New Exception("Erro ao obter Produto!")
                    Return False
                End If

                ' GetDate is nullable. Nothing becomes Date.MinValue, which is then treated as a
                ' failure; the date is used only in the Modificado text of a new product.
                Dim documentDate As Date = If(dlcb.GetDate, Date.MinValue)

                If documentDate = Date.MinValue Then
                    ex = New Exception("Erro ao obter Data de Servidor!")
                    Return False
                End If

                For Each kpValue In _plancasLinhas

                    For Each kpValue2 In kpValue.Value

                        ' An offcut row is found by its document line, Height, Width and
                        ' Quantity. This matches because the generated SELECT wrote Key(0) as
                        ' Height and Key(1) as Width. If two entries of one line have the same
                        ' size and quantity, both match the same row. The second one finds the
                        ' product the first one created through the lookup below, so no second
                        ' product is inserted. A row with no Height, such as a part or a
                        ' processing row, is not an offcut.
                        If dr("DocLineID") = kpValue.Key And Not IsDBNull(dr("Height")) AndAlso _
                            dr("Height") = kpValue2.Key(0) AndAlso _
                            dr("Width") = kpValue2.Key(1) AndAlso _
                            dr("Quantity") = kpValue2.Value Then

                            ' Any row of this line with the same Height, Width and Quantity
                            ' matches, including a stock-out or garbage row of that line, and gets
                            ' this ID as its ProductID. The -1 start value is always replaced by a
                            ' found or inserted ID before use, or the method returns False first.
                            Dim processProductID As Long = -1

                            ' Looks for an existing product with the line product's Codigo and
                            ' these sizes in either orientation, taking the highest Cod_Auto.
                            ' Activo is not tested. A product found here is used as it stands: the
                            ' UPDATE and StockZero steps below run only for a newly inserted
                            ' product.
                            sqlQuery = "SELECT TOP 1 Cod_Auto FROM Produtos WHERE Codigo = @ProductCode AND ((Med_Y = @Height AND Med_X = @Width) OR (Med_Y = @Width AND Med_X = @Height)) ORDER BY Cod_Auto DESC"

                            hasContent = False

                            ' A new parameter map is built for each statement; the map used by the
                            ' main query is not needed once that query has run.
                            sqlParameters = New Dictionary(Of SqlParameter, Object)

                            sqlParameters.Add(
                                    New SqlParameter("@ProductCode", SqlDbType.VarChar, 50),
                                    dlProduct.Codigo
                                )

                            sqlParameters.Add(
                                    New SqlParameter("@Height", SqlDbType.Float),
                                    kpValue2.Key(0)
                                )
                            sqlParameters.Add(
                                    New SqlParameter("@Width", SqlDbType.Float),
                                    kpValue2.Key(1)
                                )

                            ' ExecuteScalar returns the first column of the first row. When
                            ' nothing matches, the result is not numeric and the Else branch
                            ' creates the product.
                            Dim resObj As Object = _modelContext.ExecuteScalar(
                                        sqlQuery,
                                        sqlParameters,
                                        hasContent
                                    )

                            If hasContent = False Then
                                _modelContext.LogException(_modelContext.LastException)
                                ex = New Exception("Erro ao verificar existência de artigo a reintroduzir em stock!")
                                Return False
                            End If

                            If IsNumeric(resObj) = True Then

                                processProductID = CLng(resObj)

                            Else

                                ' The new offcut is copied column by column from the line's
                                ' own product (Cod_Auto = @ProductID). Only the sizes change,
                                ' with Med_X set from @Width and Med_Y from @Height, and the
                                ' three stock counters start at zero. The trailing SELECT
                                ' SCOPE_IDENTITY() gives the scalar that is read back
                                ' as the new product ID.
                                sqlQuery = "INSERT INTO PRODUTOS (Codigo,Descricao,Categoria,Tipo_Prod_1,Tipo_Prod_2,Tipo_Prod_3,Tipo_Prod_4,Tipo_Prod_5,Tipo_Prod_6,Peso,Cor,Espessura,Recorte_X1,Recorte_Y1,Recorte_X2,Recorte_Y2,Distancia_Min,Molatura,Transv_X,Transv_Y,Desperdicio_X,Desperdicio_Y,Rec_Aut_Form,Ang_Rec_Aut,Armazem,Cavalete,Med_X,Med_Y,Transv_XY,Desperdicio,Notas,UM_Compra,UM_Venda,ModoCalculo,IVA,Fornecedor,Ref_Forn,Pelicula,Espessura2,Camara,Pelicula2,Espessura3,Existencias,Existen_Dispon,Existen_Encom,Existen_Min,CBarras,Modificado,TpPeca,GrupoContab,Move_Stock,Prioritario,Tipo,Quant_Etiq_Print,TpTemperado,TipoProd,Cons_Silica,Activo, Lixo, CxButylKgM,CxMontagemKgM,CxSilicaKgM,DesperdicioRetCh_X,DesperdicioRetCh_Y) SELECT Codigo,Descricao,Categoria,Tipo_Prod_1,Tipo_Prod_2,Tipo_Prod_3,Tipo_Prod_4,Tipo_Prod_5,Tipo_Prod_6,Peso,Cor,Espessura,Recorte_X1,Recorte_Y1,Recorte_X2,Recorte_Y2,Distancia_Min,Molatura,Transv_X,Transv_Y,Desperdicio_X,Desperdicio_Y,Rec_Aut_Form,Ang_Rec_Aut,Armazem,Cavalete,@Width,@Height,Transv_XY,Desperdicio,Notas,UM_Compra,UM_Venda,ModoCalculo,IVA,Fornecedor,Ref_Forn,Pelicula,Espessura2,Camara,Pelicula2,Espessura3,0 AS Existencias,0 AS Existen_Dispon,0 AS Existen_Encom,Existen_Min,CBarras,Modificado,TpPeca,GrupoContab,Move_Stock,Prioritario,Tipo,Quant_Etiq_Print,TpTemperado,TipoProd,Cons_Silica,Activo, Lixo, CxButylKgM,CxMontagemKgM,CxSilicaKgM,DesperdicioRetCh_X,DesperdicioRetCh_Y FROM PRODUTOS WHERE Cod_Auto = @ProductID SELECT SCOPE_IDENTITY()"

                                hasContent = False

                                ' @ProductID is the line product's EntityId, the source row of the
                                ' INSERT ... SELECT; @Height and @Width are the sizes at index 0
                                ' and index 1 of the parsed key.
                                sqlParameters = New Dictionary(Of SqlParameter, Object)
                                sqlParameters.Add(
                                        New SqlParameter("@ProductID", SqlDbType.BigInt),
                                        dlProduct.EntityId
                                )

                                sqlParameters.Add(
                                        New SqlParameter("@Height", SqlDbType.Float),
                                        kpValue2.Key(0)
                                )
                                sqlParameters.Add(
                                        New SqlParameter("@Width", SqlDbType.Float),
                                        kpValue2.Key(1)
                                )

                                Dim resObjCreate As Object = _modelContext.ExecuteScalar(
                                            sqlQuery,
                                            sqlParameters,
                                            hasContent
                                        )

                                If hasContent = False Then
                                    _modelContext.LogException(_modelContext.LastException)
                                    ex = New Exception("Erro ao Criar Artigo para Reintrodução de Stock!")
                                    Return False
                                End If

                                ' The SCOPE_IDENTITY() result must be numeric. If the source
                                ' product row does not exist, the INSERT adds nothing, the scalar
                                ' is NULL, and the load fails here.
                                If IsNumeric(resObjCreate) = True Then

                                    processProductID = CLng(resObjCreate)

                                Else

                                    _modelContext.LogException(_modelContext.LastException)
                                    ex = New Exception("Erro ao Criar Artigo para Reintrodução de Stock (ID inválido)!")
                                    Return False

                                End If

                                ' The barcode wraps the new ID and the source code in asterisks:
                                ' ID 5012 with code ABC gives *5012-ABC*. It is built after the
                                ' INSERT because it needs the new ID.
                                Dim strCBarras As String = "*" & processProductID & "-" & dlProduct.Codigo & "*"

                                ' The sizes are passed as Decimal to the weight call and as
                                ' Integer to the two location calls; Weight is bound as Float in
                                ' the UPDATE.
                                Dim processHeight As Decimal = New Decimal(kpValue2.Key(0))
                                Dim processWidth As Decimal = New Decimal(kpValue2.Key(1))
                                Dim processWeight As New Decimal
                                Dim processWarehouse As String
                                Dim processEasel As String
                                Dim processModified As String

                                Dim processWarehouseHeight As Integer
                                Dim processWarehouseWidth As Integer

                                Dim processWarehouseUseGarbage As Boolean?
                                Dim processWarehouseGarbageHeight As Decimal?
                                Dim processWarehouseGarbageWidth As Decimal?

                                Dim processEaselHeight As Integer
                                Dim processEaselWidth As Integer

                                Dim processEaselUseGarbage As Boolean?
                                Dim processEaselGarbageHeight As Decimal?
                                Dim processEaselGarbageWidth As Decimal?

                                ' GetPesoAuto receives the new product's sizes together with the
                                ' source product's Espessura, Espessura2 and Pelicula, and its
                                ' result is stored in Peso.
                                processWeight = GetPesoAuto(
                                            processHeight,
                                            processWidth,
                                            CDec(dlProduct.Espessura),
                                            CDec(dlProduct.Espessura2),
                                            CDec(dlProduct.Pelicula)
                                        )


                                processWarehouseHeight = CInt(kpValue2.Key(0))
                                processWarehouseWidth = CInt(kpValue2.Key(1))

                                ' Both location calls receive the same inputs: the sizes, the
                                ' source product's Desperdicio flag, Desperdicio_Y as the height
                                ' value and Desperdicio_X as the width value, each left Nothing
                                ' when unset, plus DesperdicioRetCh_Y and DesperdicioRetCh_X. The
                                ' result of this call goes to Armazem.
                                processWarehouseUseGarbage = dlProduct.Desperdicio
                                processWarehouseGarbageHeight = If(dlProduct.Desperdicio_Y Is Nothing, CType(Nothing, Decimal?), New Decimal(dlProduct.Desperdicio_Y.Value))
                                processWarehouseGarbageWidth = If(dlProduct.Desperdicio_X Is Nothing, CType(Nothing, Decimal?), New Decimal(dlProduct.Desperdicio_X.Value))

                                processWarehouse = GetArmazemParaMedidasRetalho(
                                        processWarehouseHeight,
                                        processWarehouseWidth,
                                        processWarehouseUseGarbage,
                                        processWarehouseGarbageHeight,
                                        processWarehouseGarbageWidth,
                                        dlProduct.DesperdicioRetCh_Y,
                                        dlProduct.DesperdicioRetCh_X
                                    )

                                processEaselHeight = CInt(kpValue2.Key(0))
                                processEaselWidth = CInt(kpValue2.Key(1))

                                processEaselUseGarbage = dlProduct.Desperdicio
                                processEaselGarbageHeight = If(dlProduct.Desperdicio_Y Is Nothing, CType(Nothing, Decimal?), New Decimal(dlProduct.Desperdicio_Y.Value))
                                processEaselGarbageWidth = If(dlProduct.Desperdicio_X Is Nothing, CType(Nothing, Decimal?), New Decimal(dlProduct.Desperdicio_X.Value))

                                ' Same inputs as the call above; this result goes to Cavalete.
                                processEasel = GetCavaleteParaMedidasRetalho(
                                        processEaselHeight,
                                        processEaselWidth,
                                        processEaselUseGarbage,
                                        processEaselGarbageHeight,
                                        processEaselGarbageWidth,
                                        dlProduct.DesperdicioRetCh_Y,
                                        dlProduct.DesperdicioRetCh_X
                                    )

                                ' Modificado is the user name from the main form's lblUser, then '
                                ' a ', then the document date as dd/MM/yyyy - HH:mm with
                                ' zero-padded day, month, hour and minute. It uses the document
                                ' date, not the current time.
                                processModified = My.Forms.Principal.lblUser.Text.Trim & " a " & documentDate.Day.ToString("D2") & "/" & documentDate.Month.ToString("D2") & "/" & documentDate.Year & " - " & documentDate.Hour.ToString("D2") & ":" & documentDate.Minute.ToString("D2")

                                ' The UPDATE writes the sizes again and sets the fields that the
                                ' INSERT only copied. The stock counters and minimum become zero,
                                ' Move_Stock and Activo become 1, Prioritario becomes 0, and the
                                ' barcode, weight, location fields and Modificado are filled in.
                                sqlQuery = "UPDATE Produtos SET" & vbCrLf
                                sqlQuery &= "    Existen_Dispon = 0" & vbCrLf
                                sqlQuery &= "    , Existen_Encom = 0" & vbCrLf
                                sqlQuery &= "    , Existen_Min = 0" & vbCrLf
                                sqlQuery &= "    , Move_Stock = 1" & vbCrLf
                                sqlQuery &= "    , Prioritario = 0" & vbCrLf
                                sqlQuery &= "    , Activo = 1" & vbCrLf
                                sqlQuery &= "    , CBarras = @BarCode" & vbCrLf
                                sqlQuery &= "    , Med_Y = @Height" & vbCrLf
                                sqlQuery &= "    , MED_X = @Width" & vbCrLf
                                sqlQuery &= "    , Peso = @Weight" & vbCrLf
                                sqlQuery &= "    , Armazem = @Warehouse" & vbCrLf
                                sqlQuery &= "    , Cavalete = @Easel" & vbCrLf
                                ' Existencias comes from @Quantity, which is bound to 0 below, so
                                ' the new product starts with no stock; the movement itself is
                                ' carried by the returned row.
                                sqlQuery &= "    , Existencias = @Quantity" & vbCrLf
                                sqlQuery &= "    , Modificado = @Modified" & vbCrLf
                                sqlQuery &= "WHERE Cod_Auto = @ProductID"

                                hasContent = False

                                sqlParameters = New Dictionary(Of SqlParameter, Object)
                                sqlParameters.Add(
                                        New SqlParameter("@BarCode", SqlDbType.VarChar, 50),
                                        strCBarras
                                )

                                sqlParameters.Add(
                                        New SqlParameter("@Height", SqlDbType.Float),
                                        kpValue2.Key(0)
                                )
                                sqlParameters.Add(
                                        New SqlParameter("@Width", SqlDbType.Float),
                                        kpValue2.Key(1)
                                )

                                sqlParameters.Add(
                                        New SqlParameter("@Weight", SqlDbType.Float),
                                        processWeight
                                )

                                sqlParameters.Add(
                                        New SqlParameter("@Warehouse", SqlDbType.VarChar, 50),
                                        processWarehouse
                                )
                                sqlParameters.Add(
                                        New SqlParameter("@Easel", SqlDbType.VarChar, 50),
                                        processEasel
                                )

                                sqlParameters.Add(
                                        New SqlParameter("@Quantity", SqlDbType.Decimal),
                                        0
                                    )
                                ' Precision 18 and scale 3 are set on Last, the parameter just
                                ' added to this new map; the Decimal parameters of the StockZero
                                ' insert follow the same pattern.
                                sqlParameters.Last.Key.Precision = 18
                                sqlParameters.Last.Key.Scale = 3

                                sqlParameters.Add(
                                        New SqlParameter("@Modified", SqlDbType.VarChar, 50),
                                        processModified
                                )

                                sqlParameters.Add(
                                        New SqlParameter("@ProductID", SqlDbType.BigInt),
                                        processProductID
                                )

                                _modelContext.ExecuteNonQuery(
                                            sqlQuery,
                                            sqlParameters,
                                            hasContent
                                        )

                                ' A failed update returns False after the INSERT has already added
                                ' the new product row.
                                If hasContent = False Then
                                    _modelContext.LogException(_modelContext.LastException)
                                    ex = New Exception("Erro ao Actualizar Artigo para Reintrodução de Stock!")
                                    Return False
                                End If

                                ' Reloads the new product through the model layer to read its ID,
                                ' code and sizes as stored, which the StockZero row and the error
                                ' texts need.
                                Dim stockProdutosTable As New Model.ProdutosTable(_modelContext, processProductID, Nothing)

                                If stockProdutosTable.Refresh = False Then
                                    _modelContext.LogException(_modelContext.LastException)
                                    ex = New Exception("Erro ao obter retalho inserido em stock!")
                                    Return False
                                End If

                                If IsNothing(stockProdutosTable.EntityId) Then
                                    ex = New Exception("Erro ao obter retalho inserido em stock (ID)!")
                                    Return False
                                End If

                                ' HasStockZero is nullable. Nothing is an error, False means no
                                ' StockZero row exists yet, and True means one exists, so nothing
                                ' is written.
                                Dim produtoHasStockZeroStatus = stockProdutosTable.HasStockZero

                                If IsNothing(produtoHasStockZeroStatus) Then
                                    ' The message names the source product's code and, only when
                                    ' both Med_X and Med_Y are set and above zero, its sizes, e.g.
                                    ' (600x800).
                                    ex = New Exception("Erro ao obter estado de stock inicial de produto para atualização de stock (" & _
                                        dlProduct.EntityId2 & _
                                        If(Not IsNothing(dlProduct.Med_X) And Not IsNothing(dlProduct.Med_Y), _
                                            If(dlProduct.Med_X > 0 And dlProduct.Med_Y > 0, "(" & dlProduct.Med_X & "x" & dlProduct.Med_Y & ")", ""), _
                                            "") & ")!")
                                    Return False
                                End If

                                If produtoHasStockZeroStatus = False Then

                                    ' Registers the new product in StockZero with zero stock, not
                                    ' archived, stamped with the server time and the same user
                                    ' name used in Modificado.
                                    sqlQuery = "INSERT INTO StockZero (ID, Code, Height, Width, Stock, IsArchived, CreatedAt, CreatedBy) VALUES (@ID, @Code, @Height, @Width, 0, 0, GETDATE(), @CreatedBy)"

                                    hasContent = False

                                    sqlParameters = New Dictionary(Of SqlParameter, Object)

                                    ' ID and Code come from the reloaded product's EntityId and
                                    ' EntityId2, and Height and Width from its Med_Y and Med_X.
                                    sqlParameters.Add(New SqlParameter("@ID", SqlDbType.BigInt), stockProdutosTable.EntityId)
                                    sqlParameters.Add(New SqlParameter("@Code", SqlDbType.VarChar, 50), stockProdutosTable.EntityId2)


                                    sqlParameters.Add(
                                            New SqlParameter("@Height", SqlDbType.Decimal),
                                            stockProdutosTable.Med_Y
                                        )
                                    sqlParameters.Last.Key.Precision = 18
                                    sqlParameters.Last.Key.Scale = 3

                                    sqlParameters.Add(
                                            New SqlParameter("@Width", SqlDbType.Decimal),
                                            stockProdutosTable.Med_X
                                        )
                                    sqlParameters.Last.Key.Precision = 18
                                    sqlParameters.Last.Key.Scale = 3

                                    sqlParameters.Add(
                                            New SqlParameter("@CreatedBy", SqlDbType.VarChar, 32),
                                            My.Forms.Principal.lblUser.Text.Trim
                                        )

                                    _modelContext.ExecuteNonQuery(
                                                sqlQuery,
                                                sqlParameters,
                                                hasContent
                                            )

                                    If hasContent = False Then
                                        _modelContext.LogException(_modelContext.LastException)
                                        ex = New Exception("Erro ao Gravar Existências Iniciais de Retalho!")
                                        Return False
                                    End If

                                    ' Reads the status again after the insert; anything other than
                                    ' True counts as failure, so the new StockZero row must be
                                    ' visible to HasStockZero right away.
                                    produtoHasStockZeroStatus = stockProdutosTable.HasStockZero

                                    If IsNothing(produtoHasStockZeroStatus) Then
                                        ex = New Exception("Erro ao obter estado de stock inicial de retalho para atualização de stock (" & _
                                            stockProdutosTable.EntityId2 & _
                                            If(Not IsNothing(stockProdutosTable.Med_X) And Not IsNothing(stockProdutosTable.Med_Y), _
                                                If(stockProdutosTable.Med_X > 0 And stockProdutosTable.Med_Y > 0, "(" & stockProdutosTable.Med_X & "x" & stockProdutosTable.Med_Y & ")", ""), _
                                                "") & ")!")
                                        Return False
                                    End If

                                    If produtoHasStockZeroStatus = False Then
                                        ex = New Exception("Erro ao obter estado de stock inicial de produto para atualização de stock (" & _
                                            stockProdutosTable.EntityId2 & _
                                            If(Not IsNothing(stockProdutosTable.Med_X) And Not IsNothing(stockProdutosTable.Med_Y), _
                                                If(stockProdutosTable.Med_X > 0 And stockProdutosTable.Med_Y > 0, "(" & stockProdutosTable.Med_X & "x" & stockProdutosTable.Med_Y & ")", ""), _
                                                "") & ")!")
                                        Return False
                                    End If

                                End If

                            End If

                            ' Writes the found or created ID into the matched row; the columns
                            ' were made writable before the loop so this assignment is allowed.
                            dr("ProductID") = processProductID

                        End If

                    Next

                Next

            End If

        Next

        ' AcceptChanges removes the deleted rows from the table. It also marks every remaining row
        ' unchanged, so the ProductID edits above are committed as original values only when some
        ' row was deleted.
        If removingAnyLine = True Then

            dtDocument.AcceptChanges()

        End If

        For Each dr As DataRow In linesToAdd
            dtDocument.Rows.Add(dr)
        Next

        ' The table is stored in _data only on success; every earlier return leaves _data as it
        ' was.
        _data = dtDocument

        Return True

    End Function

End Class
