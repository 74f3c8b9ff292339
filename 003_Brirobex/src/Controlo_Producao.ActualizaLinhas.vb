' Rebuilds the production-control tree and its summary labels from the database, driven by the
' text of CmbFiltro and the two date pickers. For the two billing filters, the ten SQL strings go
' as one array to DocumentExportTable.DocumentManufacturingOrderBilledStatus2, and the returned
' tables supply both the tree data and the five totals. For the other four filters, the totals
' come from scalar queries run here and the tree data from five SqlDataAdapters. Either way, the
' five row sets end up in one DataSet under fixed table names, linked by DataRelations from order
' header to line and from line to each of three work tables. The tree is then walked order by line
' by work stage, with the status flags choosing each node's image and the class field mostra
' recording whether a stage's header node already exists.
Imports System.Math
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar
Imports WinControls
Imports System.Drawing.Printing
Imports System.Security.Cryptography
Imports DevComponents.DotNetBar.Controls
Imports Brirobex.Utils
Imports Brirobex.Model
Imports Brirobex.Services
Imports Brirobex.BrirobexComponents

Partial Public Class Controlo_Producao
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Returns 0 on every path that reaches its end, so callers get nothing from the return value;
    ''' the real output is the refilled TreeListView, the ten total labels and the progress bar. Any
    ''' exception inside the Try is caught and swallowed without a message. That leaves whatever
    ''' labels were already set and whatever nodes had been added before the failure.
    ''' </summary>
    Private Function Actualiza_Linhas()

        ' The custom format has to be in place before the pickers' Text is read further down. That
        ' Text is sent as @DataInicio and @DataFim, and the SQL parses it with CONVERT style 105,
        ' which reads day-month-year, so changing this format changes how every direct query
        ' interprets the range.
        DtpData_Inicio.Format = DateTimePickerFormat.Custom
        DtpData_Inicio.CustomFormat = "dd-MM-yyyy HH:mm:ss"
        ' Snaps the start picker to midnight of its chosen day, so the range begins at 00:00:00
        ' whatever time the control held. This writes back into the control's Value, so the user
        ' sees the normalised time as well.
        DtpData_Inicio.Value = New Date(DtpData_Inicio.Value.Year, DtpData_Inicio.Value.Month, DtpData_Inicio.Value.Day, 0, 0, 0)
        Dim data_Inicio As Date = DtpData_Inicio.Value
        Dim data_Inicio_Str As String = DtpData_Inicio.Value
        DtpData_Fim.Format = DateTimePickerFormat.Custom
        DtpData_Fim.CustomFormat = "dd-MM-yyyy HH:mm:ss"
        ' The end is pushed to 23:59:59 of its own day, so the whole final day is inside the
        ' range. Picking the same day in both controls covers that single day from 00:00:00 to
        ' 23:59:59.
        DtpData_Fim.Value = New Date(DtpData_Fim.Value.Year, DtpData_Fim.Value.Month, DtpData_Fim.Value.Day, 23, 59, 59)
        ' data_Fim is the end value converted to a string by the current culture. The billing
        ' branches pass this string, not a Date, to DocumentManufacturingOrderBilledStatus2, next
        ' to the Date data_Inicio.
        Dim data_Fim As String = DtpData_Fim.Value
        Dim data_Fim_date As Date = DtpData_Fim.Value
        ' i is incremented for every second-stage and storage work row while the tree is built.
        ' The If i = 0 tests after those loops use it to add a bare header node when the loop
        ' added nothing.
        Dim i As Integer = 0
        ' Flips once per order, so consecutive order nodes alternate between bold and regular; it
        ' starts True, so the first order is bold.
        Dim alterna As Boolean = True
        ' Becomes True only after BeginUpdate has been called, so the Catch block calls EndUpdate
        ' only when a matching BeginUpdate is pending.
        Dim emActualizacao As Boolean = False

        ' Runs before the Try, so an exception from Actualiza_Totais_Tempera is not handled by
        ' this method and stops the refresh before any query below is built.
        Actualiza_Totais_Tempera()

        Try
            Dim ligacao As String = My.Settings.BrirobexConnectionString

            ' This connection is never opened in this method. It serves only the five
            ' SqlDataAdapters near the end, and Fill opens and closes a closed connection by
            ' itself.
            Dim ligacao_base As New SqlClient.SqlConnection(ligacao)
            ' Exactly one filter branch below fills these five strings. Everything after the
            ' branches, from the adapters to the tree, relies on one of the six option texts
            ' having matched CmbFiltro.Text.
            Dim strDocs As String = Nothing
            Dim strLinhas As String = Nothing
            Dim strWorks As String = Nothing
            Dim strWorks2 As String = Nothing
            Dim strWorks3 As String = Nothing

            ' Stays Nothing for the four filters that query directly; only the two billing
            ' branches assign it. The IsNothing test before the DataSet is built uses that to
            ' choose between the returned tables and the adapters.
            Dim data_table As DataTable() = Nothing
            ' Holds the zone codes picked for the zone filter. It is empty for every other filter,
            ' so the loops that add @ZonaN parameters add none there.
            Dim zonasFiltro As New List(Of String)
            ' The billing branch builds its SQL around @TCommonFilter, a table variable that none
            ' of these strings declares. The strings are therefore handed to
            ' DocumentManufacturingOrderBilledStatus2 and are not run by the adapters below,
            ' because data_table is set on this path.
            If CmbFiltro.Text = "Ordens a Faturar" Then

                ' A separate ModelContext on the same connection string, opened here and closed
                ' and released as soon as the tables have been fetched.
                Dim contexto As New ModelContext(My.Settings.BrirobexConnectionString)
                If contexto.Open() = False Then
                    ' When the open fails, it writes a log line with the user label, the current
                    ' date and time and this form's caption, then shows a message and closes the
                    ' form.
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - INICIO - Erro ao aceder a base de dados!")
                    BrirobexComponents.MessageBox.Show("Erro ao aceder a base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Me.Close()
                End If
                ' Unlike the header queries of the non-billing filters, this one left-joins
                ' @TCommonFilter to add a Lines column. That column is read only in the billing
                ' modes, where it drives the per-line markers parsed during the tree build.
                strDocs = "SELECT Codigo_Auto, Codigo, Nome_Cliente, CONVERT(NVARCHAR(10), DataEmissao, 105) AS DataEmissao, CONVERT(NVARCHAR(10), Data_Entrega, 105) AS Data_Entrega, Pronto, Executing, t1.Lines AS Lines FROM DOCUMENTO_CB LEFT OUTER JOIN @TCommonFilter t1 ON DOCUMENTO_CB.Codigo_Auto = t1.Id WHERE DOCUMENTO_CB.InvoiceStatus <> 'A' AND Codigo_Auto IN (SELECT Id FROM @TCommonFilter) ORDER BY Codigo_Auto ASC"
                ' Selects the lines of the same documents as strDocs, under the same InvoiceStatus
                ' and filter conditions. This matters because relDocs later requires every line's
                ' Codigo to match a loaded header's Codigo_Auto.
                strLinhas = "SELECT * FROM DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto FROM DOCUMENTO_CB WHERE DOCUMENTO_CB.InvoiceStatus <> 'A' AND Codigo_Auto IN (SELECT Id FROM @TCommonFilter)))"
                ' The three work queries differ only in their table: DOCUMENTO_WORK_LN,
                ' DOCUMENTO_WORK_LN_2 and DOCUMENTO_WORK_LN_3. Each is joined to
                ' VW_DISTINCT_TRANSFORM_CB for the Descricao shown in the tree and limited to
                ' works whose header belongs to one of the selected documents.
                strWorks = "SELECT DOCUMENTO_WORK_CB.Codigo, DOCUMENTO_WORK_LN.CodAuto, DOCUMENTO_WORK_LN.CodigoCB, DOCUMENTO_WORK_LN.Codwork, DOCUMENTO_WORK_LN.Quantidade, DOCUMENTO_WORK_LN.CodLinhaDocumento, DOCUMENTO_WORK_LN.Valor, DOCUMENTO_WORK_LN.Pronto, DOCUMENTO_WORK_LN.Executing, VW_DISTINCT_TRANSFORM_CB.Descricao FROM DOCUMENTO_WORK_LN INNER JOIN DOCUMENTO_WORK_CB ON DOCUMENTO_WORK_LN.CodigoCB = DOCUMENTO_WORK_CB.Codigo INNER JOIN VW_DISTINCT_TRANSFORM_CB ON DOCUMENTO_WORK_LN.Codwork = VW_DISTINCT_TRANSFORM_CB.Codigo WHERE DOCUMENTO_WORK_LN.CodigoCB IN (SELECT Codigo FROM DOCUMENTO_WORK_CB AS DOCUMENTO_WORK_CB_1 WHERE CodDocumento IN (SELECT codigo FROM DOCUMENTO_CB WHERE DOCUMENTO_CB.InvoiceStatus <> 'A' AND Codigo_Auto IN (SELECT Id FROM @TCommonFilter)))"
                strWorks2 = "SELECT DOCUMENTO_WORK_CB.Codigo, DOCUMENTO_WORK_LN_2.CodAuto, DOCUMENTO_WORK_LN_2.CodigoCB, DOCUMENTO_WORK_LN_2.Codwork, DOCUMENTO_WORK_LN_2.Quantidade, DOCUMENTO_WORK_LN_2.CodLinhaDocumento, DOCUMENTO_WORK_LN_2.Valor, DOCUMENTO_WORK_LN_2.Pronto, dbo.DOCUMENTO_WORK_LN_2.Executing, VW_DISTINCT_TRANSFORM_CB.Descricao FROM DOCUMENTO_WORK_LN_2 INNER JOIN DOCUMENTO_WORK_CB ON DOCUMENTO_WORK_LN_2.CodigoCB = DOCUMENTO_WORK_CB.Codigo INNER JOIN VW_DISTINCT_TRANSFORM_CB ON DOCUMENTO_WORK_LN_2.Codwork = VW_DISTINCT_TRANSFORM_CB.Codigo WHERE DOCUMENTO_WORK_LN_2.CodigoCB IN (SELECT  Codigo  FROM DOCUMENTO_WORK_CB AS DOCUMENTO_WORK_CB_1 WHERE CodDocumento IN (SELECT codigo FROM dbo.DOCUMENTO_CB WHERE DOCUMENTO_CB.InvoiceStatus <> 'A' AND Codigo_Auto IN (SELECT Id FROM @TCommonFilter)))"
                strWorks3 = "SELECT DOCUMENTO_WORK_CB.Codigo, DOCUMENTO_WORK_LN_3.CodAuto, DOCUMENTO_WORK_LN_3.CodigoCB, DOCUMENTO_WORK_LN_3.Codwork, DOCUMENTO_WORK_LN_3.Quantidade, DOCUMENTO_WORK_LN_3.CodLinhaDocumento, DOCUMENTO_WORK_LN_3.Valor, DOCUMENTO_WORK_LN_3.Pronto, DOCUMENTO_WORK_LN_3.Executing, VW_DISTINCT_TRANSFORM_CB.Descricao FROM DOCUMENTO_WORK_LN_3 INNER JOIN DOCUMENTO_WORK_CB ON DOCUMENTO_WORK_LN_3.CodigoCB = DOCUMENTO_WORK_CB.Codigo INNER JOIN VW_DISTINCT_TRANSFORM_CB ON DOCUMENTO_WORK_LN_3.Codwork = VW_DISTINCT_TRANSFORM_CB.Codigo WHERE DOCUMENTO_WORK_LN_3.CodigoCB IN (SELECT Codigo FROM dbo.DOCUMENTO_WORK_CB AS DOCUMENTO_WORK_CB_1 WHERE CodDocumento IN ( SELECT codigo FROM dbo.DOCUMENTO_CB WHERE DOCUMENTO_CB.InvoiceStatus <> 'A' AND Codigo_Auto IN (SELECT Id FROM @TCommonFilter)))"

                ' Total pieces for lines of type PC. The inner GROUP BY TpProd, Quantidade sums
                ' per distinct quantity value, and the outer SUM adds those sums back up, giving
                ' the plain total. For example, quantities 2, 2 and 5 form groups worth 4 and 5,
                ' so the result is 9. With no PC lines, the derived table is empty and ISNULL
                ' turns the NULL into 0.
                Dim sql_Tot_PC_Producao As String = "SELECT ISNULL(SUM(Quantidade), 0) AS Quantidade FROM (SELECT SUM(Quantidade) AS Quantidade FROM DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto FROM DOCUMENTO_CB WHERE DOCUMENTO_CB.InvoiceStatus <> 'A' AND Codigo_Auto IN (SELECT Id FROM @TCommonFilter))) GROUP BY TpProd, Quantidade HAVING (TpProd = 'PC')) AS derivedtbl_1"
                ' Area and weight need no grouping: they sum Area and Peso_TL directly over the
                ' selected lines, with ISNULL giving 0 for an empty selection.
                Dim sql_Tot_M2_Producao As String = "SELECT ISNULL(SUM(Area), 0) AS Area FROM DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto FROM DOCUMENTO_CB WHERE DOCUMENTO_CB.InvoiceStatus <> 'A' AND Codigo_Auto IN (SELECT Id FROM @TCommonFilter)))"
                Dim sql_Tot_KG_Producao As String = "SELECT ISNULL(SUM(Peso_TL),0) AS Peso_TL FROM DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto FROM DOCUMENTO_CB WHERE DOCUMENTO_CB.InvoiceStatus <> 'A' AND Codigo_Auto IN (SELECT Id FROM @TCommonFilter)))"
                ' Same shape as the PC total but filtered to TpProd VD; the VS query that follows
                ' uses VS.
                Dim sql_Tot_VD_Producao As String = "SELECT ISNULL(SUM(Quantidade), 0) AS Quantidade FROM (SELECT SUM(Quantidade) AS Quantidade FROM DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto FROM DOCUMENTO_CB WHERE DOCUMENTO_CB.InvoiceStatus <> 'A' AND Codigo_Auto IN (SELECT Id FROM @TCommonFilter))) GROUP BY TpProd, Quantidade HAVING (TpProd = 'VD')) AS derivedtbl_1"
                Dim sql_Tot_VS_Producao As String = "SELECT ISNULL(SUM(Quantidade), 0) AS Quantidade FROM (SELECT SUM(Quantidade) AS Quantidade FROM DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto FROM DOCUMENTO_CB WHERE DOCUMENTO_CB.InvoiceStatus <> 'A' AND Codigo_Auto IN (SELECT Id FROM @TCommonFilter))) GROUP BY TpProd, Quantidade HAVING (TpProd = 'VS')) AS derivedtbl_1"
                ' The order of this array is a contract with the code below. Positions 0 to 4 are
                ' read back as the five tree tables, and positions 5 to 9 as the PC, M2, KG, VD
                ' and VS totals, so the returned array is indexed with the same positions.
                Dim params_orders As String() = New String() {strDocs, strLinhas,
                                                                 strWorks, strWorks2, strWorks3,
                                                                sql_Tot_PC_Producao, sql_Tot_M2_Producao, sql_Tot_KG_Producao, sql_Tot_VD_Producao, sql_Tot_VS_Producao}
                ' Built with the open context and two Nothing arguments. Init is called before the
                ' query method, in the same way as in the other billing branch.
                Dim dhtAllOrderRel As New DocumentExportTable(contexto, Nothing, Nothing)
                dhtAllOrderRel.Init()

                ' The final Boolean is False here and True in the Ordens Faturadas branch. The SQL
                ' strings in the two branches are identical, so this flag is the only thing that
                ' separates the two billing views.
                data_table = dhtAllOrderRel.DocumentManufacturingOrderBilledStatus2(data_Inicio, data_Fim, params_orders, False, "")
                contexto.Close()
                contexto = Nothing
                ' Each total is the single cell in the first row of its table. Field(Of Decimal)
                ' casts rather than converts, so this line expects that column to come back as
                ' Decimal. The value is then copied into the matching second label.
                lblTotalUN.Text = data_table(5).Rows(0).Field(Of Decimal)(0)
                ' Every branch writes each total into two labels, lblTotalUN and lblPC here, and
                ' the pairs below follow the same pattern, so the two displays always agree.
                lblPC.Text = lblTotalUN.Text

                lblTotalM2.Text = data_table(6).Rows(0).Field(Of Decimal)(0)
                lblM2.Text = lblTotalM2.Text

                lblTotalKG.Text = data_table(7).Rows(0).Field(Of Decimal)(0)
                lblKg.Text = lblTotalKG.Text

                lblTotalVD.Text = data_table(8).Rows(0).Field(Of Decimal)(0)
                lblVD.Text = lblTotalVD.Text

                lblTotalVS.Text = data_table(9).Rows(0).Field(Of Decimal)(0)
                lblVS.Text = lblTotalVS.Text


            End If
            'Faturados

            If CmbFiltro.Text = "Ordens Faturadas" Then

                ' Same context lifecycle as the Ordens a Faturar branch: open, report failure,
                ' fetch the tables, close and release.
                Dim contexto As New ModelContext(My.Settings.BrirobexConnectionString)
                If contexto.Open() = False Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - INICIO - Erro ao aceder a base de dados!")
                    BrirobexComponents.MessageBox.Show("Erro ao aceder a base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Me.Close()
                End If
                ' These strings match the Ordens a Faturar branch text for text, including the
                ' InvoiceStatus <> 'A' condition and the @TCommonFilter joins. Only the Boolean
                ' passed to the export method differs.
                strDocs = "SELECT Codigo_Auto, Codigo, Nome_Cliente, CONVERT(NVARCHAR(10), DataEmissao, 105) AS DataEmissao, CONVERT(NVARCHAR(10), Data_Entrega, 105) AS Data_Entrega, Pronto, Executing, t1.Lines AS Lines FROM DOCUMENTO_CB LEFT OUTER JOIN @TCommonFilter t1 ON DOCUMENTO_CB.Codigo_Auto = t1.Id WHERE DOCUMENTO_CB.InvoiceStatus <> 'A' AND Codigo_Auto IN (SELECT Id FROM @TCommonFilter) ORDER BY Codigo_Auto ASC"
                strLinhas = "SELECT * FROM DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto FROM DOCUMENTO_CB WHERE DOCUMENTO_CB.InvoiceStatus <> 'A' AND Codigo_Auto IN (SELECT Id FROM @TCommonFilter)))"
                strWorks = "SELECT DOCUMENTO_WORK_CB.Codigo, DOCUMENTO_WORK_LN.CodAuto, DOCUMENTO_WORK_LN.CodigoCB, DOCUMENTO_WORK_LN.Codwork, DOCUMENTO_WORK_LN.Quantidade, DOCUMENTO_WORK_LN.CodLinhaDocumento, DOCUMENTO_WORK_LN.Valor, DOCUMENTO_WORK_LN.Pronto, DOCUMENTO_WORK_LN.Executing, VW_DISTINCT_TRANSFORM_CB.Descricao FROM DOCUMENTO_WORK_LN INNER JOIN DOCUMENTO_WORK_CB ON DOCUMENTO_WORK_LN.CodigoCB = DOCUMENTO_WORK_CB.Codigo INNER JOIN VW_DISTINCT_TRANSFORM_CB ON DOCUMENTO_WORK_LN.Codwork = VW_DISTINCT_TRANSFORM_CB.Codigo WHERE DOCUMENTO_WORK_LN.CodigoCB IN (SELECT Codigo FROM DOCUMENTO_WORK_CB AS DOCUMENTO_WORK_CB_1 WHERE CodDocumento IN (SELECT codigo FROM DOCUMENTO_CB WHERE DOCUMENTO_CB.InvoiceStatus <> 'A' AND Codigo_Auto IN (SELECT Id FROM @TCommonFilter)))"
                strWorks2 = "SELECT DOCUMENTO_WORK_CB.Codigo, DOCUMENTO_WORK_LN_2.CodAuto, DOCUMENTO_WORK_LN_2.CodigoCB, DOCUMENTO_WORK_LN_2.Codwork, DOCUMENTO_WORK_LN_2.Quantidade, DOCUMENTO_WORK_LN_2.CodLinhaDocumento, DOCUMENTO_WORK_LN_2.Valor, DOCUMENTO_WORK_LN_2.Pronto, dbo.DOCUMENTO_WORK_LN_2.Executing, VW_DISTINCT_TRANSFORM_CB.Descricao FROM DOCUMENTO_WORK_LN_2 INNER JOIN DOCUMENTO_WORK_CB ON DOCUMENTO_WORK_LN_2.CodigoCB = DOCUMENTO_WORK_CB.Codigo INNER JOIN VW_DISTINCT_TRANSFORM_CB ON DOCUMENTO_WORK_LN_2.Codwork = VW_DISTINCT_TRANSFORM_CB.Codigo WHERE DOCUMENTO_WORK_LN_2.CodigoCB IN (SELECT  Codigo  FROM DOCUMENTO_WORK_CB AS DOCUMENTO_WORK_CB_1 WHERE CodDocumento IN (SELECT codigo FROM dbo.DOCUMENTO_CB WHERE DOCUMENTO_CB.InvoiceStatus <> 'A' AND Codigo_Auto IN (SELECT Id FROM @TCommonFilter)))"
                strWorks3 = "SELECT DOCUMENTO_WORK_CB.Codigo, DOCUMENTO_WORK_LN_3.CodAuto, DOCUMENTO_WORK_LN_3.CodigoCB, DOCUMENTO_WORK_LN_3.Codwork, DOCUMENTO_WORK_LN_3.Quantidade, DOCUMENTO_WORK_LN_3.CodLinhaDocumento, DOCUMENTO_WORK_LN_3.Valor, DOCUMENTO_WORK_LN_3.Pronto, DOCUMENTO_WORK_LN_3.Executing, VW_DISTINCT_TRANSFORM_CB.Descricao FROM DOCUMENTO_WORK_LN_3 INNER JOIN DOCUMENTO_WORK_CB ON DOCUMENTO_WORK_LN_3.CodigoCB = DOCUMENTO_WORK_CB.Codigo INNER JOIN VW_DISTINCT_TRANSFORM_CB ON DOCUMENTO_WORK_LN_3.Codwork = VW_DISTINCT_TRANSFORM_CB.Codigo WHERE DOCUMENTO_WORK_LN_3.CodigoCB IN (SELECT Codigo FROM dbo.DOCUMENTO_WORK_CB AS DOCUMENTO_WORK_CB_1 WHERE CodDocumento IN ( SELECT codigo FROM dbo.DOCUMENTO_CB WHERE DOCUMENTO_CB.InvoiceStatus <> 'A' AND Codigo_Auto IN (SELECT Id FROM @TCommonFilter)))"

                Dim sql_Tot_PC_Producao As String = "SELECT ISNULL(SUM(Quantidade), 0) AS Quantidade FROM (SELECT SUM(Quantidade) AS Quantidade FROM DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto FROM DOCUMENTO_CB WHERE DOCUMENTO_CB.InvoiceStatus <> 'A' AND Codigo_Auto IN (SELECT Id FROM @TCommonFilter))) GROUP BY TpProd, Quantidade HAVING (TpProd = 'PC')) AS derivedtbl_1"
                Dim sql_Tot_M2_Producao As String = "SELECT ISNULL(SUM(Area), 0) AS Area FROM DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto FROM DOCUMENTO_CB WHERE DOCUMENTO_CB.InvoiceStatus <> 'A' AND Codigo_Auto IN (SELECT Id FROM @TCommonFilter)))"
                Dim sql_Tot_KG_Producao As String = "SELECT ISNULL(SUM(Peso_TL),0) AS Peso_TL FROM DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto FROM DOCUMENTO_CB WHERE DOCUMENTO_CB.InvoiceStatus <> 'A' AND Codigo_Auto IN (SELECT Id FROM @TCommonFilter)))"
                Dim sql_Tot_VD_Producao As String = "SELECT ISNULL(SUM(Quantidade), 0) AS Quantidade FROM (SELECT SUM(Quantidade) AS Quantidade FROM DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto FROM DOCUMENTO_CB WHERE DOCUMENTO_CB.InvoiceStatus <> 'A' AND Codigo_Auto IN (SELECT Id FROM @TCommonFilter))) GROUP BY TpProd, Quantidade HAVING (TpProd = 'VD')) AS derivedtbl_1"
                Dim sql_Tot_VS_Producao As String = "SELECT ISNULL(SUM(Quantidade), 0) AS Quantidade FROM (SELECT SUM(Quantidade) AS Quantidade FROM DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto FROM DOCUMENTO_CB WHERE DOCUMENTO_CB.InvoiceStatus <> 'A' AND Codigo_Auto IN (SELECT Id FROM @TCommonFilter))) GROUP BY TpProd, Quantidade HAVING (TpProd = 'VS')) AS derivedtbl_1"
                Dim params_orders As String() = New String() {strDocs, strLinhas,
                                                                 strWorks, strWorks2, strWorks3,
                                                                sql_Tot_PC_Producao, sql_Tot_M2_Producao, sql_Tot_KG_Producao, sql_Tot_VD_Producao, sql_Tot_VS_Producao}
                Dim docExportTable As New DocumentExportTable(contexto, Nothing, Nothing)
                docExportTable.Init()
                ' True selects the billed view of the same document set. The returned tables are
                ' consumed exactly as in the previous branch, by position.
                data_table = docExportTable.DocumentManufacturingOrderBilledStatus2(data_Inicio, data_Fim, params_orders, True, "")
                contexto.Close()
                contexto = Nothing
                ' Totals come from positions 5 to 9 of the returned array, in the same order as
                ' params_orders.
                lblTotalUN.Text = data_table(5).Rows(0).Field(Of Decimal)(0)
                lblPC.Text = lblTotalUN.Text

                lblTotalM2.Text = data_table(6).Rows(0).Field(Of Decimal)(0)
                lblM2.Text = lblTotalM2.Text

                lblTotalKG.Text = data_table(7).Rows(0).Field(Of Decimal)(0)
                lblKg.Text = lblTotalKG.Text

                lblTotalVD.Text = data_table(8).Rows(0).Field(Of Decimal)(0)
                lblVD.Text = lblTotalVD.Text

                lblTotalVS.Text = data_table(9).Rows(0).Field(Of Decimal)(0)
                lblVS.Text = lblTotalVS.Text
            End If
            ' This filter and the three after it bind the range directly: delivery date between
            ' @DataInicio and @DataFim, and Tipo_Doc in 3, 5 or 6. This one adds no status
            ' condition, so every document type in range is shown regardless of its flags.
            If CmbFiltro.Text = "Todas as Ordens" Then


                ' This header query has no Lines column, which is why every read of Lines further
                ' down sits behind a billing-mode check.
                strDocs = "SELECT Codigo_Auto, Codigo, Nome_Cliente, CONVERT(nvarchar(10), DataEmissao, 105) AS DataEmissao, CONVERT(nvarchar(10), Data_Entrega, 105) AS Data_Entrega, Pronto, Executing FROM dbo.DOCUMENTO_CB where (Data_Entrega >= CONVERT(smalldatetime,@DataInicio, 105) and Data_Entrega <= CONVERT(smalldatetime,@DataFim, 105)) AND (Tipo_Doc IN (3, 5, 6))"
                ' Lines are chosen by the same delivery range and Tipo_Doc set as the headers.
                ' That keeps every line's parent inside DOCUMENTO_CB, as the relDocs constraint
                ' requires.
                strLinhas = "SELECT * FROM dbo.DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto FROM DOCUMENTO_CB  WHERE ((Data_Entrega >= CONVERT(smalldatetime,@DataInicio, 105) and Data_Entrega <= CONVERT(smalldatetime,@DataFim, 105)) )AND (Tipo_Doc IN (3, 5, 6))) )"

                ' Works reach the documents through DOCUMENTO_WORK_CB.CodDocumento and the
                ' header's codigo column. The SQL is split into concatenated pieces, and the
                ' spaces at the start or end of each piece keep the SQL words apart after joining.
                strWorks = "SELECT dbo.DOCUMENTO_WORK_CB.Codigo, dbo.DOCUMENTO_WORK_LN.CodAuto, dbo.DOCUMENTO_WORK_LN.CodigoCB, dbo.DOCUMENTO_WORK_LN.Codwork, dbo.DOCUMENTO_WORK_LN.Quantidade, dbo.DOCUMENTO_WORK_LN.CodLinhaDocumento, dbo.DOCUMENTO_WORK_LN.Valor, dbo.DOCUMENTO_WORK_LN.Pronto, dbo.DOCUMENTO_WORK_LN.Executing, dbo.VW_DISTINCT_TRANSFORM_CB.Descricao FROM dbo.DOCUMENTO_WORK_LN INNER JOIN dbo.DOCUMENTO_WORK_CB ON dbo.DOCUMENTO_WORK_LN.CodigoCB = dbo.DOCUMENTO_WORK_CB.Codigo INNER JOIN dbo.VW_DISTINCT_TRANSFORM_CB ON dbo.DOCUMENTO_WORK_LN.Codwork = dbo.VW_DISTINCT_TRANSFORM_CB.Codigo WHERE dbo.DOCUMENTO_WORK_LN.CodigoCB IN (SELECT  Codigo  " &
                         "FROM dbo.DOCUMENTO_WORK_CB AS DOCUMENTO_WORK_CB_1 WHERE CodDocumento IN( SELECT codigo  " &
                         " FROM dbo.DOCUMENTO_CB WHERE (Data_Entrega >= CONVERT(smalldatetime,@DataInicio, 105) and Data_Entrega <= CONVERT(smalldatetime,@DataFim, 105)) " &
                         " AND (Tipo_Doc IN (3, 5, 6))))"

                strWorks2 = "SELECT dbo.DOCUMENTO_WORK_CB.Codigo, dbo.DOCUMENTO_WORK_LN_2.CodAuto, dbo.DOCUMENTO_WORK_LN_2.CodigoCB, dbo.DOCUMENTO_WORK_LN_2.Codwork, dbo.DOCUMENTO_WORK_LN_2.Quantidade, dbo.DOCUMENTO_WORK_LN_2.CodLinhaDocumento, dbo.DOCUMENTO_WORK_LN_2.Valor, dbo.DOCUMENTO_WORK_LN_2.Pronto, dbo.DOCUMENTO_WORK_LN_2.Executing, dbo.VW_DISTINCT_TRANSFORM_CB.Descricao FROM dbo.DOCUMENTO_WORK_LN_2 INNER JOIN dbo.DOCUMENTO_WORK_CB ON dbo.DOCUMENTO_WORK_LN_2.CodigoCB = dbo.DOCUMENTO_WORK_CB.Codigo INNER JOIN dbo.VW_DISTINCT_TRANSFORM_CB ON dbo.DOCUMENTO_WORK_LN_2.Codwork = dbo.VW_DISTINCT_TRANSFORM_CB.Codigo WHERE dbo.DOCUMENTO_WORK_LN_2.CodigoCB IN (SELECT  Codigo  " &
                         "FROM dbo.DOCUMENTO_WORK_CB AS DOCUMENTO_WORK_CB_1 WHERE CodDocumento IN( SELECT codigo  " &
                         " FROM dbo.DOCUMENTO_CB WHERE (Data_Entrega >= CONVERT(smalldatetime,@DataInicio, 105) and Data_Entrega <= CONVERT(smalldatetime,@DataFim, 105)) " &
                         " AND (Tipo_Doc IN (3, 5, 6))))"
                strWorks3 = "SELECT dbo.DOCUMENTO_WORK_CB.Codigo, dbo.DOCUMENTO_WORK_LN_3.CodAuto, dbo.DOCUMENTO_WORK_LN_3.CodigoCB, dbo.DOCUMENTO_WORK_LN_3.Codwork, dbo.DOCUMENTO_WORK_LN_3.Quantidade, dbo.DOCUMENTO_WORK_LN_3.CodLinhaDocumento, dbo.DOCUMENTO_WORK_LN_3.Valor, dbo.DOCUMENTO_WORK_LN_3.Pronto, dbo.DOCUMENTO_WORK_LN_3.Executing,dbo.VW_DISTINCT_TRANSFORM_CB.Descricao FROM dbo.DOCUMENTO_WORK_LN_3 INNER JOIN dbo.DOCUMENTO_WORK_CB ON dbo.DOCUMENTO_WORK_LN_3.CodigoCB = dbo.DOCUMENTO_WORK_CB.Codigo INNER JOIN dbo.VW_DISTINCT_TRANSFORM_CB ON dbo.DOCUMENTO_WORK_LN_3.Codwork = dbo.VW_DISTINCT_TRANSFORM_CB.Codigo WHERE dbo.DOCUMENTO_WORK_LN_3.CodigoCB IN (SELECT  Codigo  " &
                         "FROM dbo.DOCUMENTO_WORK_CB AS DOCUMENTO_WORK_CB_1 WHERE CodDocumento  " &
                         "IN( SELECT codigo  " &
                         " FROM dbo.DOCUMENTO_CB WHERE (Data_Entrega >= CONVERT(smalldatetime,@DataInicio, 105) and Data_Entrega <= CONVERT(smalldatetime,@DataFim, 105)) " &
                         " AND (Tipo_Doc IN (3, 5, 6))))"

                ' The totals use their own connection in a Using block, so it is disposed even if
                ' one of the scalar queries throws.
                Dim ligacao1 As String = My.Settings.BrirobexConnectionString

                Using ligacao_base1 As New SqlClient.SqlConnection(ligacao1)
                ' One command serves all five totals. Its two parameters are added once and
                ' survive each later change of CommandText, so only the SQL text is swapped
                ' between executions.
                Dim query As New SqlClient.SqlCommand
                ' AddWithValue sends the picker Text as a string, and the SQL turns it into
                ' smalldatetime with CONVERT style 105. The picker format set at the start of the
                ' method must therefore stay day-month-year.
                query.Parameters.AddWithValue("@DataInicio", DtpData_Inicio.Text)
                query.Parameters.AddWithValue("@DataFim", DtpData_Fim.Text)

                With query
                    .CommandType = CommandType.Text
                    ' PC total over this filter's documents. The nested GROUP BY still yields the
                    ' plain sum, as described for the billing branch.
                    .CommandText = "SELECT ISNULL(SUM(Quantidade), 0) AS Quantidade " &
                  "FROM (SELECT SUM(Quantidade) AS Quantidade " &
                  "FROM dbo.DOCUMENTO_LN " &
                  "WHERE (Codigo IN (SELECT Codigo_Auto " &
                                   "FROM dbo.DOCUMENTO_CB " &
                                   "WHERE (Data_Entrega >= CONVERT(smalldatetime, @DataInicio, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @DataFim, 105)) AND (Tipo_Doc IN (3, 5, 6)))) GROUP BY TpProd, Quantidade HAVING (TpProd = 'PC')) AS derivedtbl_1"
                    .Connection = ligacao_base1
                End With

                ' Opened only after the first command is ready, and kept open for all five
                ' ExecuteScalar calls that follow.
                ligacao_base1.Open()
                ' ISNULL guarantees a value, so ExecuteScalar never returns DBNull here. CInt on
                ' its string form rounds any fraction to the nearest whole number, with halves
                ' going to the even neighbour, so 2.5 shows as 2 and 3.5 as 4.
                lblTotalUN.Text = CInt(query.ExecuteScalar().ToString())
                lblPC.Text = lblTotalUN.Text

                With query
                    .CommandType = CommandType.Text
                    ' Total area over the same line set; summing Area directly needs no grouping.
                    .CommandText = "SELECT ISNULL(SUM(Area),0) AS Area " &
                    "FROM dbo.DOCUMENTO_LN " &
                    "WHERE (Codigo IN (SELECT Codigo_Auto " &
                                     "FROM dbo.DOCUMENTO_CB " &
                                     "WHERE (Data_Entrega >= CONVERT(smalldatetime, @DataInicio, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @DataFim, 105)) AND (Tipo_Doc IN (3, 5, 6))))"
                    .Connection = ligacao_base1
                End With

                ' Area is assigned through implicit conversion to text, with no rounding, unlike
                ' the PC, VD and VS counts.
                lblTotalM2.Text = query.ExecuteScalar()
                lblM2.Text = lblTotalM2.Text

                With query
                    .CommandType = CommandType.Text
                    ' Total weight over the same line set, using Peso_TL.
                    .CommandText = "SELECT ISNULL(SUM(Peso_TL),0) AS Peso_TL " &
                    "FROM dbo.DOCUMENTO_LN " &
                    "WHERE (Codigo IN (SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB " &
                                     "WHERE (Data_Entrega >= CONVERT(smalldatetime, @DataInicio, 105)) " & "AND (Data_Entrega <= CONVERT(smalldatetime, @DataFim, 105)) AND (Tipo_Doc IN (3, 5, 6))))"
                    .Connection = ligacao_base1
                End With

                ' Weight, like area, keeps whatever decimals the database returns.
                lblTotalKG.Text = query.ExecuteScalar()
                lblKg.Text = lblTotalKG.Text


                With query
                    .CommandType = CommandType.Text
                    ' VD pieces, built the same way as the PC query.
                    .CommandText = "SELECT ISNULL(SUM(Quantidade), 0) AS Quantidade " &
                       "FROM (SELECT SUM(Quantidade) AS Quantidade " &
                       "FROM dbo.DOCUMENTO_LN " &
                       "WHERE (Codigo IN (SELECT Codigo_Auto " &
                                         "FROM dbo.DOCUMENTO_CB " &
                                         "WHERE (Data_Entrega >= CONVERT(smalldatetime, @DataInicio, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @DataFim, 105)) AND (Tipo_Doc IN (3, 5, 6)))) GROUP BY TpProd, Quantidade HAVING (TpProd = 'VD')) AS derivedtbl_1"
                    .Connection = ligacao_base1
                End With

                ' Rounded to a whole number, like the PC total.
                lblTotalVD.Text = CInt(query.ExecuteScalar().ToString())
                lblVD.Text = lblTotalVD.Text

                With query
                    .CommandType = CommandType.Text
                    ' VS pieces, built the same way as the PC query.
                    .CommandText = "SELECT ISNULL(SUM(Quantidade), 0) AS Quantidade " &
                     "FROM (SELECT SUM(Quantidade) AS Quantidade " &
                     "FROM dbo.DOCUMENTO_LN " &
                     "WHERE (Codigo IN (SELECT Codigo_Auto " &
                    "FROM dbo.DOCUMENTO_CB " &
                    "WHERE (Data_Entrega >= CONVERT(smalldatetime, @DataInicio, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @DataFim, 105)) AND (Tipo_Doc IN (3, 5, 6)))) GROUP BY TpProd, Quantidade HAVING (TpProd = 'VS')) AS derivedtbl_1"
                    .Connection = ligacao_base1
                End With

                ' Last of the five totals for this filter.
                lblTotalVS.Text = CInt(query.ExecuteScalar().ToString())
                lblVS.Text = lblTotalVS.Text

                ' Closed explicitly before End Using; disposal at End Using would close it anyway.
                ligacao_base1.Close()
                End Using
            End If
            ' Orders not yet started: Pronto = 0 and Executing = 0 are added to every header,
            ' line, work and total query in this branch.
            If CmbFiltro.Text = "Ordens a Produzir" Then
                ' Header conditions for not-started documents. The line and work queries repeat
                ' them, so each child row still has its parent loaded when the relations are
                ' built.
                strDocs = "SELECT Codigo_Auto, Codigo, Nome_Cliente, CONVERT(nvarchar(10), DataEmissao, 105) AS DataEmissao, CONVERT(nvarchar(10), Data_Entrega, 105) AS Data_Entrega, Pronto, Executing FROM dbo.DOCUMENTO_CB where (Data_Entrega >= CONVERT(smalldatetime,@DataInicio, 105) and Data_Entrega <= CONVERT(smalldatetime,@DataFim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 0) AND (Executing = 0)"
                strLinhas = "SELECT * FROM dbo.DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto  FROM DOCUMENTO_CB  WHERE  ((Data_Entrega >= CONVERT(smalldatetime,@DataInicio, 105) and Data_Entrega <= CONVERT(smalldatetime,@DataFim, 105)) )AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 0) AND (Executing = 0)))"

                ' First-, second- and third-stage work queries, all limited to documents that are
                ' neither ready nor executing.
                strWorks = "SELECT dbo.DOCUMENTO_WORK_CB.Codigo, dbo.DOCUMENTO_WORK_LN.CodAuto, dbo.DOCUMENTO_WORK_LN.CodigoCB, dbo.DOCUMENTO_WORK_LN.Codwork, dbo.DOCUMENTO_WORK_LN.Quantidade, dbo.DOCUMENTO_WORK_LN.CodLinhaDocumento, dbo.DOCUMENTO_WORK_LN.Valor, dbo.DOCUMENTO_WORK_LN.Pronto, dbo.DOCUMENTO_WORK_LN.Executing, dbo.VW_DISTINCT_TRANSFORM_CB.Descricao FROM dbo.DOCUMENTO_WORK_LN INNER JOIN dbo.DOCUMENTO_WORK_CB ON dbo.DOCUMENTO_WORK_LN.CodigoCB = dbo.DOCUMENTO_WORK_CB.Codigo INNER JOIN dbo.VW_DISTINCT_TRANSFORM_CB ON dbo.DOCUMENTO_WORK_LN.Codwork = dbo.VW_DISTINCT_TRANSFORM_CB.Codigo WHERE dbo.DOCUMENTO_WORK_LN.CodigoCB IN (SELECT  Codigo  " &
                             "FROM dbo.DOCUMENTO_WORK_CB AS DOCUMENTO_WORK_CB_1 WHERE CodDocumento IN( SELECT codigo  " &
                             " FROM dbo.DOCUMENTO_CB WHERE (Data_Entrega >= CONVERT(smalldatetime,@DataInicio, 105) and Data_Entrega <= CONVERT(smalldatetime,@DataFim, 105)) " &
                             " AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 0) AND (Executing = 0)))"

                strWorks2 = "SELECT dbo.DOCUMENTO_WORK_CB.Codigo, dbo.DOCUMENTO_WORK_LN_2.CodAuto, dbo.DOCUMENTO_WORK_LN_2.CodigoCB, dbo.DOCUMENTO_WORK_LN_2.Codwork, dbo.DOCUMENTO_WORK_LN_2.Quantidade, dbo.DOCUMENTO_WORK_LN_2.CodLinhaDocumento, dbo.DOCUMENTO_WORK_LN_2.Valor, dbo.DOCUMENTO_WORK_LN_2.Pronto, dbo.DOCUMENTO_WORK_LN_2.Executing, dbo.VW_DISTINCT_TRANSFORM_CB.Descricao FROM dbo.DOCUMENTO_WORK_LN_2 INNER JOIN dbo.DOCUMENTO_WORK_CB ON dbo.DOCUMENTO_WORK_LN_2.CodigoCB = dbo.DOCUMENTO_WORK_CB.Codigo INNER JOIN dbo.VW_DISTINCT_TRANSFORM_CB ON dbo.DOCUMENTO_WORK_LN_2.Codwork = dbo.VW_DISTINCT_TRANSFORM_CB.Codigo WHERE dbo.DOCUMENTO_WORK_LN_2.CodigoCB IN (SELECT  Codigo  " &
                             "FROM dbo.DOCUMENTO_WORK_CB AS DOCUMENTO_WORK_CB_1 WHERE CodDocumento IN( SELECT codigo  " &
                             " FROM dbo.DOCUMENTO_CB WHERE (Data_Entrega >= CONVERT(smalldatetime,@DataInicio, 105) and Data_Entrega <= CONVERT(smalldatetime,@DataFim, 105)) " &
                             " AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 0) AND (Executing = 0)))"
                strWorks3 = "SELECT dbo.DOCUMENTO_WORK_CB.Codigo, dbo.DOCUMENTO_WORK_LN_3.CodAuto, dbo.DOCUMENTO_WORK_LN_3.CodigoCB, dbo.DOCUMENTO_WORK_LN_3.Codwork, dbo.DOCUMENTO_WORK_LN_3.Quantidade, dbo.DOCUMENTO_WORK_LN_3.CodLinhaDocumento, dbo.DOCUMENTO_WORK_LN_3.Valor, dbo.DOCUMENTO_WORK_LN_3.Pronto, dbo.DOCUMENTO_WORK_LN_3.Executing,dbo.VW_DISTINCT_TRANSFORM_CB.Descricao FROM dbo.DOCUMENTO_WORK_LN_3 INNER JOIN dbo.DOCUMENTO_WORK_CB ON dbo.DOCUMENTO_WORK_LN_3.CodigoCB = dbo.DOCUMENTO_WORK_CB.Codigo INNER JOIN dbo.VW_DISTINCT_TRANSFORM_CB ON dbo.DOCUMENTO_WORK_LN_3.Codwork = dbo.VW_DISTINCT_TRANSFORM_CB.Codigo WHERE dbo.DOCUMENTO_WORK_LN_3.CodigoCB IN (SELECT  Codigo  " &
                             "FROM dbo.DOCUMENTO_WORK_CB AS DOCUMENTO_WORK_CB_1 WHERE CodDocumento  " &
                             "IN( SELECT codigo  " &
                             " FROM dbo.DOCUMENTO_CB WHERE (Data_Entrega >= CONVERT(smalldatetime,@DataInicio, 105) and Data_Entrega <= CONVERT(smalldatetime,@DataFim, 105)) " &
                             " AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 0) AND (Executing = 0)))"


                ' Same connection and single-command pattern as Todas as Ordens.
                Dim ligacao1 As String = My.Settings.BrirobexConnectionString

                Using ligacao_base1 As New SqlClient.SqlConnection(ligacao1)
                ' Parameters are added once and reused by all five totals in this branch.
                Dim query As New SqlClient.SqlCommand
                query.Parameters.AddWithValue("@DataInicio", DtpData_Inicio.Text)
                query.Parameters.AddWithValue("@DataFim", DtpData_Fim.Text)

                With query
                    .CommandType = CommandType.Text
                    ' PC total under the not-started status filter.
                    .CommandText = "SELECT ISNULL(SUM(Quantidade), 0) AS Quantidade " &
                              "FROM (SELECT SUM(Quantidade) AS Quantidade " &
                              "FROM dbo.DOCUMENTO_LN " &
                              "WHERE (Codigo IN (SELECT Codigo_Auto " &
                                               "FROM dbo.DOCUMENTO_CB " &
                                               "WHERE (Data_Entrega >= CONVERT(smalldatetime, @DataInicio, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @DataFim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 0) AND (Executing = 0))) GROUP BY TpProd, Quantidade HAVING (TpProd = 'PC')) AS derivedtbl_1"
                    .Connection = ligacao_base1
                End With

                ' Opened once for the five scalar queries that follow.
                ligacao_base1.Open()
                ' PC count rounded to a whole number by CInt.
                lblTotalUN.Text = CInt(query.ExecuteScalar().ToString())
                lblPC.Text = lblTotalUN.Text

                With query
                    .CommandType = CommandType.Text
                    ' Area for not-started documents.
                    .CommandText = "SELECT ISNULL(SUM(Area),0) AS Area " &
                                    "FROM dbo.DOCUMENTO_LN " &
                                    "WHERE (Codigo IN (SELECT Codigo_Auto " &
                                                    "FROM dbo.DOCUMENTO_CB " &
                                                    "WHERE (Data_Entrega >= CONVERT(smalldatetime, @DataInicio, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @DataFim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 0) AND (Executing = 0)))"
                    .Connection = ligacao_base1
                End With

                ' Area stays unrounded.
                lblTotalM2.Text = query.ExecuteScalar()
                lblM2.Text = lblTotalM2.Text

                With query
                    .CommandType = CommandType.Text
                    ' Weight for not-started documents.
                    .CommandText = "SELECT ISNULL(SUM(Peso_TL),0) AS Peso_TL FROM dbo.DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto " &
                                                                                                        "FROM dbo.DOCUMENTO_CB " &
                                                                                                        "WHERE (Data_Entrega >= CONVERT(smalldatetime, @DataInicio, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @DataFim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 0) AND (Executing = 0)))"
                    .Connection = ligacao_base1
                End With

                ' Weight stays unrounded.
                lblTotalKG.Text = query.ExecuteScalar()
                lblKg.Text = lblTotalKG.Text

                With query
                    .CommandType = CommandType.Text
                    ' VD pieces for not-started documents.
                    .CommandText = "SELECT ISNULL(SUM(Quantidade), 0) AS Quantidade " &
                            "FROM (SELECT SUM(Quantidade) AS Quantidade " &
                            "FROM dbo.DOCUMENTO_LN " &
                            "WHERE (Codigo IN (SELECT Codigo_Auto " &
                                            "FROM dbo.DOCUMENTO_CB " &
                                            "WHERE (Data_Entrega >= CONVERT(smalldatetime, @DataInicio, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @DataFim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 0) AND (Executing = 0))) GROUP BY TpProd, Quantidade HAVING (TpProd = 'VD')) AS derivedtbl_1"
                    .Connection = ligacao_base1
                End With

                ' VD count rounded by CInt.
                lblTotalVD.Text = CInt(query.ExecuteScalar().ToString())
                lblVD.Text = lblTotalVD.Text

                With query
                    .CommandType = CommandType.Text
                    ' VS pieces for not-started documents.
                    .CommandText = "SELECT ISNULL(SUM(Quantidade), 0) AS Quantidade " &
                        "FROM (SELECT SUM(Quantidade) AS Quantidade " &
                        "FROM dbo.DOCUMENTO_LN " &
                        "WHERE (Codigo IN (SELECT Codigo_Auto " &
                                        "FROM dbo.DOCUMENTO_CB " &
                                        "WHERE (Data_Entrega >= CONVERT(smalldatetime, @DataInicio, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @DataFim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 0) AND (Executing = 0))) GROUP BY TpProd, Quantidade HAVING (TpProd = 'VS')) AS derivedtbl_1"
                    .Connection = ligacao_base1
                End With

                ' VS count rounded by CInt.
                lblTotalVS.Text = CInt(query.ExecuteScalar().ToString())
                lblVS.Text = lblTotalVS.Text

                ligacao_base1.Close()
                End Using
            End If


            ' Orders in production: Pronto = 0 together with Executing = 1 on every query in this
            ' branch.
            If CmbFiltro.Text = "Ordens em Produção" Then

                ' Header conditions for documents in production; the line and work queries below
                ' repeat them exactly.
                strDocs = "SELECT Codigo_Auto, Codigo, Nome_Cliente, CONVERT(nvarchar(10), DataEmissao, 105) AS DataEmissao, CONVERT(nvarchar(10), Data_Entrega, 105) AS Data_Entrega, Pronto, Executing FROM dbo.DOCUMENTO_CB where (Data_Entrega >= CONVERT(smalldatetime,@DataInicio, 105) and Data_Entrega <= CONVERT(smalldatetime,@DataFim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 0) AND (Executing = 1)"
                strLinhas = "SELECT * FROM dbo.DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto  FROM DOCUMENTO_CB  WHERE  ((Data_Entrega >= CONVERT(smalldatetime,@DataInicio, 105) and Data_Entrega <= CONVERT(smalldatetime,@DataFim, 105)) )AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 0) AND (Executing = 1)))"

                ' First-stage works of in-production documents; the next two strings do the same
                ' for the second and third stages.
                strWorks = "SELECT dbo.DOCUMENTO_WORK_CB.Codigo, dbo.DOCUMENTO_WORK_LN.CodAuto, dbo.DOCUMENTO_WORK_LN.CodigoCB, dbo.DOCUMENTO_WORK_LN.Codwork, dbo.DOCUMENTO_WORK_LN.Quantidade, dbo.DOCUMENTO_WORK_LN.CodLinhaDocumento, dbo.DOCUMENTO_WORK_LN.Valor, dbo.DOCUMENTO_WORK_LN.Pronto, dbo.DOCUMENTO_WORK_LN.Executing, dbo.VW_DISTINCT_TRANSFORM_CB.Descricao FROM dbo.DOCUMENTO_WORK_LN INNER JOIN dbo.DOCUMENTO_WORK_CB ON dbo.DOCUMENTO_WORK_LN.CodigoCB = dbo.DOCUMENTO_WORK_CB.Codigo INNER JOIN dbo.VW_DISTINCT_TRANSFORM_CB ON dbo.DOCUMENTO_WORK_LN.Codwork = dbo.VW_DISTINCT_TRANSFORM_CB.Codigo WHERE dbo.DOCUMENTO_WORK_LN.CodigoCB IN (SELECT  Codigo  " &
                             "FROM dbo.DOCUMENTO_WORK_CB AS DOCUMENTO_WORK_CB_1 WHERE CodDocumento IN( SELECT codigo  " &
                             " FROM dbo.DOCUMENTO_CB WHERE (Data_Entrega >= CONVERT(smalldatetime,@DataInicio, 105) and Data_Entrega <= CONVERT(smalldatetime,@DataFim, 105)) " &
                             " AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 0) AND (Executing = 1)))"

                strWorks2 = "SELECT dbo.DOCUMENTO_WORK_CB.Codigo, dbo.DOCUMENTO_WORK_LN_2.CodAuto, dbo.DOCUMENTO_WORK_LN_2.CodigoCB, dbo.DOCUMENTO_WORK_LN_2.Codwork, dbo.DOCUMENTO_WORK_LN_2.Quantidade, dbo.DOCUMENTO_WORK_LN_2.CodLinhaDocumento, dbo.DOCUMENTO_WORK_LN_2.Valor, dbo.DOCUMENTO_WORK_LN_2.Pronto, dbo.DOCUMENTO_WORK_LN_2.Executing, dbo.VW_DISTINCT_TRANSFORM_CB.Descricao FROM dbo.DOCUMENTO_WORK_LN_2 INNER JOIN dbo.DOCUMENTO_WORK_CB ON dbo.DOCUMENTO_WORK_LN_2.CodigoCB = dbo.DOCUMENTO_WORK_CB.Codigo INNER JOIN dbo.VW_DISTINCT_TRANSFORM_CB ON dbo.DOCUMENTO_WORK_LN_2.Codwork = dbo.VW_DISTINCT_TRANSFORM_CB.Codigo WHERE dbo.DOCUMENTO_WORK_LN_2.CodigoCB IN (SELECT  Codigo  " &
                             "FROM dbo.DOCUMENTO_WORK_CB AS DOCUMENTO_WORK_CB_1 WHERE CodDocumento IN( SELECT codigo  " &
                             " FROM dbo.DOCUMENTO_CB WHERE (Data_Entrega >= CONVERT(smalldatetime,@DataInicio, 105) and Data_Entrega <= CONVERT(smalldatetime,@DataFim, 105)) " &
                             " AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 0) AND (Executing = 1)))"
                strWorks3 = "SELECT dbo.DOCUMENTO_WORK_CB.Codigo, dbo.DOCUMENTO_WORK_LN_3.CodAuto, dbo.DOCUMENTO_WORK_LN_3.CodigoCB, dbo.DOCUMENTO_WORK_LN_3.Codwork, dbo.DOCUMENTO_WORK_LN_3.Quantidade, dbo.DOCUMENTO_WORK_LN_3.CodLinhaDocumento, dbo.DOCUMENTO_WORK_LN_3.Valor, dbo.DOCUMENTO_WORK_LN_3.Pronto, dbo.DOCUMENTO_WORK_LN_3.Executing,dbo.VW_DISTINCT_TRANSFORM_CB.Descricao FROM dbo.DOCUMENTO_WORK_LN_3 INNER JOIN dbo.DOCUMENTO_WORK_CB ON dbo.DOCUMENTO_WORK_LN_3.CodigoCB = dbo.DOCUMENTO_WORK_CB.Codigo INNER JOIN dbo.VW_DISTINCT_TRANSFORM_CB ON dbo.DOCUMENTO_WORK_LN_3.Codwork = dbo.VW_DISTINCT_TRANSFORM_CB.Codigo WHERE dbo.DOCUMENTO_WORK_LN_3.CodigoCB IN (SELECT  Codigo  " &
                             "FROM dbo.DOCUMENTO_WORK_CB AS DOCUMENTO_WORK_CB_1 WHERE CodDocumento  " &
                             "IN( SELECT codigo  " &
                             " FROM dbo.DOCUMENTO_CB WHERE (Data_Entrega >= CONVERT(smalldatetime,@DataInicio, 105) and Data_Entrega <= CONVERT(smalldatetime,@DataFim, 105)) " &
                             " AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 0) AND (Executing = 1)))"

                Dim ligacao1 As String = My.Settings.BrirobexConnectionString


                ' A fresh connection and command for this branch, bound to the same two date
                ' parameters.
                Using ligacao_base1 As New SqlClient.SqlConnection(ligacao1)
                Dim query As New SqlClient.SqlCommand
                query.Parameters.AddWithValue("@DataInicio", DtpData_Inicio.Text)
                query.Parameters.AddWithValue("@DataFim", DtpData_Fim.Text)

                With query
                    .CommandType = CommandType.Text
                    ' PC total for documents in production.
                    .CommandText = "SELECT ISNULL(SUM(Quantidade), 0) AS Quantidade " &
                       "FROM (SELECT SUM(Quantidade) AS Quantidade " &
                       "FROM dbo.DOCUMENTO_LN " &
                       "WHERE (Codigo IN (SELECT Codigo_Auto " &
                                       "FROM dbo.DOCUMENTO_CB " &
                                       "WHERE (Data_Entrega >= CONVERT(smalldatetime, @DataInicio, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @DataFim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 0) AND (Executing = 1))) GROUP BY TpProd, Quantidade HAVING (TpProd = 'PC')) AS derivedtbl_1"
                    .Connection = ligacao_base1
                End With

                ' Opened once for the five totals.
                ligacao_base1.Open()
                ' PC count rounded to a whole number.
                lblTotalUN.Text = CInt(query.ExecuteScalar().ToString())
                lblPC.Text = lblTotalUN.Text

                With query
                    .CommandType = CommandType.Text
                    ' Area for documents in production.
                    .CommandText = "SELECT ISNULL(SUM(Area),0) AS Area " &
                    "FROM dbo.DOCUMENTO_LN " &
                    "WHERE (Codigo IN (SELECT Codigo_Auto " &
                                     "FROM dbo.DOCUMENTO_CB " &
                                     "WHERE (Data_Entrega >= CONVERT(smalldatetime, @DataInicio, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @DataFim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 0) AND (Executing = 1)))"
                    .Connection = ligacao_base1
                End With

                ' Area stays unrounded.
                lblTotalM2.Text = query.ExecuteScalar()
                lblM2.Text = lblTotalM2.Text

                With query
                    .CommandType = CommandType.Text
                    ' Weight for documents in production.
                    .CommandText = "SELECT ISNULL(SUM(Peso_TL),0) AS Peso_TL FROM dbo.DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto " &
                                                                                                        "FROM dbo.DOCUMENTO_CB " &
                                                                                                        "WHERE (Data_Entrega >= CONVERT(smalldatetime, @DataInicio, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @DataFim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 0) AND (Executing = 1)))"
                    .Connection = ligacao_base1
                End With

                ' Weight stays unrounded.
                lblTotalKG.Text = query.ExecuteScalar()
                lblKg.Text = lblTotalKG.Text

                With query
                    .CommandType = CommandType.Text
                    ' VD pieces for documents in production.
                    .CommandText = "SELECT ISNULL(SUM(Quantidade), 0) AS Quantidade " &
                          "FROM (SELECT SUM(Quantidade) AS Quantidade " &
                          "FROM dbo.DOCUMENTO_LN " &
                          "WHERE (Codigo IN (SELECT Codigo_Auto " &
                                          "FROM dbo.DOCUMENTO_CB " &
                                          "WHERE (Data_Entrega >= CONVERT(smalldatetime, @DataInicio, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @DataFim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 0) AND (Executing = 1))) GROUP BY TpProd, Quantidade HAVING (TpProd = 'VD')) AS derivedtbl_1"
                    .Connection = ligacao_base1
                End With

                ' VD count rounded.
                lblTotalVD.Text = CInt(query.ExecuteScalar().ToString())
                lblVD.Text = lblTotalVD.Text

                With query
                    .CommandType = CommandType.Text
                    ' VS pieces for documents in production.
                    .CommandText = "SELECT ISNULL(SUM(Quantidade), 0) AS Quantidade " &
                      "FROM (SELECT SUM(Quantidade) AS Quantidade " &
                     "FROM dbo.DOCUMENTO_LN " &
                     "WHERE (Codigo IN (SELECT Codigo_Auto " &
                                     "FROM dbo.DOCUMENTO_CB " &
                                     "WHERE (Data_Entrega >= CONVERT(smalldatetime, @DataInicio, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @DataFim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 0) AND (Executing = 1))) GROUP BY TpProd, Quantidade HAVING (TpProd = 'VS')) AS derivedtbl_1"
                    .Connection = ligacao_base1
                End With

                ' VS count rounded.
                lblTotalVS.Text = CInt(query.ExecuteScalar().ToString())
                lblVS.Text = lblTotalVS.Text

                ligacao_base1.Close()
                End Using
            End If
            ' Ready to ship: Pronto = 1 and Export_FT = 0 replace the status pair, and Executing
            ' is not tested in this branch.
            If CmbFiltro.Text = "Ordens Prontas Expedir" Then

                ' Header conditions for ready-to-ship documents; the line and work strings below
                ' repeat them.
                strDocs = "SELECT Codigo_Auto, Codigo, Nome_Cliente, CONVERT(nvarchar(10), DataEmissao, 105) AS DataEmissao, CONVERT(nvarchar(10), Data_Entrega, 105) AS Data_Entrega, Pronto, Executing FROM dbo.DOCUMENTO_CB where (Data_Entrega >= CONVERT(smalldatetime,@DataInicio, 105) and Data_Entrega <= CONVERT(smalldatetime,@DataFim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 1) and (Export_FT =0)"

                strLinhas = "SELECT * FROM dbo.DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto  FROM DOCUMENTO_CB  WHERE  ((Data_Entrega >= CONVERT(smalldatetime,@DataInicio, 105) and Data_Entrega <= CONVERT(smalldatetime,@DataFim, 105)) )AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 1) and (Export_FT =0)))"

                ' Work queries for the three stages, limited to ready, not-exported documents.
                strWorks = "SELECT dbo.DOCUMENTO_WORK_CB.Codigo, dbo.DOCUMENTO_WORK_LN.CodAuto, dbo.DOCUMENTO_WORK_LN.CodigoCB, dbo.DOCUMENTO_WORK_LN.Codwork, dbo.DOCUMENTO_WORK_LN.Quantidade, dbo.DOCUMENTO_WORK_LN.CodLinhaDocumento, dbo.DOCUMENTO_WORK_LN.Valor, dbo.DOCUMENTO_WORK_LN.Pronto, dbo.DOCUMENTO_WORK_LN.Executing, dbo.VW_DISTINCT_TRANSFORM_CB.Descricao FROM dbo.DOCUMENTO_WORK_LN INNER JOIN dbo.DOCUMENTO_WORK_CB ON dbo.DOCUMENTO_WORK_LN.CodigoCB = dbo.DOCUMENTO_WORK_CB.Codigo INNER JOIN dbo.VW_DISTINCT_TRANSFORM_CB ON dbo.DOCUMENTO_WORK_LN.Codwork = dbo.VW_DISTINCT_TRANSFORM_CB.Codigo WHERE dbo.DOCUMENTO_WORK_LN.CodigoCB IN (SELECT  Codigo  " &
                             "FROM dbo.DOCUMENTO_WORK_CB AS DOCUMENTO_WORK_CB_1 WHERE CodDocumento IN( SELECT codigo  " &
                             " FROM dbo.DOCUMENTO_CB WHERE (Data_Entrega >= CONVERT(smalldatetime,@DataInicio, 105) and Data_Entrega <= CONVERT(smalldatetime,@DataFim, 105)) " &
                             " AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 1) and (Export_FT =0)))"

                strWorks2 = "SELECT dbo.DOCUMENTO_WORK_CB.Codigo, dbo.DOCUMENTO_WORK_LN_2.CodAuto, dbo.DOCUMENTO_WORK_LN_2.CodigoCB, dbo.DOCUMENTO_WORK_LN_2.Codwork, dbo.DOCUMENTO_WORK_LN_2.Quantidade, dbo.DOCUMENTO_WORK_LN_2.CodLinhaDocumento, dbo.DOCUMENTO_WORK_LN_2.Valor, dbo.DOCUMENTO_WORK_LN_2.Pronto, dbo.DOCUMENTO_WORK_LN_2.Executing, dbo.VW_DISTINCT_TRANSFORM_CB.Descricao FROM dbo.DOCUMENTO_WORK_LN_2 INNER JOIN dbo.DOCUMENTO_WORK_CB ON dbo.DOCUMENTO_WORK_LN_2.CodigoCB = dbo.DOCUMENTO_WORK_CB.Codigo INNER JOIN dbo.VW_DISTINCT_TRANSFORM_CB ON dbo.DOCUMENTO_WORK_LN_2.Codwork = dbo.VW_DISTINCT_TRANSFORM_CB.Codigo WHERE dbo.DOCUMENTO_WORK_LN_2.CodigoCB IN (SELECT  Codigo  " &
                             "FROM dbo.DOCUMENTO_WORK_CB AS DOCUMENTO_WORK_CB_1 WHERE CodDocumento IN( SELECT codigo  " &
                             " FROM dbo.DOCUMENTO_CB WHERE (Data_Entrega >= CONVERT(smalldatetime,@DataInicio, 105) and Data_Entrega <= CONVERT(smalldatetime,@DataFim, 105)) " &
                             " AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 1) and (Export_FT =0)))"
                strWorks3 = "SELECT dbo.DOCUMENTO_WORK_CB.Codigo, dbo.DOCUMENTO_WORK_LN_3.CodAuto, dbo.DOCUMENTO_WORK_LN_3.CodigoCB, dbo.DOCUMENTO_WORK_LN_3.Codwork, dbo.DOCUMENTO_WORK_LN_3.Quantidade, dbo.DOCUMENTO_WORK_LN_3.CodLinhaDocumento, dbo.DOCUMENTO_WORK_LN_3.Valor, dbo.DOCUMENTO_WORK_LN_3.Pronto, dbo.DOCUMENTO_WORK_LN_3.Executing,dbo.VW_DISTINCT_TRANSFORM_CB.Descricao FROM dbo.DOCUMENTO_WORK_LN_3 INNER JOIN dbo.DOCUMENTO_WORK_CB ON dbo.DOCUMENTO_WORK_LN_3.CodigoCB = dbo.DOCUMENTO_WORK_CB.Codigo INNER JOIN dbo.VW_DISTINCT_TRANSFORM_CB ON dbo.DOCUMENTO_WORK_LN_3.Codwork = dbo.VW_DISTINCT_TRANSFORM_CB.Codigo WHERE dbo.DOCUMENTO_WORK_LN_3.CodigoCB IN (SELECT  Codigo  " &
                             "FROM dbo.DOCUMENTO_WORK_CB AS DOCUMENTO_WORK_CB_1 WHERE CodDocumento  " &
                             "IN( SELECT codigo  " &
                             " FROM dbo.DOCUMENTO_CB WHERE (Data_Entrega >= CONVERT(smalldatetime,@DataInicio, 105) and Data_Entrega <= CONVERT(smalldatetime,@DataFim, 105)) " &
                             " AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 1) and (Export_FT =0)))"

                Dim ligacao1 As String = My.Settings.BrirobexConnectionString


                ' The totals for this filter again share one connection and one command.
                Using ligacao_base1 As New SqlClient.SqlConnection(ligacao1)
                Dim query As New SqlClient.SqlCommand
                query.Parameters.AddWithValue("@DataInicio", DtpData_Inicio.Text)
                query.Parameters.AddWithValue("@DataFim", DtpData_Fim.Text)

                With query
                    .CommandType = CommandType.Text
                    ' PC total for ready-to-ship documents.
                    .CommandText = "SELECT ISNULL(SUM(Quantidade), 0) AS Quantidade " &
                        "FROM (SELECT SUM(Quantidade) AS Quantidade " &
                        "FROM dbo.DOCUMENTO_LN " &
                        "WHERE (Codigo IN (SELECT Codigo_Auto " &
                                        "FROM dbo.DOCUMENTO_CB " &
                                        "WHERE (Data_Entrega >= CONVERT(smalldatetime, @DataInicio, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @DataFim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 1) AND (Export_FT = 0))) GROUP BY TpProd, Quantidade HAVING (TpProd = 'PC')) AS derivedtbl_1"
                    .Connection = ligacao_base1
                End With

                ' Opened once for the five totals.
                ligacao_base1.Open()
                ' PC count rounded to a whole number.
                lblTotalUN.Text = CInt(query.ExecuteScalar().ToString())
                lblPC.Text = lblTotalUN.Text

                With query
                    .CommandType = CommandType.Text
                    ' Area for ready-to-ship documents.
                    .CommandText = "SELECT ISNULL(SUM(Area),0) AS Area " &
                    "FROM dbo.DOCUMENTO_LN " &
                    "WHERE (Codigo IN (SELECT Codigo_Auto " &
                                     "FROM dbo.DOCUMENTO_CB " &
                                     "WHERE (Data_Entrega >= CONVERT(smalldatetime, @DataInicio, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @DataFim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 1) AND (Export_FT = 0)))"
                    .Connection = ligacao_base1
                End With

                ' Area stays unrounded.
                lblTotalM2.Text = query.ExecuteScalar()
                lblM2.Text = lblTotalM2.Text

                With query
                    .CommandType = CommandType.Text
                    ' Weight for ready-to-ship documents.
                    .CommandText = "SELECT ISNULL(SUM(Peso_TL),0) AS Peso_TL FROM dbo.DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto " &
                                                                                                        "FROM dbo.DOCUMENTO_CB " &
                                                                                                        "WHERE (Data_Entrega >= CONVERT(smalldatetime, @DataInicio, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @DataFim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 1) AND (Export_FT = 0)))"
                    .Connection = ligacao_base1
                End With

                ' Weight stays unrounded.
                lblTotalKG.Text = query.ExecuteScalar()
                lblKg.Text = lblTotalKG.Text

                With query
                    .CommandType = CommandType.Text
                    ' VD pieces for ready-to-ship documents.
                    .CommandText = "SELECT ISNULL(SUM(Quantidade), 0) AS Quantidade " &
               "FROM (SELECT SUM(Quantidade) AS Quantidade " &
               "FROM dbo.DOCUMENTO_LN " &
               "WHERE (Codigo IN (SELECT Codigo_Auto " &
                                    "FROM dbo.DOCUMENTO_CB " &
                                    "WHERE (Data_Entrega >= CONVERT(smalldatetime, @DataInicio, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @DataFim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 1) AND (Export_FT = 0))) GROUP BY TpProd, Quantidade HAVING (TpProd = 'VD')) AS derivedtbl_1"
                    .Connection = ligacao_base1
                End With

                ' VD count rounded.
                lblTotalVD.Text = CInt(query.ExecuteScalar().ToString())
                lblVD.Text = lblTotalVD.Text

                With query
                    .CommandType = CommandType.Text
                    ' VS pieces for ready-to-ship documents.
                    .CommandText = "SELECT ISNULL(SUM(Quantidade), 0) AS Quantidade " &
                "FROM (SELECT SUM(Quantidade) AS Quantidade " &
                "FROM dbo.DOCUMENTO_LN " &
                "WHERE (Codigo IN (SELECT Codigo_Auto " &
                                "FROM dbo.DOCUMENTO_CB " &
                               "WHERE (Data_Entrega >= CONVERT(smalldatetime, @DataInicio, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @DataFim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 1) AND (Export_FT = 0))) GROUP BY TpProd, Quantidade HAVING (TpProd = 'VS')) AS derivedtbl_1"
                    .Connection = ligacao_base1
                End With

                ' VS count rounded.
                lblTotalVS.Text = CInt(query.ExecuteScalar().ToString())
                lblVS.Text = lblTotalVS.Text

                ligacao_base1.Close()
                End Using
            End If

            ' Ready-to-ship orders limited to the client zones selected in ZONASDataGridView. The
            ' zone values travel as SQL parameters rather than as text pasted into the queries.
            If CmbFiltro.Text = "Ordens Prontas Expedir Por Zona" Then

                Dim indiceZona As Integer = 0
                ' Filtro_Zona is a class field rebuilt here as a quoted, comma-separated list, for
                ' example 'A','B' for zones A and B. Nothing later in this method reads it; the
                ' queries use zonasFiltro through parameters instead.
                Filtro_Zona = ""

                'Seleciona zonas para filtro
                For indiceZona = 0 To ZONASDataGridView.RowCount - 1
                    ' Only rows selected in the grid count, and the zone code comes from the
                    ' second cell. A selected row whose cell Value is Nothing makes ToString
                    ' throw, which ends the refresh in the Catch.
                    If ZONASDataGridView.Rows(indiceZona).Selected = True Then
                        If Filtro_Zona = "" Then
                            Filtro_Zona = Filtro_Zona + "'" + ZONASDataGridView.Rows(indiceZona).Cells(1).Value.ToString + "'"
                        Else
                            Filtro_Zona = Filtro_Zona + ",'" + ZONASDataGridView.Rows(indiceZona).Cells(1).Value.ToString + "'"
                        End If
                        zonasFiltro.Add(ZONASDataGridView.Rows(indiceZona).Cells(1).Value.ToString)
                    End If
                Next

                ' Generates one placeholder per selected zone: three zones give
                ' @Zona0,@Zona1,@Zona2. With no zone selected, the text is empty and the queries
                ' contain IN (), which SQL Server rejects, so the refresh ends in the Catch.
                Dim filtroZonasParametros As String = String.Join(",", Enumerable.Range(0, zonasFiltro.Count).Select(Function(n) "@Zona" & n))

                ' Zona_Cliente IN (...) is added to the same ready-to-ship conditions in the
                ' header, line and work queries, so all three levels stay consistent for the
                ' relations.
                strDocs = "SELECT Codigo_Auto, Codigo, Nome_Cliente, CONVERT(nvarchar(10), DataEmissao, 105) AS DataEmissao, CONVERT(nvarchar(10), Data_Entrega, 105) AS Data_Entrega, Pronto, Executing FROM dbo.DOCUMENTO_CB where (Data_Entrega >= CONVERT(smalldatetime,@DataInicio, 105) and Data_Entrega <= CONVERT(smalldatetime,@DataFim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 1) and (Export_FT =0) and dbo.DOCUMENTO_CB.Zona_Cliente IN (" + filtroZonasParametros + ")"

                strLinhas = "SELECT * FROM dbo.DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto  FROM DOCUMENTO_CB  WHERE  ((Data_Entrega >= CONVERT(smalldatetime,@DataInicio, 105) and Data_Entrega <= CONVERT(smalldatetime,@DataFim, 105)) )AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 1) and (Export_FT =0) and dbo.DOCUMENTO_CB.Zona_Cliente IN (" + filtroZonasParametros + ")))"

                ' The zone test sits in the innermost DOCUMENTO_CB subquery of each work query,
                ' the same place as the date and status conditions.
                strWorks = "SELECT dbo.DOCUMENTO_WORK_CB.Codigo, dbo.DOCUMENTO_WORK_LN.CodAuto, dbo.DOCUMENTO_WORK_LN.CodigoCB, dbo.DOCUMENTO_WORK_LN.Codwork, dbo.DOCUMENTO_WORK_LN.Quantidade, dbo.DOCUMENTO_WORK_LN.CodLinhaDocumento, dbo.DOCUMENTO_WORK_LN.Valor, dbo.DOCUMENTO_WORK_LN.Pronto, dbo.DOCUMENTO_WORK_LN.Executing, dbo.VW_DISTINCT_TRANSFORM_CB.Descricao FROM dbo.DOCUMENTO_WORK_LN INNER JOIN dbo.DOCUMENTO_WORK_CB ON dbo.DOCUMENTO_WORK_LN.CodigoCB = dbo.DOCUMENTO_WORK_CB.Codigo INNER JOIN dbo.VW_DISTINCT_TRANSFORM_CB ON dbo.DOCUMENTO_WORK_LN.Codwork = dbo.VW_DISTINCT_TRANSFORM_CB.Codigo WHERE dbo.DOCUMENTO_WORK_LN.CodigoCB IN (SELECT  Codigo  " &
                            "FROM dbo.DOCUMENTO_WORK_CB AS DOCUMENTO_WORK_CB_1 WHERE CodDocumento IN( SELECT codigo  " &
                            " FROM dbo.DOCUMENTO_CB WHERE (Data_Entrega >= CONVERT(smalldatetime,@DataInicio, 105) and Data_Entrega <= CONVERT(smalldatetime,@DataFim, 105)) " &
                            " AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 1) and (Export_FT =0) and dbo.DOCUMENTO_CB.Zona_cliente IN (" + filtroZonasParametros + ")))"

                strWorks2 = "SELECT dbo.DOCUMENTO_WORK_CB.Codigo, dbo.DOCUMENTO_WORK_LN_2.CodAuto, dbo.DOCUMENTO_WORK_LN_2.CodigoCB, dbo.DOCUMENTO_WORK_LN_2.Codwork, dbo.DOCUMENTO_WORK_LN_2.Quantidade, dbo.DOCUMENTO_WORK_LN_2.CodLinhaDocumento, dbo.DOCUMENTO_WORK_LN_2.Valor, dbo.DOCUMENTO_WORK_LN_2.Pronto, dbo.DOCUMENTO_WORK_LN_2.Executing, dbo.VW_DISTINCT_TRANSFORM_CB.Descricao FROM dbo.DOCUMENTO_WORK_LN_2 INNER JOIN dbo.DOCUMENTO_WORK_CB ON dbo.DOCUMENTO_WORK_LN_2.CodigoCB = dbo.DOCUMENTO_WORK_CB.Codigo INNER JOIN dbo.VW_DISTINCT_TRANSFORM_CB ON dbo.DOCUMENTO_WORK_LN_2.Codwork = dbo.VW_DISTINCT_TRANSFORM_CB.Codigo WHERE dbo.DOCUMENTO_WORK_LN_2.CodigoCB IN (SELECT  Codigo  " &
                            "FROM dbo.DOCUMENTO_WORK_CB AS DOCUMENTO_WORK_CB_1 WHERE CodDocumento IN( SELECT codigo  " &
                            " FROM dbo.DOCUMENTO_CB WHERE (Data_Entrega >= CONVERT(smalldatetime,@DataInicio, 105) and Data_Entrega <= CONVERT(smalldatetime,@DataFim, 105)) " &
                            " AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 1) and (Export_FT =0) and dbo.DOCUMENTO_CB.Zona_cliente IN (" + filtroZonasParametros + ")))"
                strWorks3 = "SELECT dbo.DOCUMENTO_WORK_CB.Codigo, dbo.DOCUMENTO_WORK_LN_3.CodAuto, dbo.DOCUMENTO_WORK_LN_3.CodigoCB, dbo.DOCUMENTO_WORK_LN_3.Codwork, dbo.DOCUMENTO_WORK_LN_3.Quantidade, dbo.DOCUMENTO_WORK_LN_3.CodLinhaDocumento, dbo.DOCUMENTO_WORK_LN_3.Valor, dbo.DOCUMENTO_WORK_LN_3.Pronto, dbo.DOCUMENTO_WORK_LN_3.Executing,dbo.VW_DISTINCT_TRANSFORM_CB.Descricao FROM dbo.DOCUMENTO_WORK_LN_3 INNER JOIN dbo.DOCUMENTO_WORK_CB ON dbo.DOCUMENTO_WORK_LN_3.CodigoCB = dbo.DOCUMENTO_WORK_CB.Codigo INNER JOIN dbo.VW_DISTINCT_TRANSFORM_CB ON dbo.DOCUMENTO_WORK_LN_3.Codwork = dbo.VW_DISTINCT_TRANSFORM_CB.Codigo WHERE dbo.DOCUMENTO_WORK_LN_3.CodigoCB IN (SELECT  Codigo  " &
                            "FROM dbo.DOCUMENTO_WORK_CB AS DOCUMENTO_WORK_CB_1 WHERE CodDocumento  " &
                            "IN( SELECT codigo  " &
                            " FROM dbo.DOCUMENTO_CB WHERE (Data_Entrega >= CONVERT(smalldatetime,@DataInicio, 105) and Data_Entrega <= CONVERT(smalldatetime,@DataFim, 105)) " &
                            " AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 1) and (Export_FT =0) and dbo.DOCUMENTO_CB.Zona_cliente IN (" + filtroZonasParametros + ")))"

                Dim ligacao1 As String = My.Settings.BrirobexConnectionString


                ' Connection and command for the zone totals; besides the two dates, this command
                ' also needs every @ZonaN parameter.
                Using ligacao_base1 As New SqlClient.SqlConnection(ligacao1)
                Dim query As New SqlClient.SqlCommand
                query.Parameters.AddWithValue("@DataInicio", DtpData_Inicio.Text)
                query.Parameters.AddWithValue("@DataFim", DtpData_Fim.Text)
                ' Parameter names are built the same way as the placeholders, so parameter n
                ' carries the n-th selected zone.
                For indiceZona = 0 To zonasFiltro.Count - 1
                    query.Parameters.AddWithValue("@Zona" & indiceZona, zonasFiltro(indiceZona))
                Next

                With query
                    .CommandType = CommandType.Text
                    ' PC total limited to the selected zones.
                    .CommandText = "SELECT ISNULL(SUM(Quantidade), 0) AS Quantidade " &
                                     "FROM (SELECT SUM(Quantidade) AS Quantidade " &
                                     "FROM dbo.DOCUMENTO_LN " &
                                     "WHERE (Codigo IN (SELECT Codigo_Auto " &
                                                     "FROM dbo.DOCUMENTO_CB " &
                                                     "WHERE (Data_Entrega >= CONVERT(smalldatetime, @DataInicio, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @DataFim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 1) AND (Export_FT = 0) AND (Zona_Cliente IN (" + filtroZonasParametros + ")))) GROUP BY TpProd, Quantidade HAVING (TpProd = 'PC')) AS derivedtbl_1"
                    .Connection = ligacao_base1
                End With

                ' Opened once for the five totals.
                ligacao_base1.Open()
                ' PC count rounded to a whole number.
                lblTotalUN.Text = CInt(query.ExecuteScalar().ToString())
                lblPC.Text = lblTotalUN.Text

                With query
                    .CommandType = CommandType.Text
                    ' Area limited to the selected zones.
                    .CommandText = "SELECT ISNULL(SUM(Area), 0) AS Area " &
                    "FROM dbo.DOCUMENTO_LN " &
                    "WHERE (Codigo IN (SELECT Codigo_Auto " &
                                     "FROM dbo.DOCUMENTO_CB " &
                                     "WHERE (Data_Entrega >= CONVERT(smalldatetime, @DataInicio, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @DataFim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 1) AND (Export_FT = 0) AND (Zona_Cliente IN (" + filtroZonasParametros + "))))"
                    .Connection = ligacao_base1
                End With

                ' Area stays unrounded.
                lblTotalM2.Text = query.ExecuteScalar()
                lblM2.Text = lblTotalM2.Text

                With query
                    .CommandType = CommandType.Text
                    ' Weight limited to the selected zones.
                    .CommandText = "SELECT ISNULL(SUM(Peso_TL), 0) AS Peso_TL " &
                            "FROM dbo.DOCUMENTO_LN " &
                            "WHERE (Codigo IN (SELECT Codigo_Auto " &
                                            "FROM dbo.DOCUMENTO_CB " &
                                            "WHERE (Data_Entrega >= CONVERT(smalldatetime, @DataInicio, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @DataFim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 1) AND (Export_FT = 0) AND (Zona_Cliente IN (" + filtroZonasParametros + "))))"
                    .Connection = ligacao_base1
                End With

                ' Weight stays unrounded.
                lblTotalKG.Text = query.ExecuteScalar()
                lblKg.Text = lblTotalKG.Text

                With query
                    .CommandType = CommandType.Text
                    ' VD pieces limited to the selected zones.
                    .CommandText = "SELECT ISNULL(SUM(Quantidade), 0) AS Quantidade " &
               "FROM (SELECT SUM(Quantidade) AS Quantidade " &
               "FROM dbo.DOCUMENTO_LN " &
               "WHERE (Codigo IN (SELECT Codigo_Auto " &
                              "FROM dbo.DOCUMENTO_CB " &
                             "WHERE (Data_Entrega >= CONVERT(smalldatetime, @DataInicio, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @DataFim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 1) AND (Export_FT = 0) AND (Zona_Cliente IN (" + filtroZonasParametros + ")))) GROUP BY TpProd, Quantidade HAVING (TpProd = 'VD')) AS derivedtbl_1"
                    .Connection = ligacao_base1
                End With

                ' VD count rounded.
                lblTotalVD.Text = CInt(query.ExecuteScalar().ToString())
                lblVD.Text = lblTotalVD.Text

                With query
                    .CommandType = CommandType.Text
                    ' VS pieces limited to the selected zones.
                    .CommandText = "SELECT ISNULL(SUM(Quantidade), 0) AS Quantidade " &
                "FROM (SELECT SUM(Quantidade) AS Quantidade " &
                "FROM dbo.DOCUMENTO_LN " &
                "WHERE (Codigo IN (SELECT Codigo_Auto " &
                                "FROM dbo.DOCUMENTO_CB " &
                               "WHERE (Data_Entrega >= CONVERT(smalldatetime, @DataInicio, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @DataFim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 1) AND (Export_FT = 0) AND (Zona_Cliente IN (" + filtroZonasParametros + ")))) GROUP BY TpProd, Quantidade HAVING (TpProd = 'VS')) AS derivedtbl_1"
                    .Connection = ligacao_base1
                End With

                ' VS count rounded.
                lblTotalVS.Text = CInt(query.ExecuteScalar().ToString())
                lblVS.Text = lblTotalVS.Text
                ligacao_base1.Close()
                End Using
            End If

            ' Adapters are built for every filter but filled only while data_table is still
            ' Nothing, that is, for the four direct filters.
            Dim adp1orders_rel As New SqlClient.SqlDataAdapter(strDocs, ligacao_base)
            Dim adp2orders_rel As New SqlClient.SqlDataAdapter(strLinhas, ligacao_base)
            Dim adp3orders_rel As New SqlClient.SqlDataAdapter(strWorks, ligacao_base)
            Dim adp4orders_rel As New SqlClient.SqlDataAdapter(strWorks2, ligacao_base)
            Dim adp5orders_rel As New SqlClient.SqlDataAdapter(strWorks3, ligacao_base)

            ' Each SelectCommand needs its own parameter objects, because the same names appear in
            ' all five SQL texts. The inner @ZonaN loop adds nothing unless the zone filter filled
            ' zonasFiltro.
            For Each adaptador As SqlClient.SqlDataAdapter In New SqlClient.SqlDataAdapter() {adp1orders_rel, adp2orders_rel, adp3orders_rel, adp4orders_rel, adp5orders_rel}
                adaptador.SelectCommand.Parameters.AddWithValue("@DataInicio", DtpData_Inicio.Text)
                adaptador.SelectCommand.Parameters.AddWithValue("@DataFim", DtpData_Fim.Text)
                ' Indices must match the placeholders generated from the same list, so @Zona0 is
                ' the first selected zone.
                For indiceParametro As Integer = 0 To zonasFiltro.Count - 1
                    adaptador.SelectCommand.Parameters.AddWithValue("@Zona" & indiceParametro, zonasFiltro(indiceParametro))
                Next
            Next

            ' The DataSet gathers the five row sets under fixed names whatever their source, so
            ' the relation and tree code below never needs to know which path produced them.
            Dim ds As New DataSet

            If IsNothing(data_table) Then
                ' Each Fill opens and closes the shared connection on its own. The table names
                ' given here must match those used when the relations are added.
                adp1orders_rel.Fill(ds, "DOCUMENTO_CB")
                adp2orders_rel.Fill(ds, "DOCUMENTO_LN")
                adp3orders_rel.Fill(ds, "DOCUMENTO_WORK_LN")
                adp4orders_rel.Fill(ds, "DOCUMENTO_WORK_LN_2")
                adp5orders_rel.Fill(ds, "DOCUMENTO_WORK_LN_3")
            Else
                ' The returned billing tables are added in the same positions the adapters would
                ' have used and renamed to the same five names.
                ds.Tables.Add(data_table(0))
                ds.Tables(0).TableName = "DOCUMENTO_CB"
                ds.Tables.Add(data_table(1))
                ds.Tables(1).TableName = "DOCUMENTO_LN"
                ds.Tables.Add(data_table(2))
                ds.Tables(2).TableName = "DOCUMENTO_WORK_LN"
                ds.Tables.Add(data_table(3))
                ds.Tables(3).TableName = "DOCUMENTO_WORK_LN_2"
                ds.Tables.Add(data_table(4))
                ds.Tables(4).TableName = "DOCUMENTO_WORK_LN_3"


            End If


            ' Links each header's Codigo_Auto to its lines' Codigo. Adding a relation this way
            ' also creates a unique constraint on the parent column and a foreign-key constraint
            ' on the child. A line whose Codigo has no loaded header therefore throws here, and
            ' the Catch ends the refresh.
            Dim relationDocs As DataRelation = ds.Relations.Add("relDocs", ds.Tables("DOCUMENTO_CB").Columns("Codigo_Auto"), ds.Tables("DOCUMENTO_LN").Columns("Codigo"))
            ' These three relations link a line's Codigo_Auto to the CodLinhaDocumento of each
            ' work table, one per stage. GetChildRows on them drives the first, second and storage
            ' parts of the tree, and their constraints require every work row to point at a loaded
            ' line.
            Dim relationWorks As DataRelation = ds.Relations.Add("relWorks", ds.Tables("DOCUMENTO_LN").Columns("Codigo_Auto"), ds.Tables("DOCUMENTO_WORK_LN").Columns("CodLinhaDocumento"))
            Dim relationWorks2 As DataRelation = ds.Relations.Add("relWorks2", ds.Tables("DOCUMENTO_LN").Columns("Codigo_Auto"), ds.Tables("DOCUMENTO_WORK_LN_2").Columns("CodLinhaDocumento"))
            Dim relationWorks3 As DataRelation = ds.Relations.Add("relWorks3", ds.Tables("DOCUMENTO_LN").Columns("Codigo_Auto"), ds.Tables("DOCUMENTO_WORK_LN_3").Columns("CodLinhaDocumento"))


            ' Clears the old nodes before BeginUpdate; emActualizacao then records that an
            ' EndUpdate is owed.
            TreeListView.Nodes.Clear()
            TreeListView.BeginUpdate()
            emActualizacao = True
            ' One progress step per order header; the bar is set to its maximum at the end either
            ' way.
            Me.ProgressBar1.Maximum = ds.Tables("DOCUMENTO_CB").Rows.Count
            ProgressBar1.Value = 0

            Dim lines_dictionary As Dictionary(Of Long, Dictionary(Of Long, Boolean)) = Nothing
            ' The dictionary exists only in the two billing modes. Every use of it sits inside a
            ' check for those modes, so in the other modes it stays Nothing and is never touched.
            If CmbFiltro.Text = "Ordens a Faturar" Or CmbFiltro.Text = "Ordens Faturadas" Then

                lines_dictionary = New Dictionary(Of Long, Dictionary(Of Long, Boolean))

            End If

            ' Each header row becomes a top-level node: Codigo as its text, with client name,
            ' issue date, delivery date and Codigo_Auto as sub-items.
            For Each RowOrder As DataRow In ds.Tables("DOCUMENTO_CB").Rows
                Me.ProgressBar1.Value = Me.ProgressBar1.Value + 1

                Dim Node As New WinControls.ListView.TreeListNode(RowOrder("Codigo").ToString(), 0, 1)
                Node.SubItems.Add(RowOrder("Nome_Cliente").ToString)
                Node.SubItems.Add(RowOrder("DataEmissao").ToString)
                Node.SubItems.Add(RowOrder("Data_Entrega").ToString)
                Node.SubItems.Add(RowOrder("Codigo_Auto").ToString)

                TreeListView.Nodes.Add(Node)


                If CmbFiltro.Text = "Ordens a Faturar" Or CmbFiltro.Text = "Ordens Faturadas" Then

                    ' One inner dictionary per order, keyed by Codigo_Auto. The key cannot repeat,
                    ' because relDocs has already made Codigo_Auto unique in the header table.
                    lines_dictionary.Add(RowOrder("Codigo_Auto"), New Dictionary(Of Long, Boolean))
                    Dim Lines_S As String() = Nothing
                    ' Lines is parsed only when it is non-null and non-blank and contains both a
                    ' semicolon and a comma. A value holding a single pair with no semicolon, such
                    ' as 12,1, fails this test and adds nothing.
                    If IsDBNull(RowOrder("Lines")) = False AndAlso RowOrder("Lines").ToString().Trim().Length > 0 Then
                        If RowOrder("Lines").ToString().IndexOf(";") <> -1 And RowOrder("Lines").ToString().IndexOf(",") <> -1 Then
                            ' Splits on semicolons into id,flag pairs; an empty piece left by a
                            ' trailing semicolon has no comma and is skipped.
                            Lines_S = RowOrder("Lines").ToString().Split(";")
                            If Lines_S.Count > 0 Then
                                For Each _line As String In Lines_S

                                    If _line.IndexOf(",") <> -1 Then

                                        Dim array_WorkOrder As String() = _line.Split(",")

                                        ' Only pairs with exactly two parts are kept. For
                                        ' 12,1;15,0 the inner dictionary becomes 12 mapped to True
                                        ' and 15 mapped to False.
                                        If array_WorkOrder.Count = 2 Then

                                            ' The id is converted implicitly to Long. Non-numeric
                                            ' text throws, and so does Add on an id repeated
                                            ' within one order; either way the whole refresh ends
                                            ' in the Catch.
                                            Dim idLine As Long = array_WorkOrder(0)
                                            ' Only a flag of exactly 1 after trimming counts as
                                            ' True; 0, blank or any other text gives False.
                                            Dim alreadyCrediting As Boolean = If(array_WorkOrder(1).Trim() = "1", True, False)
                                            lines_dictionary(RowOrder("Codigo_Auto")).Add(idLine, alreadyCrediting)

                                        End If

                                    End If

                                Next
                            End If
                        End If

                    End If
                End If

                ' Order images in the billing modes: 5 for billed orders, and 3 for orders to
                ' bill, changed to 4 when any pair in Lines carries a 1 flag.
                If CmbFiltro.Text = "Ordens Faturadas" Then
                    Node.ImageIndex = 5
                    Node.SelectedImageIndex = 5

                ElseIf CmbFiltro.Text = "Ordens a Faturar" Then

                    Node.ImageIndex = 3
                    Node.SelectedImageIndex = 3
                    ' This test scans the raw Lines text for ,1 rather than using the parsed
                    ' dictionary: 12,0;15,1 gives image 4, while 12,0;15,0 keeps 3.
                    If IsDBNull(RowOrder("Lines")) = False AndAlso RowOrder("Lines").ToString().Trim().Length > 0 AndAlso RowOrder("Lines").ToString().Trim().IndexOf(",1") <> -1 Then

                        Node.ImageIndex = 4
                        Node.SelectedImageIndex = 4

                    End If

                Else 'Estados dos documentos
                    ' In the other four modes, the image follows the Pronto and Executing pair. If
                    ' both are True, none of the three branches applies and the node keeps the
                    ' images it was constructed with.
                    If RowOrder("Pronto").ToString = "False" And RowOrder("Executing").ToString = "False" Then 'Em Curso
                        Node.ImageIndex = 1 'Procurar o icon no indices das imagens
                        Node.SelectedImageIndex = 1

                    ElseIf RowOrder("Pronto").ToString = "False" And RowOrder("Executing").ToString = "True" Then 'Em Produção
                        Node.ImageIndex = 2
                        Node.SelectedImageIndex = 2

                    ElseIf RowOrder("Pronto").ToString = "True" And RowOrder("Executing").ToString = "False" Then 'Pronto
                        Node.ImageIndex = 0
                        Node.SelectedImageIndex = 0

                    End If
                End If

                ' Alternating bold and regular by order keeps neighbouring orders visually apart.
                ' Line and work nodes set their own Consolas font instead.
                If alterna = True Then
                    Node.Font = New Font(TreeListView.Font, FontStyle.Bold)
                    alterna = False
                Else
                    Node.Font = New Font(TreeListView.Font, FontStyle.Regular)
                    alterna = True
                End If


                ' The header's lines come from relDocs, and each becomes a child node of the order
                ' node.
                Dim childRowsDocs As DataRow() = RowOrder.GetChildRows(relationDocs)
                For Each RowOrderLine As DataRow In childRowsDocs

                    ' mostra is a class field shared by the three stage loops. It is reset here
                    ' and again before the second and storage stages, and it records whether the
                    ' current stage's header node has already been created.
                    mostra = False

                    Dim codigoExternoClienteCbCode As String = String.Empty
                    Dim groupedExternalCodeHeaderCode As String = String.Empty
                    Dim codigoName As String = String.Empty

                    ' IsNothing is False for a DBNull field, but DBNull.ToString gives an empty
                    ' string, so a null external code still ends up as String.Empty.
                    If IsNothing(RowOrderLine("CodigoExternoClienteCbCode")) = False AndAlso
                    RowOrderLine("CodigoExternoClienteCbCode").ToString().Trim().Length > 0 Then
                        codigoExternoClienteCbCode = RowOrderLine("CodigoExternoClienteCbCode").ToString().Trim()
                    End If

                    If IsNothing(RowOrderLine("GroupedExternalCodeHeaderCode")) = False AndAlso RowOrderLine("GroupedExternalCodeHeaderCode").ToString().Trim().Length > 0 Then
                        groupedExternalCodeHeaderCode = RowOrderLine("GroupedExternalCodeHeaderCode").ToString().Trim()
                    End If

                    ' The code column combines two external codes. Only the grouped code gives
                    ' (erro); only the client code gives that code; both give client<-grouped;
                    ' neither leaves it empty.
                    If groupedExternalCodeHeaderCode.Length > 0 And codigoExternoClienteCbCode.Length = 0 Then

                        codigoName = "(erro)"

                    ElseIf groupedExternalCodeHeaderCode.Length = 0 And codigoExternoClienteCbCode.Length > 0 Then

                        codigoName = codigoExternoClienteCbCode

                    ElseIf groupedExternalCodeHeaderCode.Length > 0 And codigoExternoClienteCbCode.Length > 0 Then

                        codigoName = codigoExternoClienteCbCode + "<-" + groupedExternalCodeHeaderCode

                    End If

                    ' Right-aligns to exactly 20 characters: ABC becomes 17 spaces followed by
                    ' ABC, while a 25-character value keeps only its first 20, so a long combined
                    ' code loses its end.
                    codigoName = codigoName.PadLeft(20, " ").Substring(0, 20)
                    'Criar nó Filho
                    Dim nodeLine As New WinControls.ListView.TreeListNode(RowOrderLine("Linha").ToString(), 0, 1)
                    ' Consolas is monospaced, so the fixed-width code column lines up across line
                    ' nodes.
                    nodeLine.Font = New Font("Consolas", 7, FontStyle.Regular)
                    ' The sub-item joins the padded code, the product type and the description, so
                    ' the type always starts at the same column.
                    nodeLine.SubItems.Add(codigoName + " " + RowOrderLine("TpProd").ToString() + " - " + RowOrderLine("Descricao").ToString())
                    Node.Nodes.Add(nodeLine)


                    ' Line images mirror the order images in the billing modes. In Ordens a
                    ' Faturar, a line switches to image 5 when its own Codigo_Auto is flagged 1 in
                    ' the order's parsed Lines.
                    If CmbFiltro.Text = "Ordens Faturadas" Then
                        nodeLine.ImageIndex = 5
                        nodeLine.SelectedImageIndex = 5
                    ElseIf CmbFiltro.Text = "Ordens a Faturar" Then
                        nodeLine.ImageIndex = 3
                        nodeLine.SelectedImageIndex = 3

                        If lines_dictionary.ContainsKey(RowOrder("Codigo_Auto")) AndAlso lines_dictionary(RowOrder("Codigo_Auto")).ContainsKey(RowOrderLine("Codigo_Auto")) AndAlso lines_dictionary(RowOrder("Codigo_Auto"))(RowOrderLine("Codigo_Auto")) Then

                            nodeLine.ImageIndex = 5
                            nodeLine.SelectedImageIndex = 5

                        End If

                    Else 'Estados dos documentos
                        ' Outside the billing modes, the line's own Pronto and Executing pair
                        ' picks its image with the same three-way mapping as the orders.
                        If RowOrderLine("Pronto").ToString = "False" And RowOrderLine("Executing").ToString = "False" Then 'Em Curso
                            nodeLine.ImageIndex = 1
                            nodeLine.SelectedImageIndex = 1
                        ElseIf RowOrderLine("Pronto").ToString = "False" And RowOrderLine("Executing").ToString = "True" Then 'Em Produção
                            nodeLine.ImageIndex = 2
                            nodeLine.SelectedImageIndex = 2
                        ElseIf RowOrderLine("Pronto").ToString = "True" And RowOrderLine("Executing").ToString = "False" Then 'Pronto
                            nodeLine.ImageIndex = 0
                            nodeLine.SelectedImageIndex = 0
                        End If
                    End If

                    'Verificar se tem Works

                    If CmbFiltro.Text <> "Ordens a Faturar" Or CmbFiltro.Text = "Ordens Faturadas" Then

                        ' Work nodes are built for every filter except Ordens a Faturar, because
                        ' the enclosing condition's first test is already true for all others.
                        ' This 1º header is created up front but attached only when a VD or VT
                        ' line has at least one first-stage work.
                        Dim nwk1Linha As New WinControls.ListView.TreeListNode("1º", 0, 1)
                        nwk1Linha.Font = New Font("Consolas", 7, FontStyle.Regular)

                        ' First-stage works of this line, through relWorks.
                        Dim childRowsWorks As DataRow() = RowOrderLine.GetChildRows(relationWorks)
                        For Each RowWorkLine As DataRow In childRowsWorks

                            ' VD and VT lines group their first-stage works under a 1º header;
                            ' other product types list each work directly under the line.
                            If RowOrderLine("TpProd").ToString = "VD" Or RowOrderLine("TpProd").ToString = "VT" Then    'ordem de transporte

                                ' On the first work row of this line, the header and its companion
                                ' nodes are built once; mostra is then set so later rows only add
                                ' work nodes.
                                If Not mostra Then

                                    ' The header sub-item comes from GetCodProdutoVSLinha for this
                                    ' line's Codigo_Auto, followed by four blank sub-items to fill
                                    ' the remaining columns.
                                    nwk1Linha.SubItems.Add(GetCodProdutoVSLinha(RowOrderLine("Codigo_Auto").ToString))
                                    nwk1Linha.SubItems.Add(" ")

                                    nwk1Linha.SubItems.Add(" ")
                                    nwk1Linha.SubItems.Add(" ")
                                    nwk1Linha.SubItems.Add(" ")


                                    mostra = True

                                    ' A separate node shows the line's CaixaDP value; it becomes
                                    ' the header's sibling under the line, placed after it.
                                    Dim NodeCaixaProdutoDP As New WinControls.ListView.TreeListNode
                                    NodeCaixaProdutoDP.Font = New Font("Consolas", 7, FontStyle.Regular)
                                    NodeCaixaProdutoDP.SubItems.Add(RowOrderLine("CaixaDP").ToString())
                                    NodeCaixaProdutoDP.SubItems.Add(" ")
                                    NodeCaixaProdutoDP.SubItems.Add(" ")
                                    NodeCaixaProdutoDP.SubItems.Add(" ")
                                    NodeCaixaProdutoDP.SubItems.Add(" ")


                                    Dim nNode As New WinControls.ListView.TreeListNode
                                    nNode.Font = New Font("Consolas", 7, FontStyle.Regular)
                                    nNode.SubItems.Add("    " + RowWorkLine("Descricao").ToString())
                                    nNode.SubItems.Add(" ")
                                    nNode.SubItems.Add(" ")
                                    nNode.SubItems.Add(" ")

                                    ' The order of attachment sets the display order: the header
                                    ' with the first work beneath it, then the CaixaDP node.
                                    nodeLine.Nodes.Add(nwk1Linha)

                                    nwk1Linha.Nodes.Add(nNode)
                                    nodeLine.Nodes.Add(NodeCaixaProdutoDP)


                                    ' The work's own Pronto and Executing pair chooses its image,
                                    ' with the same mapping as orders and lines.
                                    If RowWorkLine("Pronto").ToString = "False" And RowWorkLine("Executing").ToString = "False" Then 'Em Curso
                                        nNode.ImageIndex = 1
                                        nNode.SelectedImageIndex = 1
                                    ElseIf RowWorkLine("Pronto").ToString = "False" And RowWorkLine("Executing").ToString = "True" Then 'Em Produção
                                        nNode.ImageIndex = 2
                                        nNode.SelectedImageIndex = 2
                                    ElseIf RowWorkLine("Pronto").ToString = "True" And RowWorkLine("Executing").ToString = "False" Then 'Pronto
                                        nNode.ImageIndex = 0
                                        nNode.SelectedImageIndex = 0
                                    End If

                                Else


                                    ' Later first-stage works go under the same 1º header, each
                                    ' with its own status image.
                                    Dim nNode As New WinControls.ListView.TreeListNode
                                    nNode.Font = New Font("Consolas", 7, FontStyle.Regular)
                                    nNode.SubItems.Add("    " + RowWorkLine("Descricao").ToString())
                                    nNode.SubItems.Add(" ")
                                    nNode.SubItems.Add(" ")
                                    nNode.SubItems.Add(" ")

                                    nwk1Linha.Nodes.Add(nNode)


                                    If RowWorkLine("Pronto").ToString = "False" And RowWorkLine("Executing").ToString = "False" Then 'Em Curso
                                        nNode.ImageIndex = 1
                                        nNode.SelectedImageIndex = 1
                                    ElseIf RowWorkLine("Pronto").ToString = "False" And RowWorkLine("Executing").ToString = "True" Then 'Em Produção
                                        nNode.ImageIndex = 2
                                        nNode.SelectedImageIndex = 2
                                    ElseIf RowWorkLine("Pronto").ToString = "True" And RowWorkLine("Executing").ToString = "False" Then 'Pronto
                                        nNode.ImageIndex = 0
                                        nNode.SelectedImageIndex = 0
                                    End If

                                End If

                            Else

                                ' For other line types, each work hangs directly off the line with
                                ' an empty caption and its own status image.
                                Dim nNode As New WinControls.ListView.TreeListNode("", 0, 1)
                                nNode.Font = New Font("Consolas", 7, FontStyle.Regular)
                                nNode.SubItems.Add("    " + RowWorkLine("Descricao").ToString())
                                nNode.SubItems.Add(" ")
                                nNode.SubItems.Add(" ")
                                nNode.SubItems.Add(" ")

                                nodeLine.Nodes.Add(nNode)

                                If RowWorkLine("Pronto").ToString = "False" And RowWorkLine("Executing").ToString = "False" Then 'Em Curso
                                    nNode.ImageIndex = 1
                                    nNode.SelectedImageIndex = 1
                                ElseIf RowWorkLine("Pronto").ToString = "False" And RowWorkLine("Executing").ToString = "True" Then 'Em Produção
                                    nNode.ImageIndex = 2
                                    nNode.SelectedImageIndex = 2
                                ElseIf RowWorkLine("Pronto").ToString = "True" And RowWorkLine("Executing").ToString = "False" Then 'Pronto
                                    nNode.ImageIndex = 0
                                    nNode.SelectedImageIndex = 0
                                End If

                            End If

                        Next


                        ' The second stage exists only for VD and VT lines; mostra is reset so the
                        ' 2º header is created afresh for this stage.
                        If RowOrderLine("TpProd").ToString = "VD" Or RowOrderLine("TpProd").ToString = "VT" Then

                            mostra = False

                            Dim childRowsWorks2 As DataRow() = RowOrderLine.GetChildRows(relationWorks2)
                            For Each RowWork2Line As DataRow In childRowsWorks2

                                ' Incremented for each second-stage row; the If i = 0 after this
                                ' loop adds a bare header when no increment happened.
                                i = i + 1

                                If Not mostra Then

                                    ' The 2º header shows GetCodProdutoVDLinha for the line. It is
                                    ' declared inside this block, so it exists only for the first
                                    ' row.
                                    Dim nwk2Linha As New WinControls.ListView.TreeListNode("2º", 0, 1)
                                    nwk2Linha.Font = New Font("Consolas", 7, FontStyle.Regular)


                                    nwk2Linha.SubItems.Add(GetCodProdutoVDLinha(RowOrderLine("Codigo_Auto").ToString))

                                    nwk2Linha.SubItems.Add(" ")
                                    nwk2Linha.SubItems.Add(" ")
                                    nwk2Linha.SubItems.Add(" ")
                                    nwk2Linha.SubItems.Add(" ")


                                    mostra = True


                                    ' The CaixaTRP node is always built here but attached only for
                                    ' VT lines.
                                    Dim NodeCaixaTRP As New WinControls.ListView.TreeListNode
                                    NodeCaixaTRP.Font = New Font("Consolas", 7, FontStyle.Regular)
                                    NodeCaixaTRP.SubItems.Add(RowOrderLine("CaixaTRP").ToString())
                                    NodeCaixaTRP.SubItems.Add(" ")
                                    NodeCaixaTRP.SubItems.Add(" ")
                                    NodeCaixaTRP.SubItems.Add(" ")
                                    NodeCaixaTRP.SubItems.Add(" ")

                                    Dim nNode2 As New WinControls.ListView.TreeListNode
                                    nNode2.Font = New Font("Consolas", 7, FontStyle.Regular)
                                    nNode2.SubItems.Add("    " + RowWork2Line("Descricao").ToString())
                                    nNode2.SubItems.Add(" ")
                                    nNode2.SubItems.Add(" ")
                                    nNode2.SubItems.Add(" ")


                                    ' The header goes under the line with the first second-stage
                                    ' work beneath it; for VT, the CaixaTRP node follows as the
                                    ' header's sibling.
                                    nodeLine.Nodes.Add(nwk2Linha)
                                    nwk2Linha.Nodes.Add(nNode2)

                                    If RowOrderLine("TpProd").ToString = "VT" Then
                                        nodeLine.Nodes.Add(NodeCaixaTRP)
                                    End If

                                    ' The first second-stage work gets its image from its own
                                    ' Pronto and Executing pair.
                                    If RowWork2Line("Pronto").ToString = "False" And RowWork2Line("Executing").ToString = "False" Then 'Em Curso
                                        nNode2.ImageIndex = 1
                                        nNode2.SelectedImageIndex = 1
                                    ElseIf RowWork2Line("Pronto").ToString = "False" And RowWork2Line("Executing").ToString = "True" Then 'Em Produção
                                        nNode2.ImageIndex = 2
                                        nNode2.SelectedImageIndex = 2
                                    ElseIf RowWork2Line("Pronto").ToString = "True" And RowWork2Line("Executing").ToString = "False" Then 'Pronto
                                        nNode2.ImageIndex = 0
                                        nNode2.SelectedImageIndex = 0
                                    End If

                                Else
                                    ' Later second-stage rows are attached directly to the line
                                    ' node, after the header, and get no status image.
                                    Dim nNode2 As New WinControls.ListView.TreeListNode
                                    nNode2.Font = New Font("Consolas", 7, FontStyle.Regular)
                                    nNode2.SubItems.Add("    " + RowWork2Line("Descricao").ToString())
                                    nNode2.SubItems.Add(" ")
                                    nNode2.SubItems.Add(" ")
                                    nNode2.SubItems.Add(" ")

                                    nodeLine.Nodes.Add(nNode2)

                                End If

                            Next

                            ' When no second-stage row was counted, the 2º header is still shown
                            ' without children, and VT lines still get their CaixaTRP node.
                            If i = 0 Then

                                Dim nwk2Linha As New WinControls.ListView.TreeListNode("2º", 0, 1)
                                nwk2Linha.Font = New Font("Consolas", 7, FontStyle.Regular)

                                nwk2Linha.SubItems.Add(GetCodProdutoVDLinha(RowOrderLine("Codigo_Auto").ToString))

                                nwk2Linha.SubItems.Add(" ")
                                nwk2Linha.SubItems.Add(" ")
                                nwk2Linha.SubItems.Add(" ")
                                nwk2Linha.SubItems.Add(" ")
                                nodeLine.Nodes.Add(nwk2Linha)

                                If RowOrderLine("TpProd").ToString = "VT" Then
                                    Dim NodeCaixaTRP As New WinControls.ListView.TreeListNode
                                    NodeCaixaTRP.Font = New Font("Consolas", 7, FontStyle.Regular)
                                    NodeCaixaTRP.SubItems.Add(RowOrderLine("CaixaTRP").ToString)
                                    NodeCaixaTRP.SubItems.Add(" ")
                                    NodeCaixaTRP.SubItems.Add(" ")
                                    NodeCaixaTRP.SubItems.Add(" ")
                                    NodeCaixaTRP.SubItems.Add(" ")
                                    nodeLine.Nodes.Add(NodeCaixaTRP)

                                End If

                            End If

                        End If

                        'STORAGE
                        i = 0

                        ' The storage stage applies only to VT lines. i was reset just before
                        ' this, so here it counts this stage's rows for the fallback below.
                        If RowOrderLine("TpProd").ToString = "VT" Then

                            mostra = False

                            ' Storage works of this line, through relWorks3.
                            Dim childRowsWorks3 As DataRow() = RowOrderLine.GetChildRows(relationWorks3)

                            For Each RowWork3Line As DataRow In childRowsWorks3

                                i = i + 1

                                If Not mostra Then

                                    ' The 3º header, showing GetCodProdutoVTLinha for the line, is
                                    ' created on the first storage row.
                                    Dim nwk3Linha As New WinControls.ListView.TreeListNode("3º", 0, 1)
                                    nwk3Linha.Font = New Font("Consolas", 7, FontStyle.Regular)

                                    nwk3Linha.SubItems.Add(GetCodProdutoVTLinha(RowOrderLine("Codigo_Auto").ToString))
                                    nwk3Linha.SubItems.Add(" ")
                                    nwk3Linha.SubItems.Add(" ")
                                    nwk3Linha.SubItems.Add(" ")
                                    nwk3Linha.SubItems.Add(" ")

                                    mostra = True

                                    ' The first storage work goes under the 3º header, with an
                                    ' image from its status pair.
                                    Dim nNode3 As New WinControls.ListView.TreeListNode
                                    nNode3.Font = New Font("Consolas", 7, FontStyle.Regular)
                                    nNode3.SubItems.Add("    " + RowWork3Line("Descricao").ToString())
                                    nNode3.SubItems.Add(" ")
                                    nNode3.SubItems.Add(" ")
                                    nNode3.SubItems.Add(" ")

                                    nodeLine.Nodes.Add(nwk3Linha)
                                    nwk3Linha.Nodes.Add(nNode3)

                                    If RowWork3Line("Pronto").ToString = "False" And RowWork3Line("Executing").ToString = "False" Then 'Em Curso
                                        nNode3.ImageIndex = 1
                                        nNode3.SelectedImageIndex = 1
                                    ElseIf RowWork3Line("Pronto").ToString = "False" And RowWork3Line("Executing").ToString = "True" Then 'Em Produção
                                        nNode3.ImageIndex = 2
                                        nNode3.SelectedImageIndex = 2
                                    ElseIf RowWork3Line("Pronto").ToString = "True" And RowWork3Line("Executing").ToString = "False" Then 'Pronto
                                        nNode3.ImageIndex = 0
                                        nNode3.SelectedImageIndex = 0
                                    End If

                                Else

                                    ' Later storage rows go directly under the line node without a
                                    ' status image, as in the second stage.
                                    Dim nNode3 As New WinControls.ListView.TreeListNode
                                    nNode3.Font = New Font("Consolas", 7, FontStyle.Regular)
                                    nNode3.SubItems.Add("    " + RowWork3Line("Descricao").ToString())
                                    nNode3.SubItems.Add(" ")
                                    nNode3.SubItems.Add(" ")
                                    nNode3.SubItems.Add(" ")

                                    nodeLine.Nodes.Add(nNode3)

                                End If

                            Next

                            ' With no storage rows, the 3º header is added on its own so every VT
                            ' line still shows the stage.
                            If i = 0 Then

                                Dim nwk3Linha As New WinControls.ListView.TreeListNode("3º", 0, 1)
                                nwk3Linha.Font = New Font("Consolas", 7, FontStyle.Regular)

                                nwk3Linha.SubItems.Add(GetCodProdutoVTLinha(RowOrderLine("Codigo_Auto").ToString))
                                nwk3Linha.SubItems.Add(" ")
                                nwk3Linha.SubItems.Add(" ")
                                nwk3Linha.SubItems.Add(" ")
                                nwk3Linha.SubItems.Add(" ")

                                nodeLine.Nodes.Add(nwk3Linha)

                            End If
                        End If
                    End If


                Next


            Next

            ' Checkboxes are turned off, then the first order node is marked Checked; with no
            ' orders, nothing is marked.
            TreeListView.CheckBoxes = False
            If TreeListView.Nodes.Count > 0 Then
                TreeListView.Nodes(0).Checked = True
            End If
            ' Ends the batch opened by BeginUpdate and sets the bar to its maximum.
            TreeListView.EndUpdate()
            Me.ProgressBar1.Value = Me.ProgressBar1.Maximum
        Catch ex As Exception
            ' On any failure, EndUpdate is called only if BeginUpdate ran, and the bar is filled
            ' and hidden; the exception itself is neither logged nor shown.
            If emActualizacao Then TreeListView.EndUpdate()
            ProgressBar1.Value = ProgressBar1.Maximum
            ProgressBar1.Visible = False
        End Try
        ' Hides the bar on the success path as well; the Catch has already done so on failure.
        ProgressBar1.Visible = False
        ' The constant 0 is the only value this function returns.
        Return 0
    End Function



End Class
