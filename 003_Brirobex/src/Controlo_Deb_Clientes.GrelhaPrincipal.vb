' Runs the customer debt listing when the OK button is clicked. It first fixes the chosen range to
' whole days, then picks one of four query modes from the caption of GbConsulta: by date, by
' customer, by salesman, or litigation only. Each mode builds SQL Server text for two result sets.
' The first goes to Controlo_DEbitos_Dentro_ValidadeDataGridView and holds documents whose payment
' date is today or later, preceded by customer credit lines in three of the modes; the second goes
' to Controlo_DEbitos_Fora_ValidadeDataGridView and holds documents already past their payment
' date. Both grids then get one shared column layout, bold positive amounts, totals written to
' eight text boxes, and headers chosen from My.Settings.idioma. The handler shares the class
' members Filtro, Filtro_Nome and the Select_* query strings with the rest of the form, and every
' later step depends on each SELECT listing its columns in one fixed order.
Imports BrirobexComponents.MessageBox
Imports BrirobexAT.Utilities.SingleInstaceDetector
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports DevComponents.DotNetBar
Imports BrirobexInternetServices.BrirobexServices
Imports DevComponents.Editors
Imports System.Data.OleDb

Partial Public Class Controlo_Deb_Clientes
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Apresentar a listagens na Grelha Principal (Dentro ou a cima do prazo  e Fora ou a baixo do prazo)
    ''' </summary>
    ''' <param name="sender">Objecto.</param>
    ''' <param name="e">Evento.</param>    
    Private Sub BtnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOk.Click

        ' Text forms of the range bounds. They are concatenated straight into every SQL string
        ' below, so all queries of a click read the same range, and each one parses the text back
        ' with CONVERT style 105, which expects day-month-year order.
        Dim Data_Ini As String
        ' Holds the end of the range. Its time part is 23:59:59, so unlike the start it keeps the
        ' hours when turned into text.
        Dim Data_Fim As String


        ' Data Inicial
        DtpData_Inicio.Format = DateTimePickerFormat.Custom
        ' The picker shows a time part only while its value is rebuilt below. The handler sets it
        ' back to date-only display a few steps later, before returning.
        DtpData_Inicio.CustomFormat = "dd-MM-yyyy HH:mm:ss"
        ' Rebuilds the start at 00:00:00 of the chosen day, so the lower bound Emissao >= start
        ' takes in documents issued at any hour of that day.
        DtpData_Inicio.Value = New Date(Me.DtpData_Inicio.Value.Year, Me.DtpData_Inicio.Value.Month, Me.DtpData_Inicio.Value.Day, 0, 0, 0)
        ' The Date is turned into a string by Visual Basic's own conversion under the current
        ' culture, not by the picker's CustomFormat. Because the time is midnight, that conversion
        ' writes only the date part.
        Data_Ini = DtpData_Inicio.Value
        ' Date-only display again. This changes only what the picker shows, because Data_Ini has
        ' already been captured.
        DtpData_Inicio.CustomFormat = "dd-MM-yyyy"

        'Data final
        DtpData_Fim.Format = DateTimePickerFormat.Custom
        DtpData_Fim.CustomFormat = "dd-MM-yyyy HH:mm:ss"
        ' Moves the end to 23:59:59 of the chosen day, so filters written as Emissao <= end
        ' include the whole last day. For a range from the first to the last day of a month,
        ' Emissao runs from the first day at 00:00:00 through the last day at 23:59:59.
        DtpData_Fim.Value = New Date(Me.DtpData_Fim.Value.Year, Me.DtpData_Fim.Value.Month, Me.DtpData_Fim.Value.Day, 23, 59, 59)
        ' Converted under the same culture rules as the start. The time is not midnight here, so
        ' the text carries the hours as well as the date.
        Data_Fim = DtpData_Fim.Value
        ' Restores date-only display of the end picker, after its value has been captured.
        DtpData_Fim.CustomFormat = "dd-MM-yyyy"

        ' Both filter members are emptied on every click. The selection loops below append to
        ' Filtro_Nome rather than assign it, and Filtro_Nome is not emptied again anywhere in this
        ' handler, so without this reset the names from the previous run would stay in front of
        ' the new ones.
        Filtro_Nome = ""
        ' Filtro is also emptied again at the start of each selection loop. The litigation and
        ' by-date modes never fill it, so after such a click it stays empty.
        Filtro = ""

        ' Drops the in-term grid's columns before it is rebound, so they are regenerated from the
        ' next result set. That set has twelve columns, including Dias and Contencioso, in three
        ' modes and ten in the litigation mode. The overdue grid is not cleared; every query bound
        ' to it returns the same ten columns.
        Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns.Clear()

        ' Consulta  
        Dim ConnStr As String = My.Settings.BrirobexConnectionString
        ' One connection is shared by every adapter in the handler. It is never opened here:
        ' SqlDataAdapter.Fill opens a closed connection for the fill and closes it again
        ' afterwards.
        Dim conn As New SqlConnection(ConnStr)

        ' The mode comes from the caption of GbConsulta, accepted in Portuguese or English. The
        ' four If blocks test different captions, so at most one of them runs on a click.
        If GbConsulta.Text = "Por Data" Or GbConsulta.Text = "By Date" Then
            ' _______________________________________________________________________________________________________________'
            'É verificado se o utilizador pretende ou não que sejam apresentadas na lista os documentos em contencioso'
            '_______________________________________________________________________________________________________

            ' Dentro de Validade
            ' Data de hoje.... ou seja , só colocar como conta aqueles que tudo que estiver a frente da data de hoje........é 
            ' porque a grelha mostra a data de vencimento
            ' __________________________________________________________________________________________________________'

            Dim DSControlo_Deb_Clientes As New DataSet
            ' Checked means documents in litigation are listed too, so this branch puts no
            ' Contencioso test on the documents. The unchecked branch builds the same strings with
            ' Contencioso = 0 added to the document half only, never to the credit half.
            If chkContencioso.Checked = True Then '1

                ' The CTE keeps, for each customer, only the row of pagamento_auto_cli_cb with the
                ' highest Codigo_Auto. The outer select turns that row into a line labelled
                ' 'Crédito C. Corrente' when Credito is positive and PaymentStatus is not 'A'.
                ' Divida is the credit negated, so a credit of 50 shows a debt of -50 and lowers
                ' the debt total, and both dates come from Data_Emissao. There is no range filter
                ' on this half, so such credits appear whatever dates are chosen.
                Select_Por_Data_Dentro_Prazo = "with Pagamentos as (select * from pagamento_auto_cli_cb where Codigo_Auto in (select MAX(codigo_auto) from pagamento_auto_cli_cb group by cod_cliente))" & _
                   " select 'Crédito C. Corrente' as Documento, Cod_Cliente as Codigo, Nome_Cliente AS Cliente, Data_Emissao AS Emissao, Data_Emissao AS Pagamento, " & _
                   " Credito, '0'  AS Debito, '0' as  Pago, (Credito*(-1))  AS Divida, '' as Tipo_Doc, '' as Dias, '' as Contencioso" & _
                   " from PAGAMENTOS" & _
                   " where Credito > 0 AND PaymentStatus <> 'A'"

                ' Wraps the credit query in line breaks and appends UNION ALL. The leading break
                ' is only whitespace, so WITH is still the first token of the batch, where SQL
                ' Server accepts a CTE.
                Select_Por_Data_Dentro_Prazo = vbLf + vbCr + Select_Por_Data_Dentro_Prazo + vbLf + vbCr + "union all" + vbLf + vbCr

                ' Document half: rows issued within the range whose Pagamento is today or later.
                ' UNION ALL matches columns by position and takes the names from the first select,
                ' so this half must give the same twelve columns in the same order as the credit
                ' half. The trailing ORDER BY sorts the whole union, so credit lines are mixed in
                ' among the documents by customer name and then issue date.
                Select_Por_Data_Dentro_Prazo = Select_Por_Data_Dentro_Prazo + "SELECT Codigo as Documento, Cod_Cliente as Codigo,Cliente,Emissao,Pagamento,Credito,Debito,Pago,Divida,Tipo_doc, '' as Dias, '' as Contencioso" & _
                    " FROM CONTROLO_DEBITO_CLIENTES_NEW" & _
                    " WHERE" & _
                    " (Emissao >= CONVERT(DATETIME, '" & Data_Ini & "', 105))" & _
                    "and (Emissao <= CONVERT(DATETIME, '" & Data_Fim & "', 105))" & _
                    " and (Pagamento >= CONVERT(DATETIME, '" & Date.Today & "', 105))" & _
                    " ORDER BY Cliente asc, Emissao asc"

                ' Select_Por_Data_Dentro_Prazo2 gets the same credit half. The handler assigns it
                ' but never hands it to an adapter.
                Select_Por_Data_Dentro_Prazo2 = "with Pagamentos as (select * from pagamento_auto_cli_cb where Codigo_Auto in (select MAX(codigo_auto) from pagamento_auto_cli_cb group by cod_cliente))" & _
                   " select 'Crédito C. Corrente' as Documento, Cod_Cliente as Codigo, Nome_Cliente AS Cliente, Data_Emissao AS Emissao, Data_Emissao AS Pagamento, " & _
                   " Credito, '0'  AS Debito, '0' as  Pago, (Credito*(-1))  AS Divida, '' as Tipo_Doc, '' as Dias, '' as Contencioso" & _
                   " from PAGAMENTOS" & _
                   " where Credito > 0 AND PaymentStatus <> 'A'"

                ' Same union joint as the grid query: line breaks around UNION ALL, with WITH
                ' still first.
                Select_Por_Data_Dentro_Prazo2 = vbLf + vbCr + Select_Por_Data_Dentro_Prazo2 + vbLf + vbCr + "union all" + vbLf + vbCr

                ' Unlike the grid query, this half computes Dias with datediff from now to
                ' Pagamento and returns the real Contencioso flag. It has no Pagamento cut, so it
                ' covers both in-term and overdue documents of the range. datediff counts day
                ' boundaries crossed, so a document due in 5 days gives 5 and one due 3 days ago
                ' gives -3.
                Select_Por_Data_Dentro_Prazo2 = Select_Por_Data_Dentro_Prazo2 & "SELECT Codigo as Documento, Cod_Cliente as Codigo,Cliente,Emissao,Pagamento,Credito,Debito,Pago,Divida,Tipo_doc, datediff(day,GETDATE(),PAGAMENTO) as Dias, Contencioso" & _
                            " FROM CONTROLO_DEBITO_CLIENTES_NEW" & _
                            " WHERE" & _
                            " (Emissao >= CONVERT(DATETIME, '" & Data_Ini & "', 105))" & _
                            "and (Emissao <= CONVERT(DATETIME, '" & Data_Fim & "', 105))" & _
                            " ORDER BY Cliente asc, Emissao asc"

            Else '1

                ' Unchecked branch. The credit half is identical to the checked one: its
                ' Contencioso is a blank literal, so there is nothing there to filter.
                Select_Por_Data_Dentro_Prazo = "with Pagamentos as (select * from pagamento_auto_cli_cb where Codigo_Auto in (select MAX(codigo_auto) from pagamento_auto_cli_cb group by cod_cliente))" & _
              " select 'Crédito C. Corrente' as Documento, Cod_Cliente as Codigo, Nome_Cliente AS Cliente, Data_Emissao AS Emissao, Data_Emissao AS Pagamento, " & _
              " Credito, '0'  AS Debito, '0' as  Pago, (Credito*(-1))  AS Divida, '' as Tipo_Doc, '' as Dias, '' as Contencioso" & _
              " from PAGAMENTOS" & _
              " where Credito > 0 AND PaymentStatus <> 'A'"

                ' Same joint as the checked branch, so both branches produce text of the same
                ' shape.
                Select_Por_Data_Dentro_Prazo = vbLf + vbCr + Select_Por_Data_Dentro_Prazo + vbLf + vbCr + "union all" + vbLf + vbCr

                ' Contencioso = 0 leaves out documents flagged as in litigation. Rows holding any
                ' other value, including NULL, fail that equality and are left out too. Date.Today
                ' is turned into text at midnight, so a document due today still passes Pagamento
                ' >= today and stays in this grid, while one due yesterday goes to the overdue
                ' grid.
                Select_Por_Data_Dentro_Prazo = Select_Por_Data_Dentro_Prazo + "SELECT Codigo as Documento, Cod_Cliente as Codigo,Cliente,Emissao,Pagamento,Credito,Debito,Pago,Divida,Tipo_doc, '' as Dias, '' as Contencioso" & _
                                              " FROM CONTROLO_DEBITO_CLIENTES_NEW" & _
                                              " WHERE" & _
                                              " (Emissao >= CONVERT(DATETIME, '" & Data_Ini & "', 105))" & _
                                              "and (Emissao <= CONVERT(DATETIME, '" & Data_Fim & "', 105))" & _
                                              " and (Pagamento >= CONVERT(DATETIME, '" & Date.Today & "', 105))" & _
                                              " and Contencioso = 0" & _
                                              " ORDER BY Cliente asc, Emissao asc"

                ' Credit half of the unchecked variant, identical to the other credit halves of
                ' this mode.
                Select_Por_Data_Dentro_Prazo2 = "with Pagamentos as (select * from pagamento_auto_cli_cb where Codigo_Auto in (select MAX(codigo_auto) from pagamento_auto_cli_cb group by cod_cliente))" & _
                 " select 'Crédito C. Corrente' as Documento, Cod_Cliente as Codigo, Nome_Cliente AS Cliente, Data_Emissao AS Emissao, Data_Emissao AS Pagamento, " & _
                 " Credito, '0'  AS Debito, '0' as  Pago, (Credito*(-1))  AS Divida, '' as Tipo_Doc, '' as Dias, '' as Contencioso" & _
                 " from PAGAMENTOS" & _
                 " where Credito > 0 AND PaymentStatus <> 'A'"

                Select_Por_Data_Dentro_Prazo2 = vbLf + vbCr + Select_Por_Data_Dentro_Prazo2 + vbLf + vbCr + "union all" + vbLf + vbCr

                ' The unchecked variant keeps Dias and the real flag, drops litigation documents
                ' like the grid query, and still has no Pagamento cut.
                Select_Por_Data_Dentro_Prazo2 = Select_Por_Data_Dentro_Prazo2 + "SELECT Codigo as Documento, Cod_Cliente as Codigo,Cliente,Emissao,Pagamento,Credito,Debito,Pago,Divida,Tipo_doc, datediff(day,GETDATE(),PAGAMENTO) as Dias, Contencioso" & _
                                                " FROM CONTROLO_DEBITO_CLIENTES_NEW" & _
                                                " WHERE" & _
                                                " (Emissao >= CONVERT(DATETIME, '" & Data_Ini & "', 105))" & _
                                                "and (Emissao <= CONVERT(DATETIME, '" & Data_Fim & "', 105))" & _
                                                " and Contencioso = 0" & _
                                                " ORDER BY Cliente asc, Emissao asc"
            End If '1

            ' Runs the in-term query and fills the DataSet. The table name given to Fill only
            ' labels the table inside the DataSet, and it is the key that Tables() looks up when
            ' binding.
            Dim da As New SqlDataAdapter(Select_Por_Data_Dentro_Prazo, conn)
            da.Fill(DSControlo_Deb_Clientes, "CONTROLO_DEBITO_CLIENTES_NEW")
            ' Binding a table whose columns were just cleared makes the grid generate one column
            ' per result column, in SELECT order. The later index-based formatting depends on that
            ' order.
            Controlo_DEbitos_Dentro_ValidadeDataGridView.DataSource = DSControlo_Deb_Clientes.Tables("CONTROLO_DEBITO_CLIENTES_NEW")
            ' In this mode Dias and Contencioso are blank strings on every row of both halves, so
            ' they are hidden. They are looked up by name, which fails if the bound table lacks
            ' them; the litigation mode, whose queries omit them, does not hide them.
            Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns.Item("Dias").Visible = False
            Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns.Item("Contencioso").Visible = False

            '______________________________________________________________________________________________________'
            ' Fora de Validade
            Dim DSControlo_Deb_ClientesFP As New DataSet

            ' Overdue documents: the same issue range, but Pagamento strictly before today's
            ' midnight. With the same checkbox state, a document with a non-null Pagamento
            ' therefore lands in exactly one of the two grids. No credit lines are added here.
            If chkContencioso.Checked = True Then
                Select_Por_Data_Fora_Prazo = "SELECT Codigo as Documento, Cod_Cliente as Codigo,Cliente,Emissao,Pagamento,Credito,Debito,Pago,Divida,Tipo_doc" & _
                                            " FROM CONTROLO_DEBITO_CLIENTES_NEW" & _
                                            " WHERE" & _
                                            " (Emissao >= CONVERT(DATETIME, '" & Data_Ini & "', 105))" & _
                                            "and (Emissao <= CONVERT(DATETIME, '" & Data_Fim & "', 105)" & _
                                            " and (Pagamento < CONVERT(DATETIME, '" & Date.Today & "', 105)))" & _
                                            "   ORDER BY Cliente asc, Emissao asc "
            Else
                ' Unchecked: Contencioso = 0 sits inside the parenthesis opened before the second
                ' Emissao test. Every condition is joined by AND, so that grouping does not change
                ' which rows match.
                Select_Por_Data_Fora_Prazo = "SELECT Codigo as Documento, Cod_Cliente as Codigo,Cliente,Emissao,Pagamento,Credito,Debito,Pago,Divida,Tipo_doc" & _
                                             " FROM CONTROLO_DEBITO_CLIENTES_NEW" & _
                                             " WHERE" & _
                                             " (Emissao >= CONVERT(DATETIME, '" & Data_Ini & "', 105))" & _
                                             "and (Emissao <= CONVERT(DATETIME, '" & Data_Fim & "', 105)" & _
                                             " and (Pagamento < CONVERT(DATETIME, '" & Date.Today & "', 105))" & _
                                             " and Contencioso = 0)" & _
                                             "   ORDER BY Cliente asc, Emissao asc "
            End If


            ' Uses the same shared connection; Fill opens and closes it again for this second
            ' query.
            Dim daFP As New SqlDataAdapter(Select_Por_Data_Fora_Prazo, conn)
            daFP.Fill(DSControlo_Deb_ClientesFP, "CONTROLO_DEBITO_CLIENTES_NEW")
            ' Bound without clearing columns first. This grid's queries in every mode share the
            ' same ten column names and order.
            Controlo_DEbitos_Fora_ValidadeDataGridView.DataSource = DSControlo_Deb_ClientesFP.Tables("CONTROLO_DEBITO_CLIENTES_NEW")
            '_______________________________________________________________________________________________________'
        End If

        ' _________________________________________________________________________________________________________________
        'CONSULTA POR CLIENTE  

        If GbConsulta.Text = "Por Cliente" Or GbConsulta.Text = "By Customer" Then


            ' With no rows in the filter grid there is no customer list to build. A warning is
            ' shown and the handler stops before any query, layout or totals run.
            If FiltroDataGridView.RowCount = 0 Then
                BrirobexComponents.MessageBox.Show("Filtro de clientes vazio!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            Dim x As Integer = 0
            ' Counts the selected rows. The count later decides between the single-customer and
            ' multi-customer query shapes.
            Dim validar_filtro As Integer = 0
            ' Filtro becomes a SQL list of quoted codes taken from cell 0 of each selected row,
            ' with embedded single quotes doubled so a code cannot end its literal early.
            ' Filtro_Nome collects the names from cell 1, joined by comma and space. For example,
            ' selecting codes C1 and O'N with names N1 and N2 gives Filtro 'C1','O''N' and
            ' Filtro_Nome N1, N2.
            Filtro = ""
            For x = 0 To FiltroDataGridView.RowCount - 1
                ' Only selected rows count. The list follows the grid's row order, not the order
                ' in which rows were selected.
                If FiltroDataGridView.Rows(x).Selected = True Then

                    validar_filtro = validar_filtro + 1
                    ' The first selected code goes in without a leading comma and every later one
                    ' with it, which keeps the text valid inside IN (...).
                    If Filtro = "" Then
                        Filtro = Filtro & "'" & FiltroDataGridView.Rows(x).Cells(0).Value.ToString.Replace("'", "''") & "'"
                        ' Filtro_Nome is built from cell 1 without quoting; it is never placed in
                        ' SQL in this handler.
                        Filtro_Nome = Filtro_Nome & FiltroDataGridView.Rows(x).Cells(1).Value.ToString
                    Else
                        Filtro = Filtro & ",'" & FiltroDataGridView.Rows(x).Cells(0).Value.ToString.Replace("'", "''") & "'"
                        Filtro_Nome = Filtro_Nome & ", " & FiltroDataGridView.Rows(x).Cells(1).Value.ToString
                    End If
                End If
            Next

            ' Rows exist but none is selected: the same warning and early exit as an empty grid.
            ' From here on validar_filtro is at least 1.
            If validar_filtro = 0 Then
                BrirobexComponents.MessageBox.Show("Filtro de clientes vazio!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            Dim DSControlo_Deb_Clientes_Por_Cliente As New DataSet
            If chkContencioso.Checked = True Then
                ' With exactly one customer, Filtro is a single quoted code, so it can sit after =
                ' in the CTE. TOP 1 by Codigo_Auto descending then picks that customer's latest
                ' row, the same row the by-date mode picks with MAX per customer. A list of
                ' several codes is not valid after =, so the else branch takes credits from
                ' vw_creditos_anteriores with IN instead.
                If validar_filtro = 1 Then

                    ' Credit line for the one selected customer, kept only when Credito is
                    ' positive and PaymentStatus is not 'A'. The document half restricts
                    ' Cod_Cliente to the same list, so both halves cover the same customer.
                    Select_Por_Cliente_Dentro_Prazo = "with Pagamentos as (select top 1 * from pagamento_auto_cli_cb where Cod_Cliente = " & Filtro & " order by Codigo_Auto desc)" & _
               " select 'Crédito C. Corrente' as Documento, Cod_Cliente as Codigo, Nome_Cliente AS Cliente, Data_Emissao AS Emissao, Data_Emissao AS Pagamento, " & _
               " Credito, '0'  AS Debito, '0' as  Pago, (Credito*(-1))  AS Divida, '' as Tipo_Doc,'' as Dias, '' as Contencioso" & _
               " from PAGAMENTOS" & _
               " where Credito > 0 AND PaymentStatus <> 'A'"

                    ' Ends the credit half and appends the UNION ALL joint.
                    Select_Por_Cliente_Dentro_Prazo = vbLf + vbCr + Select_Por_Cliente_Dentro_Prazo + vbLf + vbCr + "union all" + vbLf + vbCr

                    ' Unlike the by-date grid query, this document half returns the real day count
                    ' and Contencioso flag. The grid hides both after binding. Because the box is
                    ' checked, litigation documents that are not yet due are included.
                    Select_Por_Cliente_Dentro_Prazo = Select_Por_Cliente_Dentro_Prazo + "SELECT Codigo as Documento, Cod_Cliente as Codigo,Cliente,Emissao,Pagamento,Credito,Debito,Pago,Divida,Tipo_doc,datediff(day,GETDATE(),PAGAMENTO) as Dias, Contencioso" & _
                                                   " FROM CONTROLO_DEBITO_CLIENTES_NEW" & _
                                                   " WHERE " & _
                                                   " (Emissao >= CONVERT(DATETIME, '" & Data_Ini & "', 105)) and (Emissao <= CONVERT(DATETIME, '" & Data_Fim & "', 105))" & _
                                                    " and (Cod_Cliente IN (" & Filtro & "))" & _
                                                    "and (Pagamento >= CONVERT(DATETIME, '" & Date.Today & "', 105)) " & _
                                                    " ORDER BY Cliente asc, Emissao asc"


                    ' The single-customer variant: the same credit half, followed by a document
                    ' half without the Pagamento cut.
                    Select_Por_Cliente_Dentro_Prazo2 = "with Pagamentos as (select top 1 * from pagamento_auto_cli_cb where Cod_Cliente = " & Filtro & " order by Codigo_Auto desc)" & _
              " select 'Crédito C. Corrente' as Documento, Cod_Cliente as Codigo, Nome_Cliente AS Cliente, Data_Emissao AS Emissao, Data_Emissao AS Pagamento, " & _
              " Credito, '0'  AS Debito, '0' as  Pago, (Credito*(-1))  AS Divida, '' as Tipo_Doc,'' as Dias, '' as Contencioso" & _
              " from PAGAMENTOS" & _
              " where Credito > 0 AND PaymentStatus <> 'A'"

                    ' Only a carriage return comes before UNION ALL here, not the line feed plus
                    ' carriage return used elsewhere. Either is whitespace to SQL Server, so the
                    ' text parses the same way.
                    Select_Por_Cliente_Dentro_Prazo2 = vbLf + vbCr + Select_Por_Cliente_Dentro_Prazo2 + vbCr + "union all" + vbLf + vbCr

                    ' All documents of the selected customer in the range, with their day count
                    ' and flag, whatever their due date.
                    Select_Por_Cliente_Dentro_Prazo2 = Select_Por_Cliente_Dentro_Prazo2 + "SELECT Codigo as Documento, Cod_Cliente as Codigo,Cliente,Emissao,Pagamento,Credito,Debito,Pago,Divida,Tipo_doc, datediff(day,GETDATE(),PAGAMENTO) as Dias, Contencioso" & _
                                                   " FROM CONTROLO_DEBITO_CLIENTES_NEW" & _
                                                   " WHERE " & _
                                                   " (Emissao >= CONVERT(DATETIME, '" & Data_Ini & "', 105)) and (Emissao <= CONVERT(DATETIME, '" & Data_Fim & "', 105))" & _
                                                    " and (Cod_Cliente IN (" & Filtro & "))" & _
                                                    " ORDER BY Cliente asc, Emissao asc"

                Else

                    ' Several customers: credit lines come from vw_creditos_anteriores, filtered
                    ' by Codigo IN the list, with the fixed label as Documento. The view must
                    ' expose every column named here, because the select names them explicitly to
                    ' match the twelve of the document half.
                    Select_Por_Cliente_Dentro_Prazo = "SELECT 'Crédito C. Corrente' as Documento, Codigo,Cliente,Emissao,Pagamento,Credito,Debito,Pago,Divida,Tipo_doc,'' as Dias, '' as Contencioso from vw_creditos_anteriores where Codigo in (" & Filtro & ")"

                    ' Same union joint: line breaks around UNION ALL.
                    Select_Por_Cliente_Dentro_Prazo = vbLf + vbCr + Select_Por_Cliente_Dentro_Prazo + vbLf + vbCr + "union all" + vbLf + vbCr

                    ' Document half for several customers: documents of the listed customers that
                    ' are not yet due. Dias and Contencioso are blank here, unlike the
                    ' single-customer branch.
                    Select_Por_Cliente_Dentro_Prazo = Select_Por_Cliente_Dentro_Prazo + "SELECT Codigo as Documento, Cod_Cliente as Codigo,Cliente,Emissao,Pagamento,Credito,Debito,Pago,Divida,Tipo_doc,'' as Dias, '' as Contencioso" & _
                                                " FROM CONTROLO_DEBITO_CLIENTES_NEW" & _
                                                " WHERE " & _
                                                " (Emissao >= CONVERT(DATETIME, '" & Data_Ini & "', 105)) and (Emissao <= CONVERT(DATETIME, '" & Data_Fim & "', 105))" & _
                                                 " and (Cod_Cliente IN (" & Filtro & "))" & _
                                                 "and (Pagamento >= CONVERT(DATETIME, '" & Date.Today & "', 105)) " & _
                                                " ORDER BY Cliente asc, Emissao asc"


                    ' Variant for several customers, taking credits from the view again.
                    Select_Por_Cliente_Dentro_Prazo2 = "SELECT 'Crédito C. Corrente' as Documento, Codigo,Cliente,Emissao,Pagamento,Credito,Debito,Pago,Divida,Tipo_doc,'' as Dias, '' as Contencioso from vw_creditos_anteriores where Codigo in (" & Filtro & ")"

                    ' Again only a carriage return before UNION ALL, which is still valid
                    ' whitespace.
                    Select_Por_Cliente_Dentro_Prazo2 = vbLf + vbCr + Select_Por_Cliente_Dentro_Prazo2 + vbCr + "union all" + vbLf + vbCr

                    ' Variant document half: every document of the listed customers in the range,
                    ' with day count and flag.
                    Select_Por_Cliente_Dentro_Prazo2 = Select_Por_Cliente_Dentro_Prazo2 + "SELECT Codigo as Documento, Cod_Cliente as Codigo,Cliente,Emissao,Pagamento,Credito,Debito,Pago,Divida,Tipo_doc, datediff(day,GETDATE(),PAGAMENTO) as Dias, Contencioso" & _
                                                " FROM CONTROLO_DEBITO_CLIENTES_NEW" & _
                                                " WHERE " & _
                                                " (Emissao >= CONVERT(DATETIME, '" & Data_Ini & "', 105)) and (Emissao <= CONVERT(DATETIME, '" & Data_Fim & "', 105))" & _
                                                 " and (Cod_Cliente IN (" & Filtro & "))" & _
                                                 " ORDER BY Cliente asc, Emissao asc"
                End If
            Else
                ' Unchecked: the same two shapes, one customer versus several, with Contencioso =
                ' 0 added to the document halves only.
                If validar_filtro = 1 Then

                    ' The credit half is unchanged by the checkbox, because it carries no
                    ' litigation flag.
                    Select_Por_Cliente_Dentro_Prazo = "with Pagamentos as (select top 1 * from pagamento_auto_cli_cb where Cod_Cliente = " & Filtro & " order by Codigo_Auto desc)" & _
               " select 'Crédito C. Corrente' as Documento, Cod_Cliente as Codigo, Nome_Cliente AS Cliente, Data_Emissao AS Emissao, Data_Emissao AS Pagamento, " & _
               " Credito, '0'  AS Debito, '0' as  Pago, (Credito*(-1))  AS Divida, '' as Tipo_Doc,'' as Dias, '' as Contencioso" & _
               " from PAGAMENTOS" & _
               " where Credito > 0 AND PaymentStatus <> 'A'"

                    Select_Por_Cliente_Dentro_Prazo = vbLf + vbCr + Select_Por_Cliente_Dentro_Prazo + vbLf + vbCr + "union all" + vbLf + vbCr

                    ' Documents of the single customer not yet due and not in litigation. The real
                    ' Dias and flag are still returned, then hidden.
                    Select_Por_Cliente_Dentro_Prazo = Select_Por_Cliente_Dentro_Prazo + "SELECT Codigo as Documento, Cod_Cliente as Codigo,Cliente,Emissao,Pagamento,Credito,Debito,Pago,Divida,Tipo_doc,datediff(day,GETDATE(),PAGAMENTO) as Dias, Contencioso" & _
                                                   " FROM CONTROLO_DEBITO_CLIENTES_NEW" & _
                                                   " WHERE " & _
                                                   " (Emissao >= CONVERT(DATETIME, '" & Data_Ini & "', 105)) and (Emissao <= CONVERT(DATETIME, '" & Data_Fim & "', 105))" & _
                                                    " and (Cod_Cliente IN (" & Filtro & "))" & _
                                                    "and (Pagamento >= CONVERT(DATETIME, '" & Date.Today & "', 105))" & _
                                                    " and Contencioso = 0 " & _
                                                    " ORDER BY Cliente asc, Emissao asc"

                    ' Credit half for the single-customer variant, the same as the one above.
                    Select_Por_Cliente_Dentro_Prazo2 = "with Pagamentos as (select top 1 * from pagamento_auto_cli_cb where Cod_Cliente = " & Filtro & " order by Codigo_Auto desc)" & _
              " select 'Crédito C. Corrente' as Documento, Cod_Cliente as Codigo, Nome_Cliente AS Cliente, Data_Emissao AS Emissao, Data_Emissao AS Pagamento, " & _
              " Credito, '0'  AS Debito, '0' as  Pago, (Credito*(-1))  AS Divida, '' as Tipo_Doc,'' as Dias, '' as Contencioso" & _
              " from PAGAMENTOS" & _
              " where Credito > 0 AND PaymentStatus <> 'A'"

                    Select_Por_Cliente_Dentro_Prazo2 = vbLf + vbCr + Select_Por_Cliente_Dentro_Prazo2 + vbLf + vbCr + "union all" + vbLf + vbCr

                    ' Variant without a due-date cut but still excluding litigation documents.
                    Select_Por_Cliente_Dentro_Prazo2 = Select_Por_Cliente_Dentro_Prazo2 + "SELECT Codigo as Documento, Cod_Cliente as Codigo,Cliente,Emissao,Pagamento,Credito,Debito,Pago,Divida,Tipo_doc, datediff(day,GETDATE(),PAGAMENTO) as Dias, Contencioso" & _
                                                   " FROM CONTROLO_DEBITO_CLIENTES_NEW" & _
                                                   " WHERE " & _
                                                   " (Emissao >= CONVERT(DATETIME, '" & Data_Ini & "', 105)) and (Emissao <= CONVERT(DATETIME, '" & Data_Fim & "', 105))" & _
                                                    " and (Cod_Cliente IN (" & Filtro & "))" & _
                                                     " and Contencioso = 0" & _
                                                    " ORDER BY Cliente asc, Emissao asc"
                Else

                    ' Several customers, unchecked: the view's credit lines are not filtered on
                    ' litigation, only the document half is.
                    Select_Por_Cliente_Dentro_Prazo = "SELECT 'Crédito C. Corrente' as Documento, Codigo,Cliente,Emissao,Pagamento,Credito,Debito,Pago,Divida,Tipo_doc,'' as Dias, '' as Contencioso from vw_creditos_anteriores where Codigo in (" & Filtro & ")"

                    Select_Por_Cliente_Dentro_Prazo = vbLf + vbCr + Select_Por_Cliente_Dentro_Prazo + vbLf + vbCr + "union all" + vbLf + vbCr

                    ' Documents of the listed customers, not yet due and not in litigation, with
                    ' blank Dias and Contencioso.
                    Select_Por_Cliente_Dentro_Prazo = Select_Por_Cliente_Dentro_Prazo + "SELECT Codigo as Documento, Cod_Cliente as Codigo,Cliente,Emissao,Pagamento,Credito,Debito,Pago,Divida,Tipo_doc,'' as Dias, '' as Contencioso FROM CONTROLO_DEBITO_CLIENTES_NEW" & _
                                                " WHERE " & _
                                                " (Emissao >= CONVERT(DATETIME, '" & Data_Ini & "', 105)) and (Emissao <= CONVERT(DATETIME, '" & Data_Fim & "', 105))" & _
                                                 " and (Cod_Cliente IN (" & Filtro & "))" & _
                                                 "and (Pagamento >= CONVERT(DATETIME, '" & Date.Today & "', 105))" & _
                                                 " and Contencioso = 0 " & _
                                                " ORDER BY Cliente asc, Emissao asc"

                    Select_Por_Cliente_Dentro_Prazo2 = "SELECT 'Crédito C. Corrente' as Documento, Codigo,Cliente,Emissao,Pagamento,Credito,Debito,Pago,Divida,Tipo_doc,'' as Dias, '' as Contencioso from vw_creditos_anteriores where Codigo in (" & Filtro & ")"

                    Select_Por_Cliente_Dentro_Prazo2 = vbLf + vbCr + Select_Por_Cliente_Dentro_Prazo2 + vbCr + "union all" + vbLf + vbCr

                    ' Variant for several customers: every non-litigation document in the range,
                    ' with day count and flag.
                    Select_Por_Cliente_Dentro_Prazo2 = Select_Por_Cliente_Dentro_Prazo2 + "SELECT Codigo as Documento, Cod_Cliente as Codigo,Cliente,Emissao,Pagamento,Credito,Debito,Pago,Divida,Tipo_doc, datediff(day,GETDATE(),PAGAMENTO) as Dias, Contencioso FROM CONTROLO_DEBITO_CLIENTES_NEW" & _
                                                " WHERE " & _
                                                " (Emissao >= CONVERT(DATETIME, '" & Data_Ini & "', 105)) and (Emissao <= CONVERT(DATETIME, '" & Data_Fim & "', 105))" & _
                                                 " and (Cod_Cliente IN (" & Filtro & "))" & _
                                                 " and Contencioso = 0" & _
                                                " ORDER BY Cliente asc, Emissao asc"
                End If
            End If



            ' Runs whichever in-term string the branches left in Select_Por_Cliente_Dentro_Prazo
            ' and binds it. Every branch assigns it, so no stale text from an earlier click is
            ' run.
            Dim da_por_cliente As New SqlDataAdapter(Select_Por_Cliente_Dentro_Prazo, conn)
            da_por_cliente.Fill(DSControlo_Deb_Clientes_Por_Cliente, "CONTROLO_DEBITO_CLIENTES_NEW")
            Controlo_DEbitos_Dentro_ValidadeDataGridView.DataSource = DSControlo_Deb_Clientes_Por_Cliente.Tables("CONTROLO_DEBITO_CLIENTES_NEW")

            ' validar_filtro is at least 1 here, because a count of zero returned earlier. Both
            ' extra columns are therefore always hidden in this mode.
            If validar_filtro >= 1 Then
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns.Item("Dias").Visible = False
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns.Item("Contencioso").Visible = False
            End If
            Dim DSControlo_Deb_Clientes_Por_ClienteFP As New DataSet
            ' Overdue documents of the selected customers: Pagamento before today's midnight,
            ' matched with Cod_Cliente IN the same list, and no credit lines. Here the upper bound
            ' is Emissao < end, while the in-term query of this mode uses <=.
            If chkContencioso.Checked = True Then
                Select_Por_Cliente_Fora_Prazo = "SELECT Codigo as Documento, Cod_Cliente as Codigo,Cliente,Emissao,Pagamento,Credito,Debito,Pago,Divida,Tipo_doc" & _
                                        " FROM CONTROLO_DEBITO_CLIENTES_NEW" & _
                                        " WHERE" & _
                                        " (Emissao >= CONVERT(DATETIME, '" & Data_Ini & "', 105))" & _
                                        " and (Emissao < CONVERT(DATETIME, '" & Data_Fim & "', 105))" & _
                                         " and (Cod_Cliente IN (" & Filtro & "))" & _
                                         " and (Pagamento < CONVERT(DATETIME, '" & Date.Today & "', 105)) " & _
                                        " ORDER BY Cliente asc, Emissao asc"
            Else
                ' Unchecked: litigation documents are also left out of the overdue list.
                Select_Por_Cliente_Fora_Prazo = "SELECT Codigo as Documento, Cod_Cliente as Codigo,Cliente,Emissao,Pagamento,Credito,Debito,Pago,Divida,Tipo_doc" & _
                                      " FROM CONTROLO_DEBITO_CLIENTES_NEW" & _
                                      " WHERE" & _
                                      " (Emissao >= CONVERT(DATETIME, '" & Data_Ini & "', 105))" & _
                                      " and (Emissao < CONVERT(DATETIME, '" & Data_Fim & "', 105))" & _
                                      " and (Cod_Cliente IN (" & Filtro & "))" & _
                                      " and (Pagamento < CONVERT(DATETIME, '" & Date.Today & "', 105))" & _
                                      " and Contencioso = 0" & _
                                      " ORDER BY Cliente asc, Emissao asc"
            End If

            ' Fills and binds the overdue grid, which keeps its ten-column layout.
            Dim da_por_clienteFP As New SqlDataAdapter(Select_Por_Cliente_Fora_Prazo, conn)
            da_por_clienteFP.Fill(DSControlo_Deb_Clientes_Por_ClienteFP, "CONTROLO_DEBITO_CLIENTES_NEW")
            Controlo_DEbitos_Fora_ValidadeDataGridView.DataSource = DSControlo_Deb_Clientes_Por_ClienteFP.Tables("CONTROLO_DEBITO_CLIENTES_NEW")


        End If
        ' _________________________________________________________________________________________________________________

        ' _________________________________________________________________________________________________________________
        'CONSULTA POR VENDEDOR  

        If GbConsulta.Text = "Por Vendedor" Or GbConsulta.Text = "By Salesman" Then


            ' The salesman mode has the same guard: with no rows there is no salesman list to
            ' build.
            If FiltroDataGridView.RowCount = 0 Then
                BrirobexComponents.MessageBox.Show("Filtro de vendedores vazio!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            Dim cont2 As Integer = 0
            ' Built the same way as the customer list, but cell 0 now holds salesman codes. No
            ' selection counter is kept here, so emptiness is detected by Filtro still being empty
            ' after the loop.
            Filtro = ""
            For cont2 = 0 To FiltroDataGridView.RowCount - 1
                If FiltroDataGridView.Rows(cont2).Selected = True Then
                    If Filtro = "" Then

                        ' Same quote doubling as the customer mode, so each code stays one SQL
                        ' literal.
                        Filtro = Filtro & "'" & FiltroDataGridView.Rows(cont2).Cells(0).Value.ToString.Replace("'", "''") & "'"
                        Filtro_Nome = Filtro_Nome & FiltroDataGridView.Rows(cont2).Cells(1).Value.ToString
                    Else
                        Filtro = Filtro & ",'" & FiltroDataGridView.Rows(cont2).Cells(0).Value.ToString.Replace("'", "''") & "'"
                        Filtro_Nome = Filtro_Nome & ", " & FiltroDataGridView.Rows(cont2).Cells(1).Value.ToString

                    End If
                End If
            Next

            ' Reached when rows exist but none is selected. Nothing is queried.
            If Filtro = "" Then
                BrirobexComponents.MessageBox.Show("Filtro de vendedores vazio!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' Reuses the customer-mode DataSet name and Select_Por_Cliente_* members. Only one
            ' mode runs per click, so the values do not mix.
            Dim DSControlo_Deb_Clientes_Por_Cliente As New DataSet
            If chkContencioso.Checked = True Then
                ' Credit lines are limited to customers whose grupo_clientes is a group of any
                ' funcionarios row whose codcontabilistico is in the salesman list; codigo_manual
                ' supplies the customer code. The documents below are matched on Vendedor
                ' directly, so the two halves reach customers by different routes. This credit
                ' half fills Dias and Contencioso with '0' instead of blank.
                Select_Por_Cliente_Dentro_Prazo = "with Pagamentos as (select * from pagamento_auto_cli_cb where Codigo_Auto in (select MAX(codigo_auto) from pagamento_auto_cli_cb group by cod_cliente))" & _
                      " select 'Crédito C. Corrente' as Documento, Cod_Cliente as Codigo, Nome_Cliente AS Cliente, Data_Emissao AS Emissao, Data_Emissao AS Pagamento, " & _
                      " Credito, '0'  AS Debito, '0' as  Pago, (Credito*(-1))  AS Divida, '' as Tipo_Doc,'0' as Dias, '0' as Contencioso" & _
                      " from PAGAMENTOS" & _
                      " where Credito > 0 AND PaymentStatus <> 'A'" & _
                      " and Cod_Cliente in (select codigo_manual from clientes where grupo_clientes in ( select grupo_clientes from funcionarios where codcontabilistico in (" & Filtro & "))) "

                ' Standard joint: line breaks around UNION ALL.
                Select_Por_Cliente_Dentro_Prazo = vbLf + vbCr + Select_Por_Cliente_Dentro_Prazo + vbLf + vbCr + "union all" + vbLf + vbCr

                ' Documents whose Vendedor is in the list, issued in range and not yet due. The
                ' box is checked, so litigation documents are included.
                Select_Por_Cliente_Dentro_Prazo = Select_Por_Cliente_Dentro_Prazo + "SELECT Codigo as Documento, Cod_Cliente as Codigo,Cliente,Emissao,Pagamento,Credito,Debito,Pago,Divida,Tipo_doc,datediff(day,GETDATE(),PAGAMENTO) as Dias, Contencioso" & _
                                     " FROM CONTROLO_DEBITO_CLIENTES_NEW" & _
                                     " WHERE " & _
                                     " (Emissao >= CONVERT(DATETIME, '" & Data_Ini & "', 105)) and (Emissao <= CONVERT(DATETIME, '" & Data_Fim & "', 105))" & _
                                      " and (Vendedor IN (" & Filtro & "))" & _
                                      "and (Pagamento >= CONVERT(DATETIME, '" & Date.Today & "', 105)) " & _
                                      " ORDER BY Cliente asc, Emissao asc"
                ' Variant credit half, identical to the grid query's.
                Select_Por_Cliente_Dentro_Prazo2 = "with Pagamentos as (select * from pagamento_auto_cli_cb where Codigo_Auto in (select MAX(codigo_auto) from pagamento_auto_cli_cb group by cod_cliente))" & _
                      " select 'Crédito C. Corrente' as Documento, Cod_Cliente as Codigo, Nome_Cliente AS Cliente, Data_Emissao AS Emissao, Data_Emissao AS Pagamento, " & _
                      " Credito, '0'  AS Debito, '0' as  Pago, (Credito*(-1))  AS Divida, '' as Tipo_Doc,'0' as Dias, '0' as Contencioso" & _
                      " from PAGAMENTOS" & _
                      " where Credito > 0 AND PaymentStatus <> 'A'" & _
                      " and Cod_Cliente in (select codigo_manual from clientes where grupo_clientes in ( select grupo_clientes from funcionarios where codcontabilistico in (" & Filtro & "))) "

                ' Only a carriage return before UNION ALL, which is still whitespace to the
                ' parser.
                Select_Por_Cliente_Dentro_Prazo2 = vbLf + vbCr + Select_Por_Cliente_Dentro_Prazo2 + vbCr + "union all" + vbLf + vbCr

                ' Variant document half without the due-date cut: all documents of the listed
                ' salesmen in the range.
                Select_Por_Cliente_Dentro_Prazo2 = Select_Por_Cliente_Dentro_Prazo2 + "SELECT Codigo as Documento, Cod_Cliente as Codigo,Cliente,Emissao,Pagamento,Credito,Debito,Pago,Divida,Tipo_doc, datediff(day,GETDATE(),PAGAMENTO) as Dias, Contencioso" & _
                                                   " FROM CONTROLO_DEBITO_CLIENTES_NEW" & _
                                                   " WHERE " & _
                                                   " (Emissao >= CONVERT(DATETIME, '" & Data_Ini & "', 105)) and (Emissao <= CONVERT(DATETIME, '" & Data_Fim & "', 105))" & _
                                                    " and (Vendedor IN (" & Filtro & "))" & _
                                                    " ORDER BY Cliente asc, Emissao asc"
            Else
                ' Unchecked: the credit half is the same; the exclusion falls on the documents
                ' only.
                Select_Por_Cliente_Dentro_Prazo = "with Pagamentos as (select * from pagamento_auto_cli_cb where Codigo_Auto in (select MAX(codigo_auto) from pagamento_auto_cli_cb group by cod_cliente))" & _
                  " select 'Crédito C. Corrente' as Documento, Cod_Cliente as Codigo, Nome_Cliente AS Cliente, Data_Emissao AS Emissao, Data_Emissao AS Pagamento, " & _
                  " Credito, '0'  AS Debito, '0' as  Pago, (Credito*(-1))  AS Divida, '' as Tipo_Doc,'0' as Dias, '0' as Contencioso" & _
                  " from PAGAMENTOS" & _
                  " where Credito > 0 AND PaymentStatus <> 'A'" & _
                  " and Cod_Cliente in (select codigo_manual from clientes where grupo_clientes in ( select grupo_clientes from funcionarios where codcontabilistico in (" & Filtro & "))) "


                Select_Por_Cliente_Dentro_Prazo = vbLf + vbCr + Select_Por_Cliente_Dentro_Prazo + vbLf + vbCr + "union all" + vbLf + vbCr

                ' Documents of the listed salesmen, not yet due and not in litigation. The leading
                ' space before SELECT is harmless after the line break.
                Select_Por_Cliente_Dentro_Prazo = Select_Por_Cliente_Dentro_Prazo + " SELECT Codigo as Documento, Cod_Cliente as Codigo,Cliente,Emissao,Pagamento,Credito,Debito,Pago,Divida,Tipo_doc,datediff(day,GETDATE(),PAGAMENTO) as Dias, Contencioso" & _
                                      " FROM CONTROLO_DEBITO_CLIENTES_NEW" & _
                                      " WHERE " & _
                                      " (Emissao >= CONVERT(DATETIME, '" & Data_Ini & "', 105)) and (Emissao <= CONVERT(DATETIME, '" & Data_Fim & "', 105))" & _
                                       " and (Vendedor IN (" & Filtro & "))" & _
                                       " and (Pagamento >= CONVERT(DATETIME, '" & Date.Today & "', 105))" & _
                                       " and Contencioso = 0 " & _
                                       " ORDER BY Cliente asc, Emissao asc"

                ' Variant credit half for the unchecked case.
                Select_Por_Cliente_Dentro_Prazo2 = "with Pagamentos as (select * from pagamento_auto_cli_cb where Codigo_Auto in (select MAX(codigo_auto) from pagamento_auto_cli_cb group by cod_cliente))" & _
                  " select 'Crédito C. Corrente' as Documento, Cod_Cliente as Codigo, Nome_Cliente AS Cliente, Data_Emissao AS Emissao, Data_Emissao AS Pagamento, " & _
                  " Credito, '0'  AS Debito, '0' as  Pago, (Credito*(-1))  AS Divida, '' as Tipo_Doc,'0' as Dias, '0' as Contencioso" & _
                  " from PAGAMENTOS" & _
                  " where Credito > 0 AND PaymentStatus <> 'A'" & _
                  " and Cod_Cliente in (select codigo_manual from clientes where grupo_clientes in ( select grupo_clientes from funcionarios where codcontabilistico in (" & Filtro & "))) "


                Select_Por_Cliente_Dentro_Prazo2 = vbLf + vbCr + Select_Por_Cliente_Dentro_Prazo2 + vbLf + vbCr + "union all" + vbLf + vbCr

                ' Variant document half: non-litigation documents of the listed salesmen, whatever
                ' their due date.
                Select_Por_Cliente_Dentro_Prazo2 = Select_Por_Cliente_Dentro_Prazo2 + "SELECT Codigo as Documento, Cod_Cliente as Codigo,Cliente,Emissao,Pagamento,Credito,Debito,Pago,Divida,Tipo_doc, datediff(day,GETDATE(),PAGAMENTO) as Dias, Contencioso" & _
                                                   " FROM CONTROLO_DEBITO_CLIENTES_NEW" & _
                                                   " WHERE " & _
                                                   " (Emissao >= CONVERT(DATETIME, '" & Data_Ini & "', 105)) and (Emissao <= CONVERT(DATETIME, '" & Data_Fim & "', 105))" & _
                                                    " and (Vendedor IN (" & Filtro & "))" & _
                                                    " and Contencioso = 0" & _
                                                    " ORDER BY Cliente asc, Emissao asc"

            End If


            ' Runs and binds the in-term salesman query on the shared connection.
            Dim da_por_cliente As New SqlDataAdapter(Select_Por_Cliente_Dentro_Prazo, conn)
            da_por_cliente.Fill(DSControlo_Deb_Clientes_Por_Cliente, "CONTROLO_DEBITO_CLIENTES_NEW")
            Controlo_DEbitos_Dentro_ValidadeDataGridView.DataSource = DSControlo_Deb_Clientes_Por_Cliente.Tables("CONTROLO_DEBITO_CLIENTES_NEW")

            ' Hidden by name as in the other twelve-column modes. In this mode the credit lines
            ' hold '0' and the documents hold real values.
            Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns.Item("Dias").Visible = False
            Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns.Item("Contencioso").Visible = False
            Dim DSControlo_Deb_Clientes_Por_ClienteFP As New DataSet
            If chkContencioso.Checked = True Then
                ' Overdue documents of the listed salesmen, with no credit lines. The upper bound
                ' is Emissao < end, as in the customer mode.
                Select_Por_Cliente_Fora_Prazo = "SELECT Codigo as Documento, Cod_Cliente as Codigo,Cliente,Emissao,Pagamento,Credito,Debito,Pago,Divida,Tipo_doc" & _
                                        " FROM CONTROLO_DEBITO_CLIENTES_NEW" & _
                                        " WHERE" & _
                                        " (Emissao >= CONVERT(DATETIME, '" & Data_Ini & "', 105))" & _
                                        " and (Emissao < CONVERT(DATETIME, '" & Data_Fim & "', 105))" & _
                                         " and (Vendedor IN (" & Filtro & "))" & _
                                         " and (Pagamento < CONVERT(DATETIME, '" & Date.Today & "', 105)) " & _
                                        " ORDER BY Cliente asc, Emissao asc"
            Else
                ' Unchecked: adds Contencioso = 0 to the overdue salesman query.
                Select_Por_Cliente_Fora_Prazo = "SELECT Codigo as Documento, Cod_Cliente as Codigo,Cliente,Emissao,Pagamento,Credito,Debito,Pago,Divida,Tipo_doc" & _
                                      " FROM CONTROLO_DEBITO_CLIENTES_NEW" & _
                                      " WHERE" & _
                                      " (Emissao >= CONVERT(DATETIME, '" & Data_Ini & "', 105))" & _
                                      " and (Emissao < CONVERT(DATETIME, '" & Data_Fim & "', 105))" & _
                                      " and (Vendedor IN (" & Filtro & "))" & _
                                      " and (Pagamento < CONVERT(DATETIME, '" & Date.Today & "', 105))" & _
                                      " and Contencioso = 0" & _
                                      " ORDER BY Cliente asc, Emissao asc"
            End If

            ' Fills and binds the overdue grid; its ten columns match the other modes.
            Dim da_por_clienteFP As New SqlDataAdapter(Select_Por_Cliente_Fora_Prazo, conn)
            da_por_clienteFP.Fill(DSControlo_Deb_Clientes_Por_ClienteFP, "CONTROLO_DEBITO_CLIENTES_NEW")
            Controlo_DEbitos_Fora_ValidadeDataGridView.DataSource = DSControlo_Deb_Clientes_Por_ClienteFP.Tables("CONTROLO_DEBITO_CLIENTES_NEW")


        End If
        ' _________________________________________________________________________________________________________________
        'Consulta em Contencioso
        If GbConsulta.Text = "Em Contencioso" Or GbConsulta.Text = "On Litigious" Then
            ' Litigation mode: it reads neither the checkbox nor the filter grid, and it never
            ' touches Filtro.
            Dim DSControlo_Deb_Clientes_Contencioso As New DataSet
            ' Litigation documents (Contencioso = 1) issued in the range and not yet due. There
            ' are no credit lines, and no Dias or Contencioso columns, so the in-term grid gets
            ' ten columns here and nothing is hidden by name.
            Dim daco As New SqlDataAdapter("SELECT Codigo as Documento, Cod_Cliente as Codigo,Cliente,Emissao,Pagamento,Credito,Debito,Pago,Divida,Tipo_doc" & _
                                       " FROM CONTROLO_DEBITO_CLIENTES_NEW" & _
                                       " WHERE (Emissao >= CONVERT(DATETIME, '" & Data_Ini & "', 105))and (Emissao <= CONVERT(DATETIME, '" & Data_Fim & "', 105)" & _
                                       " and (Pagamento >= CONVERT(DATETIME, '" & Date.Today & "', 105))" & _
                                       " and Contencioso = 1)" & _
                                       "   ORDER BY Cliente asc, Emissao  asc", conn)

            ' Select_Contencioso is only assigned here. It lists the litigation documents of the
            ' range with day count and flag, and without any due-date cut.
            Select_Contencioso = "SELECT Codigo as Documento, Cod_Cliente as Codigo,Cliente,Emissao,Pagamento,Credito,Debito,Pago,Divida,Tipo_doc, datediff(day,GETDATE(),PAGAMENTO) as Dias, Contencioso" & _
                   " FROM CONTROLO_DEBITO_CLIENTES_NEW" & _
                   " WHERE (Emissao >= CONVERT(DATETIME, '" & Data_Ini & "', 105))and (Emissao <= CONVERT(DATETIME, '" & Data_Fim & "', 105))" & _
                   "  and Contencioso = 1" & _
                   " ORDER BY Cliente asc, Emissao asc"

            ' Fills the in-term grid from the adapter built above, not from Select_Contencioso.
            daco.Fill(DSControlo_Deb_Clientes_Contencioso, "CONTROLO_DEBITO_CLIENTES_NEW")
            Controlo_DEbitos_Dentro_ValidadeDataGridView.DataSource = DSControlo_Deb_Clientes_Contencioso.Tables("CONTROLO_DEBITO_CLIENTES_NEW")


            Dim DSControlo_Deb_Clientes_ContenciosoFP As New DataSet
            ' Litigation documents already past their due date, for the overdue grid.
            Dim dacoFP As New SqlDataAdapter("SELECT Codigo as Documento, Cod_Cliente as Codigo,Cliente,Emissao,Pagamento,Credito,Debito,Pago,Divida,Tipo_doc" & _
                                      " FROM CONTROLO_DEBITO_CLIENTES_NEW" & _
                                      " WHERE (Emissao >= CONVERT(DATETIME, '" & Data_Ini & "', 105))and (Emissao <= CONVERT(DATETIME, '" & Data_Fim & "', 105)" & _
                                      " and (Pagamento < CONVERT(DATETIME, '" & Date.Today & "', 105))" & _
                                      " and Contencioso = 1)" & _
                                      "   ORDER BY Cliente asc, Emissao  asc", conn)

            ' Fills and binds the overdue grid for this mode.
            dacoFP.Fill(DSControlo_Deb_Clientes_ContenciosoFP, "CONTROLO_DEBITO_CLIENTES_NEW")
            Controlo_DEbitos_Fora_ValidadeDataGridView.DataSource = DSControlo_Deb_Clientes_ContenciosoFP.Tables("CONTROLO_DEBITO_CLIENTES_NEW")

        End If

        ' Called after both grids are bound and before they are formatted and summed. The totals
        ' below are taken from the rows as this call leaves them.
        SecurityFilterRowsAccess()

        Controlo_DEbitos_Dentro_ValidadeDataGridView.Refresh()

        ' The indices follow the SELECT order shared by every query: 0 Documento, 1 Codigo, 2
        ' Cliente, 3 Emissao, 4 Pagamento, 5 Credito, 6 Debito, 7 Pago, 8 Divida, 9 Tipo_doc.
        ' Changing the column order in any SQL string shifts every setting in this block. Fixed
        ' widths go to the short columns, while the name and the four amounts share the remaining
        ' width through Fill.
        Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(0).Width = 90
        Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(1).Width = 70
        Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(3).Width = 70
        Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(4).Width = 70
        Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(5).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(6).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(7).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(8).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        ' 'd' shows the current culture's short date and drops the time. 'C2' shows numeric
        ' amounts as currency with two decimals in that culture.
        Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(3).DefaultCellStyle.Format = "d"
        Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(4).DefaultCellStyle.Format = "d"
        Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(5).DefaultCellStyle.Format = "C2"
        Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(6).DefaultCellStyle.Format = "C2"
        Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(7).DefaultCellStyle.Format = "C2"
        Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(8).DefaultCellStyle.Format = "C2"



        ' Code and amounts are right-aligned, so digits line up; name and dates are left-aligned.
        Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Tipo_doc stays in the bound table but is not shown.
        Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(9).Visible = False

        ' RowTemplate.Height is set after binding, so it applies to rows the grid creates
        ' afterwards.
        Controlo_DEbitos_Dentro_ValidadeDataGridView.ColumnHeadersHeight = 22
        Controlo_DEbitos_Dentro_ValidadeDataGridView.RowTemplate.Height = 22

        ' The overdue grid gets the same layout with the same indices. Its queries always return
        ' exactly these ten columns.
        Controlo_DEbitos_Fora_ValidadeDataGridView.Refresh()

        Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(0).Width = 90
        Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(1).Width = 70
        Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(3).Width = 70
        Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(4).Width = 70
        Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(5).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(6).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(7).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(8).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(3).DefaultCellStyle.Format = "d"
        Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(4).DefaultCellStyle.Format = "d"
        Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(5).DefaultCellStyle.Format = "C2"
        Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(6).DefaultCellStyle.Format = "C2"
        Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(7).DefaultCellStyle.Format = "C2"
        Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(8).DefaultCellStyle.Format = "C2"


        Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(9).Visible = False

        Controlo_DEbitos_Fora_ValidadeDataGridView.ColumnHeadersHeight = 22
        Controlo_DEbitos_Fora_ValidadeDataGridView.RowTemplate.Height = 22

        ' Running sums for credit, debit, paid and debt. They are filled first from the in-term
        ' grid for the Pen boxes, then reset and filled again from the overdue grid for the Atr
        ' boxes.
        Dim totalCP As Double = 0
        Dim totalDP As Double = 0
        Dim totalPP As Double = 0
        Dim totalDP2 As Double = 0

        ' One bold font, derived from the grid's own font, is shared by every highlighted cell in
        ' both grids.
        Dim ft As New Font(Controlo_DEbitos_Dentro_ValidadeDataGridView.Font, FontStyle.Bold)

        'Percorremos todas as linhas da grelha e calculamos a somadas colunas
        For linhas = 0 To Controlo_DEbitos_Dentro_ValidadeDataGridView.RowCount - 1
            ' Cells 5 to 8 hold the amounts, and a positive value is shown in bold. The comparison
            ' is late-bound on the cell's Object value, so a credit line's Divida of -50 keeps
            ' regular weight while a document's 120 turns bold.
            If (Controlo_DEbitos_Dentro_ValidadeDataGridView.Rows(linhas).Cells(5).Value > 0) Then
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Rows(linhas).Cells(5).Style.Font = ft
            End If
            If (Controlo_DEbitos_Dentro_ValidadeDataGridView.Rows(linhas).Cells(6).Value > 0) Then
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Rows(linhas).Cells(6).Style.Font = ft
            End If
            If (Controlo_DEbitos_Dentro_ValidadeDataGridView.Rows(linhas).Cells(7).Value > 0) Then
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Rows(linhas).Cells(7).Style.Font = ft
            End If
            If (Controlo_DEbitos_Dentro_ValidadeDataGridView.Rows(linhas).Cells(8).Value > 0) Then
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Rows(linhas).Cells(8).Style.Font = ft
            End If


            ' Sums by column name. Credit lines add their negated credit to the debt sum: a
            ' document with Divida 120.50 plus a credit line with Divida -50 gives a debt total of
            ' 70.50.
            totalCP = totalCP + Controlo_DEbitos_Dentro_ValidadeDataGridView.Rows(linhas).Cells("Credito").Value
            totalDP = totalDP + Controlo_DEbitos_Dentro_ValidadeDataGridView.Rows(linhas).Cells("Debito").Value
            totalPP = totalPP + Controlo_DEbitos_Dentro_ValidadeDataGridView.Rows(linhas).Cells("Pago").Value
            totalDP2 = totalDP2 + Controlo_DEbitos_Dentro_ValidadeDataGridView.Rows(linhas).Cells("Divida").Value

        Next


        ' All digit placeholders in the pattern are '#', and the repeated commas only switch on
        ' culture-style grouping. The currency symbol is appended after a space as literal text.
        TCreditosPen.Text = totalCP.ToString("##,##,###.00 " + SimbMoeda)
        ' A zero total formats as ',00' plus the symbol under a culture with a comma decimal
        ' separator, because '#' drops the integer zero. This check rewrites it as '0,00'. The
        ' match is against a comma, so it only fires under such a culture.
        If TCreditosPen.Text = ",00 " + SimbMoeda Then
            TCreditosPen.Text = "0,00 " + SimbMoeda
        End If

        ' Debit total for the in-term grid, formatted and fixed the same way.
        TDebitosPen.Text = totalDP.ToString("##,##,###.00 " + SimbMoeda)
        If TDebitosPen.Text = ",00 " + SimbMoeda Then
            TDebitosPen.Text = "0,00 " + SimbMoeda
        End If

        ' Paid total for the in-term grid, formatted the same way.
        TPagoPen.Text = totalPP.ToString("##,##,###.00 " + SimbMoeda)
        If TPagoPen.Text = ",00 " + SimbMoeda Then
            TPagoPen.Text = "0,00 " + SimbMoeda
        End If

        ' The debt total is rounded to two decimals with midpoints away from zero before
        ' formatting. For example, 10.125 becomes 10.13.
        TDividaPen.Text = Math.Round(totalDP2, 2, MidpointRounding.AwayFromZero).ToString("##,##,###.00 " + SimbMoeda)
        If TDividaPen.Text = ",00 " + SimbMoeda Then
            TDividaPen.Text = "0,00 " + SimbMoeda
        End If
        ' Resets all four sums so that the overdue totals start from zero rather than adding onto
        ' the in-term ones.
        totalCP = 0
        totalDP = 0
        totalPP = 0
        totalDP2 = 0


        ' Same bolding and summing over the overdue grid, using the same font object.
        For linhas = 0 To Controlo_DEbitos_Fora_ValidadeDataGridView.RowCount - 1
            If (Controlo_DEbitos_Fora_ValidadeDataGridView.Rows(linhas).Cells(5).Value > 0) Then
                Controlo_DEbitos_Fora_ValidadeDataGridView.Rows(linhas).Cells(5).Style.Font = ft
            End If
            If (Controlo_DEbitos_Fora_ValidadeDataGridView.Rows(linhas).Cells(6).Value > 0) Then
                Controlo_DEbitos_Fora_ValidadeDataGridView.Rows(linhas).Cells(6).Style.Font = ft
            End If
            If (Controlo_DEbitos_Fora_ValidadeDataGridView.Rows(linhas).Cells(7).Value > 0) Then
                Controlo_DEbitos_Fora_ValidadeDataGridView.Rows(linhas).Cells(7).Style.Font = ft
            End If
            If (Controlo_DEbitos_Fora_ValidadeDataGridView.Rows(linhas).Cells(8).Value > 0) Then
                Controlo_DEbitos_Fora_ValidadeDataGridView.Rows(linhas).Cells(8).Style.Font = ft
            End If


            ' Overdue sums by column name. The overdue queries have no credit lines, so every row
            ' here is a document.
            totalCP = totalCP + Controlo_DEbitos_Fora_ValidadeDataGridView.Rows(linhas).Cells("Credito").Value
            totalDP = totalDP + Controlo_DEbitos_Fora_ValidadeDataGridView.Rows(linhas).Cells("Debito").Value
            totalPP = totalPP + Controlo_DEbitos_Fora_ValidadeDataGridView.Rows(linhas).Cells("Pago").Value
            totalDP2 = totalDP2 + Controlo_DEbitos_Fora_ValidadeDataGridView.Rows(linhas).Cells("Divida").Value

        Next


        ' Overdue totals go to the Atr boxes, with the same zero fix-up as the Pen boxes.
        TCreditosAtr.Text = totalCP.ToString("##,##,###.00 " + SimbMoeda)
        If TCreditosAtr.Text = ",00 " + SimbMoeda Then
            TCreditosAtr.Text = "0,00 " + SimbMoeda
        End If

        TDebitosAtr.Text = totalDP.ToString("##,##,###.00 " + SimbMoeda)
        If TDebitosAtr.Text = ",00 " + SimbMoeda Then
            TDebitosAtr.Text = "0,00 " + SimbMoeda
        End If

        TPagoAtr.Text = totalPP.ToString("##,##,###.00 " + SimbMoeda)
        If TPagoAtr.Text = ",00 " + SimbMoeda Then
            TPagoAtr.Text = "0,00 " + SimbMoeda
        End If

        ' Overdue debt, rounded with midpoints away from zero like the in-term debt.
        TDividaAtr.Text = Math.Round(totalDP2, 2, MidpointRounding.AwayFromZero).ToString("##,##,###.00 " + SimbMoeda)
        If TDividaAtr.Text = ",00 " + SimbMoeda Then
            TDividaAtr.Text = "0,00 " + SimbMoeda
        End If


        ' Headers depend on My.Settings.idioma. For any value not listed here, the headers stay as
        ' generated from the SQL aliases, such as Documento or Divida.
        Select Case My.Settings.idioma

            ' Italian gets the same English labels as en-EN.
            Case "it-IT" 'italino

                ' _________________________________________________________________________________________________________________
                '   Corresponde a Grelha da Dentro ou a cima do Prazo
                ' _________________________________________________________________________________________________________________
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(0).HeaderText = "Document"
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(1).HeaderText = "Code"
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(2).HeaderText = "Customer"
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(3).HeaderText = "Date"
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(4).HeaderText = "Payment"
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(5).HeaderText = "Credit"
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(6).HeaderText = "Debit"
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(7).HeaderText = "Paid"
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(8).HeaderText = "Debt"
                ' Column 9 gets a header even though it is hidden.
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(9).HeaderText = "Type Doc"
                ' _________________________________________________________________________________________________________________
                '   Corresponde a Grelha fora ou a baixo do prazo

                Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(0).HeaderText = "Document"
                Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(1).HeaderText = "Code"
                Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(2).HeaderText = "Customer"
                Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(3).HeaderText = "Date"
                Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(4).HeaderText = "Payment"
                Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(5).HeaderText = "Credit"
                Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(6).HeaderText = "Debit"
                Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(7).HeaderText = "Paid"
                Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(8).HeaderText = "Debt"
                Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(9).HeaderText = "Type Doc"


            ' French also gets the English labels.
            Case "fr-FR" 'frances

                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(0).HeaderText = "Document"
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(1).HeaderText = "Code"
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(2).HeaderText = "Customer"
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(3).HeaderText = "Date"
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(4).HeaderText = "Payment"
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(5).HeaderText = "Credit"
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(6).HeaderText = "Debit"
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(7).HeaderText = "Paid"
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(8).HeaderText = "Debt"
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(9).HeaderText = "Type Doc"


                Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(0).HeaderText = "Document"
                Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(1).HeaderText = "Code"
                Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(2).HeaderText = "Customer"
                Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(3).HeaderText = "Date"
                Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(4).HeaderText = "Payment"
                Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(5).HeaderText = "Credit"
                Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(6).HeaderText = "Debit"
                Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(7).HeaderText = "Paid"
                Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(8).HeaderText = "Debt"
                Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(9).HeaderText = "Type Doc"


            ' English labels for both grids.
            Case "en-EN" 'Ingles

                ' _________________________________________________________________________________________________________________
                '   Corresponde a Grelha da Dentro ou a cima do Prazo
                ' _________________________________________________________________________________________________________________
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(0).HeaderText = "Document"
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(1).HeaderText = "Code"
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(2).HeaderText = "Customer"
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(3).HeaderText = "Date"
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(4).HeaderText = "Payment"
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(5).HeaderText = "Credit"
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(6).HeaderText = "Debit"
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(7).HeaderText = "Paid"
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(8).HeaderText = "Debt"
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(9).HeaderText = "Type Doc"
                ' _________________________________________________________________________________________________________________
                '   Corresponde a Grelha fora ou a baixo do prazo

                Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(0).HeaderText = "Document"
                Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(1).HeaderText = "Code"
                Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(2).HeaderText = "Customer"
                Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(3).HeaderText = "Date"
                Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(4).HeaderText = "Payment"
                Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(5).HeaderText = "Credit"
                Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(6).HeaderText = "Debit"
                Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(7).HeaderText = "Paid"
                Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(8).HeaderText = "Debt"
                Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(9).HeaderText = "Type Doc"


            ' Portuguese labels, mostly the aliases with accents added.
            Case "pt-PT" 'Portugues

                ' _________________________________________________________________________________________________________________
                '   Corresponde a Grelha da Dentro ou a cima do Prazo
                ' _________________________________________________________________________________________________________________
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(0).HeaderText = "Documento"
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(1).HeaderText = "Código"
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(2).HeaderText = "Cliente"
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(3).HeaderText = "Emissão"
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(4).HeaderText = "Pagamento"
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(5).HeaderText = "Crédito"
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(6).HeaderText = "Débito"
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(7).HeaderText = "Pago"
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(8).HeaderText = "Divida"
                Controlo_DEbitos_Dentro_ValidadeDataGridView.Columns(9).HeaderText = "Tipo_doc"
                ' _________________________________________________________________________________________________________________
                '   Corresponde a Grelha fora ou a baixo do prazo

                Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(0).HeaderText = "Documento"
                Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(1).HeaderText = "Código"
                Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(2).HeaderText = "Cliente"
                Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(3).HeaderText = "Emissão"
                Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(4).HeaderText = "Pagamento"
                Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(5).HeaderText = "Crédito"
                Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(6).HeaderText = "Débito"
                Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(7).HeaderText = "Pago"
                Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(8).HeaderText = "Divida"
                Controlo_DEbitos_Fora_ValidadeDataGridView.Columns(9).HeaderText = "Tipo_doc"

                '#################################
                '   FIM da Seleção do Idioma   
                '#################################
        End Select

    End Sub


End Class
