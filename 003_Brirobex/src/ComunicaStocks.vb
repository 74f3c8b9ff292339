' Builds the closing-stock valuation grid for the day chosen in dtpEndDate. It runs four SQL
' reads, values the stock on hand from recent purchase documents and falls back to earlier stored
' reports. It then binds the result to DataGridViewX1 and fills the summary labels. Purchase
' prices and stock quantities are first combined in three dictionaries keyed by product ID,
' holding a value, a source flag and an operation text, and these are copied row by row into the
' grid table. Any failed read shows a message, logs the context's last exception and returns False
' before the grid is bound. ChkAmount decides whether the value, flag and operation columns are
' shown.
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Imports System.ComponentModel
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class ComunicaStocks
    Inherits OfficeForm

    ' carrega as opções iniciais
    Private Function _LoadData() As Boolean

        ' parametros de base de dados
        Dim DBParams As New Dictionary(Of SqlParameter, Object)

        ' inicializa variaveis
        Dim Sucesso As Boolean = False

        ' define declarações SQL
        Dim SQLString As String

        ' preço médio de compra
        SQLString = "SELECT" & vbNewLine
        ' The outer query groups purchase lines per product, document and unit, so a product
        ' bought on three documents yields three rows, each with its own quantity and unit price.
        SQLString += "    dt.ProductID" & vbNewLine
        SQLString += "    , dt.ProductCode" & vbNewLine
        SQLString += "    , dt.ProductHeight" & vbNewLine
        SQLString += "    , dt.ProductWidth" & vbNewLine
        SQLString += "    , dt.DocID" & vbNewLine
        SQLString += "    , dt.DocCode" & vbNewLine
        SQLString += "    , dt.DataDocFor" & vbNewLine
        SQLString += "    , dt.UMedida" & vbNewLine
        ' For lines whose unit is 'M2' the area is summed instead of the quantity, so both
        ' Quantidade and UnitPrice are per square metre on those rows.
        SQLString += "    , CAST(ROUND(CASE dt.UMedida WHEN 'M2' THEN SUM(dt.Area) ELSE SUM(dt.Quantidade) END, 3) AS DECIMAL(18,3)) AS Quantidade" & vbNewLine
        SQLString += "    , SUM(dt.Preco_Total) AS Preco_Total" & vbNewLine
        ' UnitPrice is the summed total divided by that quantity, rounded to three decimals; two
        ' M2 lines of area 1.5 and 2.5 with totals 30 and 50 give Quantidade 4.000 and UnitPrice
        ' 80 / 4 = 20.000.
        SQLString += "    , CAST(ROUND(SUM(dt.Preco_Total) / CASE dt.UMedida WHEN 'M2' THEN SUM(dt.Area) ELSE SUM(dt.Quantidade) END, 3) AS DECIMAL(18,3)) AS UnitPrice" & vbNewLine
        SQLString += "FROM" & vbNewLine
        SQLString += "(" & vbNewLine
        SQLString += "    SELECT" & vbNewLine
        SQLString += "        dcb.Codigo_Auto AS DocID" & vbNewLine
        SQLString += "        , dcb.Codigo AS DocCode" & vbNewLine
        SQLString += "        , dcb.DataDocFor" & vbNewLine
        SQLString += "        , dln.Codigo_Auto AS DocLineID" & vbNewLine
        SQLString += "        , dln.Linha AS DocLineCode" & vbNewLine
        SQLString += "        , dln.Cod_Prod AS ProductCode" & vbNewLine
        ' Dimensions are normalised so the smaller one becomes ProductHeight and the larger
        ' ProductWidth: Altura 1200 with Largura 800 gives height 800 and width 1200, the same as
        ' the swapped line. Nulls are read as 0 for the comparison only; the raw column is
        ' returned.
        SQLString += "	    , CASE WHEN ISNULL(dln.Altura, 0) < ISNULL(dln.Largura, 0) THEN dln.Altura ELSE dln.Largura END AS ProductHeight" & vbNewLine
        SQLString += "	    , CASE WHEN ISNULL(dln.Altura, 0) >= ISNULL(dln.Largura, 0) THEN dln.Altura ELSE dln.Largura END AS ProductWidth" & vbNewLine
        SQLString += "	    , p.Cod_Auto AS ProductID" & vbNewLine
        SQLString += "	    , dln.MdCalc" & vbNewLine
        SQLString += "        , dln.UMedida" & vbNewLine
        SQLString += "        , dln.Quantidade" & vbNewLine
        SQLString += "        , dln.Area" & vbNewLine
        SQLString += "        , dln.Preco_M2" & vbNewLine
        SQLString += "        , dln.Preco_Unit" & vbNewLine
        SQLString += "        , dln.Preco_Total" & vbNewLine
        SQLString += "    FROM documento_Ln dln" & vbNewLine
        SQLString += "    LEFT OUTER JOIN Documento_Cb dcb ON dln.Codigo = dcb.Codigo_Auto" & vbNewLine
        SQLString += "    LEFT OUTER JOIN DocumentExport de ON dln.Codigo_Auto = de.SLineId" & vbNewLine
        ' The product record is matched by code and by the same normalised dimensions built from
        ' Med_Y and Med_X, so a line whose sizes match no product of that code gets a NULL
        ' ProductID and is dropped by the HAVING clause.
        SQLString += "    LEFT OUTER JOIN Produtos p ON dln.Cod_Prod = p.Codigo AND CASE WHEN ISNULL(dln.Altura, 0) < ISNULL(dln.Largura, 0) THEN dln.Altura ELSE dln.Largura END = CASE WHEN ISNULL(p.Med_Y, 0) < ISNULL(p.Med_X, 0) THEN p.Med_Y ELSE p.Med_X END AND CASE WHEN ISNULL(dln.Altura, 0) >= ISNULL(dln.Largura, 0) THEN dln.Altura ELSE dln.Largura END = CASE WHEN ISNULL(p.Med_Y, 0) >= ISNULL(p.Med_X, 0) THEN p.Med_Y ELSE p.Med_X END" & vbNewLine
        SQLString += "    WHERE" & vbNewLine
        ' Only issued documents of types 14 and 24 whose InvoiceStatus is not 'A' and whose
        ' DataDocFor lies strictly before the cutoff are read.
        SQLString += "        dcb.Emitir = 1" & vbNewLine
        SQLString += "        AND dcb.InvoiceStatus <> 'A'" & vbNewLine
        SQLString += "        AND dcb.Tipo_Doc in (14,24)" & vbNewLine
        SQLString += "        AND dcb.DataDocFor < @DataDocFor" & vbNewLine
        SQLString += "        AND" & vbNewLine
        SQLString += "        (" & vbNewLine
        ' A line is kept when it has no DocumentExport row, when its export is of a type other
        ' than 18, or when its type-18 export is inactive, deleted, not issued or has status 'A'.
        SQLString += "            de.DTypeId IS NULL" & vbNewLine
        SQLString += "            OR de.DTypeId <> 18" & vbNewLine
        SQLString += "            OR (de.DTypeId = 18 AND de.IsActive = 0)" & vbNewLine
        SQLString += "            OR (de.DTypeId = 18 AND de.IsDeleted = 1)" & vbNewLine
        SQLString += "            OR (de.DTypeId = 18 AND de.DIssued = 0)" & vbNewLine
        SQLString += "            OR (de.DTypeId = 18 AND de.DStatus = 'A')" & vbNewLine
        SQLString += "         )" & vbNewLine
        ' Restricts the lines to product codes with at least one Produtos record flagged
        ' Move_Stock = 1.
        SQLString += "        AND (SELECT COUNT(*) FROM Produtos WHERE Codigo = dln.Cod_Prod AND Move_Stock = 1) > 0" & vbNewLine
        SQLString += "    ) dt " & vbNewLine
        SQLString += "GROUP BY" & vbNewLine
        SQLString += "    dt.ProductCode" & vbNewLine
        SQLString += "    , dt.ProductHeight" & vbNewLine
        SQLString += "    , dt.ProductWidth" & vbNewLine
        SQLString += "    , dt.ProductID" & vbNewLine
        SQLString += "    , dt.DocID" & vbNewLine
        SQLString += "    , dt.DocCode" & vbNewLine
        SQLString += "    , dt.DataDocFor" & vbNewLine
        SQLString += "    , dt.UMedida" & vbNewLine
        SQLString += "HAVING" & vbNewLine
        ' Groups without a matched product or with a non-positive summed quantity are discarded,
        ' so the valuation loop only sees positive purchase quantities.
        SQLString += "    dt.ProductID IS NOT NULL" & vbNewLine
        SQLString += "    AND CASE dt.UMedida WHEN 'M2' THEN SUM(dt.Area) ELSE SUM(dt.Quantidade) END > 0" & vbNewLine
        SQLString += "ORDER BY " & vbNewLine
        ' Within each product the newest documents come first, the order in which the valuation
        ' loop consumes them.
        SQLString += "    dt.ProductID" & vbNewLine
        SQLString += "    , dt.ProductCode" & vbNewLine
        SQLString += "    , dt.ProductHeight" & vbNewLine
        SQLString += "    , dt.ProductWidth" & vbNewLine
        SQLString += "    , dt.DataDocFor DESC" & vbNewLine

        ' The cutoff is 23:59:59 on the chosen day, so the <= comparisons of the stock queries
        ' include the whole day; the purchase query compares the same value with <.
        Dim CtrlDate As New DateTime(dtpEndDate.Value.Year, dtpEndDate.Value.Month, dtpEndDate.Value.Day, 23, 59, 59)

        ' Obtém preço médio de compra
        DBParams = New Dictionary(Of SqlParameter, Object)
        ' Each query gets a fresh dictionary mapping its SqlParameter to a value; ExecuteReader
        ' returns the rows as a DataTable and reports success through its third argument.
        DBParams.Add(New SqlParameter("@DataDocFor", SqlDbType.DateTime), CtrlDate)
        Dim DtMCP As DataTable = _modelContext.ExecuteReader(SQLString, DBParams, Sucesso)
        ' On failure the method shows a message, logs the context's last exception and returns
        ' False; every read below follows the same pattern.
        If Sucesso = False Then
            BrirobexComponents.MessageBox.Show("Erro ao Construir Tabela de Preços de Compra!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            _modelContext.LogException(_modelContext.LastException)
            Return False
        End If

        ' Obtém existências à data
        Sucesso = False
        ' Stock on hand per product at the cutoff is the StockZero opening quantity plus all
        ' StockIn minus all StockOut of movements whose header date, taken from SourceDate, else
        ' DocDate, else CreatedAt, is on or before the cutoff.
        SQLString = "SELECT" & vbNewLine
        SQLString += "    sb.ProductID" & vbNewLine
        SQLString += "    , (SELECT p.Codigo FROM Produtos p WHERE p.Cod_Auto = sb.ProductID) AS ProductCode" & vbNewLine
        SQLString += "    , (SELECT sz.Stock FROM StockZero sz WHERE sz.ID = sb.ProductID) AS Stock0" & vbNewLine
        SQLString += "    , ISNULL(SUM(sb.StockIn), 0) AS StockIn" & vbNewLine
        SQLString += "    , ISNULL(SUM(sb.StockOut), 0) AS StockOut" & vbNewLine
        SQLString += "    , ISNULL((SELECT sz.Stock FROM StockZero sz WHERE sz.ID = sb.ProductID), 0) + ISNULL(SUM(sb.StockIn), 0) - ISNULL(SUM(sb.StockOut), 0) AS Stock" & vbNewLine
        SQLString += "FROM StockBody sb" & vbNewLine
        SQLString += "LEFT OUTER JOIN StockHeader sh ON sb.StockHeaderID = sh.ID" & vbNewLine
        SQLString += "LEFT OUTER JOIN Documento_Cb dcb ON sb.DocID = dcb.Codigo_Auto" & vbNewLine
        SQLString += "WHERE" & vbNewLine
        SQLString += "    ISNULL(sh.SourceDate, ISNULL(sh.DocDate, sh.CreatedAt)) <= @DataDocFor" & vbNewLine
        SQLString += "GROUP BY" & vbNewLine
        SQLString += "    sb.ProductID" & vbNewLine
        SQLString += "HAVING" & vbNewLine
        SQLString += "    sb.ProductID IS NOT NULL" & vbNewLine
        SQLString += "UNION" & vbNewLine
        ' The second half adds products found only in StockZero with no dated movement up to the
        ' cutoff, valued at their opening quantity; its NOT IN list is the same set of IDs the
        ' first half returns, so no product ID comes from both halves.
        SQLString += "SELECT" & vbNewLine
        SQLString += "    sz.ID AS ProductID" & vbNewLine
        SQLString += "    , (SELECT p.Codigo FROM Produtos p WHERE p.Cod_Auto = sz.ID) AS ProductCode" & vbNewLine
        SQLString += "    , ISNULL(sz.Stock, 0) AS Stock0" & vbNewLine
        SQLString += "    , 0 AS StockIn" & vbNewLine
        SQLString += "    , 0 AS StockOut" & vbNewLine
        SQLString += "    , ISNULL(sz.Stock, 0) AS Stock" & vbNewLine
        SQLString += "FROM StockZero sz" & vbNewLine
        SQLString += "WHERE" & vbNewLine
        SQLString += "    sz.ID NOT IN" & vbNewLine
        SQLString += "    (" & vbNewLine
        SQLString += "        SELECT DISTINCT" & vbNewLine
        SQLString += "            sb.ProductID" & vbNewLine
        SQLString += "        FROM StockBody sb" & vbNewLine
        SQLString += "        LEFT OUTER JOIN StockHeader sh ON sb.StockHeaderID = sh.ID" & vbNewLine
        SQLString += "        LEFT OUTER JOIN Documento_Cb dcb ON sb.DocID = dcb.Codigo_Auto" & vbNewLine
        SQLString += "        WHERE" & vbNewLine
        SQLString += "            ISNULL(sh.SourceDate, ISNULL(sh.DocDate, sh.CreatedAt)) <= @DataDocFor" & vbNewLine
        SQLString += "            AND sb.ProductID IS NOT NULL" & vbNewLine
        SQLString += "    )" & vbNewLine
        SQLString += "ORDER BY" & vbNewLine
        SQLString += "    ProductID" & vbNewLine
        SQLString += "    , ProductCode" & vbNewLine

        DBParams = New Dictionary(Of SqlParameter, Object)
        DBParams.Add(New SqlParameter("@DataDocFor", SqlDbType.DateTime), CtrlDate)
        Dim DtStock As DataTable = _modelContext.ExecuteReader(SQLString, DBParams, Sucesso)
        If Sucesso = False Then
            BrirobexComponents.MessageBox.Show("Erro ao Construir Tabela de Existências!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            _modelContext.LogException(_modelContext.LastException)
            Return False
        End If

        ' Ciclo de definição dos preços de stock
        Dim DData As New Dictionary(Of Long, Decimal)
        Dim IsData As New Dictionary(Of Long, Short)
        Dim OpData As New Dictionary(Of Long, String)

        ' Each product is valued by walking its purchases from the newest back, pricing the stock
        ' on hand at the most recent purchase prices until their quantities cover it.
        For Each DtRow As DataRow In DtStock.Rows

            Dim LnProdID As Long = DtRow("ProductID")
            Dim LnOrigStock As Decimal = DtRow("Stock")

            Dim LnStock0 As Decimal = 0

            ' An empty result here leaves the product at value 0 and flag 0, which the later
            ' report lookups may replace.
            Dim DtRows() As DataRow = DtMCP.Select("ProductID = " & LnProdID, "DataDocFor DESC")
            Dim DRNr As Integer = 0

            ' Dictionary.Add throws on a repeated key, so DtStock has to hold one row per product
            ' ID.
            DData.Add(LnProdID, 0)
            IsData.Add(LnProdID, 0)
            OpData.Add(LnProdID, String.Empty)

            Dim LnSelPrice As Decimal = 0

            ' Products with zero or negative stock are not valued and keep value 0, flag 0 and an
            ' empty operation text.
            If LnOrigStock > 0 Then

                For Each DRow As DataRow In DtRows
                    Dim LnDocCode As String = DRow("DocCode")
                    Dim LnUnitPrice As Decimal = DRow("UnitPrice")
                    ' LnStock1 is the quantity already covered before this document, so the part
                    ' priced at this document is measured from it.
                    Dim LnStock1 As Decimal = LnStock0
                    ' Each visited document code is appended, separated by ' | ', and then
                    ' followed by the quantity and price used for it.
                    OpData(LnProdID) += If(OpData(LnProdID).Trim.Length > 0, " | ", "") & LnDocCode
                    ' The newest purchase price is kept to price any stock still uncovered after
                    ' all purchases.
                    If DRNr = 0 Then LnSelPrice = LnUnitPrice
                    LnStock0 += DRow("Quantidade")
                    ' For stock 10 and purchases, newest first, of 6 at 2.000 and 8 at 1.500: the
                    ' first row covers 6, recording 6 x 2.000 = 12.000. The second raises the
                    ' covered total to 14, which reaches 10, so only 10 - 6 = 4 more are priced at
                    ' 1.500. This gives 18.000 and flag 1. Had the first row been 10 or more, the
                    ' whole stock would be priced at it here.
                    If DRNr = 0 And LnStock0 >= LnOrigStock Then
                        OpData(LnProdID) += " (" & LnOrigStock & " x " & LnUnitPrice & ")"
                        DData(LnProdID) = LnOrigStock * LnUnitPrice
                        IsData(LnProdID) = 1
                        Exit For
                    Else
                        If DRNr = 0 Then
                            OpData(LnProdID) += " (" & LnStock0 & " x " & LnUnitPrice & ")"
                            DData(LnProdID) = LnStock0 * LnUnitPrice
                        Else
                            ' On a later document, once the running total reaches the stock, only
                            ' the remainder LnOrigStock - LnStock1 is priced and the loop stops;
                            ' otherwise the whole document quantity is added.
                            If LnStock0 >= LnOrigStock Then
                                OpData(LnProdID) += " (" & (LnOrigStock - LnStock1) & " x " & LnUnitPrice & ")"
                                DData(LnProdID) = DData(LnProdID) + ((LnOrigStock - LnStock1) * LnUnitPrice)
                                IsData(LnProdID) = 1
                                Exit For
                            Else
                                OpData(LnProdID) += " (" & (LnStock0 - LnStock1) & " x " & LnUnitPrice & ")"
                                DData(LnProdID) = DData(LnProdID) + ((LnStock0 - LnStock1) * LnUnitPrice)
                            End If
                        End If
                    End If
                    DRNr += 1
                Next

                ' When all purchases together cover less than the stock, the rest is priced at the
                ' newest price and the flag becomes 2. With stock 10 and only 7 bought, newest at
                ' 2.000, this adds 3 x 2.000. The DtRows.Count check keeps products without
                ' purchases at flag 0.
                If DtRows.Count > 0 And LnStock0 < LnOrigStock Then
                    OpData(LnProdID) += " (" & LnOrigStock - LnStock0 & " x " & LnSelPrice & ")"
                    DData(LnProdID) = DData(LnProdID) + ((LnOrigStock - LnStock0) * LnSelPrice)
                    IsData(LnProdID) = 2
                End If

            End If

        Next

        ' Arredondar preços
        Dim DDataNew As New Dictionary(Of Long, Decimal)
        ' Rounds every value to three decimals into a new dictionary instead of writing back into
        ' the one being enumerated.
        For Each vrec As KeyValuePair(Of Long, Decimal) In DData
            DDataNew.Add(vrec.Key, Math.Round(vrec.Value, 3))
        Next
        DData = DDataNew

        ' Substituir com resultados da comunição anterior
        For Each vrec As KeyValuePair(Of Long, Short) In New Dictionary(Of Long, Short)(IsData)

            ' The loop walks a copy of IsData because its body changes IsData entries. Only
            ' products still at flag 0 are looked up, with one query per product.
            If vrec.Value = 0 Then

                Sucesso = False
                ' Takes the product's row with the highest StockComHeaderID in any report, active
                ' or not. The unit value is closing value divided by closing quantity, or 0 when
                ' that quantity is not positive.
                SQLString = "SELECT TOP 1 CAST(ROUND(CASE WHEN ClosingStockQuantity <= 0 THEN 0 ELSE ClosingStockValue / ClosingStockQuantity END, 3) AS DECIMAL(18,3)) AS ClosingStockUnitValue, StockComHeaderID FROM StockComBodyDetail WHERE ProductID = @ProductID ORDER BY StockComHeaderID DESC" & vbNewLine
                DBParams = New Dictionary(Of SqlParameter, Object)
                DBParams.Add(New SqlParameter("@ProductID", SqlDbType.BigInt), vrec.Key)
                Dim DtStockCom As DataTable = _modelContext.ExecuteReader(SQLString, DBParams, Sucesso)
                If Sucesso = False Then
                    BrirobexComponents.MessageBox.Show("Erro ao Verificar se Existe Valor na Tabela de Histórico (Comunicação Anterior)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    _modelContext.LogException(_modelContext.LastException)
                    Return False
                End If
                ' With no earlier row the value is Nothing, which IsNumeric rejects, so the
                ' product stays at flag 0; a DBNull unit value is rejected the same way.
                Dim vStockComID As Object = If(DtStockCom.Rows.Count > 0, DtStockCom.Rows(0)("ClosingStockUnitValue"), Nothing)

                ' The key came from DtStock, so this Select always finds the product's row.
                Dim LnStockQty As Decimal = DtStock.Select("ProductID = " & vrec.Key)(0)("Stock")

                ' Flag 10 marks a value taken from an earlier report: its positive unit value
                ' times the stock on hand, with that report's header ID as the operation.
                If IsNumeric(vStockComID) = True AndAlso vStockComID > 0 AndAlso LnStockQty > 0 Then
                    DData(vrec.Key) = Math.Round(LnStockQty * vStockComID, 3)
                    IsData(vrec.Key) = 10
                    OpData(vrec.Key) = DtStockCom.Rows(0)("StockComHeaderID").ToString
                End If

            End If

        Next

        ' Obter Detalhes de Stock
        Sucesso = False
        ' Reads the latest active report: active detail rows whose StockComHeaderID is the highest
        ' among active rows, with unit values derived as in the previous lookup. These values
        ' price grid products still flagged 0 after the fill loop.
        SQLString = "SELECT" & vbNewLine
        SQLString += "    scbd.ProductID" & vbNewLine
        SQLString += "    , scbd.ProductCode" & vbNewLine
        SQLString += "    , scbd.ProductHeight" & vbNewLine
        SQLString += "    , scbd.ProductWidth" & vbNewLine
        SQLString += "    , scbd.UnitOfMeasure" & vbNewLine
        SQLString += "    , CAST(ROUND(CASE WHEN scbd.ClosingStockQuantity <= 0 THEN 0 ELSE scbd.ClosingStockValue / scbd.ClosingStockQuantity END, 3) AS DECIMAL(18,3)) AS ClosingStockUnitValue" & vbNewLine
        SQLString += "    , scbd.StockComHeaderID" & vbNewLine
        SQLString += "FROM StockComBodyDetail scbd" & vbNewLine
        SQLString += "LEFT OUTER JOIN StockComHeader sch ON scbd.StockComHeaderID = sch.ID" & vbNewLine
        SQLString += "WHERE" & vbNewLine
        SQLString += "    scbd.IsActive = 1" & vbNewLine
        SQLString += "    AND scbd.StockComHeaderID = (SELECT MAX(scbd2.StockComHeaderID) FROM StockComBodyDetail scbd2 LEFT OUTER JOIN StockComHeader sch2 ON scbd2.StockComHeaderID = sch2.ID WHERE scbd2.IsActive = 1)" & vbNewLine
        SQLString += "ORDER BY" & vbNewLine
        SQLString += "    scbd.ProductID" & vbNewLine

        ' This read has no parameters, so Nothing is passed instead of a parameter dictionary.
        Dim DtSCBodyDetail As DataTable = _modelContext.ExecuteReader(SQLString, Nothing, Sucesso)
        If Sucesso = False Then
            BrirobexComponents.MessageBox.Show("Erro ao Construir Tabela de Preços de Última Comunicação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            _modelContext.LogException(_modelContext.LastException)
            Return False
        End If

        ' Obter Artigos com Movimento em Stock
        Sucesso = False
        ' Builds the grid table from the same stock union as the stock query, adding category,
        ' description, dimensions, activity and Move_Stock flags and the purchase unit
        ' description. The value columns start as placeholders -1.0, '-1' and NULL, which the fill
        ' loop overwrites.
        SQLString = "SELECT" & vbNewLine
        SQLString += "    dt.ProductCategory" & vbNewLine
        SQLString += "    , dt.ProductID" & vbNewLine
        SQLString += "    , dt.ProductCode" & vbNewLine
        SQLString += "    , dt.ProductDescription" & vbNewLine
        SQLString += "    , dt.ProductNumberCode" & vbNewLine
        ' Non-positive dimensions are returned as NULL, leaving the cell empty instead of showing
        ' 0.
        SQLString += "    , CASE WHEN dt.ProductHeight <= 0 THEN NULL ELSE dt.ProductHeight END AS ProductHeight" & vbNewLine
        SQLString += "    , CASE WHEN dt.ProductWidth <= 0 THEN NULL ELSE dt.ProductWidth END AS ProductWidth" & vbNewLine
        ' The quantity is returned twice: ClosingStockDefaultQuantity is hidden in the grid, while
        ' ClosingStockQuantity is the visible, writable copy.
        SQLString += "    , ISNULL(dt.ClosingStockQuantity, 0) AS ClosingStockDefaultQuantity" & vbNewLine
        SQLString += "    , ISNULL(dt.ClosingStockQuantity, 0) AS ClosingStockQuantity" & vbNewLine
        SQLString += "    , dt.UnitOfMeasure" & vbNewLine
        SQLString += "    , ISNULL(dt.ProductActive, 0) AS PActive" & vbNewLine
        SQLString += "    , ISNULL(dt.ProductMoveStock, 0) AS MoveStock" & vbNewLine
        SQLString += "    , ISNULL(dt.ClosingStockDefaultValue, 0) AS ClosingStockDefaultValue" & vbNewLine
        SQLString += "    , ISNULL(dt.ClosingStockValue, 0) AS ClosingStockValue" & vbNewLine
        SQLString += "    , dt.ClosingStockData" & vbNewLine
        SQLString += "    , dt.ClosingStockDataOperation" & vbNewLine
        ' IsActive is true only for products with positive closing stock.
        SQLString += "    , CAST(CASE WHEN ClosingStockQuantity > 0 THEN 1 ELSE 0 END AS BIT) AS IsActive" & vbNewLine
        SQLString += "FROM" & vbNewLine
        SQLString += "(" & vbNewLine
        SQLString += "SELECT" & vbNewLine
        SQLString += "    sb.ProductID" & vbNewLine
        SQLString += "    , (SELECT TOP 1 p.Tipo FROM Produtos p WHERE p.Cod_Auto = sb.ProductID) AS ProductCategory" & vbNewLine
        SQLString += "    , sb.ProductCode" & vbNewLine
        SQLString += "    , (SELECT TOP 1 CASE WHEN ISNULL(p.Med_Y, 0) < ISNULL(p.Med_X, 0) THEN ISNULL(p.Med_Y, 0) ELSE ISNULL(p.Med_X, 0) END FROM Produtos p WHERE p.Cod_Auto = sb.ProductID) AS ProductHeight" & vbNewLine
        SQLString += "    , (SELECT TOP 1 CASE WHEN ISNULL(p.Med_Y, 0) >= ISNULL(p.Med_X, 0) THEN ISNULL(p.Med_Y, 0) ELSE ISNULL(p.Med_X, 0) END FROM Produtos p WHERE p.Cod_Auto = sb.ProductID) AS ProductWidth" & vbNewLine
        SQLString += "    , (SELECT TOP 1 p.Descricao FROM Produtos p WHERE p.Cod_Auto = sb.ProductID) AS ProductDescription" & vbNewLine
        SQLString += "    , sb.ProductCode AS ProductNumberCode" & vbNewLine
        SQLString += "    , (SELECT TOP 1 p.Activo FROM Produtos p WHERE p.Cod_Auto = sb.ProductID) AS ProductActive" & vbNewLine
        SQLString += "    , (SELECT TOP 1 p.Move_Stock FROM Produtos p WHERE p.Cod_Auto = sb.ProductID) AS ProductMoveStock" & vbNewLine
        SQLString += "    , ISNULL((SELECT sz.Stock FROM StockZero sz WHERE sz.ID = sb.ProductID), 0) + ISNULL(SUM(sb.StockIn), 0) - ISNULL(SUM(sb.StockOut), 0) AS ClosingStockQuantity" & vbNewLine
        SQLString += "    , (SELECT TOP 1 UPPER(um.Descricao) FROM UMedida um WHERE um.Cod_UM = (SELECT TOP 1 p.UM_Compra FROM Produtos p WHERE p.Cod_Auto = sb.ProductID)) AS UnitOfMeasure" & vbNewLine
        SQLString += "    , -1.0 AS ClosingStockDefaultValue" & vbNewLine
        SQLString += "    , '-1' AS ClosingStockData" & vbNewLine
        SQLString += "    , CAST(NULL AS VARCHAR(1024)) AS ClosingStockDataOperation" & vbNewLine
        SQLString += "    , -1.0 AS ClosingStockValue" & vbNewLine
        SQLString += "FROM StockBody sb" & vbNewLine
        SQLString += "LEFT OUTER JOIN StockHeader sh ON sb.StockHeaderID = sh.ID" & vbNewLine
        SQLString += "LEFT OUTER JOIN Documento_Cb dcb ON sb.DocID = dcb.Codigo_Auto" & vbNewLine
        SQLString += "LEFT OUTER JOIN Produtos p ON p.Cod_Auto = sb.ProductID" & vbNewLine
        SQLString += "WHERE" & vbNewLine
        SQLString += "    ISNULL(sh.SourceDate, ISNULL(sh.DocDate, sh.CreatedAt)) <= @DataDocFor" & vbNewLine
        SQLString += "GROUP BY" & vbNewLine
        SQLString += "    sb.ProductID" & vbNewLine
        SQLString += "    , sb.ProductCode" & vbNewLine
        SQLString += "HAVING" & vbNewLine
        SQLString += "    sb.ProductID IS NOT NULL" & vbNewLine
        SQLString += "UNION" & vbNewLine
        SQLString += "SELECT" & vbNewLine
        SQLString += "    sz.ID AS ProductID" & vbNewLine
        SQLString += "    , (SELECT TOP 1 p.Tipo FROM Produtos p WHERE p.Cod_Auto = sz.ID) AS ProductCategory" & vbNewLine
        SQLString += "    , (SELECT TOP 1 p.Codigo FROM Produtos p WHERE p.Cod_Auto = sz.ID) AS ProductCode" & vbNewLine
        ' Products taken only from StockZero get their dimensions and number code from StockZero
        ' itself, normalised smaller-first like the other half.
        SQLString += "    , CASE WHEN ISNULL(sz.Height, 0) < ISNULL(sz.Width, 0) THEN ISNULL(sz.Height, 0) ELSE ISNULL(sz.Width, 0) END AS ProductHeight" & vbNewLine
        SQLString += "	, CASE WHEN ISNULL(sz.Height, 0) >= ISNULL(sz.Width, 0) THEN ISNULL(sz.Height, 0) ELSE ISNULL(sz.Width, 0) END AS ProductWidth" & vbNewLine
        SQLString += "    , (SELECT TOP 1 p.Descricao FROM Produtos p WHERE p.Cod_Auto = sz.ID) AS ProductDescription" & vbNewLine
        SQLString += "    , sz.Code AS ProductNumberCode" & vbNewLine
        SQLString += "    , (SELECT TOP 1 p.Activo FROM Produtos p WHERE p.Cod_Auto = sz.ID) AS ProductActive" & vbNewLine
        SQLString += "    , (SELECT TOP 1 p.Move_Stock FROM Produtos p WHERE p.Cod_Auto = sz.ID) AS ProductMoveStock" & vbNewLine
        SQLString += "    , sz.Stock AS ClosingStockQuantity" & vbNewLine
        SQLString += "    , (SELECT TOP 1 UPPER(um.Descricao) FROM UMedida um WHERE um.Cod_UM = (SELECT TOP 1 p.UM_Compra FROM Produtos p WHERE p.Cod_Auto = sz.ID)) AS UnitOfMeasure" & vbNewLine
        SQLString += "    , -1.0 AS ClosingStockDefaultValue" & vbNewLine
        SQLString += "    , '-1' AS ClosingStockData" & vbNewLine
        SQLString += "    , CAST(NULL AS VARCHAR(1024)) AS ClosingStockDataOperation" & vbNewLine
        SQLString += "    , -1.0 AS ClosingStockValue" & vbNewLine
        SQLString += "FROM StockZero sz" & vbNewLine
        SQLString += "LEFT OUTER JOIN Produtos p ON p.Cod_Auto = sz.ID" & vbNewLine
        SQLString += "WHERE" & vbNewLine
        SQLString += "    sz.ID NOT IN" & vbNewLine
        SQLString += "    (" & vbNewLine
        SQLString += "        SELECT DISTINCT" & vbNewLine
        SQLString += "            sb.ProductID" & vbNewLine
        SQLString += "        FROM StockBody sb" & vbNewLine
        SQLString += "        LEFT OUTER JOIN StockHeader sh ON sb.StockHeaderID = sh.ID" & vbNewLine
        SQLString += "        LEFT OUTER JOIN Documento_Cb dcb ON sb.DocID = dcb.Codigo_Auto" & vbNewLine
        SQLString += "        WHERE" & vbNewLine
        SQLString += "            ISNULL(sh.SourceDate, ISNULL(sh.DocDate, sh.CreatedAt)) <= @DataDocFor" & vbNewLine
        SQLString += "            AND sb.ProductID IS NOT NULL" & vbNewLine
        SQLString += "    )" & vbNewLine
        SQLString += ") dt" & vbNewLine
        SQLString += "ORDER BY" & vbNewLine
        ' Products with positive stock come first, then by Move_Stock and active flags ascending,
        ' so unflagged products precede flagged ones within each group, then by code, size and ID.
        SQLString += "    CASE WHEN dt.ClosingStockQuantity > 0 THEN 1 ELSE 0 END DESC" & vbNewLine
        SQLString += "    , ISNULL(dt.ProductMoveStock, 0) ASC" & vbNewLine
        SQLString += "    ,ISNULL(dt.ProductActive, 0) ASC" & vbNewLine
        SQLString += "    , ProductCode" & vbNewLine
        SQLString += "    , ProductHeight" & vbNewLine
        SQLString += "    , ProductWidth" & vbNewLine
        SQLString += "    , ProductID" & vbNewLine

        DBParams = New Dictionary(Of SqlParameter, Object)
        DBParams.Add(New SqlParameter("@DataDocFor", SqlDbType.DateTime), CtrlDate)
        Dim DtSCData As DataTable = _modelContext.ExecuteReader(SQLString, DBParams, Sucesso)
        If Sucesso = False Then
            BrirobexComponents.MessageBox.Show("Erro ao Construir Tabela de Detalhes de Stock!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            _modelContext.LogException(_modelContext.LastException)
            Return False
        End If

        ' Marca as colunas que podem ser editadas
        DtSCData.Columns("ClosingStockQuantity").ReadOnly = False
        ' These columns are opened for writes because the loops below overwrite their
        ' placeholders. ClosingStockValue must also accept DBNull, which the fill loop stores for
        ' products without a positive value.
        DtSCData.Columns("ClosingStockDefaultValue").ReadOnly = False
        DtSCData.Columns("ClosingStockData").ReadOnly = False
        DtSCData.Columns("ClosingStockDataOperation").ReadOnly = False
        DtSCData.Columns("ClosingStockDataOperation").AllowDBNull = True
        DtSCData.Columns("ClosingStockValue").ReadOnly = False
        DtSCData.Columns("ClosingStockValue").AllowDBNull = True

        ' Copies the dictionaries into each grid row by product ID; a grid product absent from
        ' DtStock would make the lookup throw KeyNotFoundException. The flag goes into the text
        ' column ClosingStockData, so it is stored as text such as '1' or '10'.
        For Itr = 0 To DtSCData.Rows.Count - 1
            Dim LnProductID As Long = DtSCData.Rows(Itr)("ProductID")
            Dim DblVal As Decimal = DData(LnProductID)
            Dim DblData As Decimal = IsData(LnProductID)
            Dim StrOperation As String = OpData(LnProductID)
            DtSCData.Rows(Itr)("ClosingStockDefaultValue") = DblVal
            DtSCData.Rows(Itr)("ClosingStockData") = DblData
            ' The operation text is trimmed and cut to 1024 characters, the width declared for
            ' that column in the query.
            DtSCData.Rows(Itr)("ClosingStockDataOperation") = If(StrOperation.Trim.Length > 1024, StrOperation.Trim.Substring(0, 1024), StrOperation.Trim)
            ' Only a positive value is shown; a zero or negative one leaves the cell empty.
            If DblVal > 0 Then
                DtSCData.Rows(Itr)("ClosingStockValue") = DblVal
            Else
                DtSCData.Rows(Itr)("ClosingStockValue") = DBNull.Value
            End If
        Next

        ' Actualizar preços de última comunicação caso seja identificado o código do produto existente
        For Itr = 0 To DtSCData.Rows.Count - 1
            Dim LnProductID As Long = DtSCData.Rows(Itr)("ProductID")
            ' ClosingStockData holds the flag as text. Comparing it with 0 makes Visual Basic
            ' convert the text to a number, so only rows still flagged '0' are priced from the
            ' latest active report.
            Dim StrHData As String = DtSCData.Rows(Itr)("ClosingStockData")
            Dim DblQty As Decimal = -1
            Dim DblVal As Decimal = -1
            ' Quantity and value default to -1, so an empty ClosingStockValue counts as not
            ' positive and the row can still be priced.
            If IsNumeric(DtSCData.Rows(Itr)("ClosingStockQuantity")) = True Then DblQty = DtSCData.Rows(Itr)("ClosingStockQuantity")
            If IsNumeric(DtSCData.Rows(Itr)("ClosingStockValue")) = True Then DblVal = DtSCData.Rows(Itr)("ClosingStockValue")
            If StrHData = 0 Then
                ' Every detail row is scanned for each grid row. If the report holds several rows
                ' for the product, each overwrites the previous and the last one read wins. For
                ' example, quantity 5 at unit value 3.200 gives 16.000, flag 10 and that report's
                ' header ID as the operation.
                For Each DtCRow As DataRow In DtSCBodyDetail.Rows
                    Dim LnRefProductID As Long = DtCRow("ProductID")
                    If LnProductID = LnRefProductID Then
                        If DblQty > 0 And DblVal <= 0 Then
                            Dim UnitValue As Decimal = DtCRow("ClosingStockUnitValue")
                            DtSCData.Rows(Itr)("ClosingStockValue") = Math.Round(DblQty * UnitValue, 3)
                            DtSCData.Rows(Itr)("ClosingStockData") = 10
                            DtSCData.Rows(Itr)("ClosingStockDataOperation") = DtCRow("StockComHeaderID")
                        End If
                    End If
                Next
            End If
        Next

        ' Aresentar com configurações mais gerais
        DataGridViewX1.Columns.Clear()

        ' Fonte de dados
        DataGridViewX1.DataSource = DtSCData

        ' Identificação das caracteristicas das colunas
        DataGridViewX1.Columns("ProductCategory").HeaderText = "C"
        ' The grid generates one column per DataTable column on binding, so these settings address
        ' the query's column aliases and must change with them.
        DataGridViewX1.Columns("ProductCategory").Width = 30
        DataGridViewX1.Columns("ProductCategory").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewX1.Columns("ProductID").HeaderText = "PID"
        DataGridViewX1.Columns("ProductID").Width = 50
        DataGridViewX1.Columns("ProductID").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewX1.Columns("ProductID").Visible = True
        DataGridViewX1.Columns("ProductCode").HeaderText = "Code"
        DataGridViewX1.Columns("ProductCode").Width = 140
        DataGridViewX1.Columns("ProductDescription").HeaderText = "Description"
        DataGridViewX1.Columns("ProductDescription").Width = 200
        ' When values are shown the description keeps a fixed width and the Operation column fills
        ' the remaining space; otherwise the description fills it.
        If ChkAmount.Checked = True Then
            DataGridViewX1.Columns("ProductDescription").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        Else
            DataGridViewX1.Columns("ProductDescription").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If
        DataGridViewX1.Columns("ProductNumberCode").HeaderText = "Num"
        DataGridViewX1.Columns("ProductNumberCode").Width = 150
        DataGridViewX1.Columns("ProductNumberCode").Visible = False
        DataGridViewX1.Columns("ProductHeight").HeaderText = "Height"
        DataGridViewX1.Columns("ProductHeight").Width = 75
        DataGridViewX1.Columns("ProductHeight").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewX1.Columns("ProductWidth").HeaderText = "Width"
        DataGridViewX1.Columns("ProductWidth").Width = 75
        DataGridViewX1.Columns("ProductWidth").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewX1.Columns("ClosingStockDefaultQuantity").HeaderText = "Quantity"
        DataGridViewX1.Columns("ClosingStockDefaultQuantity").Width = 70
        DataGridViewX1.Columns("ClosingStockDefaultQuantity").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' The default quantity and default value copies are hidden; the visible Quantity and Value
        ' columns are the writable ones.
        DataGridViewX1.Columns("ClosingStockDefaultQuantity").Visible = False
        DataGridViewX1.Columns("ClosingStockQuantity").HeaderText = "Quantity"
        DataGridViewX1.Columns("ClosingStockQuantity").Width = 70
        DataGridViewX1.Columns("ClosingStockQuantity").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewX1.Columns("UnitOfMeasure").HeaderText = "Unit"
        DataGridViewX1.Columns("UnitOfMeasure").Width = 30
        DataGridViewX1.Columns("UnitOfMeasure").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewX1.Columns("PActive").HeaderText = "PActive"
        DataGridViewX1.Columns("PActive").Width = 60
        DataGridViewX1.Columns("PActive").Visible = True
        DataGridViewX1.Columns("MoveStock").HeaderText = "MoveStock"
        DataGridViewX1.Columns("MoveStock").Width = 70
        DataGridViewX1.Columns("MoveStock").Visible = True
        DataGridViewX1.Columns("ClosingStockDefaultValue").HeaderText = "Value"
        DataGridViewX1.Columns("ClosingStockDefaultValue").Width = 100
        DataGridViewX1.Columns("ClosingStockDefaultValue").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewX1.Columns("ClosingStockDefaultValue").Visible = False
        DataGridViewX1.Columns("ClosingStockValue").HeaderText = "Value"
        DataGridViewX1.Columns("ClosingStockValue").Width = 100
        DataGridViewX1.Columns("ClosingStockValue").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' The value, flag and operation columns follow the state of ChkAmount at the moment this
        ' method runs.
        If ChkAmount.Checked = True Then
            DataGridViewX1.Columns("ClosingStockValue").Visible = True
        Else
            DataGridViewX1.Columns("ClosingStockValue").Visible = False
        End If
        DataGridViewX1.Columns("ClosingStockData").HeaderText = "Data"
        DataGridViewX1.Columns("ClosingStockData").Width = 40
        DataGridViewX1.Columns("ClosingStockData").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        If ChkAmount.Checked = True Then
            DataGridViewX1.Columns("ClosingStockData").Visible = True
        Else
            DataGridViewX1.Columns("ClosingStockData").Visible = False
        End If
        DataGridViewX1.Columns("ClosingStockDataOperation").HeaderText = "Operation"
        DataGridViewX1.Columns("ClosingStockDataOperation").Width = 200
        DataGridViewX1.Columns("ClosingStockDataOperation").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        If ChkAmount.Checked = True Then
            DataGridViewX1.Columns("ClosingStockDataOperation").Visible = True
        Else
            DataGridViewX1.Columns("ClosingStockDataOperation").Visible = False
        End If
        DataGridViewX1.Columns("IsActive").HeaderText = "Com"
        DataGridViewX1.Columns("IsActive").Width = 50
        DataGridViewX1.Columns("IsActive").Visible = True

        ' Estatisticas
        LblStatusValue.Text = "Lido"
        ' Makes the status and statistics labels visible once the data has been read.
        LblStatusSeparator.Visible = True
        LblProducts0Title.Visible = True
        LblLegendInfo.Visible = True

        Dim ProdN As Integer = 0
        Dim TotVal As Decimal = 0

        ' The grid's new-row placeholder is skipped. An empty value or exactly 0 counts as a
        ' product valued at zero; positive values go into the total.
        For Each DGRow As DataGridViewRow In DataGridViewX1.Rows
            If DGRow.IsNewRow = False AndAlso IsDBNull(DGRow.Cells("ClosingStockValue").Value) Then
                ProdN += 1
            ElseIf IsNumeric(DGRow.Cells("ClosingStockValue").Value) = True Then
                ' A negative value matches neither branch, so it is neither counted nor added to
                ' the total.
                If DGRow.Cells("ClosingStockValue").Value = 0 Then
                    ProdN += 1
                ElseIf DGRow.Cells("ClosingStockValue").Value > 0 Then
                    TotVal += DGRow.Cells("ClosingStockValue").Value
                End If
            End If
        Next

        ' Both figures reach the labels through implicit conversion to text, with the total
        ' keeping the three-decimal rounding applied above.
        LblProducts0Value.Text = ProdN
        LblProducts0Value.Visible = True
        LblProducts0Separator.Visible = True
        LblClosingStockValueTitle.Visible = True
        LblClosingStockValueValue.Text = TotVal
        LblClosingStockValueValue.Visible = True

        ' Visibilidade do filtro
        GrpDataFilter.Visible = True
        ' The filter group and ChkAmount are made visible only after every read has succeeded.
        ChkAmount.Visible = True

        ' True tells the caller that the grid and labels now reflect the chosen date.
        Return True

    End Function

End Class
