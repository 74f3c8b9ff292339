' Loads one production batch as a single result table and derives area and piece totals from it,
' for the stock document import. The SQL unions four blocks, each tagged by a constant Sort, Type
' and StockTypeID: sheets consumed, usable offcuts returned, order lines produced and discarded
' waste. The method builds that text, runs it through _modelContext with the batch id as the only
' parameter, and stores the rows in _data. It then clears and recomputes the class's piece, area,
' balance and percentage fields from those rows. The other members of the partial class read these
' fields after a call that returned True.
Imports System.Data.SqlClient

Partial Public Class StockDocImportClass

#Region "Attributes"

#End Region

    ''' <summary>
    ''' Returns True only when the query ran and gave at least one row, and only then are _data and
    ''' the totals replaced. On a database failure it logs the error, sets ex to a generic message
    ''' and returns False. On an empty result it returns False with ex left as Nothing, so a caller
    ''' can tell "no data" from "error" by checking ex. In both False cases the earlier _data and
    ''' totals stay as they were.
    ''' </summary>
    Private Function _LoadBatchData(ByVal id As Int64, Optional ByRef ex As Exception = Nothing) As Boolean
        ex = Nothing

        Dim _success As Boolean
        Dim _table As DataTable

        ' The dictionary maps each parameter to its value for _modelContext.ExecuteReader; @ID is
        ' used in every block, so one entry serves the whole union.
        Dim _commandParameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        Dim _commandText As String = String.Empty
        _commandParameters.Add(New SqlClient.SqlParameter("@ID", SqlDbType.BigInt), id)

        ' Every block lists the same columns in the same order, because UNION ALL matches columns
        ' by position and the loop below reads them by name from the first block's aliases.
        _commandText &= "-- NSP | NSS" & vbNewLine
        _commandText &= "SELECT" & vbNewLine
        _commandText &= "    NULL AS ID" & vbNewLine
        ' Sort fixes the order of the four blocks in the final ORDER BY: 1 consumed sheets, 2
        ' offcuts, 3 produced lines, 4 waste.
        _commandText &= "    , 1 AS Sort" & vbNewLine
        _commandText &= "    , -1 AS Type" & vbNewLine
        ' The stock type codes are fixed per block; this one marks rows that take sheets out of
        ' stock.
        _commandText &= "    , 'S-AP.TRA' AS StockTypeID" & vbNewLine
        _commandText &= "    , dt.BatchID AS BatchID" & vbNewLine
        _commandText &= "    , NULL AS BatchLineID" & vbNewLine
        _commandText &= "    , NULL AS DocID" & vbNewLine
        _commandText &= "    , NULL AS DocLineID" & vbNewLine
        _commandText &= "    , NULL AS BatchLineCode" & vbNewLine
        _commandText &= "    , NULL AS DocCode" & vbNewLine
        _commandText &= "    , NULL AS DocLineCode" & vbNewLine
        _commandText &= "    , NULL AS DocLineDescription" & vbNewLine
        _commandText &= "    , 'VS' AS ProductType" & vbNewLine
        ' Finds the stock product whose code matches the batch product and whose dimensions,
        ' sorted so the smaller is compared to Height and the larger to Width, equal this group's
        ' size; both must be active and move stock. The result is NULL when no such product
        ' exists, and TOP 1 picks one row when several match.
        _commandText &= "    , (" & vbNewLine
        _commandText &= "        SELECT TOP 1" & vbNewLine
        _commandText &= "            p.Cod_Auto" & vbNewLine
        _commandText &= "        FROM Produtos p" & vbNewLine
        _commandText &= "        WHERE" & vbNewLine
        _commandText &= "            p.Codigo = dt.ProductCode" & vbNewLine
        _commandText &= "            AND (CASE WHEN p.Med_Y < p.Med_X THEN p.Med_Y ELSE p.Med_X END) = dt.Height" & vbNewLine
        _commandText &= "            AND (CASE WHEN p.Med_X > p.Med_Y THEN p.Med_X ELSE p.Med_Y END) = dt.Width" & vbNewLine
        _commandText &= "            AND p.Move_Stock = 1" & vbNewLine
        _commandText &= "            AND p.Activo = 1" & vbNewLine
        _commandText &= "        ) AS ProductID" & vbNewLine
        _commandText &= "    , dt.ProductCode AS ProductCode" & vbNewLine
        ' The description is looked up by code alone, without the size filter, so it is filled
        ' even when ProductID is NULL.
        _commandText &= "    , (SELECT TOP 1 p.Descricao FROM Produtos p WHERE p.Codigo = dt.ProductCode) AS ProductDescription" & vbNewLine
        _commandText &= "    , dt.Height" & vbNewLine
        _commandText &= "    , dt.Width" & vbNewLine
        _commandText &= "    , dt.Measure" & vbNewLine
        ' MeasurementUnitID comes from Modo_Calculo for the unit 'UN'; this scalar subquery only
        ' works if that table has at most one such row.
        _commandText &= "    , (SELECT Cod_Modo FROM Modo_Calculo WHERE Unid = 'UN') AS MeasurementUnitID" & vbNewLine
        _commandText &= "    , 'UN' AS MeasurementUnitCode" & vbNewLine
        ' Each group is one size of sheet, so COUNT(*) is the number of sheets of that size.
        ' Example: three 1020 x 2030 sheets with Measure 2.0706 give Quantity 3 and
        ' QuantityMeasure ROUND(6.2118, 3) = 6.212.
        _commandText &= "    , COUNT(*) AS Quantity" & vbNewLine
        _commandText &= "    , CAST(ROUND(dt.Measure * COUNT(*), 3) AS DECIMAL(18,3)) AS QuantityMeasure" & vbNewLine
        _commandText &= "    , NULL AS StockIn" & vbNewLine
        ' Only StockOut is non-NULL in this block; the VB loop uses the non-NULL column to decide
        ' which total a row counts toward.
        _commandText &= "    , COUNT(*) AS StockOut" & vbNewLine
        _commandText &= "    , NULL AS Produced" & vbNewLine
        _commandText &= "    , NULL AS Garbage" & vbNewLine
        _commandText &= "    , NULL AS Comments" & vbNewLine
        _commandText &= "    , 1 AS Finished" & vbNewLine
        _commandText &= "    , 0 AS IsLocked" & vbNewLine
        _commandText &= "    , 1 AS IsActive" & vbNewLine
        _commandText &= "FROM" & vbNewLine
        _commandText &= "(" & vbNewLine
        _commandText &= "SELECT" & vbNewLine
        _commandText &= "    shi.ID_Lote AS BatchID" & vbNewLine
        _commandText &= "    , lcb.Cod_Produto AS ProductCode" & vbNewLine
        _commandText &= "    , shi.ID_Sheet_Info AS SheetID" & vbNewLine
        ' A sheet's size is its Width plus EsbY and its Length plus EsbX, with the smaller value
        ' always as Height. Example: Width 1000, EsbY 20, Length 2000, EsbX 30 give Height 1020
        ' and Width 2030.
        _commandText &= vbTab & ", CASE WHEN (shi.Width + shi.EsbY) < (shi.Length + shi.EsbX) THEN (shi.Width + shi.EsbY) ELSE (shi.Length + shi.EsbX) END AS Height" & vbNewLine
        _commandText &= vbTab & ", CASE WHEN (shi.Length + shi.EsbX) > (shi.Width + shi.EsbY) THEN (shi.Length + shi.EsbX) ELSE (shi.Width + shi.EsbY) END AS Width" & vbNewLine
        ' Measure is the area in square metres from millimetres, rounded to four places: 1.020 x
        ' 2.030 = 2.0706 for the example above.
        _commandText &= vbTab & ", CAST(ROUND((shi.Width + shi.EsbY) / 1000.0 * (shi.Length + shi.EsbX) / 1000.0, 4) AS DECIMAL(18,4)) AS Measure" & vbNewLine
        _commandText &= "FROM SheetInfo shi" & vbNewLine
        ' The left join to Lotes_Cb brings in the batch product code; a sheet with no batch header
        ' still counts, with a NULL ProductCode.
        _commandText &= "LEFT OUTER JOIN Lotes_Cb lcb ON shi.ID_Lote = lcb.Cod_Lote" & vbNewLine
        _commandText &= "WHERE" & vbNewLine
        _commandText &= "    shi.ID_Lote = @ID" & vbNewLine
        _commandText &= ") dt" & vbNewLine
        ' Grouping by size and Measure merges sheets of the same dimensions into one row, so
        ' SheetID is only used inside the derived table.
        _commandText &= "GROUP BY" & vbNewLine
        _commandText &= "    dt.BatchID" & vbNewLine
        _commandText &= "    , dt.ProductCode" & vbNewLine
        _commandText &= "    , dt.Measure" & vbNewLine
        _commandText &= "    , dt.Height" & vbNewLine
        _commandText &= "    , dt.Width" & vbNewLine
        _commandText &= "UNION ALL" & vbNewLine
        _commandText &= "-- NSP | NSE" & vbNewLine
        _commandText &= "SELECT" & vbNewLine
        _commandText &= "    NULL AS ID" & vbNewLine
        _commandText &= "    , 2 AS Sort" & vbNewLine
        ' Type 1 with StockIn filled marks offcuts that go back into stock.
        _commandText &= "    , 1 AS Type" & vbNewLine
        _commandText &= "    , 'E-PA.APR' AS StockTypeID" & vbNewLine
        _commandText &= "    , dt.BatchID AS BatchID" & vbNewLine
        _commandText &= "    , NULL AS BatchLineID" & vbNewLine
        _commandText &= "    , NULL AS DocID" & vbNewLine
        _commandText &= "    , NULL AS DocLineID" & vbNewLine
        _commandText &= "    , NULL AS BatchLineCode" & vbNewLine
        _commandText &= "    , NULL AS DocCode" & vbNewLine
        _commandText &= "    , NULL AS DocLineCode" & vbNewLine
        _commandText &= "    , NULL AS DocLineDescription" & vbNewLine
        _commandText &= "    , 'VS' AS ProductType" & vbNewLine
        _commandText &= "    , (" & vbNewLine
        _commandText &= "        SELECT TOP 1" & vbNewLine
        _commandText &= "            p.Cod_Auto" & vbNewLine
        _commandText &= "        FROM Produtos p" & vbNewLine
        _commandText &= "        WHERE" & vbNewLine
        _commandText &= "            p.Codigo = dt.ProductCode" & vbNewLine
        _commandText &= "            AND (CASE WHEN p.Med_Y < p.Med_X THEN p.Med_Y ELSE p.Med_X END) = dt.Height" & vbNewLine
        _commandText &= "            AND (CASE WHEN p.Med_X > p.Med_Y THEN p.Med_X ELSE p.Med_Y END) = dt.Width" & vbNewLine
        _commandText &= "            AND p.Move_Stock = 1" & vbNewLine
        _commandText &= "            AND p.Activo = 1" & vbNewLine
        _commandText &= "        ) AS ProductID" & vbNewLine
        _commandText &= "    , dt.ProductCode AS ProductCode" & vbNewLine
        _commandText &= "    , (SELECT TOP 1 p.Descricao FROM Produtos p WHERE p.Codigo = dt.ProductCode) AS ProductDescription" & vbNewLine
        _commandText &= "    , dt.Height" & vbNewLine
        _commandText &= "    , dt.Width" & vbNewLine
        _commandText &= "    , dt.Measure" & vbNewLine
        _commandText &= "    , (SELECT Cod_Modo FROM Modo_Calculo WHERE Unid = 'UN') AS MeasurementUnitID" & vbNewLine
        _commandText &= "    , 'UN' AS MeasurementUnitCode" & vbNewLine
        _commandText &= "    , COUNT(*) AS Quantity" & vbNewLine
        _commandText &= "    , CAST(ROUND(dt.Measure * COUNT(*), 3) AS DECIMAL(18,3)) AS QuantityMeasure" & vbNewLine
        ' StockIn carries the count here, and StockOut is NULL, so these rows add to the in
        ' totals.
        _commandText &= "    , COUNT(*) AS StockIn" & vbNewLine
        _commandText &= "    , NULL AS StockOut" & vbNewLine
        _commandText &= "    , NULL AS Produced" & vbNewLine
        _commandText &= "    , NULL AS Garbage" & vbNewLine
        _commandText &= "    , NULL AS Comments" & vbNewLine
        _commandText &= "    , 1 AS Finished" & vbNewLine
        _commandText &= "    , 0 AS IsLocked" & vbNewLine
        _commandText &= "    , 1 AS IsActive" & vbNewLine
        _commandText &= "FROM" & vbNewLine
        _commandText &= "(" & vbNewLine
        _commandText &= "SELECT" & vbNewLine
        _commandText &= "    shi.ID_Lote AS BatchID" & vbNewLine
        _commandText &= "    , lcb.Cod_Produto AS ProductCode" & vbNewLine
        _commandText &= "    , shi.ID_Sheet_Info AS SheetID" & vbNewLine
        _commandText &= vbTab & ", CASE WHEN (shi.Width + shi.EsbY) < (shi.Length + shi.EsbX) THEN (shi.Width + shi.EsbY) ELSE (shi.Length + shi.EsbX) END AS SheetHeight" & vbNewLine
        _commandText &= vbTab & ", CASE WHEN (shi.Length + shi.EsbX) > (shi.Width + shi.EsbY) THEN (shi.Length + shi.EsbX) ELSE (shi.Width + shi.EsbY) END AS SheetWidth" & vbNewLine
        _commandText &= "    , wst.Id_Waste" & vbNewLine
        ' Waste rectangles are stored as two corners, so the sides are absolute coordinate
        ' differences, with the shorter side as Height. Example: TopX 100, BottomX 700, TopY 50,
        ' BottomY 250 give Height 200, Width 600 and Measure 0.6 x 0.2 = 0.12.
        _commandText &= "    , CASE WHEN ABS(wst.TopY - wst.BottomY) < ABS(wst.TopX - wst.BottomX) THEN ABS(wst.TopY - wst.BottomY) ELSE ABS(wst.TopX - wst.BottomX) END AS Height" & vbNewLine
        _commandText &= "    , CASE WHEN ABS(wst.TopX - wst.BottomX) > ABS(wst.TopY - wst.BottomY) THEN ABS(wst.TopX - wst.BottomX) ELSE ABS(wst.TopY - wst.BottomY) END AS Width" & vbNewLine
        _commandText &= "    , CAST(ROUND(ABS(wst.TopX - wst.BottomX) / 1000.0 * ABS(wst.TopY - wst.BottomY) / 1000.0, 4) AS DECIMAL(18,4)) AS Measure" & vbNewLine
        _commandText &= "FROM Waste wst" & vbNewLine
        ' Waste links to its sheet and then to the batch header only to get the product code; the
        ' batch filter itself uses wst.ID_Lote.
        _commandText &= "LEFT OUTER JOIN SheetInfo shi ON wst.Id_Sheet_Info = shi.ID_Sheet_Info" & vbNewLine
        _commandText &= "LEFT OUTER JOIN Lotes_Cb lcb ON shi.ID_Lote = lcb.Cod_Lote" & vbNewLine
        _commandText &= "WHERE" & vbNewLine
        _commandText &= "    wst.ID_Lote = @ID" & vbNewLine
        ' IsRetalho = 1 selects the reusable offcuts; a NULL flag counts as 0 and falls into the
        ' waste block instead.
        _commandText &= "    AND ISNULL(wst.IsRetalho, 0) = 1" & vbNewLine
        _commandText &= ") dt" & vbNewLine
        _commandText &= "GROUP BY" & vbNewLine
        _commandText &= "    dt.BatchID" & vbNewLine
        _commandText &= "    , dt.ProductCode" & vbNewLine
        _commandText &= "    , dt.Measure" & vbNewLine
        _commandText &= "    , dt.Height" & vbNewLine
        _commandText &= "    , dt.Width" & vbNewLine
        _commandText &= "UNION ALL" & vbNewLine
        _commandText &= "-- NSP | NSV" & vbNewLine
        _commandText &= "SELECT" & vbNewLine
        _commandText &= "    NULL AS ID" & vbNewLine
        _commandText &= "    , 3 AS Sort" & vbNewLine
        ' Rows in this block come from batch lines instead of sheets, so they are not grouped and
        ' keep their own quantities and document links.
        _commandText &= "    , 0 AS Type" & vbNewLine
        _commandText &= "    , 'C-PC-VEN' AS StockTypeID" & vbNewLine
        _commandText &= "    , lln.Cod_Lote AS BatchID" & vbNewLine
        _commandText &= "    , lln.Cod_Auto AS BatchLineID" & vbNewLine
        _commandText &= "    , dln.Codigo AS DocLineID" & vbNewLine
        _commandText &= "    , dln.Codigo_Auto AS DocLineID" & vbNewLine
        _commandText &= "    , lln.Cod_Auto - ISNULL((SELECT MIN(Cod_Auto) FROM Lotes_Ln WHERE Cod_Lote = lln.Cod_Lote), 0) + 1 AS BatchLineCode" & vbNewLine
        _commandText &= "    , dcb.Codigo AS DocCode" & vbNewLine
        _commandText &= "    , dln.Linha AS DocLineCode" & vbNewLine
        _commandText &= "    , dln.Descricao AS DocLineDescription" & vbNewLine
        _commandText &= "    , 'VS' AS ProductType" & vbNewLine
        ' ProductID is NULL here, so no product size lookup is made for produced lines.
        _commandText &= "    , NULL AS ProductID" & vbNewLine
        _commandText &= "    , lcb.Cod_Produto AS ProductCode" & vbNewLine
        _commandText &= "    , (SELECT TOP 1 p.Descricao FROM Produtos p WHERE p.Codigo = lcb.Cod_Produto) AS ProductDescription" & vbNewLine
        ' Height and Width are the line's Med_Y and Med_X sorted so that Height is the smaller
        ' one, as in the other blocks.
        _commandText &= "    , CASE WHEN lln.Med_Y < lln.Med_X THEN lln.Med_Y ELSE lln.Med_X END AS Height" & vbNewLine
        _commandText &= "    , CASE WHEN lln.Med_X > lln.Med_Y THEN lln.Med_X ELSE lln.Med_Y END AS Width" & vbNewLine
        _commandText &= "    , CAST(ROUND(lln.Med_Y / 1000.0 * lln.Med_X / 1000.0, 4) AS DECIMAL(18,4)) AS Measure" & vbNewLine
        _commandText &= "    , (SELECT Cod_Modo FROM Modo_Calculo WHERE Unid = 'UN') AS MeasurementUnitID" & vbNewLine
        _commandText &= "    , 'UN' AS MeasurementUnitCode" & vbNewLine
        _commandText &= "    , lln.Quantidade AS Quantity" & vbNewLine
        ' QuantityMeasure is the quantity times the piece area, rounded to three places. Example:
        ' 4 pieces of 500 x 800 give 4 x 0.4 = 1.600.
        _commandText &= "    , CAST(ROUND(lln.Quantidade * (lln.Med_Y / 1000.0 * lln.Med_X / 1000.0), 3) AS DECIMAL(18,3)) AS QuantityMeasure" & vbNewLine
        _commandText &= "    , NULL AS StockIn" & vbNewLine
        _commandText &= "    , NULL AS StockOut" & vbNewLine
        ' Only Produced is non-NULL in this block, so these lines count toward the produced
        ' totals.
        _commandText &= "    , lln.Quantidade AS Produced" & vbNewLine
        _commandText &= "    , NULL AS Garbage" & vbNewLine
        _commandText &= "    , NULL AS Comments" & vbNewLine
        _commandText &= "    , 1 AS Finished" & vbNewLine
        _commandText &= "    , 0 AS IsLocked" & vbNewLine
        _commandText &= "    , 1 AS IsActive" & vbNewLine
        _commandText &= "FROM Lotes_Ln lln" & vbNewLine
        _commandText &= "LEFT OUTER JOIN Lotes_Cb lcb ON lln.Cod_Lote = lcb.Cod_Lote" & vbNewLine
        ' The document header is joined by Cod_OP and its lines by header key plus line number;
        ' Cod_Linha must equal the document Linha for the description to appear.
        _commandText &= "LEFT OUTER JOIN Documento_Cb dcb ON lln.Cod_OP = dcb.Codigo" & vbNewLine
        _commandText &= "LEFT OUTER JOIN Documento_Ln dln ON dcb.Codigo_Auto = dln.Codigo AND lln.Cod_Linha = dln.Linha" & vbNewLine
        _commandText &= "WHERE" & vbNewLine
        _commandText &= "    lln.Cod_Lote = @ID" & vbNewLine
        ' These conditions test dcb columns, so batch lines without a matching document header are
        ' dropped despite the left join. Only lines of document types 3, 4 or 6 that are marked
        ' Emitir and whose InvoiceStatus is not 'A' are kept.
        _commandText &= "    AND dcb.Tipo_Doc IN (3, 4, 6)" & vbNewLine
        _commandText &= "    AND dcb.Emitir = 1" & vbNewLine
        _commandText &= "    AND dcb.InvoiceStatus <> 'A'" & vbNewLine
        ' The product checks look up the batch product by code; a product that is inactive, does
        ' not move stock or has no row in Produtos excludes the line.
        _commandText &= "    AND (SELECT TOP 1 p.Activo FROM Produtos p WHERE p.Codigo = lcb.Cod_Produto) = 1" & vbNewLine
        _commandText &= "    AND (SELECT TOP 1 p.Move_Stock FROM Produtos p WHERE p.Codigo = lcb.Cod_Produto) = 1" & vbNewLine
        _commandText &= "UNION ALL" & vbNewLine
        _commandText &= "-- NSP | NSL" & vbNewLine
        _commandText &= "SELECT" & vbNewLine
        _commandText &= "    NULL AS ID" & vbNewLine
        _commandText &= "    , 4 AS Sort" & vbNewLine
        _commandText &= "    , 0 AS Type" & vbNewLine
        ' Type 0 with Garbage filled marks discarded material: non-reusable waste rectangles plus
        ' the two edge strips cut off each sheet.
        _commandText &= "    , 'L-PL.DES' AS StockTypeID" & vbNewLine
        _commandText &= "    , dt.BatchID AS BatchID" & vbNewLine
        _commandText &= "    , NULL AS BatchLineID" & vbNewLine
        _commandText &= "    , NULL AS DocID" & vbNewLine
        _commandText &= "    , NULL AS DocLineID" & vbNewLine
        _commandText &= "    , NULL AS BatchLineCode" & vbNewLine
        _commandText &= "    , NULL AS DocCode" & vbNewLine
        _commandText &= "    , NULL AS DocLineCode" & vbNewLine
        _commandText &= "    , NULL AS DocLineDescription" & vbNewLine
        _commandText &= "    , 'VS' AS ProductType" & vbNewLine
        _commandText &= "    , (" & vbNewLine
        _commandText &= "        SELECT TOP 1" & vbNewLine
        _commandText &= "            p.Cod_Auto" & vbNewLine
        _commandText &= "        FROM Produtos p" & vbNewLine
        _commandText &= "        WHERE" & vbNewLine
        _commandText &= "            p.Codigo = dt.ProductCode" & vbNewLine
        _commandText &= "            AND (CASE WHEN p.Med_Y < p.Med_X THEN p.Med_Y ELSE p.Med_X END) = dt.Height" & vbNewLine
        _commandText &= "            AND (CASE WHEN p.Med_X > p.Med_Y THEN p.Med_X ELSE p.Med_Y END) = dt.Width" & vbNewLine
        _commandText &= "            AND p.Move_Stock = 1" & vbNewLine
        _commandText &= "            AND p.Activo = 1" & vbNewLine
        _commandText &= "        ) AS ProductID" & vbNewLine
        _commandText &= "    , dt.ProductCode AS ProductCode" & vbNewLine
        _commandText &= "    , (SELECT TOP 1 p.Descricao FROM Produtos p WHERE p.Codigo = dt.ProductCode) AS ProductDescription" & vbNewLine
        _commandText &= "    , dt.Height" & vbNewLine
        _commandText &= "    , dt.Width" & vbNewLine
        _commandText &= "    , dt.Measure" & vbNewLine
        _commandText &= "    , (SELECT Cod_Modo FROM Modo_Calculo WHERE Unid = 'UN') AS MeasurementUnitID" & vbNewLine
        _commandText &= "    , 'UN' AS MeasurementUnitCode" & vbNewLine
        _commandText &= "    , COUNT(*) AS Quantity" & vbNewLine
        _commandText &= "    , CAST(ROUND(dt.Measure * COUNT(*), 3) AS DECIMAL(18,3)) AS QuantityMeasure" & vbNewLine
        _commandText &= "    , NULL AS StockIn" & vbNewLine
        _commandText &= "    , NULL AS StockOut" & vbNewLine
        _commandText &= "    , NULL AS Produced" & vbNewLine
        ' Garbage carries the count, and all other stock columns are NULL, so these rows add to
        ' the garbage totals.
        _commandText &= "    , COUNT(*) AS Garbage" & vbNewLine
        _commandText &= "    , NULL AS Comments" & vbNewLine
        _commandText &= "    , 1 AS Finished" & vbNewLine
        _commandText &= "    , 0 AS IsLocked" & vbNewLine
        _commandText &= "    , 1 AS IsActive" & vbNewLine
        _commandText &= "FROM" & vbNewLine
        _commandText &= "(" & vbNewLine
        _commandText &= "SELECT" & vbNewLine
        _commandText &= "    shi.ID_Lote AS BatchID" & vbNewLine
        _commandText &= "    , lcb.Cod_Produto AS ProductCode" & vbNewLine
        _commandText &= "    , shi.ID_Sheet_Info AS SheetID" & vbNewLine
        _commandText &= vbTab & ", CASE WHEN (shi.Width + shi.EsbY) < (shi.Length + shi.EsbX) THEN (shi.Width + shi.EsbY) ELSE (shi.Length + shi.EsbX) END AS SheetHeight" & vbNewLine
        _commandText &= vbTab & ", CASE WHEN (shi.Length + shi.EsbX) > (shi.Width + shi.EsbY) THEN (shi.Length + shi.EsbX) ELSE (shi.Width + shi.EsbY) END AS SheetWidth" & vbNewLine
        _commandText &= "    , wst.Id_Waste" & vbNewLine
        _commandText &= "    , CASE WHEN ABS(wst.TopY - wst.BottomY) < ABS(wst.TopX - wst.BottomX) THEN ABS(wst.TopY - wst.BottomY) ELSE ABS(wst.TopX - wst.BottomX) END AS Height" & vbNewLine
        _commandText &= "    , CASE WHEN ABS(wst.TopX - wst.BottomX) > ABS(wst.TopY - wst.BottomY) THEN ABS(wst.TopX - wst.BottomX) ELSE ABS(wst.TopY - wst.BottomY) END AS Width" & vbNewLine
        _commandText &= "    , CAST(ROUND(ABS(wst.TopX - wst.BottomX) / 1000.0 * ABS(wst.TopY - wst.BottomY) / 1000.0, 4) AS DECIMAL(18,4)) AS Measure" & vbNewLine
        _commandText &= "FROM Waste wst" & vbNewLine
        _commandText &= "LEFT OUTER JOIN SheetInfo shi ON wst.Id_Sheet_Info = shi.ID_Sheet_Info" & vbNewLine
        _commandText &= "LEFT OUTER JOIN Lotes_Cb lcb ON shi.ID_Lote = lcb.Cod_Lote" & vbNewLine
        _commandText &= "WHERE" & vbNewLine
        _commandText &= "    wst.ID_Lote = @ID" & vbNewLine
        ' This inner branch takes waste that is not flagged as reusable, including rows where the
        ' flag is NULL.
        _commandText &= "    AND ISNULL(wst.IsRetalho, 0) = 0" & vbNewLine
        _commandText &= "UNION ALL" & vbNewLine
        ' One edge strip per sheet is EsbY wide and Length long. Example: with EsbY 20 and Length
        ' 2000 it is 20 x 2000 and Measure 2000 x 20 / 1000000 = 0.04.
        _commandText &= "SELECT" & vbNewLine
        _commandText &= "    shi.ID_Lote AS BatchID" & vbNewLine
        _commandText &= "    , lcb.Cod_Produto AS ProductCode" & vbNewLine
        _commandText &= "    , shi.ID_Sheet_Info AS SheetID" & vbNewLine
        _commandText &= "    , CASE WHEN (shi.Width + shi.EsbY) < (shi.Length + shi.EsbX) THEN (shi.Width + shi.EsbY) ELSE (shi.Length + shi.EsbX) END AS SheetHeight" & vbNewLine
        _commandText &= "    , CASE WHEN (shi.Length + shi.EsbX) > (shi.Width + shi.EsbY) THEN (shi.Length + shi.EsbX) ELSE (shi.Width + shi.EsbY) END AS SheetWidth" & vbNewLine
        ' ID_Sheet_Info stands in the waste id position so this branch has the same column count
        ' as the waste branch it is unioned with.
        _commandText &= "    , shi.ID_Sheet_Info" & vbNewLine
        ' The CASE uses the same sheet-orientation test as SheetHeight, so the strip's sides
        ' follow the sheet's orientation; the measure does not depend on that choice.
        _commandText &= "    , CASE WHEN (shi.Width + shi.EsbY) < (shi.Length + shi.EsbX) THEN shi.EsbY ELSE shi.Length END AS Height" & vbNewLine
        _commandText &= "    , CASE WHEN (shi.Width + shi.EsbY) < (shi.Length + shi.EsbX) THEN shi.Length ELSE shi.EsbY END AS Width" & vbNewLine
        _commandText &= "    , CAST(ROUND((shi.Length * shi.EsbY / 1000000.0), 4) AS DECIMAL(18,4)) AS Measure" & vbNewLine
        _commandText &= "FROM SheetInfo shi" & vbNewLine
        _commandText &= "LEFT OUTER JOIN Lotes_Cb lcb ON shi.ID_Lote = lcb.Cod_Lote" & vbNewLine
        _commandText &= "WHERE" & vbNewLine
        _commandText &= "    shi.ID_Lote = @ID" & vbNewLine
        _commandText &= "UNION ALL" & vbNewLine
        ' The second edge strip is EsbX wide and Width long. Example: with EsbX 30 and Width 1000
        ' it is 30 x 1000 with Measure 0.03.
        _commandText &= "SELECT" & vbNewLine
        _commandText &= "    shi.ID_Lote AS BatchID" & vbNewLine
        _commandText &= "    , lcb.Cod_Produto AS ProductCode" & vbNewLine
        _commandText &= "    , shi.ID_Sheet_Info AS SheetID" & vbNewLine
        _commandText &= "    , CASE WHEN (shi.Width + shi.EsbY) < (shi.Length + shi.EsbX) THEN (shi.Width + shi.EsbY) ELSE (shi.Length + shi.EsbX) END AS SheetHeight" & vbNewLine
        _commandText &= "    , CASE WHEN (shi.Length + shi.EsbX) > (shi.Width + shi.EsbY) THEN (shi.Length + shi.EsbX) ELSE (shi.Width + shi.EsbY) END AS SheetWidth" & vbNewLine
        _commandText &= "    , shi.ID_Sheet_Info" & vbNewLine
        _commandText &= "    , CASE WHEN (shi.Length + shi.EsbX) > (shi.Width + shi.EsbY) THEN shi.EsbX ELSE shi.Width END AS Height" & vbNewLine
        _commandText &= "    , CASE WHEN (shi.Length + shi.EsbX) > (shi.Width + shi.EsbY) THEN shi.Width ELSE shi.EsbX END AS Width" & vbNewLine
        _commandText &= "    , CAST(ROUND((shi.Width * shi.EsbX / 1000000.0), 4) AS DECIMAL(18,4)) AS Measure" & vbNewLine
        _commandText &= "FROM SheetInfo shi" & vbNewLine
        _commandText &= "LEFT OUTER JOIN Lotes_Cb lcb ON shi.ID_Lote = lcb.Cod_Lote" & vbNewLine
        _commandText &= "WHERE" & vbNewLine
        _commandText &= "    shi.ID_Lote = @ID" & vbNewLine
        ' Strips and waste pieces of equal size and Measure are merged into one group, with
        ' COUNT(*) as the number of pieces.
        _commandText &= ") dt" & vbNewLine
        _commandText &= "GROUP BY" & vbNewLine
        _commandText &= "    dt.BatchID" & vbNewLine
        _commandText &= "    , dt.ProductCode" & vbNewLine
        _commandText &= "    , dt.Measure" & vbNewLine
        _commandText &= "    , dt.Height" & vbNewLine
        _commandText &= "    , dt.Width" & vbNewLine
        ' A sheet with no trim on a side gives a zero-area strip; this HAVING drops such groups.
        ' It applies only to this last block's GROUP BY.
        _commandText &= "HAVING dt.Measure > 0" & vbNewLine
        ' This ORDER BY sorts the whole union: by block first, then batch and product, then the
        ' largest pieces first.
        _commandText &= "ORDER BY" & vbNewLine
        _commandText &= "    Sort" & vbNewLine
        _commandText &= "    , dt.BatchID" & vbNewLine
        _commandText &= "    , dt.ProductCode" & vbNewLine
        _commandText &= "    , dt.Measure DESC" & vbNewLine
        _commandText &= "    , dt.Height DESC" & vbNewLine
        _commandText &= "    , dt.Width DESC" & vbNewLine

        ' ExecuteReader runs the text with the parameters and reports through _success whether it
        ' worked; the failure detail is read from LastException afterwards.
        _table = _modelContext.ExecuteReader(_commandText, _commandParameters, _success)

        If Not _success Then
            _modelContext.LogException(_modelContext.LastException)
            ex = New Exception("Erro ao decompor Lote!")
            Return False
        End If

        ' An empty batch returns before _data or any total is touched.
        If _table.Rows.Count < 1 Then Return False
        _data = _table

        ' The totals are set to Nothing before the loop so that results from an earlier batch are
        ' not carried into this one.
        _outPieces = Nothing
        _outArea = Nothing

        _inPieces = Nothing
        _inArea = Nothing

        _balancesArea = Nothing

        _producedPieces = Nothing
        _producedArea = Nothing

        _garbagePieces = Nothing
        _garbageArea = Nothing

        _outPercent = Nothing
        _inPercent = Nothing
        _producedPercent = Nothing
        _garbagePercent = Nothing

        ' Each block fills exactly one of Produced, Garbage, StockIn and StockOut, so each row
        ' adds to one piece and area pair. The DataRow values are Objects, so the sums rely on
        ' late-bound arithmetic.
        For Each row As DataRow In _data.Rows
            If Not IsDBNull(row("Produced")) And Not IsNothing(row("Produced")) Then
                _producedPieces += row("Quantity")
                ' The area is recomputed from Height and Width in millimetres rather than taken
                ' from Measure or QuantityMeasure. This avoids their rounding to four and three
                ' places. Example: 3 x 1.020 x 2.030 = 6.2118.
                _producedArea += row("Quantity") * (row("Height") / 1000D) * (row("Width") / 1000D)
            End If
            If Not IsDBNull(row("Garbage")) And Not IsNothing(row("Garbage")) Then
                _garbagePieces += row("Quantity")
                _garbageArea += row("Quantity") * (row("Height") / 1000D) * (row("Width") / 1000D)
            End If
            If Not IsDBNull(row("StockIn")) And Not IsNothing(row("StockIn")) Then
                _inPieces += row("Quantity")
                _inArea += row("Quantity") * (row("Height") / 1000D) * (row("Width") / 1000D)
            End If
            If Not IsDBNull(row("StockOut")) And Not IsNothing(row("StockOut")) Then
                _outPieces += row("Quantity")
                _outArea += row("Quantity") * (row("Height") / 1000D) * (row("Width") / 1000D)
            End If
        Next

        ' The balance is area returned to stock minus area taken out. Example: 1.5 in and 6.2118
        ' out give -4.7118.
        _balancesArea = _inArea - _outArea

        ' Consumed area is the 100 percent base, and the other shares are measured against it.
        _outPercent = 100
        ' When nothing was taken out, the guard skips the division, so the in, produced and
        ' garbage percentages stay Nothing.
        If _outArea <> 0 Then
            ' Each share is converted to Double and rounded to two decimals. Example: 1.5 in
            ' against 6.2118 out gives 24.15.
            _inPercent = Math.Round(CType(_inArea, Double) * 100 / CType(_outArea, Double), 2)
            _producedPercent = Math.Round(CType(_producedArea, Double) * 100 / CType(_outArea, Double), 2)
            _garbagePercent = Math.Round(CType(_garbageArea, Double) * 100 / CType(_outArea, Double), 2)
        End If

        Return True
    End Function

End Class
