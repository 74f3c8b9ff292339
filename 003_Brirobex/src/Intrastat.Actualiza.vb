Imports System.Data.SqlClient
Imports DevComponents.DotNetBar

Partial Public Class Intrastat
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Fills ResumoVendasDataGridView for the mode named in GbConsulta.Text, then totals the grid
    ''' into Txtm2, TxtUn and TxtValor_Total. The summary modes are all sales, by client, by seller,
    ''' by zone and production orders. Each runs one aggregate query per product and copies each
    ''' single result row into Total_Consulta. It then rebuilds the grid as four unbound columns,
    ''' one row per checked product. "Por Artigo" instead binds the grid to one UNION ALL query.
    ''' Every mode also writes composed SQL into Select_Por_Data, but only "Por Artigo" executes
    ''' that string here.
    ''' </summary>
    Private Sub Actualiza()
        ' Filtro_Nome is cleared only here. The client, seller and zone branches append the
        ' display names of the selected filter rows to it, so after the call it holds only this
        ' call's names.
        Filtro_Nome = ""
        Filtro = ""
        ' Drops the columns left by the previous call, so a four-column summary does not inherit
        ' the six columns of "Por Artigo", or the reverse.
        ResumoVendasDataGridView.Columns.Clear()

        ' No Open call is made on this connection. Each SqlDataAdapter.Fill below opens it when it
        ' is closed and closes it again afterwards, so every product query gets its own short
        ' open.
        Dim Brirobex_ConnectionString As String = My.Settings.BrirobexConnectionString
        Dim ConBDBrirobex As New SqlConnection(Brirobex_ConnectionString)

        ' The client, seller and zone branches append to Select_Por_Data with + instead of
        ' assigning it. It must start empty here, or the previous call's SQL would be left in
        ' front of the new text.
        Select_Por_Data = ""


        ' The query fields are shared with the rest of the class. Clearing them first means a mode
        ' that never assigns one leaves it empty instead of holding another mode's SQL.
        Str_Adapt = ""
        Str_Adapt_1 = ""
        Str_Adapt_2 = ""
        Str_Adapt_3 = ""
        Str_Adapt_4 = ""

        ' The start picker gets a format with a time part while its value is reset. It goes back
        ' to date-only a few lines below, so the user only ever sees the day.
        DtpData_Inicio.Format = DateTimePickerFormat.Custom
        DtpData_Inicio.CustomFormat = "dd-MM-yyyy HH:mm:ss"

        ' Keeps the picked day and forces the time to 00:00:00. A picker holding 15:20 on some day
        ' therefore starts the range at 00:00:00 of that same day.
        DtpData_Inicio.Value = New DateTime(DtpData_Inicio.Value.Year, DtpData_Inicio.Value.Month, DtpData_Inicio.Value.Day, 0, 0, 0)

        ' Builds the start as dd-MM-yyyy HH:mm:ss with the invariant culture, so the separators
        ' and digits do not follow the machine's regional settings. Every query reads it back with
        ' CONVERT style 105, which expects day, month and year in that order, separated by dashes.
        Dim DtData_Inicial As String = DtpData_Inicio.Value.ToString("dd-MM-yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)
        ' Only the display goes back to date-only. The value keeps 00:00:00 and the string above
        ' is already built.
        DtpData_Inicio.CustomFormat = "dd-MM-yyyy"

        DtpData_Fim.Format = DateTimePickerFormat.Custom
        DtpData_Fim.CustomFormat = "dd-MM-yyyy HH:mm:ss"
        ' The end is forced to 23:59:59 of its day. When start and end show the same day, the
        ' range runs from 00:00:00 to 23:59:59 of that day.
        DtpData_Fim.Value = New DateTime(DtpData_Fim.Value.Year, DtpData_Fim.Value.Month, DtpData_Fim.Value.Day, 23, 59, 59)
        ' Same invariant text layout as the start, so both bounds are parsed by the same CONVERT
        ' style in every query below.
        Dim DtData_Final As String = DtpData_Fim.Value.ToString("dd-MM-yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)
        DtpData_Fim.CustomFormat = "dd-MM-yyyy"
        ' "Todas as Vendas": for each of VD, VS, VT and PC, a query returns one row with code,
        ' unit, quantity and value. Quantity and value are net of the type 11 documents of the
        ' same period.
        If GbConsulta.Text = "Todas as Vendas" Then

            ' One DataSet per product, so each Fill lands in its own table named DOCUMENTO_LN.
            ' Filling one product never appends rows to another product's result.
            Dim DTS_Consulta_VD As New DataSet
            Dim DTS_Consulta_VS As New DataSet
            Dim DTS_Consulta_VT As New DataSet
            Dim DTS_Consulta_PC As New DataSet

            ' Area_Total is the VD area on lines of type 1, 13 or 45 documents with InvoiceStatus
            ' not 'A' and EMITIR = 1, issued in the range, minus the same sum over type 11
            ' documents. CASE COUNT WHEN 0 THEN 0 makes that deduction 0 instead of NULL when no
            ' type 11 line exists. So 120.5 m2 sold gives 120.5 with no type 11 lines, and 100.5
            ' with 20 m2 on type 11. Preco_Total repeats this shape over the Preco_Total column.
            Str_Adapt = "SELECT DISTINCT 'VD' AS Produto, 'm2' AS Unidade, " & _
   " (SELECT     SUM(DOCUMENTO_LN.Area) AS Area_Total " & _
                " FROM          DOCUMENTO_LN INNER JOIN " & _
                     " DOCUMENTO_CB ON DOCUMENTO_LN.Codigo = DOCUMENTO_CB.Codigo_Auto" & _
" WHERE      (DOCUMENTO_LN.TpProd = 'VD') AND (DOCUMENTO_LN.Codigo IN " & _
                          " (SELECT     Codigo_Auto " & _
                            " FROM          DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                            " WHERE      (InvoiceStatus <> 'A') AND (EMITIR = 1) AND (Tipo_Doc IN ('1', '13', '45')))) AND (DOCUMENTO_CB.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105)) AND  " & _
                      " (DOCUMENTO_CB.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105))) -  " & _
  " (SELECT     CASE COUNT(Area) WHEN 0 THEN 0 ELSE  " & _
    " (SELECT     SUM(DOCUMENTO_LN_4.Area) AS Area_Total " & _
                                           " FROM          DOCUMENTO_LN AS DOCUMENTO_LN_4 INNER JOIN " & _
                                                              " DOCUMENTO_CB AS DOCUMENTO_CB_4 ON DOCUMENTO_LN_4.Codigo = DOCUMENTO_CB_4.Codigo_Auto" & _
" WHERE      (DOCUMENTO_LN_4.TpProd = 'VD') AND (DOCUMENTO_LN_4.Codigo IN" & _
                                                                    " (SELECT     Codigo_Auto " & _
                                                                      " FROM          DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                                                                      " WHERE      (InvoiceStatus <> 'A') AND (EMITIR = 1) AND (Tipo_Doc IN ('11')))) AND (DOCUMENTO_CB_4.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105)) AND  " & _
                                                             " (DOCUMENTO_CB_4.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105))) END AS Area_Total " & _
                                " FROM          DOCUMENTO_LN AS DOCUMENTO_LN_4 " & _
                                " WHERE      (TpProd = 'VD') AND (Codigo IN  " & _
                                              " (SELECT     Codigo_Auto " & _
                                                " FROM          DOCUMENTO_CB AS DOCUMENTO_CB_4" & _
" WHERE      (InvoiceStatus <> 'A') AND (EMITIR = 1) AND (Tipo_Doc IN ('11')) AND (DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105)) AND  " & _
                                                " (DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105))))) AS Area_Total, " & _
                                                " (SELECT     SUM(DOCUMENTO_LN_2.Preco_Total) AS Preco_Total " & _
                                                 " FROM          DOCUMENTO_LN AS DOCUMENTO_LN_2 INNER JOIN " & _
                                                                                  " DOCUMENTO_CB AS DOCUMENTO_CB_2 ON DOCUMENTO_LN_2.Codigo = DOCUMENTO_CB_2.Codigo_Auto" & _
                                                                                  " WHERE      (DOCUMENTO_LN_2.TpProd = 'VD') AND (DOCUMENTO_LN_2.Codigo IN " & _
                                                                                         " (SELECT     Codigo_Auto " & _
                                                                                          " FROM          DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                                                                                          " WHERE      (InvoiceStatus <> 'A') AND (EMITIR = 1) AND (Tipo_Doc IN ('1', '13', '45')))) AND (DOCUMENTO_CB_2.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105)) AND  " & _
                                                                                          " (DOCUMENTO_CB_2.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105))) -  " & _
                                                                                          " (SELECT     CASE COUNT(Preco_Total) WHEN 0 THEN 0 ELSE  " & _
                                                                                              " (SELECT     SUM(DOCUMENTO_LN_4.Preco_Total) AS Preco_Total " & _
                                                                                                " FROM          DOCUMENTO_LN AS DOCUMENTO_LN_4 INNER JOIN " & _
                                                                                                " DOCUMENTO_CB AS DOCUMENTO_CB_4 ON DOCUMENTO_LN_4.Codigo = DOCUMENTO_CB_4.Codigo_Auto" & _
                                                                                                                " WHERE      (DOCUMENTO_LN_4.TpProd = 'VD') AND (DOCUMENTO_LN_4.Codigo IN " & _
                                                                                                                          " (SELECT     Codigo_Auto " & _
                                                                                                                           " FROM          DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                                                                                                                           " WHERE     (InvoiceStatus <> 'A') AND (EMITIR = 1) AND  " & _
                                                                                                                          " (Tipo_Doc IN ('11')))) AND (DOCUMENTO_CB_4.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105)) AND  " & _
                                                                                                                           " (DOCUMENTO_CB_4.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105))) END AS Preco_Total " & _
                                                                                             " FROM          DOCUMENTO_LN AS DOCUMENTO_LN_4 " & _
                                                                                             " WHERE      (TpProd = 'VD') AND (Codigo IN  " & _
                                                                                                                " (SELECT     Codigo_Auto " & _
                                                                                                                             " FROM          DOCUMENTO_CB AS DOCUMENTO_CB_4 " & _
                                                                                                                            " WHERE      (InvoiceStatus <> 'A') AND (EMITIR = 1) AND (Tipo_Doc IN ('11')) AND (DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105)) AND  " & _
                                                                                                                       " (DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105))))) AS Preco_Total " & _
" FROM         DOCUMENTO_LN AS DOCUMENTO_LN_1  "

            ' Same shape as the VD query, for TpProd 'VS'. The outer FROM DOCUMENTO_LN AS
            ' DOCUMENTO_LN_1 is never referenced by the subqueries, so every line of DOCUMENTO_LN
            ' yields the same row and DISTINCT reduces them to one. When DOCUMENTO_LN has no lines
            ' at all, the query returns no row.
            Str_Adapt_1 = "SELECT DISTINCT 'VS' AS Produto, 'm2' AS Unidade, " & _
   " (SELECT     SUM(DOCUMENTO_LN.Area) AS Area_Total " & _
                " FROM          DOCUMENTO_LN INNER JOIN " & _
                     " DOCUMENTO_CB ON DOCUMENTO_LN.Codigo = DOCUMENTO_CB.Codigo_Auto" & _
" WHERE      (DOCUMENTO_LN.TpProd = 'VS') AND (DOCUMENTO_LN.Codigo IN " & _
                          " (SELECT     Codigo_Auto " & _
                            " FROM          DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                            " WHERE      (InvoiceStatus <> 'A') AND (EMITIR = 1) AND (Tipo_Doc IN ('1', '13', '45')))) AND (DOCUMENTO_CB.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105)) AND  " & _
                      " (DOCUMENTO_CB.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105))) -  " & _
  " (SELECT     CASE COUNT(Area) WHEN 0 THEN 0 ELSE  " & _
    " (SELECT     SUM(DOCUMENTO_LN_4.Area) AS Area_Total " & _
                                           " FROM          DOCUMENTO_LN AS DOCUMENTO_LN_4 INNER JOIN " & _
                                                              " DOCUMENTO_CB AS DOCUMENTO_CB_4 ON DOCUMENTO_LN_4.Codigo = DOCUMENTO_CB_4.Codigo_Auto" & _
" WHERE      (DOCUMENTO_LN_4.TpProd = 'VS') AND (DOCUMENTO_LN_4.Codigo IN" & _
                                                                    " (SELECT     Codigo_Auto " & _
                                                                      " FROM          DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                                                                      " WHERE      (InvoiceStatus <> 'A') AND (EMITIR = 1) AND (Tipo_Doc IN ('11')))) AND (DOCUMENTO_CB_4.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105)) AND  " & _
                                                             " (DOCUMENTO_CB_4.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105))) END AS Area_Total " & _
                                " FROM          DOCUMENTO_LN AS DOCUMENTO_LN_4 " & _
                                " WHERE      (TpProd = 'VS') AND (Codigo IN  " & _
                                              " (SELECT     Codigo_Auto " & _
                                                " FROM          DOCUMENTO_CB AS DOCUMENTO_CB_4" & _
" WHERE      (InvoiceStatus <> 'A') AND (EMITIR = 1) AND (Tipo_Doc IN ('11')) AND (DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105)) AND  " & _
                                                " (DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105))))) AS Area_Total, " & _
                                                " (SELECT     SUM(DOCUMENTO_LN_2.Preco_Total) AS Preco_Total " & _
                                                 " FROM          DOCUMENTO_LN AS DOCUMENTO_LN_2 INNER JOIN " & _
                                                                                  " DOCUMENTO_CB AS DOCUMENTO_CB_2 ON DOCUMENTO_LN_2.Codigo = DOCUMENTO_CB_2.Codigo_Auto" & _
                                                                                  " WHERE      (DOCUMENTO_LN_2.TpProd = 'VS') AND (DOCUMENTO_LN_2.Codigo IN " & _
                                                                                         " (SELECT     Codigo_Auto " & _
                                                                                          " FROM          DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                                                                                          " WHERE      (InvoiceStatus <> 'A') AND (EMITIR = 1) AND (Tipo_Doc IN ('1', '13', '45')))) AND (DOCUMENTO_CB_2.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105)) AND  " & _
                                                                                          " (DOCUMENTO_CB_2.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105))) -  " & _
                                                                                          " (SELECT     CASE COUNT(Preco_Total) WHEN 0 THEN 0 ELSE  " & _
                                                                                              " (SELECT     SUM(DOCUMENTO_LN_4.Preco_Total) AS Preco_Total " & _
                                                                                                " FROM          DOCUMENTO_LN AS DOCUMENTO_LN_4 INNER JOIN " & _
                                                                                                " DOCUMENTO_CB AS DOCUMENTO_CB_4 ON DOCUMENTO_LN_4.Codigo = DOCUMENTO_CB_4.Codigo_Auto" & _
                                                                                                                " WHERE      (DOCUMENTO_LN_4.TpProd = 'VS') AND (DOCUMENTO_LN_4.Codigo IN " & _
                                                                                                                          " (SELECT     Codigo_Auto " & _
                                                                                                                           " FROM          DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                                                                                                                           " WHERE      (InvoiceStatus <> 'A') AND (EMITIR = 1) AND (Tipo_Doc IN ('11')))) AND (DOCUMENTO_CB_4.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105)) AND  " & _
                                                                                                                           " (DOCUMENTO_CB_4.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105))) END AS Preco_Total " & _
                                                                                             " FROM          DOCUMENTO_LN AS DOCUMENTO_LN_4 " & _
                                                                                             " WHERE      (TpProd = 'VS') AND (Codigo IN  " & _
                                                                                                                " (SELECT     Codigo_Auto " & _
                                                                                                                             " FROM          DOCUMENTO_CB AS DOCUMENTO_CB_4 " & _
                                                                                                                            " WHERE      (InvoiceStatus <> 'A') AND (EMITIR = 1) AND (Tipo_Doc IN ('11')) AND (DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105)) AND  " & _
                                                                                                                       " (DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105))))) AS Preco_Total " & _
" FROM         DOCUMENTO_LN AS DOCUMENTO_LN_1  "

            ' Differs from the VD and VS queries only in TpProd 'VT'. A change to the
            ' document-type or status rules has to be made in all four product strings of this
            ' branch.
            Str_Adapt_2 = "SELECT DISTINCT 'VT' AS Produto, 'm2' AS Unidade, " & _
   " (SELECT     SUM(DOCUMENTO_LN.Area) AS Area_Total " & _
                " FROM          DOCUMENTO_LN INNER JOIN " & _
                     " DOCUMENTO_CB ON DOCUMENTO_LN.Codigo = DOCUMENTO_CB.Codigo_Auto" & _
" WHERE      (DOCUMENTO_LN.TpProd = 'VT') AND (DOCUMENTO_LN.Codigo IN " & _
                          " (SELECT     Codigo_Auto " & _
                            " FROM          DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                            " WHERE      (InvoiceStatus <> 'A') AND (EMITIR = 1) AND (Tipo_Doc IN ('1', '13', '45')))) AND (DOCUMENTO_CB.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105)) AND  " & _
                      " (DOCUMENTO_CB.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105))) -  " & _
  " (SELECT     CASE COUNT(Area) WHEN 0 THEN 0 ELSE  " & _
    " (SELECT     SUM(DOCUMENTO_LN_4.Area) AS Area_Total " & _
                                           " FROM          DOCUMENTO_LN AS DOCUMENTO_LN_4 INNER JOIN " & _
                                                              " DOCUMENTO_CB AS DOCUMENTO_CB_4 ON DOCUMENTO_LN_4.Codigo = DOCUMENTO_CB_4.Codigo_Auto" & _
" WHERE      (DOCUMENTO_LN_4.TpProd = 'VT') AND (DOCUMENTO_LN_4.Codigo IN" & _
                                                                    " (SELECT     Codigo_Auto " & _
                                                                      " FROM          DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                                                                      " WHERE      (InvoiceStatus <> 'A') AND (EMITIR = 1) AND (Tipo_Doc IN ('11')))) AND (DOCUMENTO_CB_4.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105)) AND  " & _
                                                             " (DOCUMENTO_CB_4.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105))) END AS Area_Total " & _
                                " FROM          DOCUMENTO_LN AS DOCUMENTO_LN_4 " & _
                                " WHERE      (TpProd = 'VT') AND (Codigo IN  " & _
                                              " (SELECT     Codigo_Auto " & _
                                                " FROM          DOCUMENTO_CB AS DOCUMENTO_CB_4 " & _
                               " WHERE     (InvoiceStatus <> 'A') AND (EMITIR = 1) AND (Tipo_Doc IN ('11')) AND (DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105)) AND  " & _
                                              "  (DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105))))) AS Area_Total, " & _
                                                " (SELECT     SUM(DOCUMENTO_LN_2.Preco_Total) AS Preco_Total " & _
                                                 " FROM          DOCUMENTO_LN AS DOCUMENTO_LN_2 INNER JOIN " & _
                                                                                  " DOCUMENTO_CB AS DOCUMENTO_CB_2 ON DOCUMENTO_LN_2.Codigo = DOCUMENTO_CB_2.Codigo_Auto" & _
                                                                                  " WHERE      (DOCUMENTO_LN_2.TpProd = 'VT') AND (DOCUMENTO_LN_2.Codigo IN " & _
                                                                                         " (SELECT     Codigo_Auto " & _
                                                                                          " FROM          DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                                                                                          " WHERE      (InvoiceStatus <> 'A') AND (EMITIR = 1) AND (Tipo_Doc IN ('1', '13', '45')))) AND (DOCUMENTO_CB_2.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105)) AND  " & _
                                                                                          " (DOCUMENTO_CB_2.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105))) -  " & _
                                                                                          " (SELECT     CASE COUNT(Preco_Total) WHEN 0 THEN 0 ELSE  " & _
                                                                                              " (SELECT     SUM(DOCUMENTO_LN_4.Preco_Total) AS Preco_Total " & _
                                                                                                " FROM          DOCUMENTO_LN AS DOCUMENTO_LN_4 INNER JOIN " & _
                                                                                                " DOCUMENTO_CB AS DOCUMENTO_CB_4 ON DOCUMENTO_LN_4.Codigo = DOCUMENTO_CB_4.Codigo_Auto" & _
                                                                                                                " WHERE      (DOCUMENTO_LN_4.TpProd = 'VT') AND (DOCUMENTO_LN_4.Codigo IN " & _
                                                                                                                          " (SELECT     Codigo_Auto " & _
                                                                                                                           " FROM          DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                                                                                                                           " WHERE      (InvoiceStatus <> 'A') AND (EMITIR = 1) AND (Tipo_Doc IN ('11')))) AND (DOCUMENTO_CB_4.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105)) AND  " & _
                                                                                                                           " (DOCUMENTO_CB_4.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105))) END AS Preco_Total " & _
                                                                                             " FROM          DOCUMENTO_LN AS DOCUMENTO_LN_4 " & _
                                                                                             " WHERE      (TpProd = 'VT') AND (Codigo IN  " & _
                                                                                                                " (SELECT     Codigo_Auto " & _
                                                                                                                             " FROM          DOCUMENTO_CB AS DOCUMENTO_CB_4 " & _
                                                                                                                            " WHERE      (InvoiceStatus <> 'A') AND (EMITIR = 1) AND (Tipo_Doc IN ('11')) AND (DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105)) AND  " & _
                                                                                                                       " (DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105))))) AS Preco_Total " & _
" FROM         DOCUMENTO_LN AS DOCUMENTO_LN_1  "

            ' PC sums DOCUMENTO_LN.Quantidade instead of Area, still under the column name
            ' Area_Total and with unit text 'm2'. The unit shown for this product is set later in
            ' the VB code, not taken from this row.
            Str_Adapt_3 = "SELECT DISTINCT 'PC' AS Produto, 'm2' AS Unidade, " & _
   " (SELECT     SUM(DOCUMENTO_LN.Quantidade) AS Area_Total " & _
                " FROM          DOCUMENTO_LN INNER JOIN " & _
                     " DOCUMENTO_CB ON DOCUMENTO_LN.Codigo = DOCUMENTO_CB.Codigo_Auto" & _
" WHERE      (DOCUMENTO_LN.TpProd = 'PC') AND (DOCUMENTO_LN.Codigo IN " & _
                          " (SELECT     Codigo_Auto " & _
                            " FROM          DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                            " WHERE      (InvoiceStatus <> 'A') AND (EMITIR = 1) AND (Tipo_Doc IN ('1', '13', '45')))) AND (DOCUMENTO_CB.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105)) AND  " & _
                      " (DOCUMENTO_CB.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105))) -  " & _
  " (SELECT     CASE COUNT(Quantidade) WHEN 0 THEN 0 ELSE " & _
    " (SELECT     SUM(DOCUMENTO_LN_4.Quantidade) AS Area_Total " & _
                                           " FROM          DOCUMENTO_LN AS DOCUMENTO_LN_4 INNER JOIN " & _
                                                              " DOCUMENTO_CB AS DOCUMENTO_CB_4 ON DOCUMENTO_LN_4.Codigo = DOCUMENTO_CB_4.Codigo_Auto" & _
" WHERE      (DOCUMENTO_LN_4.TpProd = 'PC') AND (DOCUMENTO_LN_4.Codigo IN" & _
                                                                    " (SELECT     Codigo_Auto " & _
                                                                      " FROM          DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                                                                      " WHERE      (InvoiceStatus <> 'A') AND (EMITIR = 1) AND (Tipo_Doc IN ('11')))) AND (DOCUMENTO_CB_4.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105)) AND  " & _
                                                             " (DOCUMENTO_CB_4.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105))) END AS Area_Total " & _
                                " FROM          DOCUMENTO_LN AS DOCUMENTO_LN_4 " & _
                                " WHERE      (TpProd = 'PC') AND (Codigo IN  " & _
                                              " (SELECT     Codigo_Auto " & _
                                                " FROM          DOCUMENTO_CB AS DOCUMENTO_CB_4 " & _
                               " WHERE      (InvoiceStatus <> 'A') AND (EMITIR = 1) AND (Tipo_Doc IN ('11')) AND (DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105)) AND  " & _
                                                " (DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105))))) AS Area_Total, " & _
                                                " (SELECT     SUM(DOCUMENTO_LN_2.Preco_Total) AS Preco_Total " & _
                                                 " FROM          DOCUMENTO_LN AS DOCUMENTO_LN_2 INNER JOIN " & _
                                                                                  " DOCUMENTO_CB AS DOCUMENTO_CB_2 ON DOCUMENTO_LN_2.Codigo = DOCUMENTO_CB_2.Codigo_Auto" & _
                                                                                  " WHERE      (DOCUMENTO_LN_2.TpProd = 'PC') AND (DOCUMENTO_LN_2.Codigo IN " & _
                                                                                         " (SELECT     Codigo_Auto " & _
                                                                                          " FROM          DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                                                                                          " WHERE     (InvoiceStatus <> 'A') AND (EMITIR = 1) AND (Tipo_Doc IN ('1', '13', '45')))) AND (DOCUMENTO_CB_2.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105)) AND  " & _
                                                                                          " (DOCUMENTO_CB_2.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105))) -  " & _
                                                                                          " (SELECT     CASE COUNT(Preco_Total) WHEN 0 THEN 0 ELSE  " & _
                                                                                              " (SELECT     SUM(DOCUMENTO_LN_4.Preco_Total) AS Preco_Total " & _
                                                                                                " FROM          DOCUMENTO_LN AS DOCUMENTO_LN_4 INNER JOIN " & _
                                                                                                " DOCUMENTO_CB AS DOCUMENTO_CB_4 ON DOCUMENTO_LN_4.Codigo = DOCUMENTO_CB_4.Codigo_Auto" & _
                                                                                                                " WHERE      (DOCUMENTO_LN_4.TpProd = 'PC') AND (DOCUMENTO_LN_4.Codigo IN " & _
                                                                                                                          " (SELECT     Codigo_Auto " & _
                                                                                                                           " FROM          DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                                                                                                                           " WHERE      (InvoiceStatus <> 'A') AND (EMITIR = 1) AND (Tipo_Doc IN ('11')))) AND (DOCUMENTO_CB_4.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105)) AND  " & _
                                                                                                                           " (DOCUMENTO_CB_4.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105))) END AS Preco_Total " & _
                                                                                             " FROM          DOCUMENTO_LN AS DOCUMENTO_LN_4 " & _
                                                                                             " WHERE      (TpProd = 'PC') AND (Codigo IN  " & _
                                                                                                                " (SELECT     Codigo_Auto " & _
                                                                                                                             " FROM          DOCUMENTO_CB AS DOCUMENTO_CB_4 " & _
                               " WHERE     (InvoiceStatus <> 'A') AND (EMITIR = 1) AND (Tipo_Doc IN ('11')) AND (DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105)) AND  " & _
                                                                                                                       " (DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105))))) AS Preco_Total " & _
" FROM         DOCUMENTO_LN AS DOCUMENTO_LN_1  "

            ' Creating the adapters runs nothing. Each query executes only at its Fill call below,
            ' and the VS, VT and PC ones only when their box is checked.
            Dim DTA_Consulta_VD As New SqlDataAdapter(Str_Adapt, ConBDBrirobex)
            Dim DTA_Consulta_VS As New SqlDataAdapter(Str_Adapt_1, ConBDBrirobex)
            Dim DTA_Consulta_VT As New SqlDataAdapter(Str_Adapt_2, ConBDBrirobex)
            Dim DTA_Consulta_PC As New SqlDataAdapter(Str_Adapt_3, ConBDBrirobex)

            ' Select_Por_Data gathers the checked products' queries in the fixed order VD, VS, VT,
            ' PC, joined by UNION ALL. With VD and VS checked it becomes the VD query, then "
            ' UNION ALL ", then the VS query.
            If chkVD.CheckState = CheckState.Checked Then

                Select_Por_Data = Str_Adapt

            End If

            ' Before the VS query, a UNION ALL separator is appended when VD, VT or PC is also
            ' checked.
            If chkVS.CheckState = CheckState.Checked Then
                If (chkVD.CheckState = CheckState.Checked) Or (chkVT.CheckState = CheckState.Checked) Or (chkPC.CheckState = CheckState.Checked) Then
                    Select_Por_Data = Select_Por_Data + " UNION ALL "
                End If


                Select_Por_Data = Select_Por_Data + Str_Adapt_1

            End If

            ' The same separator test for VT, made against VS, VD and PC.
            If chkVT.CheckState = CheckState.Checked Then
                If (chkVS.CheckState = CheckState.Checked) Or (chkVD.CheckState = CheckState.Checked) Or (chkPC.CheckState = CheckState.Checked) Then
                    Select_Por_Data = Select_Por_Data + " UNION ALL "
                End If

                Select_Por_Data = Select_Por_Data + Str_Adapt_2


            End If

            ' The same test for PC, made against VS, VD and VT. When present, the PC query is
            ' always the last part of the string.
            If chkPC.CheckState = CheckState.Checked Then
                If (chkVS.CheckState = CheckState.Checked) Or (chkVD.CheckState = CheckState.Checked) Or (chkVT.CheckState = CheckState.Checked) Then
                    Select_Por_Data = Select_Por_Data + " UNION ALL "
                End If

                Select_Por_Data = Select_Por_Data + Str_Adapt_3

            End If

            ' Clears the columns right before binding, so the grid's columns are generated from
            ' the bound table alone.
            ResumoVendasDataGridView.Columns.Clear()

            ' The VD query is filled and bound whether or not chkVD is checked. Its row is read
            ' only in the chkVD block below. When chkVD is off, the next checked product's binding
            ' replaces it.
            DTA_Consulta_VD.Fill(DTS_Consulta_VD, "DOCUMENTO_LN")
            ' The table is looked up as "documento_ln" although it was filled as "DOCUMENTO_LN".
            ' DataSet table lookup by name ignores case when only one table matches, so this finds
            ' the table just filled.
            ResumoVendasDataGridView.DataSource = DTS_Consulta_VD.Tables("documento_ln")

            ' Linha is the next free slot in Total_Consulta and ends as the number of checked
            ' products, 0 to 4. Slots are taken in the order VD, VS, VT, PC, so with only VS and
            ' PC checked, VS takes slot 0 and PC slot 1.
            Dim Linha As Integer = 0
            Dim i As Integer

            ' The single result row is read back through the grid's row 0. Cell 2 is Area_Total
            ' and cell 3 is Preco_Total, the third and fourth columns of the query.
            If chkVD.CheckState = CheckState.Checked Then
                Total_Consulta(Linha).Produto = "VD"
                Total_Consulta(Linha).Unidade = "m2"

                ' If row 0 does not exist (as when the DISTINCT query returns no row), or the cell
                ' value cannot be stored in the field, both totals fall back to 0 and the method
                ' continues.
                Try
                    Total_Consulta(Linha).Quantidade = ResumoVendasDataGridView.Rows(0).Cells(2).Value
                    Total_Consulta(Linha).Valor_vendas = ResumoVendasDataGridView.Rows(0).Cells(3).Value
                Catch
                    Total_Consulta(Linha).Quantidade = 0
                    Total_Consulta(Linha).Valor_vendas = 0

                End Try

                ' Linha moves only inside a checked block, so unchecked products leave no gap in
                ' Total_Consulta.
                Linha = Linha + 1
            End If


            ' VS is filled only when checked. It is then bound so its single row becomes row 0 of
            ' the grid for the two reads below.
            If chkVS.CheckState = CheckState.Checked Then
                DTA_Consulta_VS.Fill(DTS_Consulta_VS, "DOCUMENTO_LN")
                ResumoVendasDataGridView.DataSource = DTS_Consulta_VS.Tables("documento_ln")

                Total_Consulta(Linha).Produto = "VS"
                Total_Consulta(Linha).Unidade = "m2"
                Try
                    Total_Consulta(Linha).Quantidade = ResumoVendasDataGridView.Rows(0).Cells(2).Value
                    Total_Consulta(Linha).Valor_vendas = ResumoVendasDataGridView.Rows(0).Cells(3).Value
                Catch
                    Total_Consulta(Linha).Quantidade = 0
                    Total_Consulta(Linha).Valor_vendas = 0

                End Try
                Linha = Linha + 1
            End If

            ' VT follows the same pattern as VS, with its own adapter and dataset, and takes
            ' whichever slot Linha has reached.
            If chkVT.CheckState = CheckState.Checked Then
                DTA_Consulta_VT.Fill(DTS_Consulta_VT, "DOCUMENTO_LN")
                ResumoVendasDataGridView.DataSource = DTS_Consulta_VT.Tables("documento_ln")

                Total_Consulta(Linha).Produto = "VT"
                Total_Consulta(Linha).Unidade = "m2"
                Try
                    Total_Consulta(Linha).Quantidade = ResumoVendasDataGridView.Rows(0).Cells(2).Value
                    Total_Consulta(Linha).Valor_vendas = ResumoVendasDataGridView.Rows(0).Cells(3).Value
                Catch
                    Total_Consulta(Linha).Quantidade = 0
                    Total_Consulta(Linha).Valor_vendas = 0

                End Try
                Linha = Linha + 1
            End If

            ' PC is handled last, which keeps its summary row at the bottom of the rebuilt grid.
            If chkPC.CheckState = CheckState.Checked Then
                DTA_Consulta_PC.Fill(DTS_Consulta_PC, "DOCUMENTO_LN")
                ResumoVendasDataGridView.DataSource = DTS_Consulta_PC.Tables("documento_ln")

                ' PC is shown as "Acessórios" with unit "Unidades". Near the end of the method,
                ' the totals loop adds a row's quantity to TxtUn instead of Txtm2 only when this
                ' unit text is exactly "Unidades".
                Total_Consulta(Linha).Produto = "Acessórios"
                Total_Consulta(Linha).Unidade = "Unidades"

                Try
                    Total_Consulta(Linha).Quantidade = ResumoVendasDataGridView.Rows(0).Cells(2).Value
                    Total_Consulta(Linha).Valor_vendas = ResumoVendasDataGridView.Rows(0).Cells(3).Value
                Catch
                    Total_Consulta(Linha).Quantidade = 0
                    Total_Consulta(Linha).Valor_vendas = 0

                End Try
                Linha = Linha + 1
            End If

            ' Unbinding has to come first, because a DataGridView with a DataSource does not
            ' accept Rows.Add. Clearing the columns then removes the ones generated by the last
            ' binding.
            ResumoVendasDataGridView.DataSource = Nothing
            ResumoVendasDataGridView.Columns.Clear()
            ' Four unbound columns in the order the copy loop fills them: name, unit, quantity,
            ' value. The formatting at the end of the method addresses them by index 0 to 3.
            ResumoVendasDataGridView.Columns.Add("Produto", "Produto")
            ResumoVendasDataGridView.Columns.Add("Unidade", "Unidade")
            ResumoVendasDataGridView.Columns.Add("Quantidade", "Quantidade")
            ResumoVendasDataGridView.Columns.Add("Valor_vendas", "Valor vendas")

            ' Copies the Linha filled slots of Total_Consulta, one grid row each. With no product
            ' checked, Linha is 0 and the grid gets its four columns but no rows.
            For i = 0 To Linha - 1
                ResumoVendasDataGridView.Rows.Add()

                ResumoVendasDataGridView.Rows(i).Cells(0).Value = Total_Consulta(i).Produto
                ResumoVendasDataGridView.Rows(i).Cells(1).Value = Total_Consulta(i).Unidade
                ResumoVendasDataGridView.Rows(i).Cells(2).Value = Total_Consulta(i).Quantidade
                ResumoVendasDataGridView.Rows(i).Cells(3).Value = Total_Consulta(i).Valor_vendas


            Next

        End If

        ''' Consulta por Clientes na dataGridView Filtro----------------------------------------------''''''''

        If GbConsulta.Text = "Por Cliente" Then

            ' "Por Cliente": the same four product totals, limited to the clients selected in
            ' FiltroDataGridView. Unlike all sales, there is no EMITIR condition and no deduction
            ' of type 11 documents.
            Dim DTS_Consulta_VD As New DataSet
            Dim DTS_Consulta_VS As New DataSet
            Dim DTS_Consulta_VT As New DataSet
            Dim DTS_Consulta_PC As New DataSet
            Dim Counter As Integer = 0

            ' Filtro becomes the list for SQL IN (...), built from column 0 of the selected rows.
            ' Filtro_Nome gets their column 1 text for display.
            Filtro = ""
            ' Registos is the last row index, so the loop visits rows 0 to RowCount - 1. With an
            ' empty grid it is -1 and the loop does not run.
            Dim Registos As Integer = FiltroDataGridView.RowCount - 1
            Counter = 0

            For Counter = 0 To Registos
                ' Only rows whose own Selected property is True contribute a code.
                If FiltroDataGridView.Rows(Counter).Selected = True Then

                    If Filtro = "" Then
                        ' Each code is wrapped in single quotes with inner quotes doubled, so
                        ' codes A1 and B'2 give 'A1','B''2'. The first code gets no leading comma;
                        ' each later one does.
                        Filtro = Filtro & "'" & FiltroDataGridView.Rows(Counter).Cells(0).Value.ToString().Replace("'", "''") & "'"
                        ' Names are joined with ", " in grid-row order, so two selected rows give
                        ' the first name, a comma and space, then the second.
                        Filtro_Nome = Filtro_Nome + FiltroDataGridView.Rows(Counter).Cells(1).Value.ToString()

                    Else
                        Filtro = Filtro & ",'" & FiltroDataGridView.Rows(Counter).Cells(0).Value.ToString().Replace("'", "''") & "'"
                        Filtro_Nome = Filtro_Nome + ", " + FiltroDataGridView.Rows(Counter).Cells(1).Value.ToString()
                    End If

                End If
            Next

            ' One SUM per product over lines of type 1, 13 or 45 documents not in status 'A',
            ' issued in the range, whose DOCUMENTO_CB.Cod_Cliente is in Filtro. As an aggregate
            ' without GROUP BY, it returns exactly one row even when nothing matches, with NULL
            ' sums in that case.
            Dim DTA_Consulta_VD As New SqlDataAdapter("SELECT 'VD' AS Produto, 'm2' AS Unidade, SUM(dbo.DOCUMENTO_LN.Area) AS Area_Total, SUM(dbo.DOCUMENTO_LN.Preco_Total) AS Preco_Total FROM dbo.DOCUMENTO_LN INNER JOIN " & _
                      " dbo.DOCUMENTO_CB ON dbo.DOCUMENTO_LN.Codigo = dbo.DOCUMENTO_CB.Codigo_Auto " & _
                      "WHERE (dbo.DOCUMENTO_LN.TpProd = 'VD') AND (dbo.DOCUMENTO_LN.Codigo IN " & _
                      "(SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                      "WHERE (InvoiceStatus <> 'A') AND (Tipo_Doc IN ('1', '13', '45')))) AND (dbo.DOCUMENTO_CB.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105) " & _
                      "AND dbo.DOCUMENTO_CB.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105)) and (DOCUMENTO_CB.Cod_Cliente IN (" + Filtro + "))", ConBDBrirobex)

            ' With no row selected, Filtro is empty and the method returns before any query runs.
            ' The grid keeps the columns cleared at the top (none), and the three total boxes keep
            ' their previous text.
            If Filtro = "" Then Exit Sub

            ' The VS adapter repeats the VD query with TpProd 'VS'. The VT one below does the same
            ' with 'VT'.
            Dim DTA_Consulta_VS As New SqlDataAdapter("SELECT 'VS' AS Produto, 'm2' AS Unidade, SUM(dbo.DOCUMENTO_LN.Area) AS Area_Total, SUM(dbo.DOCUMENTO_LN.Preco_Total) AS Preco_Total FROM dbo.DOCUMENTO_LN INNER JOIN " & _
                      " dbo.DOCUMENTO_CB ON dbo.DOCUMENTO_LN.Codigo = dbo.DOCUMENTO_CB.Codigo_Auto " & _
                      "WHERE (dbo.DOCUMENTO_LN.TpProd = 'VS') AND (dbo.DOCUMENTO_LN.Codigo IN " & _
                      "(SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                      "WHERE (InvoiceStatus <> 'A') AND (Tipo_Doc IN ('1', '13', '45')))) AND (dbo.DOCUMENTO_CB.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105) " & _
                      "AND dbo.DOCUMENTO_CB.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105)) and (DOCUMENTO_CB.Cod_Cliente IN (" + Filtro + ")) ", ConBDBrirobex)

            Dim DTA_Consulta_VT As New SqlDataAdapter("SELECT 'VT' AS Produto, 'm2' AS Unidade, SUM(dbo.DOCUMENTO_LN.Area) AS Area_Total, SUM(dbo.DOCUMENTO_LN.Preco_Total) AS Preco_Total FROM dbo.DOCUMENTO_LN INNER JOIN " & _
                      " dbo.DOCUMENTO_CB ON dbo.DOCUMENTO_LN.Codigo = dbo.DOCUMENTO_CB.Codigo_Auto " & _
                      "WHERE (dbo.DOCUMENTO_LN.TpProd = 'VT') AND (dbo.DOCUMENTO_LN.Codigo IN " & _
                      "(SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                      "WHERE (InvoiceStatus <> 'A') AND (Tipo_Doc IN ('1', '13', '45')))) AND (dbo.DOCUMENTO_CB.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105) " & _
                      "AND dbo.DOCUMENTO_CB.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105)) and (DOCUMENTO_CB.Cod_Cliente IN (" + Filtro + ")) ", ConBDBrirobex)

            ' PC sums Quantidade and tags its unit 'UN' in SQL. The grid still shows "Unidades",
            ' which the VB code sets.
            Dim DTA_Consulta_PC As New SqlDataAdapter("SELECT 'PC' AS Produto, 'UN' AS Unidade, SUM(dbo.DOCUMENTO_LN.Quantidade) AS Area_Total, SUM(dbo.DOCUMENTO_LN.Preco_Total) AS Preco_Total FROM dbo.DOCUMENTO_LN INNER JOIN " & _
                      " dbo.DOCUMENTO_CB ON dbo.DOCUMENTO_LN.Codigo = dbo.DOCUMENTO_CB.Codigo_Auto " & _
                      "WHERE (dbo.DOCUMENTO_LN.TpProd = 'PC') AND (dbo.DOCUMENTO_LN.Codigo IN " & _
                      "(SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                      "WHERE (InvoiceStatus <> 'A') AND (Tipo_Doc IN ('1', '13', '45')))) AND (dbo.DOCUMENTO_CB.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105) " & _
                      "AND dbo.DOCUMENTO_CB.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105)) and (DOCUMENTO_CB.Cod_Cliente IN (" + Filtro + ")) ", ConBDBrirobex)

            ' Select_Por_Data is appended to here, relying on the reset at the top of the method.
            ' It receives the same per-client queries as the adapters, joined by the same
            ' separator rule as the all-sales branch.
            If chkVD.CheckState = CheckState.Checked Then

                Select_Por_Data = Select_Por_Data + " SELECT 'VD' AS Produto, 'm2' AS Unidade, SUM(dbo.DOCUMENTO_LN.Area) AS Area_Total, SUM(dbo.DOCUMENTO_LN.Preco_Total) " & _
                    "AS Preco_Total FROM dbo.DOCUMENTO_LN INNER JOIN " & _
                                " dbo.DOCUMENTO_CB ON dbo.DOCUMENTO_LN.Codigo = dbo.DOCUMENTO_CB.Codigo_Auto " & _
                                "WHERE (dbo.DOCUMENTO_LN.TpProd = 'VD') AND (dbo.DOCUMENTO_LN.Codigo IN " & _
                                "(SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                                "WHERE (InvoiceStatus <> 'A') AND (Tipo_Doc IN ('1', '13', '45')))) AND (dbo.DOCUMENTO_CB.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105) " & _
                                "AND dbo.DOCUMENTO_CB.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105)) and (DOCUMENTO_CB.Cod_Cliente IN (" + Filtro + "))"

            End If

            ' Separator before VS, added when VD, VT or PC is also checked.
            If chkVS.CheckState = CheckState.Checked Then
                If (chkVD.CheckState = CheckState.Checked) Or (chkVT.CheckState = CheckState.Checked) Or (chkPC.CheckState = CheckState.Checked) Then
                    Select_Por_Data = Select_Por_Data + " UNION ALL "
                End If

                Select_Por_Data = Select_Por_Data + "SELECT 'VS' AS Produto, 'm2' AS Unidade, SUM(dbo.DOCUMENTO_LN.Area) AS Area_Total, SUM(dbo.DOCUMENTO_LN.Preco_Total) " & _
                 "AS Preco_Total FROM dbo.DOCUMENTO_LN INNER JOIN " & _
                             " dbo.DOCUMENTO_CB ON dbo.DOCUMENTO_LN.Codigo = dbo.DOCUMENTO_CB.Codigo_Auto " & _
                             "WHERE (dbo.DOCUMENTO_LN.TpProd = 'VS') AND (dbo.DOCUMENTO_LN.Codigo IN " & _
                             "(SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                             "WHERE (InvoiceStatus <> 'A') AND (Tipo_Doc IN ('1', '13', '45')))) AND (dbo.DOCUMENTO_CB.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105) " & _
                             "AND dbo.DOCUMENTO_CB.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105)) and (DOCUMENTO_CB.Cod_Cliente IN (" + Filtro + ")) "

            End If

            ' Separator before VT, tested against VS, VD and PC.
            If chkVT.CheckState = CheckState.Checked Then
                If (chkVS.CheckState = CheckState.Checked) Or (chkVD.CheckState = CheckState.Checked) Or (chkPC.CheckState = CheckState.Checked) Then
                    Select_Por_Data = Select_Por_Data + " UNION ALL "
                End If

                Select_Por_Data = Select_Por_Data + " SELECT 'VT' AS Produto, 'm2' AS Unidade, SUM(dbo.DOCUMENTO_LN.Area) AS Area_Total, SUM(dbo.DOCUMENTO_LN.Preco_Total)" & _
                  " AS Preco_Total FROM dbo.DOCUMENTO_LN INNER JOIN " & _
                              " dbo.DOCUMENTO_CB ON dbo.DOCUMENTO_LN.Codigo = dbo.DOCUMENTO_CB.Codigo_Auto " & _
                              "WHERE (dbo.DOCUMENTO_LN.TpProd = 'VT') AND (dbo.DOCUMENTO_LN.Codigo IN " & _
                              "(SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                              "WHERE (InvoiceStatus <> 'A') AND (Tipo_Doc IN ('1', '13', '45')))) AND (dbo.DOCUMENTO_CB.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105) " & _
                              "AND dbo.DOCUMENTO_CB.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105)) and (DOCUMENTO_CB.Cod_Cliente IN (" + Filtro + ")) "

            End If

            ' Separator before PC, tested against VS, VD and VT.
            If chkPC.CheckState = CheckState.Checked Then
                If (chkVS.CheckState = CheckState.Checked) Or (chkVD.CheckState = CheckState.Checked) Or (chkVT.CheckState = CheckState.Checked) Then
                    Select_Por_Data = Select_Por_Data + " UNION ALL "
                End If

                Select_Por_Data = Select_Por_Data + " SELECT 'PC' AS Produto, 'UN' AS Unidade, SUM(dbo.DOCUMENTO_LN.Quantidade) AS Area_Total, SUM(dbo.DOCUMENTO_LN.Preco_Total)" & _
                " AS Preco_Total FROM dbo.DOCUMENTO_LN INNER JOIN " & _
                " dbo.DOCUMENTO_CB ON dbo.DOCUMENTO_LN.Codigo = dbo.DOCUMENTO_CB.Codigo_Auto " & _
                "WHERE (dbo.DOCUMENTO_LN.TpProd = 'PC') AND (dbo.DOCUMENTO_LN.Codigo IN " & _
                "(SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                "WHERE (InvoiceStatus <> 'A') AND (Tipo_Doc IN ('1', '13', '45')))) AND (dbo.DOCUMENTO_CB.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105) " & _
                "AND dbo.DOCUMENTO_CB.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105)) and (DOCUMENTO_CB.Cod_Cliente IN (" + Filtro + ")) "

            End If

            ' Cleared again so the binding below generates its own columns.
            ResumoVendasDataGridView.Columns.Clear()

            ' Filled unconditionally and read only when chkVD is checked. Here row 0 exists even
            ' when no line matches, so in that case the Try below receives a row of NULL sums.
            DTA_Consulta_VD.Fill(DTS_Consulta_VD, "DOCUMENTO_LN")
            ResumoVendasDataGridView.DataSource = DTS_Consulta_VD.Tables("documento_ln")

            Dim Linha As Integer = 0
            Dim i As Integer

            ' VD takes slot 0 when checked, from cells 2 and 3 of its aggregate row.
            If chkVD.CheckState = CheckState.Checked Then
                Total_Consulta(Linha).Produto = "VD"
                Total_Consulta(Linha).Unidade = "m2"
                Try
                    Total_Consulta(Linha).Quantidade = ResumoVendasDataGridView.Rows(0).Cells(2).Value
                    Total_Consulta(Linha).Valor_vendas = ResumoVendasDataGridView.Rows(0).Cells(3).Value
                Catch
                    Total_Consulta(Linha).Quantidade = 0
                    Total_Consulta(Linha).Valor_vendas = 0

                End Try
                Linha = Linha + 1
            End If


            ' VS is queried and bound only when checked. Its row then becomes row 0 for the reads.
            If chkVS.CheckState = CheckState.Checked Then
                DTA_Consulta_VS.Fill(DTS_Consulta_VS, "DOCUMENTO_LN")
                ResumoVendasDataGridView.DataSource = DTS_Consulta_VS.Tables("documento_ln")

                Total_Consulta(Linha).Produto = "VS"
                Total_Consulta(Linha).Unidade = "m2"
                Try
                    Total_Consulta(Linha).Quantidade = ResumoVendasDataGridView.Rows(0).Cells(2).Value
                    Total_Consulta(Linha).Valor_vendas = ResumoVendasDataGridView.Rows(0).Cells(3).Value
                Catch
                    Total_Consulta(Linha).Quantidade = 0
                    Total_Consulta(Linha).Valor_vendas = 0

                End Try
                Linha = Linha + 1
            End If

            ' VT is queried only when checked, into its own dataset.
            If chkVT.CheckState = CheckState.Checked Then
                DTA_Consulta_VT.Fill(DTS_Consulta_VT, "DOCUMENTO_LN")
                ResumoVendasDataGridView.DataSource = DTS_Consulta_VT.Tables("documento_ln")

                Total_Consulta(Linha).Produto = "VT"
                Total_Consulta(Linha).Unidade = "m2"
                Try
                    Total_Consulta(Linha).Quantidade = ResumoVendasDataGridView.Rows(0).Cells(2).Value
                    Total_Consulta(Linha).Valor_vendas = ResumoVendasDataGridView.Rows(0).Cells(3).Value
                Catch
                    Total_Consulta(Linha).Quantidade = 0
                    Total_Consulta(Linha).Valor_vendas = 0

                End Try
                Linha = Linha + 1
            End If

            ' PC last, labelled for display as "Acessórios" in "Unidades", which the totals loop
            ' depends on.
            If chkPC.CheckState = CheckState.Checked Then
                DTA_Consulta_PC.Fill(DTS_Consulta_PC, "DOCUMENTO_LN")
                ResumoVendasDataGridView.DataSource = DTS_Consulta_PC.Tables("documento_ln")

                Total_Consulta(Linha).Produto = "Acessórios"
                Total_Consulta(Linha).Unidade = "Unidades"

                Try
                    Total_Consulta(Linha).Quantidade = ResumoVendasDataGridView.Rows(0).Cells(2).Value
                    Total_Consulta(Linha).Valor_vendas = ResumoVendasDataGridView.Rows(0).Cells(3).Value
                Catch
                    Total_Consulta(Linha).Quantidade = 0
                    Total_Consulta(Linha).Valor_vendas = 0

                End Try
                Linha = Linha + 1
            End If

            ' Unbind and rebuild as in the all-sales branch, so every summary mode presents the
            ' same four columns.
            ResumoVendasDataGridView.DataSource = Nothing
            ResumoVendasDataGridView.Columns.Clear()
            ResumoVendasDataGridView.Columns.Add("Produto", "Produto")
            ResumoVendasDataGridView.Columns.Add("Unidade", "Unidade")
            ResumoVendasDataGridView.Columns.Add("Quantidade", "Quantidade")
            ResumoVendasDataGridView.Columns.Add("Valor_vendas", "Valor vendas")

            For i = 0 To Linha - 1
                ResumoVendasDataGridView.Rows.Add()

                ResumoVendasDataGridView.Rows(i).Cells(0).Value = Total_Consulta(i).Produto
                ResumoVendasDataGridView.Rows(i).Cells(1).Value = Total_Consulta(i).Unidade
                ResumoVendasDataGridView.Rows(i).Cells(2).Value = Total_Consulta(i).Quantidade
                ResumoVendasDataGridView.Rows(i).Cells(3).Value = Total_Consulta(i).Valor_vendas


            Next

        End If
        ''END ''''Consulta por Clientes na dataGridView Filtro-------------------------------------------------''''''''''

        ''''''---Por Vendedor Inicio '''''''
        If GbConsulta.Text = "Por Vendedor" Then

            ' "Por Vendedor": works like the by-client mode, but the selected values are matched
            ' against DOCUMENTO_CB.Vendedor.
            Dim DTS_Consulta_VD As New DataSet
            Dim DTS_Consulta_VS As New DataSet
            Dim DTS_Consulta_VT As New DataSet
            Dim DTS_Consulta_PC As New DataSet
            Dim Counter As Integer = 0

            Filtro = ""
            Dim Registos As Integer = FiltroDataGridView.RowCount - 1
            Counter = 0

            ' Same selection loop as by client, with its own separators.
            For Counter = 0 To Registos
                If FiltroDataGridView.Rows(Counter).Selected = True Then

                    If Filtro = "" Then
                        ' Each quoted code is followed by a space, giving 'V1' ,'V2' . SQL ignores
                        ' that space inside IN (...).
                        Filtro = Filtro & "'" & FiltroDataGridView.Rows(Counter).Cells(0).Value.ToString().Replace("'", "''") & "' "
                        ' Names are joined by "," with a trailing space after each, giving "X ,Y
                        ' ".
                        Filtro_Nome = Filtro_Nome & FiltroDataGridView.Rows(Counter).Cells(1).Value.ToString() & " "

                    Else
                        Filtro = Filtro & ",'" & FiltroDataGridView.Rows(Counter).Cells(0).Value.ToString().Replace("'", "''") & "' "
                        Filtro_Nome = Filtro_Nome & "," & FiltroDataGridView.Rows(Counter).Cells(1).Value.ToString() & " "
                    End If

                End If
            Next

            ' Vendedor IN(...) uses the quoted list built above. Only this condition differs from
            ' the by-client query.
            Dim DTA_Consulta_VD As New SqlDataAdapter("SELECT 'VD' AS Produto, 'm2' AS Unidade, SUM(dbo.DOCUMENTO_LN.Area) AS Area_Total, SUM(dbo.DOCUMENTO_LN.Preco_Total) AS Preco_Total FROM dbo.DOCUMENTO_LN INNER JOIN " & _
                      " dbo.DOCUMENTO_CB ON dbo.DOCUMENTO_LN.Codigo = dbo.DOCUMENTO_CB.Codigo_Auto " & _
                      "WHERE (dbo.DOCUMENTO_LN.TpProd = 'VD') AND (dbo.DOCUMENTO_LN.Codigo IN " & _
                      "(SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                      "WHERE (InvoiceStatus <> 'A') AND (Tipo_Doc IN ('1', '13', '45')))) AND (dbo.DOCUMENTO_CB.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105) " & _
                      "AND dbo.DOCUMENTO_CB.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105)) and dbo.DOCUMENTO_CB.Vendedor IN(" + Filtro + ") ", ConBDBrirobex)

            Dim DTA_Consulta_VS As New SqlDataAdapter("SELECT 'VS' AS Produto, 'm2' AS Unidade, SUM(dbo.DOCUMENTO_LN.Area) AS Area_Total, SUM(dbo.DOCUMENTO_LN.Preco_Total) AS Preco_Total FROM dbo.DOCUMENTO_LN INNER JOIN " & _
                      " dbo.DOCUMENTO_CB ON dbo.DOCUMENTO_LN.Codigo = dbo.DOCUMENTO_CB.Codigo_Auto " & _
                      "WHERE (dbo.DOCUMENTO_LN.TpProd = 'VS') AND (dbo.DOCUMENTO_LN.Codigo IN " & _
                      "(SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                      "WHERE (InvoiceStatus <> 'A') AND (Tipo_Doc IN ('1', '13', '45')))) AND (dbo.DOCUMENTO_CB.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105) " & _
                      "AND dbo.DOCUMENTO_CB.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105)) and dbo.DOCUMENTO_CB.Vendedor IN(" + Filtro + ") ", ConBDBrirobex)

            Dim DTA_Consulta_VT As New SqlDataAdapter("SELECT 'VT' AS Produto, 'm2' AS Unidade, SUM(dbo.DOCUMENTO_LN.Area) AS Area_Total, SUM(dbo.DOCUMENTO_LN.Preco_Total) AS Preco_Total FROM dbo.DOCUMENTO_LN INNER JOIN " & _
                      " dbo.DOCUMENTO_CB ON dbo.DOCUMENTO_LN.Codigo = dbo.DOCUMENTO_CB.Codigo_Auto " & _
                      "WHERE (dbo.DOCUMENTO_LN.TpProd = 'VT') AND (dbo.DOCUMENTO_LN.Codigo IN " & _
                      "(SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                      "WHERE (InvoiceStatus <> 'A') AND (Tipo_Doc IN ('1', '13', '45')))) AND (dbo.DOCUMENTO_CB.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105) " & _
                      "AND dbo.DOCUMENTO_CB.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105)) and dbo.DOCUMENTO_CB.Vendedor IN(" + Filtro + ") ", ConBDBrirobex)

            Dim DTA_Consulta_PC As New SqlDataAdapter("SELECT 'PC' AS Produto, 'UN' AS Unidade, SUM(dbo.DOCUMENTO_LN.Quantidade) AS Area_Total, SUM(dbo.DOCUMENTO_LN.Preco_Total) AS Preco_Total FROM dbo.DOCUMENTO_LN INNER JOIN " & _
                      " dbo.DOCUMENTO_CB ON dbo.DOCUMENTO_LN.Codigo = dbo.DOCUMENTO_CB.Codigo_Auto " & _
                      "WHERE (dbo.DOCUMENTO_LN.TpProd = 'PC') AND (dbo.DOCUMENTO_LN.Codigo IN " & _
                      "(SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                      "WHERE (InvoiceStatus <> 'A') AND (Tipo_Doc IN ('1', '13', '45')))) AND (dbo.DOCUMENTO_CB.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105) " & _
                      "AND dbo.DOCUMENTO_CB.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105)) and dbo.DOCUMENTO_CB.Vendedor IN(" + Filtro + ") ", ConBDBrirobex)

            ' Same early return as by client when no row is selected. The adapters above were only
            ' constructed, so no query has run yet.
            If Filtro = "" Then Exit Sub

            ' Select_Por_Data is appended to from the reset value, just as by client.
            If chkVD.CheckState = CheckState.Checked Then


                Select_Por_Data = Select_Por_Data + " SELECT 'VD' AS Produto, 'm2' AS Unidade, SUM(dbo.DOCUMENTO_LN.Area) AS Area_Total, SUM(dbo.DOCUMENTO_LN.Preco_Total) " & _
                    "AS Preco_Total FROM dbo.DOCUMENTO_LN INNER JOIN " & _
                                " dbo.DOCUMENTO_CB ON dbo.DOCUMENTO_LN.Codigo = dbo.DOCUMENTO_CB.Codigo_Auto " & _
                                "WHERE (dbo.DOCUMENTO_LN.TpProd = 'VD') AND (dbo.DOCUMENTO_LN.Codigo IN " & _
                                "(SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                                "WHERE (InvoiceStatus <> 'A') AND (Tipo_Doc IN ('1', '13', '45')))) AND (dbo.DOCUMENTO_CB.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105) " & _
                                "AND dbo.DOCUMENTO_CB.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105)) and dbo.DOCUMENTO_CB.Vendedor IN(" + Filtro + ") "

            End If

            ' Separator before VS, added when another product is checked.
            If chkVS.CheckState = CheckState.Checked Then
                If (chkVD.CheckState = CheckState.Checked) Or (chkVT.CheckState = CheckState.Checked) Or (chkPC.CheckState = CheckState.Checked) Then
                    Select_Por_Data = Select_Por_Data + " UNION ALL "
                End If

                Select_Por_Data = Select_Por_Data + " SELECT 'VS' AS Produto, 'm2' AS Unidade, SUM(dbo.DOCUMENTO_LN.Area) AS Area_Total, SUM(dbo.DOCUMENTO_LN.Preco_Total) " & _
               "AS Preco_Total FROM dbo.DOCUMENTO_LN INNER JOIN " & _
                           " dbo.DOCUMENTO_CB ON dbo.DOCUMENTO_LN.Codigo = dbo.DOCUMENTO_CB.Codigo_Auto " & _
                           "WHERE (dbo.DOCUMENTO_LN.TpProd = 'VS') AND (dbo.DOCUMENTO_LN.Codigo IN " & _
                           "(SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                           "WHERE (InvoiceStatus <> 'A') AND (Tipo_Doc IN ('1', '13', '45')))) AND (dbo.DOCUMENTO_CB.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105) " & _
                           "AND dbo.DOCUMENTO_CB.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105)) and dbo.DOCUMENTO_CB.Vendedor IN(" + Filtro + ") "

            End If

            If chkVT.CheckState = CheckState.Checked Then
                If (chkVS.CheckState = CheckState.Checked) Or (chkVD.CheckState = CheckState.Checked) Or (chkPC.CheckState = CheckState.Checked) Then
                    Select_Por_Data = Select_Por_Data + " UNION ALL "
                End If

                Select_Por_Data = Select_Por_Data + " SELECT 'VT' AS Produto, 'm2' AS Unidade, SUM(dbo.DOCUMENTO_LN.Area) AS Area_Total, SUM(dbo.DOCUMENTO_LN.Preco_Total)" & _
                " AS Preco_Total FROM dbo.DOCUMENTO_LN INNER JOIN " & _
                            " dbo.DOCUMENTO_CB ON dbo.DOCUMENTO_LN.Codigo = dbo.DOCUMENTO_CB.Codigo_Auto " & _
                            "WHERE (dbo.DOCUMENTO_LN.TpProd = 'VT') AND (dbo.DOCUMENTO_LN.Codigo IN " & _
                            "(SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                            "WHERE (InvoiceStatus <> 'A') AND (Tipo_Doc IN ('1', '13', '45')))) AND (dbo.DOCUMENTO_CB.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105) " & _
                            "AND dbo.DOCUMENTO_CB.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105)) and dbo.DOCUMENTO_CB.Vendedor IN(" + Filtro + ") "


            End If

            If chkPC.CheckState = CheckState.Checked Then
                If (chkVS.CheckState = CheckState.Checked) Or (chkVD.CheckState = CheckState.Checked) Or (chkVT.CheckState = CheckState.Checked) Then
                    Select_Por_Data = Select_Por_Data + " UNION ALL "
                End If

                Select_Por_Data = Select_Por_Data + " SELECT 'PC' AS Produto, 'UN' AS Unidade, SUM(dbo.DOCUMENTO_LN.Quantidade) AS Area_Total, SUM(dbo.DOCUMENTO_LN.Preco_Total)" & _
                " AS Preco_Total FROM dbo.DOCUMENTO_LN INNER JOIN " & _
                  " dbo.DOCUMENTO_CB ON dbo.DOCUMENTO_LN.Codigo = dbo.DOCUMENTO_CB.Codigo_Auto " & _
                  "WHERE (dbo.DOCUMENTO_LN.TpProd = 'PC') AND (dbo.DOCUMENTO_LN.Codigo IN " & _
                  "(SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                  "WHERE (InvoiceStatus <> 'A') AND (Tipo_Doc IN ('1', '13', '45')))) AND (dbo.DOCUMENTO_CB.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105) " & _
                  "AND dbo.DOCUMENTO_CB.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105)) and dbo.DOCUMENTO_CB.Vendedor IN(" + Filtro + ") "

            End If


            ' Columns cleared before the VD binding.
            ResumoVendasDataGridView.Columns.Clear()

            ' VD is filled regardless of chkVD, and read below only when it is checked.
            DTA_Consulta_VD.Fill(DTS_Consulta_VD, "DOCUMENTO_LN")
            ResumoVendasDataGridView.DataSource = DTS_Consulta_VD.Tables("documento_ln")

            Dim Linha As Integer = 0
            Dim i As Integer

            ' The seller-filtered VD totals go into slot 0 when VD is checked.
            If chkVD.CheckState = CheckState.Checked Then
                Total_Consulta(Linha).Produto = "VD"
                Total_Consulta(Linha).Unidade = "m2"
                Try
                    Total_Consulta(Linha).Quantidade = ResumoVendasDataGridView.Rows(0).Cells(2).Value
                    Total_Consulta(Linha).Valor_vendas = ResumoVendasDataGridView.Rows(0).Cells(3).Value
                Catch
                    Total_Consulta(Linha).Quantidade = 0
                    Total_Consulta(Linha).Valor_vendas = 0

                End Try
                Linha = Linha + 1
            End If

            ' VS is filled only when checked. Its one aggregate row becomes grid row 0.
            If chkVS.CheckState = CheckState.Checked Then
                DTA_Consulta_VS.Fill(DTS_Consulta_VS, "DOCUMENTO_LN")
                ResumoVendasDataGridView.DataSource = DTS_Consulta_VS.Tables("documento_ln")

                Total_Consulta(Linha).Produto = "VS"
                Total_Consulta(Linha).Unidade = "m2"
                Try
                    Total_Consulta(Linha).Quantidade = ResumoVendasDataGridView.Rows(0).Cells(2).Value
                    Total_Consulta(Linha).Valor_vendas = ResumoVendasDataGridView.Rows(0).Cells(3).Value
                Catch
                    Total_Consulta(Linha).Quantidade = 0
                    Total_Consulta(Linha).Valor_vendas = 0

                End Try
                Linha = Linha + 1
            End If

            If chkVT.CheckState = CheckState.Checked Then
                DTA_Consulta_VT.Fill(DTS_Consulta_VT, "DOCUMENTO_LN")
                ResumoVendasDataGridView.DataSource = DTS_Consulta_VT.Tables("documento_ln")

                Total_Consulta(Linha).Produto = "VT"
                Total_Consulta(Linha).Unidade = "m2"
                Try
                    Total_Consulta(Linha).Quantidade = ResumoVendasDataGridView.Rows(0).Cells(2).Value
                    Total_Consulta(Linha).Valor_vendas = ResumoVendasDataGridView.Rows(0).Cells(3).Value
                Catch
                    Total_Consulta(Linha).Quantidade = 0
                    Total_Consulta(Linha).Valor_vendas = 0

                End Try
                Linha = Linha + 1
            End If

            ' PC is filled last, so its summary row closes the grid.
            If chkPC.CheckState = CheckState.Checked Then
                DTA_Consulta_PC.Fill(DTS_Consulta_PC, "DOCUMENTO_LN")
                ResumoVendasDataGridView.DataSource = DTS_Consulta_PC.Tables("documento_ln")

                Total_Consulta(Linha).Produto = "Acessórios"
                Total_Consulta(Linha).Unidade = "Unidades"

                Try
                    Total_Consulta(Linha).Quantidade = ResumoVendasDataGridView.Rows(0).Cells(2).Value
                    Total_Consulta(Linha).Valor_vendas = ResumoVendasDataGridView.Rows(0).Cells(3).Value
                Catch
                    Total_Consulta(Linha).Quantidade = 0
                    Total_Consulta(Linha).Valor_vendas = 0

                End Try
                Linha = Linha + 1
            End If

            ' Unbind first, since Rows.Add is refused on a bound grid, then rebuild the four
            ' summary columns.
            ResumoVendasDataGridView.DataSource = Nothing
            ResumoVendasDataGridView.Columns.Clear()
            ResumoVendasDataGridView.Columns.Add("Produto", "Produto")
            ResumoVendasDataGridView.Columns.Add("Unidade", "Unidade")
            ResumoVendasDataGridView.Columns.Add("Quantidade", "Quantidade")
            ResumoVendasDataGridView.Columns.Add("Valor_vendas", "Valor vendas")

            For i = 0 To Linha - 1
                ResumoVendasDataGridView.Rows.Add()

                ResumoVendasDataGridView.Rows(i).Cells(0).Value = Total_Consulta(i).Produto
                ResumoVendasDataGridView.Rows(i).Cells(1).Value = Total_Consulta(i).Unidade
                ResumoVendasDataGridView.Rows(i).Cells(2).Value = Total_Consulta(i).Quantidade
                ResumoVendasDataGridView.Rows(i).Cells(3).Value = Total_Consulta(i).Valor_vendas


            Next

        End If

        ''''''''' Vendedor fim '''''''''''''

        If GbConsulta.Text = "Por Zona" Then

            ' "Por Zona": a document counts when its Cod_Cliente is the CODIGO_MANUAL of a
            ' CLIENTES row whose ZONA_CLIENTE is among the selected values.
            Dim DTS_Consulta_VD As New DataSet
            Dim DTS_Consulta_VS As New DataSet
            Dim DTS_Consulta_VT As New DataSet
            Dim DTS_Consulta_PC As New DataSet
            Dim Counter As Integer = 0

            Filtro = ""
            Dim Registos As Integer = FiltroDataGridView.RowCount - 1
            Counter = 0

            ' The same row-selection loop as by client, here collecting zone values from column 0.
            For Counter = 0 To Registos
                If FiltroDataGridView.Rows(Counter).Selected = True Then

                    If Filtro = "" Then
                        ' Zone values are quoted with inner quotes doubled, exactly as client
                        ' codes are.
                        Filtro = Filtro & "'" & FiltroDataGridView.Rows(Counter).Cells(0).Value.ToString().Replace("'", "''") & "'"
                        Filtro_Nome = Filtro_Nome + FiltroDataGridView.Rows(Counter).Cells(1).Value.ToString()

                    Else
                        Filtro = Filtro & ",'" & FiltroDataGridView.Rows(Counter).Cells(0).Value.ToString().Replace("'", "''") & "'"
                        Filtro_Nome = Filtro_Nome + ", " + FiltroDataGridView.Rows(Counter).Cells(1).Value.ToString()
                    End If

                End If
            Next

            ' Filtro is placed inside a subquery on CLIENTES. Selecting zones 'N' and 'S' matches
            ' every document whose client code belongs to a client in either zone.
            Dim DTA_Consulta_VD As New SqlDataAdapter("SELECT 'VD' AS Produto, 'm2' AS Unidade, SUM(dbo.DOCUMENTO_LN.Area) AS Area_Total, SUM(dbo.DOCUMENTO_LN.Preco_Total) AS Preco_Total FROM dbo.DOCUMENTO_LN INNER JOIN " & _
                      " dbo.DOCUMENTO_CB ON dbo.DOCUMENTO_LN.Codigo = dbo.DOCUMENTO_CB.Codigo_Auto " & _
                      "WHERE (dbo.DOCUMENTO_LN.TpProd = 'VD') AND (dbo.DOCUMENTO_LN.Codigo IN " & _
                      "(SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                      "WHERE (InvoiceStatus <> 'A') AND (Tipo_Doc IN ('1', '13', '45')))) AND (dbo.DOCUMENTO_CB.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105) " & _
                      "AND dbo.DOCUMENTO_CB.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105)) and (DOCUMENTO_CB.Cod_Cliente IN (SELECT CODIGO_MANUAL FROM CLIENTES WHERE ZONA_CLIENTE IN (" + Filtro + ")))", ConBDBrirobex)

            Dim DTA_Consulta_VS As New SqlDataAdapter("SELECT 'VS' AS Produto, 'm2' AS Unidade, SUM(dbo.DOCUMENTO_LN.Area) AS Area_Total, SUM(dbo.DOCUMENTO_LN.Preco_Total) AS Preco_Total FROM dbo.DOCUMENTO_LN INNER JOIN " & _
                      " dbo.DOCUMENTO_CB ON dbo.DOCUMENTO_LN.Codigo = dbo.DOCUMENTO_CB.Codigo_Auto " & _
                      "WHERE (dbo.DOCUMENTO_LN.TpProd = 'VS') AND (dbo.DOCUMENTO_LN.Codigo IN " & _
                      "(SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                      "WHERE (InvoiceStatus <> 'A') AND (Tipo_Doc IN ('1', '13', '45')))) AND (dbo.DOCUMENTO_CB.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105) " & _
                      "AND dbo.DOCUMENTO_CB.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105)) and (DOCUMENTO_CB.Cod_Cliente IN (SELECT CODIGO_MANUAL FROM CLIENTES WHERE ZONA_CLIENTE IN (" + Filtro + ")))", ConBDBrirobex)

            Dim DTA_Consulta_VT As New SqlDataAdapter("SELECT 'VT' AS Produto, 'm2' AS Unidade, SUM(dbo.DOCUMENTO_LN.Area) AS Area_Total, SUM(dbo.DOCUMENTO_LN.Preco_Total) AS Preco_Total FROM dbo.DOCUMENTO_LN INNER JOIN " & _
                      " dbo.DOCUMENTO_CB ON dbo.DOCUMENTO_LN.Codigo = dbo.DOCUMENTO_CB.Codigo_Auto " & _
                      "WHERE (dbo.DOCUMENTO_LN.TpProd = 'VT') AND (dbo.DOCUMENTO_LN.Codigo IN " & _
                      "(SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                      "WHERE (InvoiceStatus <> 'A') AND (Tipo_Doc IN ('1', '13', '45')))) AND (dbo.DOCUMENTO_CB.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105) " & _
                      "AND dbo.DOCUMENTO_CB.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105)) and (DOCUMENTO_CB.Cod_Cliente IN (SELECT CODIGO_MANUAL FROM CLIENTES WHERE ZONA_CLIENTE IN (" + Filtro + ")))", ConBDBrirobex)

            Dim DTA_Consulta_PC As New SqlDataAdapter("SELECT 'PC' AS Produto, 'UN' AS Unidade, SUM(dbo.DOCUMENTO_LN.Quantidade) AS Area_Total, SUM(dbo.DOCUMENTO_LN.Preco_Total) AS Preco_Total FROM dbo.DOCUMENTO_LN INNER JOIN " & _
                      " dbo.DOCUMENTO_CB ON dbo.DOCUMENTO_LN.Codigo = dbo.DOCUMENTO_CB.Codigo_Auto " & _
                      "WHERE (dbo.DOCUMENTO_LN.TpProd = 'PC') AND (dbo.DOCUMENTO_LN.Codigo IN " & _
                      "(SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                      "WHERE (InvoiceStatus <> 'A') AND (Tipo_Doc IN ('1', '13', '45')))) AND (dbo.DOCUMENTO_CB.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105) " & _
                      "AND dbo.DOCUMENTO_CB.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105)) and (DOCUMENTO_CB.Cod_Cliente IN (SELECT CODIGO_MANUAL FROM CLIENTES WHERE ZONA_CLIENTE IN (" + Filtro + "))) ", ConBDBrirobex)

            ' With no zone selected, the method returns before any query runs.
            If Filtro = "" Then Exit Sub

            ' Select_Por_Data is built from the same zone-filtered queries, in the order VD, VS,
            ' VT, PC.
            If chkVD.CheckState = CheckState.Checked Then


                Select_Por_Data = Select_Por_Data + " SELECT 'VD' AS Produto, 'm2' AS Unidade, SUM(dbo.DOCUMENTO_LN.Area) AS Area_Total, SUM(dbo.DOCUMENTO_LN.Preco_Total) " & _
                    "AS Preco_Total FROM dbo.DOCUMENTO_LN INNER JOIN " & _
                                " dbo.DOCUMENTO_CB ON dbo.DOCUMENTO_LN.Codigo = dbo.DOCUMENTO_CB.Codigo_Auto " & _
                                "WHERE (dbo.DOCUMENTO_LN.TpProd = 'VD') AND (dbo.DOCUMENTO_LN.Codigo IN " & _
                                "(SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                                "WHERE (InvoiceStatus <> 'A') AND (Tipo_Doc IN ('1', '13', '45')))) AND (dbo.DOCUMENTO_CB.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105) " & _
                                "AND dbo.DOCUMENTO_CB.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105)) and (DOCUMENTO_CB.Cod_Cliente IN (SELECT CODIGO_MANUAL FROM CLIENTES WHERE ZONA_CLIENTE IN (" + Filtro + ")))"

            End If

            ' Separator before VS, added when another product is checked.
            If chkVS.CheckState = CheckState.Checked Then
                If (chkVD.CheckState = CheckState.Checked) Or (chkVT.CheckState = CheckState.Checked) Or (chkPC.CheckState = CheckState.Checked) Then
                    Select_Por_Data = Select_Por_Data + " UNION ALL "
                End If

                Select_Por_Data = Select_Por_Data + "SELECT 'VS' AS Produto, 'm2' AS Unidade, SUM(dbo.DOCUMENTO_LN.Area) AS Area_Total, SUM(dbo.DOCUMENTO_LN.Preco_Total) " & _
                 "AS Preco_Total FROM dbo.DOCUMENTO_LN INNER JOIN " & _
                             " dbo.DOCUMENTO_CB ON dbo.DOCUMENTO_LN.Codigo = dbo.DOCUMENTO_CB.Codigo_Auto " & _
                             "WHERE (dbo.DOCUMENTO_LN.TpProd = 'VS') AND (dbo.DOCUMENTO_LN.Codigo IN " & _
                             "(SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                             "WHERE (InvoiceStatus <> 'A') AND (Tipo_Doc IN ('1', '13', '45')))) AND (dbo.DOCUMENTO_CB.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105) " & _
                             "AND dbo.DOCUMENTO_CB.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105)) and (DOCUMENTO_CB.Cod_Cliente IN (SELECT CODIGO_MANUAL FROM CLIENTES WHERE ZONA_CLIENTE IN (" + Filtro + "))) "

            End If

            If chkVT.CheckState = CheckState.Checked Then
                If (chkVS.CheckState = CheckState.Checked) Or (chkVD.CheckState = CheckState.Checked) Or (chkPC.CheckState = CheckState.Checked) Then
                    Select_Por_Data = Select_Por_Data + " UNION ALL "
                End If

                Select_Por_Data = Select_Por_Data + " SELECT 'VT' AS Produto, 'm2' AS Unidade, SUM(dbo.DOCUMENTO_LN.Area) AS Area_Total, SUM(dbo.DOCUMENTO_LN.Preco_Total)" & _
                  " AS Preco_Total FROM dbo.DOCUMENTO_LN INNER JOIN " & _
                              " dbo.DOCUMENTO_CB ON dbo.DOCUMENTO_LN.Codigo = dbo.DOCUMENTO_CB.Codigo_Auto " & _
                              "WHERE (dbo.DOCUMENTO_LN.TpProd = 'VT') AND (dbo.DOCUMENTO_LN.Codigo IN " & _
                              "(SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                              "WHERE (InvoiceStatus <> 'A') AND (Tipo_Doc IN ('1', '13', '45')))) AND (dbo.DOCUMENTO_CB.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105) " & _
                              "AND dbo.DOCUMENTO_CB.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105)) and (DOCUMENTO_CB.Cod_Cliente IN (SELECT CODIGO_MANUAL FROM CLIENTES WHERE ZONA_CLIENTE IN (" + Filtro + "))) "

            End If

            If chkPC.CheckState = CheckState.Checked Then
                If (chkVS.CheckState = CheckState.Checked) Or (chkVD.CheckState = CheckState.Checked) Or (chkVT.CheckState = CheckState.Checked) Then
                    Select_Por_Data = Select_Por_Data + " UNION ALL "
                End If

                Select_Por_Data = Select_Por_Data + " SELECT 'PC' AS Produto, 'UN' AS Unidade, SUM(dbo.DOCUMENTO_LN.Quantidade) AS Area_Total, SUM(dbo.DOCUMENTO_LN.Preco_Total)" & _
                " AS Preco_Total FROM dbo.DOCUMENTO_LN INNER JOIN " & _
                " dbo.DOCUMENTO_CB ON dbo.DOCUMENTO_LN.Codigo = dbo.DOCUMENTO_CB.Codigo_Auto " & _
                "WHERE (dbo.DOCUMENTO_LN.TpProd = 'PC') AND (dbo.DOCUMENTO_LN.Codigo IN " & _
                "(SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                "WHERE (InvoiceStatus <> 'A') AND (Tipo_Doc IN ('1', '13', '45')))) AND (dbo.DOCUMENTO_CB.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105) " & _
                "AND dbo.DOCUMENTO_CB.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105)) and (DOCUMENTO_CB.Cod_Cliente IN (SELECT CODIGO_MANUAL FROM CLIENTES WHERE ZONA_CLIENTE IN (" + Filtro + "))) "

            End If

            ' Columns cleared before binding.
            ResumoVendasDataGridView.Columns.Clear()

            ' VD is filled regardless of chkVD, and read only when checked.
            DTA_Consulta_VD.Fill(DTS_Consulta_VD, "DOCUMENTO_LN")
            ResumoVendasDataGridView.DataSource = DTS_Consulta_VD.Tables("documento_ln")

            Dim Linha As Integer = 0
            Dim i As Integer

            ' Slot 0 receives the zone-filtered VD area and value.
            If chkVD.CheckState = CheckState.Checked Then
                Total_Consulta(Linha).Produto = "VD"
                Total_Consulta(Linha).Unidade = "m2"
                Try
                    Total_Consulta(Linha).Quantidade = ResumoVendasDataGridView.Rows(0).Cells(2).Value
                    Total_Consulta(Linha).Valor_vendas = ResumoVendasDataGridView.Rows(0).Cells(3).Value
                Catch
                    Total_Consulta(Linha).Quantidade = 0
                    Total_Consulta(Linha).Valor_vendas = 0

                End Try
                Linha = Linha + 1
            End If

            ' VS is filled only when checked.
            If chkVS.CheckState = CheckState.Checked Then
                DTA_Consulta_VS.Fill(DTS_Consulta_VS, "DOCUMENTO_LN")
                ResumoVendasDataGridView.DataSource = DTS_Consulta_VS.Tables("documento_ln")

                Total_Consulta(Linha).Produto = "VS"
                Total_Consulta(Linha).Unidade = "m2"
                Try
                    Total_Consulta(Linha).Quantidade = ResumoVendasDataGridView.Rows(0).Cells(2).Value
                    Total_Consulta(Linha).Valor_vendas = ResumoVendasDataGridView.Rows(0).Cells(3).Value
                Catch
                    Total_Consulta(Linha).Quantidade = 0
                    Total_Consulta(Linha).Valor_vendas = 0

                End Try
                Linha = Linha + 1
            End If

            ' VT is filled only when checked.
            If chkVT.CheckState = CheckState.Checked Then
                DTA_Consulta_VT.Fill(DTS_Consulta_VT, "DOCUMENTO_LN")
                ResumoVendasDataGridView.DataSource = DTS_Consulta_VT.Tables("documento_ln")

                Total_Consulta(Linha).Produto = "VT"
                Total_Consulta(Linha).Unidade = "m2"
                Try
                    Total_Consulta(Linha).Quantidade = ResumoVendasDataGridView.Rows(0).Cells(2).Value
                    Total_Consulta(Linha).Valor_vendas = ResumoVendasDataGridView.Rows(0).Cells(3).Value
                Catch
                    Total_Consulta(Linha).Quantidade = 0
                    Total_Consulta(Linha).Valor_vendas = 0

                End Try
                Linha = Linha + 1
            End If

            ' PC last, labelled "Acessórios" / "Unidades" for the totals loop.
            If chkPC.CheckState = CheckState.Checked Then
                DTA_Consulta_PC.Fill(DTS_Consulta_PC, "DOCUMENTO_LN")
                ResumoVendasDataGridView.DataSource = DTS_Consulta_PC.Tables("documento_ln")

                Total_Consulta(Linha).Produto = "Acessórios"
                Total_Consulta(Linha).Unidade = "Unidades"

                Try
                    Total_Consulta(Linha).Quantidade = ResumoVendasDataGridView.Rows(0).Cells(2).Value
                    Total_Consulta(Linha).Valor_vendas = ResumoVendasDataGridView.Rows(0).Cells(3).Value
                Catch
                    Total_Consulta(Linha).Quantidade = 0
                    Total_Consulta(Linha).Valor_vendas = 0

                End Try
                Linha = Linha + 1
            End If

            ' Unbind, then rebuild the same four columns as the other summary modes.
            ResumoVendasDataGridView.DataSource = Nothing
            ResumoVendasDataGridView.Columns.Clear()
            ResumoVendasDataGridView.Columns.Add("Produto", "Produto")
            ResumoVendasDataGridView.Columns.Add("Unidade", "Unidade")
            ResumoVendasDataGridView.Columns.Add("Quantidade", "Quantidade")
            ResumoVendasDataGridView.Columns.Add("Valor_vendas", "Valor vendas")

            For i = 0 To Linha - 1
                ResumoVendasDataGridView.Rows.Add()

                ResumoVendasDataGridView.Rows(i).Cells(0).Value = Total_Consulta(i).Produto
                ResumoVendasDataGridView.Rows(i).Cells(1).Value = Total_Consulta(i).Unidade
                ResumoVendasDataGridView.Rows(i).Cells(2).Value = Total_Consulta(i).Quantidade
                ResumoVendasDataGridView.Rows(i).Cells(3).Value = Total_Consulta(i).Valor_vendas


            Next

        End If

        ''''''''' Zona Fim'''''''''''''
        ''''''''' Ordens de Produção Inicio'''''''''''''
        If GbConsulta.Text = "Ordens de Produção" Then

            ' "Ordens de Produção": area per product over documents of type 3, 4, 5 or 6 not in
            ' status 'A', with no EMITIR condition and no type 11 deduction. There is no price:
            ' each query returns the text '0' as Preco_Total.
            Dim DTS_Consulta_VD As New DataSet
            Dim DTS_Consulta_VS As New DataSet
            Dim DTS_Consulta_VT As New DataSet
            Dim DTS_Consulta_PC As New DataSet

            ' One scalar subquery for the area inside the same DISTINCT-over-DOCUMENTO_LN shape as
            ' the all-sales queries. The result is one row, or none when DOCUMENTO_LN is empty.
            Str_Adapt = "SELECT DISTINCT 'VD' AS Produto, 'm2' AS Unidade, " & _
   " (SELECT     SUM(DOCUMENTO_LN.Area) AS Area_Total " & _
                " FROM          DOCUMENTO_LN INNER JOIN " & _
                     " DOCUMENTO_CB ON DOCUMENTO_LN.Codigo = DOCUMENTO_CB.Codigo_Auto" & _
" WHERE      (DOCUMENTO_LN.TpProd = 'VD') AND (DOCUMENTO_LN.Codigo IN " & _
                          " (SELECT     Codigo_Auto " & _
                            " FROM          DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                            " WHERE      (InvoiceStatus <> 'A') AND (Tipo_Doc IN ('3', '4', '5', '6')))) AND (DOCUMENTO_CB.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105)) AND  " & _
                      " (DOCUMENTO_CB.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105))) as Area_Total, '0' as Preco_Total " & _
 " FROM         DOCUMENTO_LN AS DOCUMENTO_LN_1  "


            ' Differs from the VD query only in TpProd 'VS'.
            Str_Adapt_1 = "SELECT DISTINCT 'VS' AS Produto, 'm2' AS Unidade, " & _
   " (SELECT     SUM(DOCUMENTO_LN.Area) AS Area_Total " & _
                " FROM          DOCUMENTO_LN INNER JOIN " & _
                     " DOCUMENTO_CB ON DOCUMENTO_LN.Codigo = DOCUMENTO_CB.Codigo_Auto" & _
" WHERE      (DOCUMENTO_LN.TpProd = 'VS') AND (DOCUMENTO_LN.Codigo IN " & _
                          " (SELECT     Codigo_Auto " & _
                            " FROM          DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                            " WHERE      (InvoiceStatus <> 'A') AND (Tipo_Doc IN ('3', '4', '5', '6')))) AND (DOCUMENTO_CB.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105)) AND  " & _
                      " (DOCUMENTO_CB.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105))) as Area_Total, '0' as Preco_Total  " & _
 " FROM         DOCUMENTO_LN AS DOCUMENTO_LN_1  "

            Str_Adapt_2 = "SELECT DISTINCT 'VT' AS Produto, 'm2' AS Unidade, " & _
   " (SELECT     SUM(DOCUMENTO_LN.Area) AS Area_Total " & _
                " FROM          DOCUMENTO_LN INNER JOIN " & _
                     " DOCUMENTO_CB ON DOCUMENTO_LN.Codigo = DOCUMENTO_CB.Codigo_Auto" & _
" WHERE      (DOCUMENTO_LN.TpProd = 'VT') AND (DOCUMENTO_LN.Codigo IN " & _
                          " (SELECT     Codigo_Auto " & _
                            " FROM          DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                            " WHERE      (InvoiceStatus <> 'A') AND (Tipo_Doc IN ('3', '4', '5', '6')))) AND (DOCUMENTO_CB.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105)) AND  " & _
                      " (DOCUMENTO_CB.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105))) as Area_Total, '0' as Preco_Total  " & _
 " FROM         DOCUMENTO_LN AS DOCUMENTO_LN_1  "

            ' PC sums Quantidade instead of Area, under the column name Area_Total.
            Str_Adapt_3 = "SELECT DISTINCT 'PC' AS Produto, 'm2' AS Unidade, " & _
   " (SELECT     SUM(DOCUMENTO_LN.Quantidade) AS Area_Total " & _
                " FROM          DOCUMENTO_LN INNER JOIN " & _
                     " DOCUMENTO_CB ON DOCUMENTO_LN.Codigo = DOCUMENTO_CB.Codigo_Auto" & _
" WHERE      (DOCUMENTO_LN.TpProd = 'PC') AND (DOCUMENTO_LN.Codigo IN " & _
                          " (SELECT     Codigo_Auto " & _
                            " FROM          DOCUMENTO_CB AS DOCUMENTO_CB_1 " & _
                            " WHERE      (InvoiceStatus <> 'A') AND (Tipo_Doc IN ('3', '4', '5', '6')))) AND (DOCUMENTO_CB.DataEmissao >= CONVERT(DATETIME, '" + DtData_Inicial + "', 105)) AND  " & _
                      " (DOCUMENTO_CB.DataEmissao <= CONVERT(DATETIME, '" + DtData_Final + "', 105))) as Area_Total, '0' as Preco_Total  " & _
 " FROM         DOCUMENTO_LN AS DOCUMENTO_LN_1  "


            ' Adapters are only constructed here. Their queries run at the Fill calls below.
            Dim DTA_Consulta_VD As New SqlDataAdapter(Str_Adapt, ConBDBrirobex)
            Dim DTA_Consulta_VS As New SqlDataAdapter(Str_Adapt_1, ConBDBrirobex)
            Dim DTA_Consulta_VT As New SqlDataAdapter(Str_Adapt_2, ConBDBrirobex)
            Dim DTA_Consulta_PC As New SqlDataAdapter(Str_Adapt_3, ConBDBrirobex)

            ' Select_Por_Data is assigned the VD query here, not appended to. The other checked
            ' products follow it with the UNION ALL rule used for all sales.
            If chkVD.CheckState = CheckState.Checked Then

                Select_Por_Data = Str_Adapt

            End If

            If chkVS.CheckState = CheckState.Checked Then
                If (chkVD.CheckState = CheckState.Checked) Or (chkVT.CheckState = CheckState.Checked) Or (chkPC.CheckState = CheckState.Checked) Then
                    Select_Por_Data = Select_Por_Data + " UNION ALL "
                End If


                Select_Por_Data = Select_Por_Data + Str_Adapt_1

            End If

            If chkVT.CheckState = CheckState.Checked Then
                If (chkVS.CheckState = CheckState.Checked) Or (chkVD.CheckState = CheckState.Checked) Or (chkPC.CheckState = CheckState.Checked) Then
                    Select_Por_Data = Select_Por_Data + " UNION ALL "
                End If

                Select_Por_Data = Select_Por_Data + Str_Adapt_2


            End If

            If chkPC.CheckState = CheckState.Checked Then
                If (chkVS.CheckState = CheckState.Checked) Or (chkVD.CheckState = CheckState.Checked) Or (chkVT.CheckState = CheckState.Checked) Then
                    Select_Por_Data = Select_Por_Data + " UNION ALL "
                End If

                Select_Por_Data = Select_Por_Data + Str_Adapt_3

            End If

            ResumoVendasDataGridView.Columns.Clear()

            ' VD is filled regardless of chkVD, and read only when checked.
            DTA_Consulta_VD.Fill(DTS_Consulta_VD, "DOCUMENTO_LN")
            ResumoVendasDataGridView.DataSource = DTS_Consulta_VD.Tables("documento_ln")

            Dim Linha As Integer = 0
            Dim i As Integer

            ' The value cell read here holds the '0' text returned by the query.
            If chkVD.CheckState = CheckState.Checked Then
                Total_Consulta(Linha).Produto = "VD"
                Total_Consulta(Linha).Unidade = "m2"
                Try
                    Total_Consulta(Linha).Quantidade = ResumoVendasDataGridView.Rows(0).Cells(2).Value
                    Total_Consulta(Linha).Valor_vendas = ResumoVendasDataGridView.Rows(0).Cells(3).Value
                Catch
                    Total_Consulta(Linha).Quantidade = 0
                    Total_Consulta(Linha).Valor_vendas = 0

                End Try
                Linha = Linha + 1
            End If


            ' VS is filled and bound only when checked.
            If chkVS.CheckState = CheckState.Checked Then
                DTA_Consulta_VS.Fill(DTS_Consulta_VS, "DOCUMENTO_LN")
                ResumoVendasDataGridView.DataSource = DTS_Consulta_VS.Tables("documento_ln")

                Total_Consulta(Linha).Produto = "VS"
                Total_Consulta(Linha).Unidade = "m2"
                Try
                    Total_Consulta(Linha).Quantidade = ResumoVendasDataGridView.Rows(0).Cells(2).Value
                    Total_Consulta(Linha).Valor_vendas = ResumoVendasDataGridView.Rows(0).Cells(3).Value
                Catch
                    Total_Consulta(Linha).Quantidade = 0
                    Total_Consulta(Linha).Valor_vendas = 0

                End Try
                Linha = Linha + 1
            End If

            ' VT is filled and bound only when checked.
            If chkVT.CheckState = CheckState.Checked Then
                DTA_Consulta_VT.Fill(DTS_Consulta_VT, "DOCUMENTO_LN")
                ResumoVendasDataGridView.DataSource = DTS_Consulta_VT.Tables("documento_ln")

                Total_Consulta(Linha).Produto = "VT"
                Total_Consulta(Linha).Unidade = "m2"
                Try
                    Total_Consulta(Linha).Quantidade = ResumoVendasDataGridView.Rows(0).Cells(2).Value
                    Total_Consulta(Linha).Valor_vendas = ResumoVendasDataGridView.Rows(0).Cells(3).Value
                Catch
                    Total_Consulta(Linha).Quantidade = 0
                    Total_Consulta(Linha).Valor_vendas = 0

                End Try
                Linha = Linha + 1
            End If

            ' PC is filled last and shown as "Acessórios" in "Unidades".
            If chkPC.CheckState = CheckState.Checked Then
                DTA_Consulta_PC.Fill(DTS_Consulta_PC, "DOCUMENTO_LN")
                ResumoVendasDataGridView.DataSource = DTS_Consulta_PC.Tables("documento_ln")

                Total_Consulta(Linha).Produto = "Acessórios"
                Total_Consulta(Linha).Unidade = "Unidades"

                Try
                    Total_Consulta(Linha).Quantidade = ResumoVendasDataGridView.Rows(0).Cells(2).Value
                    Total_Consulta(Linha).Valor_vendas = ResumoVendasDataGridView.Rows(0).Cells(3).Value
                Catch
                    Total_Consulta(Linha).Quantidade = 0
                    Total_Consulta(Linha).Valor_vendas = 0

                End Try
                Linha = Linha + 1
            End If

            ' Unbind and rebuild the four summary columns.
            ResumoVendasDataGridView.DataSource = Nothing
            ResumoVendasDataGridView.Columns.Clear()
            ResumoVendasDataGridView.Columns.Add("Produto", "Produto")
            ResumoVendasDataGridView.Columns.Add("Unidade", "Unidade")
            ResumoVendasDataGridView.Columns.Add("Quantidade", "Quantidade")
            ResumoVendasDataGridView.Columns.Add("Valor_vendas", "Valor vendas")

            For i = 0 To Linha - 1
                ResumoVendasDataGridView.Rows.Add()

                ResumoVendasDataGridView.Rows(i).Cells(0).Value = Total_Consulta(i).Produto
                ResumoVendasDataGridView.Rows(i).Cells(1).Value = Total_Consulta(i).Unidade
                ResumoVendasDataGridView.Rows(i).Cells(2).Value = Total_Consulta(i).Quantidade
                ResumoVendasDataGridView.Rows(i).Cells(3).Value = Total_Consulta(i).Valor_vendas


            Next

        End If

        ' "Por Artigo": binds the grid directly to one UNION ALL over per-product tables with six
        ' columns. Each product block is preceded by a header row, instead of the one-row
        ' summaries of the other modes.
        If GbConsulta.Text = "Por Artigo" Then
            Dim DTS_Consulta As New DataSet


            ' Table names end in the text of Principal.lblUser, so each value of that label reads
            ' its own set of COMPRAS_ARTIGOS_MEDIAS_FINAL_ tables. Str_Adapt reads the _VS_ table.
            Str_Adapt = "SELECT Produto, Quantidade,  AreaTotal, PrecoMedio, CustoMedio, MargemBruta " & _
                        "FROM COMPRAS_ARTIGOS_MEDIAS_FINAL_VS_" & Principal.lblUser.Text

            ' Str_Adapt_1 reads the _VD_ table, Str_Adapt_2 the _VT_ table and Str_Adapt_3 the
            ' _PC_ table.
            Str_Adapt_1 = "SELECT Produto, Quantidade, AreaTotal, PrecoMedio, CustoMedio, MargemBruta " & _
                        "FROM COMPRAS_ARTIGOS_MEDIAS_FINAL_VD_" & Principal.lblUser.Text

            Str_Adapt_2 = "SELECT Produto, Quantidade, AreaTotal, PrecoMedio, CustoMedio, MargemBruta " & _
                        "FROM COMPRAS_ARTIGOS_MEDIAS_FINAL_VT_" & Principal.lblUser.Text

            Str_Adapt_3 = "SELECT Produto, Quantidade, AreaTotal, PrecoMedio, CustoMedio, MargemBruta " & _
                         "FROM COMPRAS_ARTIGOS_MEDIAS_FINAL_PC_" & Principal.lblUser.Text

            ' Reset, because exactly one arm of the chain below assigns it.
            Select_Por_Data = ""

            ' Each header is a one-row SELECT with its label in Produto and NULL in the five other
            ' columns. It ends in UNION ALL so a product's table query can follow it directly. The
            ' labels carry a leading and a trailing space, and the styling loop at the end finds
            ' header rows by that exact text.
            Dim Nome_VD_IC As String = "SELECT ' VIDRO SIMPLES ' as Produto, NULL AS Quantidade, NULL AS AreaTotal, NULL as PrecoMedio, NULL AS CustoMedio, NULL AS MargemBruta UNION ALL "
            Dim Nome_VS_IC As String = "SELECT ' VIDRO DUPLO ' as Produto, NULL AS Quantidade, NULL AS AreaTotal, NULL as PrecoMedio, NULL AS CustoMedio, NULL AS MargemBruta UNION ALL "
            Dim Nome_VT_IC As String = "SELECT ' VIDRO TRIPLO ' as Produto, NULL AS Quantidade, NULL AS AreaTotal, NULL as PrecoMedio, NULL AS CustoMedio, NULL AS MargemBruta UNION ALL "
            Dim Nome_PC_IC As String = "SELECT ' ACESSÓRIOS/PEÇAS ' as Produto, NULL AS Quantidade, NULL AS AreaTotal, NULL as PrecoMedio, NULL AS CustoMedio, NULL AS MargemBruta UNION ALL "

            ' The chain has one arm for each of the 16 checked/unchecked combinations of the four
            ' boxes. Throughout, chkVS goes with Nome_VD_IC and Str_Adapt, chkVD with Nome_VS_IC
            ' and Str_Adapt_1, chkVT with Nome_VT_IC and Str_Adapt_2, and chkPC with Nome_PC_IC
            ' and Str_Adapt_3. Blocks always appear in that order.
            If chkVS.CheckState = CheckState.Checked And chkVD.CheckState = CheckState.Checked And chkVT.CheckState = CheckState.Checked And chkPC.CheckState = CheckState.Checked Then
                Select_Por_Data = Nome_VD_IC & Str_Adapt & " UNION ALL " & Nome_VS_IC & Str_Adapt_1 & " UNION ALL " & Nome_VT_IC & Str_Adapt_2 & " UNION ALL " & Nome_PC_IC & Str_Adapt_3
            ElseIf chkVS.CheckState = CheckState.Checked And chkVD.CheckState = CheckState.Unchecked And chkVT.CheckState = CheckState.Unchecked And chkPC.CheckState = CheckState.Unchecked Then
                ' chkVS only: the header " VIDRO SIMPLES " followed by the rows of Str_Adapt's
                ' table.
                Select_Por_Data = Nome_VD_IC & Str_Adapt
                ' After Select_Por_Data is built, the queries of unchecked products are replaced
                ' by a query on the VENDAS_POR_ARTIGO_VD_ table with the same suffix. That query
                ' filters PRODUTO on the literal text 'NULL', not on SQL NULL. These replacements
                ' do not enter this call's query and remain in the fields.
                Str_Adapt_1 = "SELECT Produto, NULL AS Quantidade, NULL AS AreaTotal, NULL as PrecoMedio, NULL AS CustoMedio, NULL AS MargemBruta FROM VENDAS_POR_ARTIGO_VD_" & Principal.lblUser.Text & "  WHERE PRODUTO = 'NULL'"
                Str_Adapt_2 = "SELECT Produto, NULL AS Quantidade, NULL AS AreaTotal, NULL as PrecoMedio, NULL AS CustoMedio, NULL AS MargemBruta FROM VENDAS_POR_ARTIGO_VD_" & Principal.lblUser.Text & "  WHERE PRODUTO = 'NULL'"
                Str_Adapt_3 = "SELECT Produto, NULL AS Quantidade, NULL AS AreaTotal, NULL as PrecoMedio, NULL AS CustoMedio, NULL AS MargemBruta FROM VENDAS_POR_ARTIGO_VD_" & Principal.lblUser.Text & "  WHERE PRODUTO = 'NULL'"
            ElseIf chkVS.CheckState = CheckState.Unchecked And chkVD.CheckState = CheckState.Checked And chkVT.CheckState = CheckState.Unchecked And chkPC.CheckState = CheckState.Unchecked Then
                ' chkVD only: the header " VIDRO DUPLO " followed by Str_Adapt_1's table.
                Select_Por_Data = Nome_VS_IC & Str_Adapt_1
                Str_Adapt = "SELECT Produto, NULL AS Quantidade, NULL AS AreaTotal, NULL as PrecoMedio, NULL AS CustoMedio, NULL AS MargemBruta FROM VENDAS_POR_ARTIGO_VD_" & Principal.lblUser.Text & "  WHERE PRODUTO = 'NULL'"
                Str_Adapt_2 = "SELECT Produto, NULL AS Quantidade, NULL AS AreaTotal, NULL as PrecoMedio, NULL AS CustoMedio, NULL AS MargemBruta FROM VENDAS_POR_ARTIGO_VD_" & Principal.lblUser.Text & "  WHERE PRODUTO = 'NULL'"
                Str_Adapt_3 = "SELECT Produto, NULL AS Quantidade, NULL AS AreaTotal, NULL as PrecoMedio, NULL AS CustoMedio, NULL AS MargemBruta FROM VENDAS_POR_ARTIGO_VD_" & Principal.lblUser.Text & "  WHERE PRODUTO = 'NULL'"
            ElseIf chkVS.CheckState = CheckState.Unchecked And chkVD.CheckState = CheckState.Unchecked And chkVT.CheckState = CheckState.Checked And chkPC.CheckState = CheckState.Unchecked Then
                ' chkVT only: " VIDRO TRIPLO " followed by Str_Adapt_2's table.
                Select_Por_Data = Nome_VT_IC & Str_Adapt_2
                Str_Adapt = "SELECT Produto, NULL AS Quantidade, NULL AS AreaTotal, NULL as PrecoMedio, NULL AS CustoMedio, NULL AS MargemBruta FROM VENDAS_POR_ARTIGO_VD_" & Principal.lblUser.Text & "  WHERE PRODUTO = 'NULL'"
                Str_Adapt_1 = "SELECT Produto, NULL AS Quantidade, NULL AS AreaTotal, NULL as PrecoMedio, NULL AS CustoMedio, NULL AS MargemBruta FROM VENDAS_POR_ARTIGO_VD_" & Principal.lblUser.Text & "  WHERE PRODUTO = 'NULL'"
                Str_Adapt_3 = "SELECT Produto, NULL AS Quantidade, NULL AS AreaTotal, NULL as PrecoMedio, NULL AS CustoMedio, NULL AS MargemBruta FROM VENDAS_POR_ARTIGO_VD_" & Principal.lblUser.Text & "  WHERE PRODUTO = 'NULL'"
            ElseIf chkVS.CheckState = CheckState.Unchecked And chkVD.CheckState = CheckState.Unchecked And chkVT.CheckState = CheckState.Unchecked And chkPC.CheckState = CheckState.Checked Then
                ' chkPC only: " ACESSÓRIOS/PEÇAS " followed by Str_Adapt_3's table.
                Select_Por_Data = Nome_PC_IC & Str_Adapt_3
                Str_Adapt = "SELECT Produto, NULL AS Quantidade, NULL AS AreaTotal, NULL as PrecoMedio, NULL AS CustoMedio, NULL AS MargemBruta FROM VENDAS_POR_ARTIGO_VD_" & Principal.lblUser.Text & "  WHERE PRODUTO = 'NULL'"
                Str_Adapt_1 = "SELECT Produto, NULL AS Quantidade, NULL AS AreaTotal, NULL as PrecoMedio, NULL AS CustoMedio, NULL AS MargemBruta FROM VENDAS_POR_ARTIGO_VD_" & Principal.lblUser.Text & "  WHERE PRODUTO = 'NULL'"
                Str_Adapt_2 = "SELECT Produto, NULL AS Quantidade, NULL AS AreaTotal, NULL as PrecoMedio, NULL AS CustoMedio, NULL AS MargemBruta FROM VENDAS_POR_ARTIGO_VD_" & Principal.lblUser.Text & "  WHERE PRODUTO = 'NULL'"
            ElseIf chkVS.CheckState = CheckState.Checked And chkVD.CheckState = CheckState.Checked And chkVT.CheckState = CheckState.Unchecked And chkPC.CheckState = CheckState.Unchecked Then
                ' Two products: each header-plus-table block is joined to the next by one UNION
                ' ALL. Each header's own trailing UNION ALL joins it to its table.
                Select_Por_Data = Nome_VD_IC & Str_Adapt & " UNION ALL " & Nome_VS_IC & Str_Adapt_1
                Str_Adapt_2 = "SELECT Produto, NULL AS Quantidade, NULL AS AreaTotal, NULL as PrecoMedio, NULL AS CustoMedio, NULL AS MargemBruta FROM VENDAS_POR_ARTIGO_VD_" & Principal.lblUser.Text & "  WHERE PRODUTO = 'NULL'"
                Str_Adapt_3 = "SELECT Produto, NULL AS Quantidade, NULL AS AreaTotal, NULL as PrecoMedio, NULL AS CustoMedio, NULL AS MargemBruta FROM VENDAS_POR_ARTIGO_VD_" & Principal.lblUser.Text & "  WHERE PRODUTO = 'NULL'"
            ElseIf chkVS.CheckState = CheckState.Checked And chkVD.CheckState = CheckState.Unchecked And chkVT.CheckState = CheckState.Checked And chkPC.CheckState = CheckState.Unchecked Then
                Select_Por_Data = Nome_VD_IC & Str_Adapt & " UNION ALL " & Nome_VT_IC & Str_Adapt_2
                Str_Adapt_1 = "SELECT Produto, NULL AS Quantidade, NULL AS AreaTotal, NULL as PrecoMedio, NULL AS CustoMedio, NULL AS MargemBruta FROM VENDAS_POR_ARTIGO_VD_" & Principal.lblUser.Text & "  WHERE PRODUTO = 'NULL'"
                Str_Adapt_3 = "SELECT Produto, NULL AS Quantidade, NULL AS AreaTotal, NULL as PrecoMedio, NULL AS CustoMedio, NULL AS MargemBruta FROM VENDAS_POR_ARTIGO_VD_" & Principal.lblUser.Text & "  WHERE PRODUTO = 'NULL'"
            ElseIf chkVS.CheckState = CheckState.Checked And chkVD.CheckState = CheckState.Unchecked And chkVT.CheckState = CheckState.Unchecked And chkPC.CheckState = CheckState.Checked Then
                Select_Por_Data = Nome_VD_IC & Str_Adapt & " UNION ALL " & Nome_PC_IC & Str_Adapt_3
                Str_Adapt_1 = "SELECT Produto, NULL AS Quantidade, NULL AS AreaTotal, NULL as PrecoMedio, NULL AS CustoMedio, NULL AS MargemBruta FROM VENDAS_POR_ARTIGO_VD_" & Principal.lblUser.Text & "  WHERE PRODUTO = 'NULL'"
                Str_Adapt_2 = "SELECT Produto, NULL AS Quantidade, NULL AS AreaTotal, NULL as PrecoMedio, NULL AS CustoMedio, NULL AS MargemBruta FROM VENDAS_POR_ARTIGO_VD_" & Principal.lblUser.Text & "  WHERE PRODUTO = 'NULL'"
            ElseIf chkVS.CheckState = CheckState.Unchecked And chkVD.CheckState = CheckState.Checked And chkVT.CheckState = CheckState.Checked And chkPC.CheckState = CheckState.Unchecked Then
                Select_Por_Data = Nome_VS_IC & Str_Adapt_1 & " UNION ALL " & Nome_VT_IC & Str_Adapt_2
                Str_Adapt = "SELECT Produto, NULL AS Quantidade, NULL AS AreaTotal, NULL as PrecoMedio, NULL AS CustoMedio, NULL AS MargemBruta FROM VENDAS_POR_ARTIGO_VD_" & Principal.lblUser.Text & "  WHERE PRODUTO = 'NULL'"
                Str_Adapt_3 = "SELECT Produto, NULL AS Quantidade, NULL AS AreaTotal, NULL as PrecoMedio, NULL AS CustoMedio, NULL AS MargemBruta FROM VENDAS_POR_ARTIGO_VD_" & Principal.lblUser.Text & "  WHERE PRODUTO = 'NULL'"
            ElseIf chkVS.CheckState = CheckState.Unchecked And chkVD.CheckState = CheckState.Checked And chkVT.CheckState = CheckState.Checked And chkPC.CheckState = CheckState.Checked Then
                ' Three products, in the fixed block order, with a UNION ALL between blocks.
                Select_Por_Data = Nome_VS_IC & Str_Adapt_1 & " UNION ALL " & Nome_VT_IC & Str_Adapt_2 & " UNION ALL " & Nome_PC_IC & Str_Adapt_3
                Str_Adapt = "SELECT Produto, NULL AS Quantidade, NULL AS AreaTotal, NULL as PrecoMedio, NULL AS CustoMedio, NULL AS MargemBruta FROM VENDAS_POR_ARTIGO_VD_" & Principal.lblUser.Text & "  WHERE PRODUTO = 'NULL'"
            ElseIf chkVS.CheckState = CheckState.Unchecked And chkVD.CheckState = CheckState.Checked And chkVT.CheckState = CheckState.Unchecked And chkPC.CheckState = CheckState.Checked Then
                Select_Por_Data = Nome_VS_IC & Str_Adapt_1 & " UNION ALL " & Nome_PC_IC & Str_Adapt_3
                Str_Adapt = "SELECT Produto, NULL AS Quantidade, NULL AS AreaTotal, NULL as PrecoMedio, NULL AS CustoMedio, NULL AS MargemBruta FROM VENDAS_POR_ARTIGO_VD_" & Principal.lblUser.Text & "  WHERE PRODUTO = 'NULL'"
                Str_Adapt_2 = "SELECT Produto, NULL AS Quantidade, NULL AS AreaTotal, NULL as PrecoMedio, NULL AS CustoMedio, NULL AS MargemBruta FROM VENDAS_POR_ARTIGO_VD_" & Principal.lblUser.Text & "  WHERE PRODUTO = 'NULL'"
            ElseIf chkVS.CheckState = CheckState.Unchecked And chkVD.CheckState = CheckState.Unchecked And chkVT.CheckState = CheckState.Checked And chkPC.CheckState = CheckState.Checked Then
                Select_Por_Data = Nome_VT_IC & Str_Adapt_2 & " UNION ALL " & Nome_PC_IC & Str_Adapt_3
                Str_Adapt = "SELECT Produto, NULL AS Quantidade, NULL AS AreaTotal, NULL as PrecoMedio, NULL AS CustoMedio, NULL AS MargemBruta FROM VENDAS_POR_ARTIGO_VD_" & Principal.lblUser.Text & "  WHERE PRODUTO = 'NULL'"
                Str_Adapt_1 = "SELECT Produto, NULL AS Quantidade, NULL AS AreaTotal, NULL as PrecoMedio, NULL AS CustoMedio, NULL AS MargemBruta FROM VENDAS_POR_ARTIGO_VD_" & Principal.lblUser.Text & "  WHERE PRODUTO = 'NULL'"
            ElseIf chkVS.CheckState = CheckState.Checked And chkVD.CheckState = CheckState.Checked And chkVT.CheckState = CheckState.Checked And chkPC.CheckState = CheckState.Unchecked Then
                ' The three glass products without PC.
                Select_Por_Data = Nome_VD_IC & Str_Adapt & " UNION ALL " & Nome_VS_IC & Str_Adapt_1 & " UNION ALL " & Nome_VT_IC & Str_Adapt_2
                Str_Adapt_3 = "SELECT Produto, NULL AS Quantidade, NULL AS AreaTotal, NULL as PrecoMedio, NULL AS CustoMedio, NULL AS MargemBruta FROM VENDAS_POR_ARTIGO_VD_" & Principal.lblUser.Text & "  WHERE PRODUTO = 'NULL'"
            ElseIf chkVS.CheckState = CheckState.Checked And chkVD.CheckState = CheckState.Checked And chkVT.CheckState = CheckState.Unchecked And chkPC.CheckState = CheckState.Checked Then
                Select_Por_Data = Nome_VD_IC & Str_Adapt & " UNION ALL " & Nome_VS_IC & Str_Adapt_1 & " UNION ALL " & Nome_PC_IC & Str_Adapt_3
                Str_Adapt_2 = "SELECT Produto, NULL AS Quantidade, NULL AS AreaTotal, NULL as PrecoMedio, NULL AS CustoMedio, NULL AS MargemBruta FROM VENDAS_POR_ARTIGO_VD_" & Principal.lblUser.Text & "  WHERE PRODUTO = 'NULL'"
            ElseIf chkVS.CheckState = CheckState.Checked And chkVD.CheckState = CheckState.Unchecked And chkVT.CheckState = CheckState.Checked And chkPC.CheckState = CheckState.Checked Then
                Select_Por_Data = Nome_VD_IC & Str_Adapt & " UNION ALL " & Nome_VT_IC & Str_Adapt_2 & " UNION ALL " & Nome_PC_IC & Str_Adapt_3
                Str_Adapt_1 = "SELECT Produto, NULL AS Quantidade, NULL AS AreaTotal, NULL as PrecoMedio, NULL AS CustoMedio, NULL AS MargemBruta FROM VENDAS_POR_ARTIGO_VD_" & Principal.lblUser.Text & "  WHERE PRODUTO = 'NULL'"
            ElseIf chkVS.CheckState = CheckState.Unchecked And chkVD.CheckState = CheckState.Unchecked And chkVT.CheckState = CheckState.Unchecked And chkPC.CheckState = CheckState.Unchecked Then
                ' With nothing checked, all four fields get the filler query and the method
                ' returns before binding. The grid stays without columns and the total boxes keep
                ' their old text.
                Str_Adapt = "SELECT Produto, NULL AS Quantidade, NULL AS AreaTotal, NULL as PrecoMedio, NULL AS CustoMedio, NULL AS MargemBruta FROM VENDAS_POR_ARTIGO_VD_" & Principal.lblUser.Text & "  WHERE PRODUTO = 'NULL'"
                Str_Adapt_1 = "SELECT Produto, NULL AS Quantidade, NULL AS AreaTotal, NULL as PrecoMedio, NULL AS CustoMedio, NULL AS MargemBruta FROM VENDAS_POR_ARTIGO_VD_" & Principal.lblUser.Text & "  WHERE PRODUTO = 'NULL'"
                Str_Adapt_2 = "SELECT Produto, NULL AS Quantidade, NULL AS AreaTotal, NULL as PrecoMedio, NULL AS CustoMedio, NULL AS MargemBruta FROM VENDAS_POR_ARTIGO_VD_" & Principal.lblUser.Text & "  WHERE PRODUTO = 'NULL'"
                Str_Adapt_3 = "SELECT Produto, NULL AS Quantidade, NULL AS AreaTotal, NULL as PrecoMedio, NULL AS CustoMedio, NULL AS MargemBruta FROM VENDAS_POR_ARTIGO_VD_" & Principal.lblUser.Text & "  WHERE PRODUTO = 'NULL'"
                Exit Sub
            End If

            ' The composed query runs once, filling one table with the six columns of the
            ' per-product tables.
            Dim DTA_Consulta_A As New SqlDataAdapter(Select_Por_Data, ConBDBrirobex)
            DTA_Consulta_A.Fill(DTS_Consulta, "DOCUMENTO_LN")
            ' Binding creates the six grid columns from that table. The styling and formatting
            ' below then address columns 4 and 5, which only this mode has.
            ResumoVendasDataGridView.DataSource = DTS_Consulta.Tables("documento_ln")

        End If
        ' The totals run for every mode. The accumulators are Doubles, and the empty Catch blocks
        ' below let header rows and text cells be skipped without stopping the loop.
        Dim VendaFullArea As Double = 0.0
        Dim VendaFullQuantidadeUn As Double = 0.0
        Dim VendaFullPreco As Double = 0.0

        ' Walks every row of whichever grid was just built, bound or unbound.
        For x1 = 0 To ResumoVendasDataGridView.Rows.Count - 1
            ' A DBNull in column 0 becomes "", so the text comparisons below never see DBNull.
            Dim Result_IC_1 As Object = If(IsDBNull(ResumoVendasDataGridView.Rows(x1).Cells(0).Value), "", ResumoVendasDataGridView.Rows(x1).Cells(0).Value)
            ' Header rows are found by their exact padded labels. Rows of the summary modes never
            ' match, since their column 0 holds VD, VS, VT or "Acessórios".
            If Result_IC_1 = " VIDRO SIMPLES " OrElse Result_IC_1 = " VIDRO DUPLO " OrElse Result_IC_1 = " VIDRO TRIPLO " OrElse Result_IC_1 = " ACESSÓRIOS/PEÇAS " Then
                ' A new bold 8-point font for the label cell of each header row.
                Dim Fonte As Object = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                ResumoVendasDataGridView.Rows(x1).Cells(0).Style.Font = Fonte
                ' Cells 0 to 5 exist because header rows appear only in "Por Artigo", whose grid
                ' has six columns.
                ResumoVendasDataGridView.Rows(x1).Cells(0).Style.BackColor = Color.SkyBlue
                ResumoVendasDataGridView.Rows(x1).Cells(1).Style.BackColor = Color.SkyBlue
                ResumoVendasDataGridView.Rows(x1).Cells(2).Style.BackColor = Color.SkyBlue
                ResumoVendasDataGridView.Rows(x1).Cells(3).Style.BackColor = Color.SkyBlue
                ResumoVendasDataGridView.Rows(x1).Cells(4).Style.BackColor = Color.SkyBlue
                ResumoVendasDataGridView.Rows(x1).Cells(5).Style.BackColor = Color.SkyBlue
                'Fim
            End If
            ' In the summary modes, column 1 is the unit. A "Unidades" row (the PC summary) adds
            ' its quantity to the unit total; every other row adds to the area. VD at 100.5 and
            ' "Acessórios" at 12 give area 100.5 and units 12.
            Try
                If Convert.ToString(ResumoVendasDataGridView.Rows(x1).Cells(1).Value) = "Unidades" Then
                    VendaFullQuantidadeUn += CDbl(ResumoVendasDataGridView.Rows(x1).Cells(2).Value)
                Else
                    VendaFullArea += CDbl(ResumoVendasDataGridView.Rows(x1).Cells(2).Value)
                End If
            Catch
            End Try

            ' Column 1 is numeric only in "Por Artigo", where it is Quantidade. There each row
            ' adds its quantity to the unit total, and its AreaTotal to the area above, since its
            ' text is not "Unidades". In the summary modes, CDbl fails on "m2" or "Unidades" and
            ' the Catch adds nothing, just as for the NULL cells of header rows.
            Try
                VendaFullQuantidadeUn += CDbl(ResumoVendasDataGridView.Rows(x1).Cells(1).Value)
            Catch ex2 As Exception
            End Try
            ' Column 3 is the value in the summary modes and PrecoMedio in "Por Artigo", and the
            ' sum adds whatever the column holds. In "Ordens de Produção" the '0' text converts to
            ' 0.
            Try
                VendaFullPreco += CDbl(ResumoVendasDataGridView.Rows(x1).Cells(3).Value)
            Catch ex2 As Exception
            End Try
        Next

        'FIm total vendas

        Txtm2.Text = String.Format("{0:n}", VendaFullArea)
        ' Txtm2 above uses {0:n}: group separators and two decimals. The unit total is rounded to
        ' two decimals with halves away from zero, so 12.125 becomes 12.13, and then written with
        ' the current culture's default ToString.
        TxtUn.Text = Math.Round(VendaFullQuantidadeUn, 2, MidpointRounding.AwayFromZero).ToString()

        ' {0:c} writes the value as currency in the current culture, with its symbol and decimal
        ' digits.
        TxtValor_Total.Text = String.Format("{0:c}", VendaFullPreco)

        ' Repaints the grid so the header fonts and colours set above appear at once.
        ResumoVendasDataGridView.Refresh()

        ' Column 0 takes whatever width is left after the fixed 90-pixel columns 1 to 3.
        ResumoVendasDataGridView.Columns.Item(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        ResumoVendasDataGridView.Columns(1).Width = 90
        ResumoVendasDataGridView.Columns(2).Width = 90
        ResumoVendasDataGridView.Columns(3).Width = 90

        ' Columns 4 and 5 exist only in "Por Artigo". The four-column summary grids have no index
        ' 4, so these lines must stay inside this test.
        If GbConsulta.Text = "Por Artigo" Then
            ResumoVendasDataGridView.Columns(4).Width = 90
            ResumoVendasDataGridView.Columns(5).Width = 90
        End If


        ' N3 shows three decimals on the quantity column, and C2 shows column 3 as currency with
        ' two decimals. Both formats apply only to numeric cell values; text values appear as they
        ' are.
        ResumoVendasDataGridView.Columns(2).DefaultCellStyle.Format = "N3"
        ResumoVendasDataGridView.Columns(3).DefaultCellStyle.Format = "C2"
        If GbConsulta.Text = "Por Artigo" Then
            ResumoVendasDataGridView.Columns(4).DefaultCellStyle.Format = "C2"
            ' The quoted ' %' is literal text, so the value is shown as it is, followed by a
            ' percent sign, without being multiplied by 100. A value of 12.5 displays as 12.50 %.
            ResumoVendasDataGridView.Columns(5).DefaultCellStyle.Format = "#,##0.00' %'"
        End If

        ' Labels are left-aligned. Units and all numbers are right-aligned, so digits line up in
        ' the narrow fixed columns.
        ResumoVendasDataGridView.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        ResumoVendasDataGridView.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ResumoVendasDataGridView.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ResumoVendasDataGridView.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Same guard as above: alignment for columns 4 and 5 is set only when they exist.
        If GbConsulta.Text = "Por Artigo" Then
            ResumoVendasDataGridView.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ResumoVendasDataGridView.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        End If

    End Sub

End Class
