' Rebuilds a chain of SQL Server views for the user named in Principal.lblUser.Text, reporting
' sales per product, average purchase cost and gross margin over the date range chosen on the
' form. Apaga_Cria_Vistas sets the two date pickers to whole days, opens one connection and reuses
' one SqlCommand to drop and recreate each view. NomeVista builds every view name, so each user's
' views stay separate. Sales are handled per product type VS, VD, VT and PC, each with a base
' view, a FINAL view regrouped by product and a margin view joined to the purchase-cost views. The
' purchase-cost views are rebuilt last from type-14 documents with no date filter. Each statement
' runs in its own Try with an empty Catch, so a failing drop or create does not stop the remaining
' steps.
Imports System.Data
Imports System.Data.SqlClient

Imports System.Runtime.InteropServices
Imports System.Drawing
Imports System.Net.Mail
Imports DevComponents.DotNetBar
Imports System.Threading.Thread
Imports System.Data.OleDb


Partial Public Class Intrastat
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "FUNÇÕES TABELAS RELATORIO"

    ''' <summary>
    ''' Overwrites DtpData_Inicio.Value with the start of its day and DtpData_Fim.Value with
    ''' 23:59:59 of its day, so the pickers keep those times after the call. The range is inclusive
    ''' at both ends. If the start day is after the end day, the sales views are still created but
    ''' return no rows.
    ''' </summary>
    Private Sub Apaga_Cria_Vistas()

        Dim sqlConn As SqlConnection = Nothing
        ' One command object serves every statement; each step sets CommandType, CommandText and
        ' Connection again before executing.
        Dim sqlComm As SqlCommand


        Dim numero As Integer
        Dim mySQLquery As String
        Dim convStr As String

        Dim diaI As String

        Dim diaF As String

        'ESTA CONSTANTE É USADAS PARA DEVOLVER O VALOR DA STRING LIGAÇÃO PREVIAMENTE GRAVADO PELAS DEFINIÇÕES DA APLICAÇÃO
        Dim connectionString As String = My.Settings.BrirobexConnectionString

        'ESTA CONSTANTE SERVE PARA FORMATAR E OBTER A "DATE" DO "DATETIMEPICKER"
        'QUE DEVIDO À SUA AMPLITUDE INCLUI DIA, HORAS, MINUTOS, SEGUNDOS, ETC...
        'DADO QUE A COMPARAÇÃO É SÓ FEITA PELO DIA, DEFINIR HORAS, MINUTOS SE SEGUNDOS NO INICIO E NO FIM DO DIA
        '(SOMOS OBRIGADOS A REPETIR OS 2 PROCEDIMENTOS)

        DtpData_Inicio.Format = DateTimePickerFormat.Custom


        DtpData_Inicio.CustomFormat = "dd-MM-yyyy HH:mm:ss"

        ' Keeps only the date part: a start pick at 15:27 on some day becomes 00:00:00 of that
        ' day, so documents from the whole first day are counted.
        DtpData_Inicio.Value = New DateTime(DtpData_Inicio.Value.Year, DtpData_Inicio.Value.Month, DtpData_Inicio.Value.Day, 0, 0, 0)
        ' Style 105 reads the text as dd-mm-yyyy, so diaI and diaF are written day first whatever
        ' the current culture.
        diaI = DtpData_Inicio.Value.ToString("dd-MM-yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)


        ' Switching back to a date-only format hides the forced time on screen; the string already
        ' captured in diaI does not change.
        DtpData_Inicio.CustomFormat = "dd-MM-yyyy"
        '***************************************************************************************************************



        DtpData_Fim.Format = DateTimePickerFormat.Custom


        DtpData_Fim.CustomFormat = "dd-MM-yyyy HH:mm:ss"

        '***************************************************************************************************************
        DtpData_Fim.Value = New DateTime(DtpData_Fim.Value.Year, DtpData_Fim.Value.Month, DtpData_Fim.Value.Day, 23, 59, 59)
        ' Same pattern for the end of the range: 23:59:59 of the chosen day, so documents stamped
        ' up to that second on the last day are counted.
        diaF = DtpData_Fim.Value.ToString("dd-MM-yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)

        DtpData_Fim.CustomFormat = "dd-MM-yyyy"


        '***************************************************************************************************************

        sqlConn = New SqlConnection(connectionString)
        ' variável para apagar vistas existentes 


        sqlComm = New SqlCommand
        ' comando para apagar vistas existentes  VENDAS
        Try
            ' DROP fails when the view does not exist yet, for example on a user's first run; the
            ' empty Catch lets the matching CREATE further down still run.
            sqlComm.CommandType = CommandType.Text
            sqlComm.CommandText = "DROP VIEW " & NomeVista("VENDAS_POR_ARTIGO_VS_")
            sqlComm.Connection = sqlConn
            ' The connection is opened only here, inside the first Try. If Open fails, every later
            ' ExecuteNonQuery also throws on the closed connection and is swallowed, so the method
            ' ends with no view changed.
            sqlConn.Open()
            numero = sqlComm.ExecuteNonQuery()

        Catch ex As System.Exception

        End Try

        Try
            sqlComm.CommandType = CommandType.Text
            sqlComm.CommandText = "DROP VIEW " & NomeVista("VENDAS_POR_ARTIGO_VS_FINAL_")
            sqlComm.Connection = sqlConn
            numero = sqlComm.ExecuteNonQuery()

        Catch ex As System.Exception

        End Try


        ' Dropped along with the VS views and rebuilt only after the VS base and FINAL views it
        ' reads have been created.
        Try
            sqlComm.CommandType = CommandType.Text
            sqlComm.CommandText = "DROP VIEW " & NomeVista("COMPRAS_ARTIGOS_MEDIAS_FINAL_VS_")
            sqlComm.Connection = sqlConn
            numero = sqlComm.ExecuteNonQuery()

        Catch ex As System.Exception

        End Try

        ' comando para criar vistas VENDAS 
        Try
            With sqlComm
                .CommandType = CommandType.Text
                ' Takes VS lines whose header is a document of type 1, 13 or 45 with EMITIR = 1,
                ' INVOICESTATUS other than 'A' and DataEmissao between diaI and diaF, grouped by
                ' Cod_Prod. The dates are written into the SQL text and parsed by CONVERT style
                ' 105.
                .CommandText = "CREATE VIEW " & NomeVista("VENDAS_POR_ARTIGO_VS_") & " AS " _
                & "SELECT Cod_Prod AS Produto, SUM(Quantidade) AS Quantidade, SUM(AREA) AS AreaTotal, AVG(Preco_M2) as PrecoMedio " _
                 & "FROM dbo.DOCUMENTO_LN WHERE (TpProd = 'VS') AND (Codigo IN " _
                  & "(SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB WHERE (Tipo_Doc IN ('1', '13', '45')) AND EMITIR = 1 AND INVOICESTATUS <> 'A' AND (DataEmissao >= CONVERT(DATETIME, '" & diaI & "', 105)) AND (DataEmissao <= CONVERT(DATETIME, '" & diaF & "', 105)))) GROUP BY Cod_Prod"
                .Connection = sqlConn
                numero = sqlComm.ExecuteNonQuery()
            End With
        Catch ex As System.Exception


        End Try

        ' comando para criar vistas VENDAS FINAL
        Try
            With sqlComm
                .CommandType = CommandType.Text
                ' Must be created after the base view it selects from. The VS base already has one
                ' row per Cod_Prod, so this regrouping leaves the sums unchanged, and AVG over a
                ' single PrecoMedio returns that same value.
                .CommandText = "CREATE VIEW " & NomeVista("VENDAS_POR_ARTIGO_VS_FINAL_") & " AS " _
                & "SELECT Produto, SUM(Quantidade) AS Quantidade, SUM(AreaTotal) AS AreaTotal, AVG(PrecoMedio) as PrecoMedio" _
                & " FROM " & NomeVista("VENDAS_POR_ARTIGO_VS_") & "  GROUP BY Produto"
                .Connection = sqlConn
                numero = sqlComm.ExecuteNonQuery()
            End With
        Catch ex As System.Exception


        End Try

        ' comando para criar vistas COMPRAS
        Try
            With sqlComm
                .CommandType = CommandType.Text
                ' The CTE has the same bracketed name as the view, and the outer select reads the
                ' CTE. Products with no purchase cost get CustoMedio 0 through coalesce. Example:
                ' PrecoMedio 50 and CustoMedio 40 give (10*100)/50 = 20. A PrecoMedio of 0 becomes
                ' a NULL divisor through NULLIF, and ISNULL then reports 0. The joined
                ' COMPRAS_ARTIGOS_MEDIAS_FINAL_ is dropped and recreated further down this method.
                .CommandText = "CREATE VIEW " & NomeVista("COMPRAS_ARTIGOS_MEDIAS_FINAL_VS_") & " AS " _
                & "with " & NomeVista("COMPRAS_ARTIGOS_MEDIAS_FINAL_VS_") & " as " _
                & "( select t1.Produto, t1.Quantidade, t1.AreaTotal, t1.PrecoMedio, coalesce(t2.CustoMedio, 0) AS CustoMedio from " & NomeVista("VENDAS_POR_ARTIGO_VS_FINAL_") & " t1 " _
                & "left join " & NomeVista("COMPRAS_ARTIGOS_MEDIAS_FINAL_") & " t2 on t1.Produto = t2.Produto) " _
                & "select *, ISNULL((((PrecoMedio-CustoMedio)*100)/NULLIF (PrecoMedio, 0)),0) as MargemBruta from " & NomeVista("COMPRAS_ARTIGOS_MEDIAS_FINAL_VS_") & " "
                .Connection = sqlConn
                numero = sqlComm.ExecuteNonQuery()
            End With
        Catch ex As System.Exception


        End Try
        ' comando para apagar vistas existentessaida
        Try
            sqlComm.CommandType = CommandType.Text
            ' The VD group repeats the VS sequence: drop three views, then create base, FINAL and
            ' margin in that order.
            sqlComm.CommandText = "DROP VIEW " & NomeVista("VENDAS_POR_ARTIGO_VD_")
            sqlComm.Connection = sqlConn
            numero = sqlComm.ExecuteNonQuery()
        Catch ex As System.Exception
        End Try
        Try
            ' comando para apagar vistas existentes 
            sqlComm.CommandType = CommandType.Text
            sqlComm.CommandText = "DROP VIEW " & NomeVista("VENDAS_POR_ARTIGO_VD_FINAL_")
            sqlComm.Connection = sqlConn
            numero = sqlComm.ExecuteNonQuery()
        Catch ex As System.Exception
        End Try
        Try
            sqlComm.CommandType = CommandType.Text
            sqlComm.CommandText = "DROP VIEW " & NomeVista("COMPRAS_ARTIGOS_MEDIAS_FINAL_VD_")
            sqlComm.Connection = sqlConn
            numero = sqlComm.ExecuteNonQuery()
        Catch ex As System.Exception
        End Try

        Try
            With sqlComm
                ' comando para criar vistas VENDAS Destino
                .CommandType = CommandType.Text
                ' Each VD line is counted twice, once under Cod_Prod and once under Cod_Prod_DP,
                ' and UNION ALL keeps both groups. Lines whose Cod_Prod_DP is NULL form one group
                ' with a NULL Produto.
                .CommandText = "CREATE VIEW " & NomeVista("VENDAS_POR_ARTIGO_VD_") & " AS " _
               & "SELECT Cod_Prod  AS Produto, SUM(Quantidade) AS Quantidade, SUM(AREA) AS AreaTotal, AVG(Preco_M2) as PrecoMedio " _
                 & "FROM dbo.DOCUMENTO_LN WHERE (TpProd = 'VD') AND (Codigo IN " _
                  & "(SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB WHERE (Tipo_Doc IN ('1', '13', '45'))" _
                  & " AND EMITIR = 1 AND INVOICESTATUS <> 'A' AND (DataEmissao >= CONVERT(DATETIME, '" & diaI & "', 105)) " & "AND (DataEmissao <= CONVERT(DATETIME, '" & diaF & "', 105)))) GROUP BY Cod_Prod " _
                  & "union all " & "SELECT Cod_Prod_DP  AS Produto, SUM(Quantidade) AS Quantidade, SUM(AREA) AS AreaTotal, AVG(Preco_M2) as PrecoMedio " _
                 & "FROM dbo.DOCUMENTO_LN WHERE (TpProd = 'VD') AND (Codigo IN " _
                  & "(SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB WHERE (Tipo_Doc IN ('1', '13', '45'))" _
                  & " AND EMITIR = 1 AND INVOICESTATUS <> 'A' AND (DataEmissao >= CONVERT(DATETIME, '" & diaI & "', 105)) " & "AND (DataEmissao <= CONVERT(DATETIME, '" & diaF & "', 105)))) GROUP BY Cod_Prod_DP "
                .Connection = sqlConn
                numero = sqlComm.ExecuteNonQuery()
            End With
        Catch ex As System.Exception


        End Try

        ' comando para criar vistas VENDAS FINAL
        Try
            With sqlComm
                .CommandType = CommandType.Text
                ' Merges rows that share a product code across the two branches. Quantities and
                ' areas add up, while PrecoMedio is a plain average of the branch averages.
                ' Example: 5 units at 10 under Cod_Prod and 3 units at 20 under Cod_Prod_DP give
                ' Quantidade 8 and PrecoMedio 15.
                .CommandText = "CREATE VIEW " & NomeVista("VENDAS_POR_ARTIGO_VD_FINAL_") & " AS " _
                & "SELECT Produto, SUM(Quantidade) AS Quantidade, SUM(AreaTotal) AS AreaTotal, AVG(PrecoMedio) as PrecoMedio" _
                & " FROM " & NomeVista("VENDAS_POR_ARTIGO_VD_") & "  GROUP BY Produto"
                .Connection = sqlConn
                numero = sqlComm.ExecuteNonQuery()
            End With
        Catch ex As System.Exception


        End Try

        ' comando para criar vistas COMPRAS
        Try
            With sqlComm
                .CommandType = CommandType.Text
                ' Same margin formula as the VS view, applied to the VD FINAL totals.
                .CommandText = "CREATE VIEW " & NomeVista("COMPRAS_ARTIGOS_MEDIAS_FINAL_VD_") & " AS " _
                & "with " & NomeVista("COMPRAS_ARTIGOS_MEDIAS_FINAL_VD_") & " as " _
                & "( select t1.Produto, t1.Quantidade, t1.AreaTotal, t1.PrecoMedio, coalesce(t2.CustoMedio, 0) AS CustoMedio from " & NomeVista("VENDAS_POR_ARTIGO_VD_FINAL_") & " t1 " _
                & "left join " & NomeVista("COMPRAS_ARTIGOS_MEDIAS_FINAL_") & " t2 on t1.Produto = t2.Produto) " _
                & "select *, ISNULL((((PrecoMedio-CustoMedio)*100)/NULLIF (PrecoMedio, 0)),0) as MargemBruta from " & NomeVista("COMPRAS_ARTIGOS_MEDIAS_FINAL_VD_") & " "
                .Connection = sqlConn
                numero = sqlComm.ExecuteNonQuery()
            End With
        Catch ex As System.Exception


        End Try
        ' comando para apagar vistas existentes transformação
        Try
            ' The VT group follows the same drop, base, FINAL and margin sequence as VS and VD.
            sqlComm.CommandType = CommandType.Text
            sqlComm.CommandText = "DROP VIEW " & NomeVista("VENDAS_POR_ARTIGO_VT_") & " "
            sqlComm.Connection = sqlConn
            numero = sqlComm.ExecuteNonQuery()

        Catch ex As System.Exception

        End Try
        Try
            sqlComm.CommandType = CommandType.Text
            sqlComm.CommandText = "DROP VIEW " & NomeVista("VENDAS_POR_ARTIGO_VT_FINAL_") & " "
            sqlComm.Connection = sqlConn
            numero = sqlComm.ExecuteNonQuery()

        Catch ex As System.Exception

        End Try

        Try
            sqlComm.CommandType = CommandType.Text
            sqlComm.CommandText = "DROP VIEW " & NomeVista("COMPRAS_ARTIGOS_MEDIAS_FINAL_VT_") & " "
            sqlComm.Connection = sqlConn
            numero = sqlComm.ExecuteNonQuery()
        Catch ex As System.Exception
        End Try

        Try
            With sqlComm
                .CommandType = CommandType.Text
                ' Three UNION ALL branches count each VT line under Cod_Prod, Cod_Prod_DP and
                ' Cod_Prod_TRP. All three branches share the same header filter and date range.
                .CommandText = "CREATE VIEW " & NomeVista("VENDAS_POR_ARTIGO_VT_") & " AS " _
                 & "SELECT Cod_Prod  AS Produto, SUM(Quantidade) AS Quantidade, SUM(AREA) AS AreaTotal, AVG(Preco_M2) as PrecoMedio " _
                 & "FROM dbo.DOCUMENTO_LN WHERE (TpProd = 'VT') AND (Codigo IN " _
                  & "(SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB WHERE (Tipo_Doc IN ('1', '13', '45'))" _
                  & " AND EMITIR = 1 AND INVOICESTATUS <> 'A' AND (DataEmissao >= CONVERT(DATETIME, '" & diaI & "', 105)) " _
                  & "AND (DataEmissao <= CONVERT(DATETIME, '" & diaF & "', 105)))) GROUP BY Cod_Prod " _
                  & "union all " _
                  & "SELECT Cod_Prod_DP  AS Produto, SUM(Quantidade) AS Quantidade, SUM(AREA) AS AreaTotal, AVG(Preco_M2) as PrecoMedio " _
                 & "FROM dbo.DOCUMENTO_LN WHERE (TpProd = 'VT') AND (Codigo IN " _
                  & "(SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB WHERE (Tipo_Doc IN ('1', '13', '45'))" _
                  & " AND EMITIR = 1 AND INVOICESTATUS <> 'A' AND (DataEmissao >= CONVERT(DATETIME, '" & diaI & "', 105)) " _
                  & "AND (DataEmissao <= CONVERT(DATETIME, '" & diaF & "', 105)))) GROUP BY Cod_Prod_DP " _
                & "union all " _
                  & "SELECT Cod_Prod_TRP  AS Produto, SUM(Quantidade) AS Quantidade, SUM(AREA) AS AreaTotal, AVG(Preco_M2) as PrecoMedio " _
                 & "FROM dbo.DOCUMENTO_LN WHERE (TpProd = 'VT') AND (Codigo IN " _
                  & "(SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB WHERE (Tipo_Doc IN ('1', '13', '45'))" _
                  & " AND EMITIR = 1 AND INVOICESTATUS <> 'A' AND (DataEmissao >= CONVERT(DATETIME, '" & diaI & "', 105)) " _
                  & "AND (DataEmissao <= CONVERT(DATETIME, '" & diaF & "', 105)))) GROUP BY Cod_Prod_TRP "
                .Connection = sqlConn
                numero = sqlComm.ExecuteNonQuery()
            End With
        Catch ex As System.Exception


        End Try

        ' comando para criar vistas VENDAS FINAL
        Try
            With sqlComm
                .CommandType = CommandType.Text
                ' Collapses the three branches into one row per product code. As with VD,
                ' PrecoMedio averages the branch averages without weighting them by quantity.
                .CommandText = "CREATE VIEW " & NomeVista("VENDAS_POR_ARTIGO_VT_FINAL_") & " AS " _
                & "SELECT Produto, SUM(Quantidade) AS Quantidade, SUM(AreaTotal) AS AreaTotal, AVG(PrecoMedio) as PrecoMedio" _
                & " FROM " & NomeVista("VENDAS_POR_ARTIGO_VT_") & "  GROUP BY Produto"
                .Connection = sqlConn
                numero = sqlComm.ExecuteNonQuery()
            End With
        Catch ex As System.Exception


        End Try


        ' comando para criar vistas COMPRAS
        Try
            With sqlComm
                .CommandType = CommandType.Text
                ' Same margin formula again, over the VT FINAL totals.
                .CommandText = "CREATE VIEW " & NomeVista("COMPRAS_ARTIGOS_MEDIAS_FINAL_VT_") & " AS " _
                & "with " & NomeVista("COMPRAS_ARTIGOS_MEDIAS_FINAL_VT_") & " as " _
                & "( select t1.Produto, t1.Quantidade, t1.AreaTotal, t1.PrecoMedio, coalesce(t2.CustoMedio, 0) AS CustoMedio from " & NomeVista("VENDAS_POR_ARTIGO_VT_FINAL_") & " t1 " _
                & "left join " & NomeVista("COMPRAS_ARTIGOS_MEDIAS_FINAL_") & " t2 on t1.Produto = t2.Produto) " _
                & "select *, ISNULL((((PrecoMedio-CustoMedio)*100)/NULLIF (PrecoMedio, 0)),0) as MargemBruta from " & NomeVista("COMPRAS_ARTIGOS_MEDIAS_FINAL_VT_") & " "
                .Connection = sqlConn
                numero = sqlComm.ExecuteNonQuery()
            End With
        Catch ex As System.Exception


        End Try

        ' comando para apagar vistas existentes PC
        Try
            ' The PC group drops only its base and FINAL views here. Its margin view is dropped
            ' and rebuilt with the purchase-cost views below, after COMPRAS_ARTIGOS_MEDIAS_FINAL_
            ' has been recreated.
            sqlComm.CommandType = CommandType.Text
            sqlComm.CommandText = "DROP VIEW " & NomeVista("VENDAS_POR_ARTIGO_PC_") & " "
            sqlComm.Connection = sqlConn
            numero = sqlComm.ExecuteNonQuery()

        Catch ex As System.Exception

        End Try
        Try
            sqlComm.CommandType = CommandType.Text
            sqlComm.CommandText = "DROP VIEW " & NomeVista("VENDAS_POR_ARTIGO_PC_FINAL_") & " "
            sqlComm.Connection = sqlConn
            numero = sqlComm.ExecuteNonQuery()
        Catch ex As System.Exception
        End Try

        Try
            With sqlComm
                ' comando para criar vistas PC
                .CommandType = CommandType.Text
                ' PC lines carry no area: AreaTotal is NULL here, so the SUM in the PC FINAL view
                ' is also NULL for every PC product.
                .CommandText = "CREATE VIEW " & NomeVista("VENDAS_POR_ARTIGO_PC_") & " AS " _
                & "SELECT Cod_Prod AS Produto, SUM(Quantidade) AS Quantidade, NULL AS AreaTotal, AVG(Preco_M2) as PrecoMedio " _
                 & "FROM dbo.DOCUMENTO_LN WHERE (TpProd = 'PC') AND (Codigo IN " _
                  & "(SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB WHERE (Tipo_Doc IN ('1', '13', '45'))" _
                  & " AND EMITIR = 1 AND INVOICESTATUS <> 'A' AND (DataEmissao >= CONVERT(DATETIME, '" & diaI & "', 105)) " _
                  & "AND (DataEmissao <= CONVERT(DATETIME, '" & diaF & "', 105)))) GROUP BY Cod_Prod"
                .Connection = sqlConn
                numero = sqlComm.ExecuteNonQuery()
            End With
        Catch ex As System.Exception


        End Try

        ' comando para criar vistas PC FINAL
        Try
            With sqlComm
                .CommandType = CommandType.Text
                ' Must follow the PC base view it reads; it regroups that view by Produto as the
                ' other FINAL views do.
                .CommandText = "CREATE VIEW " & NomeVista("VENDAS_POR_ARTIGO_PC_FINAL_") & " AS " _
                & "SELECT Produto, SUM(Quantidade) AS Quantidade, SUM(AreaTotal) AS AreaTotal, AVG(PrecoMedio) as PrecoMedio" _
                & " FROM " & NomeVista("VENDAS_POR_ARTIGO_PC_") & "  GROUP BY Produto"
                .Connection = sqlConn
                numero = sqlComm.ExecuteNonQuery()
            End With
        Catch ex As System.Exception


        End Try


        '****************************************************************************************
        '****************************************************************************************
        ' comando para apagar vistas existentes COMPRAS
        Try
            ' Purchase-cost chain: COMPRAS_ARTIGOS_ feeds COMPRAS_ARTIGOS_MEDIAS_, which feeds
            ' COMPRAS_ARTIGOS_MEDIAS_FINAL_, and the four margin views join that last one. All of
            ' these are dropped first and then created in dependency order.
            sqlComm.CommandType = CommandType.Text
            sqlComm.CommandText = "DROP VIEW " & NomeVista("COMPRAS_ARTIGOS_") & " "
            sqlComm.Connection = sqlConn
            numero = sqlComm.ExecuteNonQuery()

        Catch ex As System.Exception

        End Try
        '--------------------------------------------------------------------------------
        Try
            sqlComm.CommandType = CommandType.Text
            sqlComm.CommandText = "DROP VIEW " & NomeVista("COMPRAS_ARTIGOS_MEDIAS_") & " "
            sqlComm.Connection = sqlConn
            numero = sqlComm.ExecuteNonQuery()

        Catch ex As System.Exception

        End Try
        '-----------------------------------------------------------------------------
        Try
            sqlComm.CommandType = CommandType.Text
            sqlComm.CommandText = "DROP VIEW " & NomeVista("COMPRAS_ARTIGOS_MEDIAS_FINAL_") & " "
            sqlComm.Connection = sqlConn
            numero = sqlComm.ExecuteNonQuery()

        Catch ex As System.Exception
        End Try

        Try
            sqlComm.CommandType = CommandType.Text
            sqlComm.CommandText = "DROP VIEW " & NomeVista("COMPRAS_ARTIGOS_MEDIAS_FINAL_PC_") & " "
            sqlComm.Connection = sqlConn
            numero = sqlComm.ExecuteNonQuery()
        Catch ex As System.Exception
        End Try

        Try
            sqlComm.CommandType = CommandType.Text
            ' Lists each purchase line (document type 14, Emitir = 1, InvoiceStatus other than
            ' 'A') with its price and emission date. There is no date range, so costs come from
            ' the full history. The two UNION ALL branches split TpProd into 'PC' and everything
            ' else, so together they cover every line with a non-NULL TpProd. TOP (100) PERCENT
            ' has no ORDER BY and does not limit the rows.
            sqlComm.CommandText = "CREATE VIEW " & NomeVista("COMPRAS_ARTIGOS_") & " AS " _
            & "SELECT TOP (100) PERCENT dbo.DOCUMENTO_LN.Cod_Prod AS Produto, dbo.DOCUMENTO_LN.Preco_M2, dbo.DOCUMENTO_CB.DataEmissao " _
            & "FROM dbo.DOCUMENTO_LN INNER JOIN dbo.DOCUMENTO_CB ON dbo.DOCUMENTO_LN.Codigo = dbo.DOCUMENTO_CB.Codigo_Auto " _
            & "WHERE (dbo.DOCUMENTO_LN.TpProd <> 'PC') " _
            & "AND (dbo.DOCUMENTO_LN.Codigo IN (SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB AS DOCUMENTO_CB_1 WHERE (Tipo_Doc IN ('14')) AND (Emitir = 1) AND (InvoiceStatus <> 'A') ) ) " _
              & "UNION ALL SELECT TOP (100) PERCENT dbo.DOCUMENTO_LN.Cod_Prod AS Produto, dbo.DOCUMENTO_LN.Preco_M2, dbo.DOCUMENTO_CB.DataEmissao " _
            & "FROM dbo.DOCUMENTO_LN INNER JOIN dbo.DOCUMENTO_CB ON dbo.DOCUMENTO_LN.Codigo = dbo.DOCUMENTO_CB.Codigo_Auto " _
            & "WHERE (dbo.DOCUMENTO_LN.TpProd = 'PC') AND   (dbo.DOCUMENTO_LN.Codigo IN (SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB AS DOCUMENTO_CB_1 WHERE (Tipo_Doc IN ('14')) AND (Emitir = 1) AND (InvoiceStatus <> 'A') ) ) "
            sqlComm.Connection = sqlConn
            numero = sqlComm.ExecuteNonQuery()

        Catch ex As System.Exception
        End Try
        ' comando para criar vistas COMPRAS
        Try
            With sqlComm
                .CommandType = CommandType.Text
                ' Ranks each product's purchase lines newest first and keeps ranks 1 to 3. The
                ' windowed AVG, applied after that filter, repeats the mean of the kept rows on
                ' each of them. Example: prices 10, 12, 14 and 20, from newest to oldest, keep 10,
                ' 12 and 14 and give CustoMedio 12 on three rows. Lines tied on DataEmissao are
                ' ranked in no fixed order.
                .CommandText = "CREATE VIEW " & NomeVista("COMPRAS_ARTIGOS_MEDIAS_") & " AS " _
                & "WITH CTE AS ( SELECT ROW_NUMBER() OVER(PARTITION BY Produto ORDER BY DataEmissao DESC) AS RN ,Produto, Preco_M2  " _
                & " FROM   " & NomeVista("COMPRAS_ARTIGOS_") & ") SELECT Produto, AVG(Preco_M2) OVER(PARTITION BY Produto) AS CustoMedio " _
                & "FROM   CTE WHERE  RN BETWEEN 1 AND 3 "
                .Connection = sqlConn
                numero = sqlComm.ExecuteNonQuery()
            End With
        Catch ex As System.Exception


        End Try

        Try
            With sqlComm
                .CommandType = CommandType.Text
                ' Reduces the repeated rows to one per product. Averaging identical values leaves
                ' CustoMedio unchanged; for example, three rows of 12 give 12.
                .CommandText = "CREATE VIEW " & NomeVista("COMPRAS_ARTIGOS_MEDIAS_FINAL_") & " AS " _
                & "select Produto,avg(CustoMedio) as CustoMedio from " & NomeVista("COMPRAS_ARTIGOS_MEDIAS_") & " group by Produto "

                .Connection = sqlConn
                numero = sqlComm.ExecuteNonQuery()
            End With
        Catch ex As System.Exception
        End Try

        Try
            With sqlComm
                .CommandType = CommandType.Text
                ' Created last because it joins COMPRAS_ARTIGOS_MEDIAS_FINAL_, which is rebuilt
                ' just above. It uses the same coalesce and margin formula as the VS, VD and VT
                ' margin views.
                .CommandText = "CREATE VIEW " & NomeVista("COMPRAS_ARTIGOS_MEDIAS_FINAL_PC_") & " AS " _
                & "with " & NomeVista("COMPRAS_ARTIGOS_MEDIAS_FINAL_PC_") & " as " _
                & "( select t1.Produto, t1.Quantidade, t1.AreaTotal, t1.PrecoMedio, coalesce(t2.CustoMedio, 0) AS CustoMedio from " & NomeVista("VENDAS_POR_ARTIGO_PC_FINAL_") & " t1 " _
                & "left join " & NomeVista("COMPRAS_ARTIGOS_MEDIAS_FINAL_") & " t2 on t1.Produto = t2.Produto) " _
                & "select *, ISNULL((((PrecoMedio-CustoMedio)*100)/NULLIF (PrecoMedio, 0)),0) as MargemBruta from " & NomeVista("COMPRAS_ARTIGOS_MEDIAS_FINAL_PC_") & " "
                .Connection = sqlConn
                numero = sqlComm.ExecuteNonQuery()
            End With
        Catch ex As System.Exception
        End Try

        ' Reached whatever the outcome of the earlier steps, because each of them caught its own
        ' error.
        sqlConn.Close()

    End Sub

    ''' <summary>
    ''' Builds a bracket-quoted identifier from the prefix and the user text, doubling any ']' so it
    ''' cannot end the identifier early. Example: prefix VENDAS_POR_ARTIGO_VS_ with user text ab]c
    ''' gives [VENDAS_POR_ARTIGO_VS_ab]]c]. Every view name in this method goes through here, which
    ''' keeps each user's views separate.
    ''' </summary>
    Private Function NomeVista(ByVal prefixo As String) As String
        Return "[" & (prefixo & Principal.lblUser.Text).Replace("]", "]]") & "]"
    End Function
#End Region

End Class
