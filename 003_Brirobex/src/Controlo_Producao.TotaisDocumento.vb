' Recomputes the production totals shown on the form for the document identified by Cod_Auto_Doc
' by running aggregate SQL queries and writing the results into five labels: PC, VD and VS
' quantities, area and weight. The text of CmbFiltro decides which header rows count. It combines
' the delivery-date range from the two date pickers with the Pronto and Executing flags and, for
' the zone filter, with the zones selected in ZONASDataGridView. Each branch opens its own
' connection, reuses one command and its three parameters for five queries in a fixed order, and
' then closes the connection. Any exception is reported with a message box, and the connection is
' closed again in Finally.
Partial Public Class Controlo_Producao
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub Actualiza_Totais_Documento(ByVal Cod_Auto_Doc As String)
        ' Declared outside the Try so that the Finally block can still close whichever connection
        ' a branch opened, even when a query throws halfway through.
        Dim Conn1 As SqlClient.SqlConnection = Nothing
        ' Everything below runs inside one Try. If a query fails partway, the labels already
        ' assigned keep their new values and the later labels keep whatever they showed before the
        ' call.
        Try
            Dim StrConexao As String = My.Settings.BrirobexConnectionString

            Dim Conn As New SqlClient.SqlConnection(StrConexao)
            Dim Cmd As SqlClient.SqlCommand

            ' The branches compare CmbFiltro.Text against exact strings, so at most one of them
            ' runs. If the text matches none of them, no query runs and every label keeps its
            ' previous value. This branch applies no Pronto or Executing condition, so a header
            ' with both flags set is counted here and in no other branch.
            If CmbFiltro.Text = "Todas as Ordens" Then
                Conn1 = Nothing
                Dim StrConexao1 As String = My.Settings.BrirobexConnectionString
                Conn1 = New SqlClient.SqlConnection(StrConexao1)
                Cmd = New SqlClient.SqlCommand
                ' The dates are passed as the pickers' display text. The SQL converts them with
                ' style 105, which expects day-month-year with dashes, so a picker format that
                ' does not produce that text makes CONVERT fail and sends control to the Catch.
                Cmd.Parameters.AddWithValue("@Data_Inicio", DtpData_Inicio.Text)
                Cmd.Parameters.AddWithValue("@Data_Fim", DtpData_Fim.Text)
                ' Besides the date range and document types 3, 5 and 6, every query also requires
                ' CODIGO_AUTO to equal this value. The totals therefore cover a single header, and
                ' they come out zero when that header's delivery date falls outside the chosen
                ' range.
                Cmd.Parameters.AddWithValue("@Cod_Auto_Doc", Cod_Auto_Doc)
                With Cmd
                    .CommandType = CommandType.Text
                    ' The inner query groups the PC lines by Quantidade and sums each group, and
                    ' the outer query adds those group sums, which gives the plain total. For
                    ' example, lines of 2, 2 and 5 form groups summing to 4 and 5, and the outer
                    ' SUM returns 9. With no PC lines the inner query returns no rows, so the
                    ' outer SUM yields NULL and ISNULL turns it into 0.
                    .CommandText = "SELECT ISNULL(SUM(Quantidade), 0) AS Quantidade FROM (SELECT SUM(Quantidade) AS Quantidade FROM dbo.DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB " & _
                                                  "WHERE (Data_Entrega >= CONVERT(smalldatetime, @Data_Inicio, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @Data_Fim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND CODIGO_AUTO = @Cod_Auto_Doc)) GROUP BY TpProd, Quantidade HAVING (TpProd = 'PC')) AS derivedtbl_1"
                    .Connection = Conn1
                End With
                ' The connection is opened once, after the first query is prepared, and all five
                ' ExecuteScalar calls in this branch share it.
                Conn1.Open()
                ' ExecuteScalar returns the single aggregate value. It is turned into text and
                ' back through CInt, so a fractional total is rounded to a whole number before
                ' display, with halves going to the even neighbour: 8.5 shows as 8 and 9.5 as 10.
                Me.lblPC.Text = CStr(CInt(Cmd.ExecuteScalar.ToString))
                With Cmd
                    .CommandType = CommandType.Text
                    ' The area query sums every line of the header regardless of TpProd. A SUM
                    ' without GROUP BY returns one row even when no line matches, so ISNULL alone
                    ' is enough to give 0 and no derived table is needed.
                    .CommandText = "SELECT ISNULL(SUM(Area),0) AS Area FROM dbo.DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB WHERE (Data_Entrega >= CONVERT(smalldatetime, @Data_Inicio, 105)) AND " & _
                                                  "(Data_Entrega <= CONVERT(smalldatetime, @Data_Fim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND CODIGO_AUTO = @Cod_Auto_Doc))"
                    .Connection = Conn1
                End With
                ' The scalar is assigned straight to the label through implicit conversion, so the
                ' area is shown as the database returned it, fractional digits included, unlike
                ' the quantity labels that pass through CInt.
                Me.lblM2.Text = Cmd.ExecuteScalar

                With Cmd
                    .CommandType = CommandType.Text
                    ' Like the area query, the weight sum covers all line types of the header, and
                    ' ISNULL makes an empty match show 0.
                    .CommandText = "SELECT ISNULL(SUM(Peso_TL),0) AS Peso_TL FROM dbo.DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB WHERE (Data_Entrega >= CONVERT(smalldatetime, @Data_Inicio, 105)) AND " & _
                                                   "(Data_Entrega <= CONVERT(smalldatetime, @Data_Fim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND CODIGO_AUTO = @Cod_Auto_Doc))"
                    .Connection = Conn1
                End With
                Me.lblKg.Text = Cmd.ExecuteScalar

                With Cmd
                    .CommandType = CommandType.Text
                    ' Same nested pattern as the PC quantity, counting only lines whose TpProd is
                    ' 'VD'.
                    .CommandText = "SELECT ISNULL(SUM(Quantidade), 0) AS Quantidade FROM (SELECT SUM(Quantidade) AS Quantidade FROM dbo.DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB WHERE (Data_Entrega >= CONVERT(smalldatetime, @Data_Inicio, 105)) AND " & _
                                                   "(Data_Entrega <= CONVERT(smalldatetime, @Data_Fim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND CODIGO_AUTO = @Cod_Auto_Doc)) GROUP BY TpProd, Quantidade HAVING (TpProd = 'VD')) " & _
                                                   "AS derivedtbl_1"
                    .Connection = Conn1
                End With
                Me.lblVD.Text = CStr(CInt(Cmd.ExecuteScalar.ToString))

                With Cmd
                    .CommandType = CommandType.Text
                    ' Same nested pattern again, counting only lines whose TpProd is 'VS'.
                    .CommandText = "SELECT ISNULL(SUM(Quantidade), 0) AS Quantidade FROM (SELECT SUM(Quantidade) AS Quantidade FROM dbo.DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB WHERE (Data_Entrega >= CONVERT(smalldatetime, @Data_Inicio, 105)) AND " & _
                                                   "(Data_Entrega <= CONVERT(smalldatetime, @Data_Fim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND CODIGO_AUTO = @Cod_Auto_Doc)) GROUP BY TpProd, Quantidade HAVING (TpProd = 'VS')) " & _
                                                   "AS derivedtbl_1"
                    .Connection = Conn1
                End With
                Me.lblVS.Text = CStr(CInt(Cmd.ExecuteScalar.ToString))

                ' The connection is closed here on success. Finally closes it again, which does
                ' nothing on a connection that is already closed.
                Conn1.Close()
            End If

            ' Counts only headers with Pronto = 0 and Executing = 0. The five queries are
            ' otherwise identical to the unfiltered branch.
            If CmbFiltro.Text = "Ordens a Produzir" Then
                Conn1 = Nothing
                Dim StrConexao1 As String = My.Settings.BrirobexConnectionString
                Conn1 = New SqlClient.SqlConnection(StrConexao1)
                ' A fresh command is built for each branch, so its three parameters are added
                ' exactly once before its first query, and every later CommandText in the branch
                ' relies on those same names.
                Cmd = New SqlClient.SqlCommand
                Cmd.Parameters.AddWithValue("@Data_Inicio", DtpData_Inicio.Text)
                Cmd.Parameters.AddWithValue("@Data_Fim", DtpData_Fim.Text)
                Cmd.Parameters.AddWithValue("@Cod_Auto_Doc", Cod_Auto_Doc)
                With Cmd
                    .CommandType = CommandType.Text
                    .CommandText = "SELECT ISNULL(SUM(Quantidade), 0) AS Quantidade FROM (SELECT SUM(Quantidade) AS Quantidade FROM dbo.DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB " & _
                                                  "WHERE (Data_Entrega >= CONVERT(smalldatetime, @Data_Inicio, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @Data_Fim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 0) AND (Executing = 0) AND CODIGO_AUTO = @Cod_Auto_Doc)) GROUP BY TpProd, Quantidade HAVING (TpProd = 'PC')) AS derivedtbl_1"
                    .Connection = Conn1
                End With
                Conn1.Open()
                Me.lblPC.Text = CStr(CInt(Cmd.ExecuteScalar.ToString))
                With Cmd
                    .CommandType = CommandType.Text
                    .CommandText = "SELECT ISNULL(SUM(Area),0) AS Area FROM dbo.DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB WHERE (Data_Entrega >= CONVERT(smalldatetime, @Data_Inicio, 105)) AND " & _
                                                  "(Data_Entrega <= CONVERT(smalldatetime, @Data_Fim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 0) AND (Executing = 0) AND CODIGO_AUTO = @Cod_Auto_Doc))"
                    .Connection = Conn1
                End With
                Me.lblM2.Text = Cmd.ExecuteScalar

                With Cmd
                    .CommandType = CommandType.Text
                    .CommandText = "SELECT ISNULL(SUM(Peso_TL),0) AS Peso_TL FROM dbo.DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB WHERE (Data_Entrega >= CONVERT(smalldatetime, @Data_Inicio, 105)) AND " & _
                                                   "(Data_Entrega <= CONVERT(smalldatetime, @Data_Fim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 0) AND (Executing = 0) AND CODIGO_AUTO = @Cod_Auto_Doc))"
                    .Connection = Conn1
                End With
                Me.lblKg.Text = Cmd.ExecuteScalar

                With Cmd
                    .CommandType = CommandType.Text
                    .CommandText = "SELECT ISNULL(SUM(Quantidade), 0) AS Quantidade FROM (SELECT SUM(Quantidade) AS Quantidade FROM dbo.DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB WHERE (Data_Entrega >= CONVERT(smalldatetime, @Data_Inicio, 105)) AND " & _
                                                   "(Data_Entrega <= CONVERT(smalldatetime, @Data_Fim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 0) AND (Executing = 0) AND CODIGO_AUTO = @Cod_Auto_Doc)) " & _
                                                   "GROUP BY TpProd, Quantidade HAVING (TpProd = 'VD')) AS derivedtbl_1"
                    .Connection = Conn1
                End With
                Me.lblVD.Text = CStr(CInt(Cmd.ExecuteScalar.ToString))

                With Cmd
                    .CommandType = CommandType.Text
                    .CommandText = "SELECT ISNULL(SUM(Quantidade), 0) AS Quantidade FROM (SELECT SUM(Quantidade) AS Quantidade FROM dbo.DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB WHERE (Data_Entrega >= CONVERT(smalldatetime, @Data_Inicio, 105)) AND " & _
                                                   "(Data_Entrega <= CONVERT(smalldatetime, @Data_Fim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 0) AND (Executing = 0) AND CODIGO_AUTO = @Cod_Auto_Doc)) " & _
                                                   "GROUP BY TpProd, Quantidade HAVING (TpProd = 'VS')) AS derivedtbl_1"
                    .Connection = Conn1
                End With
                Me.lblVS.Text = CStr(CInt(Cmd.ExecuteScalar.ToString))

                Conn1.Close()
            End If

            ' Counts only headers with Pronto = 0 and Executing = 1. The queries and label order
            ' match the other branches.
            If CmbFiltro.Text = "Ordens em Produção" Then
                Conn1 = Nothing
                Dim StrConexao1 As String = My.Settings.BrirobexConnectionString
                Conn1 = New SqlClient.SqlConnection(StrConexao1)
                Cmd = New SqlClient.SqlCommand
                Cmd.Parameters.AddWithValue("@Data_Inicio", DtpData_Inicio.Text)
                Cmd.Parameters.AddWithValue("@Data_Fim", DtpData_Fim.Text)
                Cmd.Parameters.AddWithValue("@Cod_Auto_Doc", Cod_Auto_Doc)
                With Cmd
                    .CommandType = CommandType.Text
                    .CommandText = "SELECT ISNULL(SUM(Quantidade), 0) AS Quantidade FROM (SELECT SUM(Quantidade) AS Quantidade FROM dbo.DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB " & _
                                                  "WHERE (Data_Entrega >= CONVERT(smalldatetime, @Data_Inicio, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @Data_Fim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 0) AND (Executing = 1) AND CODIGO_AUTO = @Cod_Auto_Doc)) GROUP BY TpProd, Quantidade HAVING (TpProd = 'PC')) AS derivedtbl_1"
                    .Connection = Conn1
                End With
                Conn1.Open()
                Me.lblPC.Text = CStr(CInt(Cmd.ExecuteScalar.ToString))
                With Cmd
                    .CommandType = CommandType.Text
                    .CommandText = "SELECT ISNULL(SUM(Area),0) AS Area FROM dbo.DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB WHERE (Data_Entrega >= CONVERT(smalldatetime, @Data_Inicio, 105)) AND " & _
                                                  "(Data_Entrega <= CONVERT(smalldatetime, @Data_Fim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 0) AND (Executing = 1) AND CODIGO_AUTO = @Cod_Auto_Doc))"
                    .Connection = Conn1
                End With
                Me.lblM2.Text = Cmd.ExecuteScalar

                With Cmd
                    .CommandType = CommandType.Text
                    .CommandText = "SELECT ISNULL(SUM(Peso_TL),0) AS Peso_TL FROM dbo.DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB WHERE (Data_Entrega >= CONVERT(smalldatetime, @Data_Inicio, 105)) AND " & _
                                                   "(Data_Entrega <= CONVERT(smalldatetime, @Data_Fim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 0) AND (Executing = 1) AND CODIGO_AUTO = @Cod_Auto_Doc))"
                    .Connection = Conn1
                End With
                Me.lblKg.Text = Cmd.ExecuteScalar

                With Cmd
                    .CommandType = CommandType.Text
                    .CommandText = "SELECT ISNULL(SUM(Quantidade), 0) AS Quantidade FROM (SELECT SUM(Quantidade) AS Quantidade FROM dbo.DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB WHERE (Data_Entrega >= CONVERT(smalldatetime, @Data_Inicio, 105)) AND " & _
                                                   "(Data_Entrega <= CONVERT(smalldatetime, @Data_Fim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 0) AND (Executing = 1) AND CODIGO_AUTO = @Cod_Auto_Doc)) " & _
                                                   "GROUP BY TpProd, Quantidade HAVING (TpProd = 'VD')) AS derivedtbl_1"
                    .Connection = Conn1
                End With
                Me.lblVD.Text = CStr(CInt(Cmd.ExecuteScalar.ToString))

                With Cmd
                    .CommandType = CommandType.Text
                    .CommandText = "SELECT ISNULL(SUM(Quantidade), 0) AS Quantidade FROM (SELECT SUM(Quantidade) AS Quantidade FROM dbo.DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB WHERE (Data_Entrega >= CONVERT(smalldatetime, @Data_Inicio, 105)) AND " & _
                                                   "(Data_Entrega <= CONVERT(smalldatetime, @Data_Fim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 0) AND (Executing = 1) AND CODIGO_AUTO = @Cod_Auto_Doc)) " & _
                                                   "GROUP BY TpProd, Quantidade HAVING (TpProd = 'VS')) AS derivedtbl_1"
                    .Connection = Conn1
                End With
                Me.lblVS.Text = CStr(CInt(Cmd.ExecuteScalar.ToString))

                Conn1.Close()
            End If

            ' Counts only headers with Pronto = 1 and Executing = 0.
            If CmbFiltro.Text = "Ordens Prontas Expedir" Then
                Conn1 = Nothing
                Dim StrConexao1 As String = My.Settings.BrirobexConnectionString
                Conn1 = New SqlClient.SqlConnection(StrConexao1)
                Cmd = New SqlClient.SqlCommand
                Cmd.Parameters.AddWithValue("@Data_Inicio", DtpData_Inicio.Text)
                Cmd.Parameters.AddWithValue("@Data_Fim", DtpData_Fim.Text)
                Cmd.Parameters.AddWithValue("@Cod_Auto_Doc", Cod_Auto_Doc)
                With Cmd
                    .CommandType = CommandType.Text
                    .CommandText = "SELECT ISNULL(SUM(Quantidade), 0) AS Quantidade FROM (SELECT SUM(Quantidade) AS Quantidade FROM dbo.DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB " & _
                                                  "WHERE (Data_Entrega >= CONVERT(smalldatetime, @Data_Inicio, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @Data_Fim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 1) AND (Executing = 0) AND CODIGO_AUTO = @Cod_Auto_Doc)) GROUP BY TpProd, Quantidade HAVING (TpProd = 'PC')) AS derivedtbl_1"
                    .Connection = Conn1
                End With
                Conn1.Open()
                Me.lblPC.Text = CStr(CInt(Cmd.ExecuteScalar.ToString))
                With Cmd
                    .CommandType = CommandType.Text
                    .CommandText = "SELECT ISNULL(SUM(Area),0) AS Area FROM dbo.DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB WHERE (Data_Entrega >= CONVERT(smalldatetime, @Data_Inicio, 105)) AND " & _
                                                  "(Data_Entrega <= CONVERT(smalldatetime, @Data_Fim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 1) AND (Executing = 0) AND CODIGO_AUTO = @Cod_Auto_Doc))"
                    .Connection = Conn1
                End With
                Me.lblM2.Text = Cmd.ExecuteScalar

                With Cmd
                    .CommandType = CommandType.Text
                    .CommandText = "SELECT ISNULL(SUM(Peso_TL),0) AS Peso_TL FROM dbo.DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB WHERE (Data_Entrega >= CONVERT(smalldatetime, @Data_Inicio, 105)) AND " & _
                                                   "(Data_Entrega <= CONVERT(smalldatetime, @Data_Fim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 1) AND (Executing = 0) AND CODIGO_AUTO = @Cod_Auto_Doc))"
                    .Connection = Conn1
                End With
                Me.lblKg.Text = Cmd.ExecuteScalar

                With Cmd
                    .CommandType = CommandType.Text
                    .CommandText = "SELECT ISNULL(SUM(Quantidade), 0) AS Quantidade FROM (SELECT SUM(Quantidade) AS Quantidade FROM dbo.DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB WHERE (Data_Entrega >= CONVERT(smalldatetime, @Data_Inicio, 105)) AND " & _
                                                   "(Data_Entrega <= CONVERT(smalldatetime, @Data_Fim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 1) AND (Executing = 0) AND CODIGO_AUTO = @Cod_Auto_Doc)) " & _
                                                   "GROUP BY TpProd, Quantidade HAVING (TpProd = 'VD')) AS derivedtbl_1"
                    .Connection = Conn1
                End With
                Me.lblVD.Text = CStr(CInt(Cmd.ExecuteScalar.ToString))

                With Cmd
                    .CommandType = CommandType.Text
                    .CommandText = "SELECT ISNULL(SUM(Quantidade), 0) AS Quantidade FROM (SELECT SUM(Quantidade) AS Quantidade FROM dbo.DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB WHERE (Data_Entrega >= CONVERT(smalldatetime, @Data_Inicio, 105)) AND " & _
                                                   "(Data_Entrega <= CONVERT(smalldatetime, @Data_Fim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 1) AND (Executing = 0) AND CODIGO_AUTO = @Cod_Auto_Doc)) " & _
                                                   "GROUP BY TpProd, Quantidade HAVING (TpProd = 'VS')) AS derivedtbl_1"
                    .Connection = Conn1
                End With
                Me.lblVS.Text = CStr(CInt(Cmd.ExecuteScalar.ToString))

                Conn1.Close()
            End If

            ' Uses the same flag conditions as the previous branch, and also requires the header's
            ' client to belong to one of the zones selected in the grid.
            If CmbFiltro.Text = "Ordens Prontas Expedir Por Zona" Then
                Dim i As Integer = 0
                ' Reset to empty before the loop because the clauses below are appended to it, and
                ' the empty check decides whether the first clause gets an "or" prefix.
                Filtro_Zona = ""
                ' Walks every grid row and takes the first cell of each selected row as a zone
                ' description. Selecting "Norte" and "Sul" produces " Descricao = 'Norte'  or
                ' Descricao = 'Sul' ".
                For i = 0 To Me.ZONASDataGridView.RowCount - 1
                    With Me.ZONASDataGridView
                        If .Rows(i).Selected = True Then
                            If Filtro_Zona = "" Then
                                ' The description is placed directly inside the SQL text. Doubling
                                ' each single quote keeps a description such as O'Neil inside its
                                ' string literal instead of ending it.
                                Filtro_Zona = Filtro_Zona & " Descricao = '" & .Rows(i).Cells(0).Value.ToString.Replace("'", "''") & "' "
                            Else
                                Filtro_Zona = Filtro_Zona & " or  Descricao = '" & .Rows(i).Cells(0).Value.ToString.Replace("'", "''") & "' "
                            End If
                        End If
                    End With
                Next i
                ' With no row selected, the filter becomes a condition that is never true, so no
                ' zone matches and all five labels show 0 rather than the query failing on an
                ' empty WHERE.
                If Filtro_Zona = "" Then Filtro_Zona = "1 = 0"

                Conn1 = Nothing
                Dim StrConexao1 As String = My.Settings.BrirobexConnectionString
                Conn1 = New SqlClient.SqlConnection(StrConexao1)
                Cmd = New SqlClient.SqlCommand
                Cmd.Parameters.AddWithValue("@Data_Inicio", DtpData_Inicio.Text)
                Cmd.Parameters.AddWithValue("@Data_Fim", DtpData_Fim.Text)
                Cmd.Parameters.AddWithValue("@Cod_Auto_Doc", Cod_Auto_Doc)
                With Cmd
                    .CommandType = CommandType.Text
                    ' The zone condition works through a chain of lookups. Matching ZONAS rows
                    ' give their Codigo, CLIENTES rows with that Zona_Cliente give their
                    ' Codigo_Manual, and a header qualifies only if its Cod_Cliente is among
                    ' those. Filtro_Zona is wrapped in parentheses, so its "or" terms cannot
                    ' loosen the surrounding AND conditions.
                    .CommandText = "SELECT ISNULL(SUM(Quantidade), 0) AS Quantidade FROM (SELECT SUM(Quantidade) AS Quantidade FROM dbo.DOCUMENTO_LN WHERE (Codigo IN (SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB " & _
                                   "WHERE (Data_Entrega >= CONVERT(smalldatetime, @Data_Inicio, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @Data_Fim, 105)) AND (Tipo_Doc IN (3, 5, 6)) " & _
                                   "AND (Pronto = 1) AND (Executing = 0) AND CODIGO_AUTO = @Cod_Auto_Doc AND (Cod_Cliente IN (SELECT Codigo_Manual FROM dbo.CLIENTES WHERE (Zona_Cliente IN (SELECT Codigo FROM dbo.ZONAS WHERE (" & _
                                   Filtro_Zona & "))))))) GROUP BY TpProd, Quantidade HAVING (TpProd = 'PC')) AS derivedtbl_1"

                    .Connection = Conn1
                End With
                ' The connection opens only after Filtro_Zona is complete, because the first
                ' query's text embeds it.
                Conn1.Open()
                Me.lblPC.Text = CStr(CInt(Cmd.ExecuteScalar.ToString))
                With Cmd
                    .CommandType = CommandType.Text
                    ' The same zone chain restricts the area sum. As in the other branches, it
                    ' still counts every line type of the qualifying header.
                    .CommandText = "SELECT ISNULL(SUM(Area), 0) AS Area " & _
                                "FROM dbo.DOCUMENTO_LN " & _
                                "WHERE (Codigo IN (SELECT Codigo_Auto " & _
                                "FROM dbo.DOCUMENTO_CB " & _
                                "WHERE (Data_Entrega >= CONVERT(smalldatetime, @Data_Inicio, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @Data_Fim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND " & _
                                "(Pronto = 1) AND (Executing = 0) AND CODIGO_AUTO = @Cod_Auto_Doc AND (Cod_Cliente IN (SELECT Codigo_Manual " & _
                                "FROM dbo.CLIENTES " & _
                                "WHERE (Zona_Cliente IN (SELECT Codigo " & _
                                "FROM dbo.ZONAS " & _
                                "WHERE (" & Filtro_Zona & ")))))))"
                    .Connection = Conn1
                End With
                Me.lblM2.Text = Cmd.ExecuteScalar

                With Cmd
                    .CommandType = CommandType.Text
                    ' The weight total for headers whose client is in a selected zone. ISNULL
                    ' returns 0 when the zone filter excludes the header.
                    .CommandText = "SELECT ISNULL(SUM(Peso_TL), 0) AS Peso_TL " & _
                            "FROM dbo.DOCUMENTO_LN " & _
                            "WHERE (Codigo IN (SELECT Codigo_Auto " & _
                            "FROM dbo.DOCUMENTO_CB " & _
                            "WHERE (Data_Entrega >= CONVERT(smalldatetime, @Data_Inicio, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @Data_Fim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 1) AND " & _
                            "(Executing = 0) AND CODIGO_AUTO = @Cod_Auto_Doc AND (Cod_Cliente IN (SELECT Codigo_Manual " & _
                                                   "FROM dbo.CLIENTES " & _
                                                   "WHERE (Zona_Cliente IN (SELECT Codigo " & _
                            "FROM dbo.ZONAS " & _
                            "WHERE (" & Filtro_Zona & ")))))))"
                    .Connection = Conn1
                End With
                Me.lblKg.Text = Cmd.ExecuteScalar

                With Cmd
                    .CommandType = CommandType.Text
                    ' VD quantity with the zone restriction, using the nested grouping so that an
                    ' empty result still becomes 0 through the outer ISNULL.
                    .CommandText = "SELECT ISNULL(SUM(Quantidade), 0) AS Quantidade " & _
                                    "FROM (SELECT SUM(Quantidade) AS Quantidade " & _
                                    "FROM dbo.DOCUMENTO_LN " & _
                                    "WHERE (Codigo IN " & _
                                    "(SELECT Codigo_Auto " & _
                                    "FROM dbo.DOCUMENTO_CB " & _
                                    "WHERE (Data_Entrega >= CONVERT(smalldatetime, @Data_Inicio, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @Data_Fim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 1) AND (Executing = 0) AND " & _
                                    "CODIGO_AUTO = @Cod_Auto_Doc AND (Cod_Cliente IN " & _
                            "(SELECT Codigo_Manual " & _
                            "FROM dbo.CLIENTES " & _
                            "WHERE (Zona_Cliente IN " & _
                            "(SELECT Codigo " & _
                            "FROM dbo.ZONAS " & _
                            "WHERE (" & Filtro_Zona & "))))))) GROUP BY TpProd, Quantidade HAVING (TpProd = 'VD')) AS derivedtbl_1"
                    .Connection = Conn1
                End With
                Me.lblVD.Text = CStr(CInt(Cmd.ExecuteScalar.ToString))

                With Cmd
                    .CommandType = CommandType.Text
                    ' VS quantity with the zone restriction. It closes the fixed order PC, area,
                    ' weight, VD, VS that every branch follows.
                    .CommandText = "SELECT ISNULL(SUM(Quantidade), 0) AS Quantidade " & _
                                    "FROM (SELECT SUM(Quantidade) AS Quantidade " & _
                                    "FROM dbo.DOCUMENTO_LN " & _
                                    "WHERE (Codigo IN " & _
                                    "(SELECT Codigo_Auto " & _
                                    "FROM dbo.DOCUMENTO_CB " & _
                                    "WHERE (Data_Entrega >= CONVERT(smalldatetime, @Data_Inicio, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @Data_Fim, 105)) AND (Tipo_Doc IN (3, 5, 6)) AND (Pronto = 1) AND " & _
                                    "(Executing = 0) AND CODIGO_AUTO = @Cod_Auto_Doc AND (Cod_Cliente IN " & _
                            "(SELECT Codigo_Manual " & _
                            "FROM dbo.CLIENTES " & _
                            "WHERE (Zona_Cliente IN " & _
                            "(SELECT Codigo " & _
                            "FROM dbo.ZONAS " & _
                            "WHERE (" & Filtro_Zona & "))))))) GROUP BY TpProd, Quantidade HAVING (TpProd = 'VS')) AS derivedtbl_1"
                    .Connection = Conn1
                End With
                Me.lblVS.Text = CStr(CInt(Cmd.ExecuteScalar.ToString))

                ' Closes the connection on the normal path. Filtro_Zona keeps the clause built
                ' above after the method returns.
                Conn1.Close()
            End If


        Catch
            ' Any exception in any branch lands here, for example a date string style 105 cannot
            ' convert, a failed connection or a conversion error. It shows one generic message
            ' without the exception details.
            BrirobexComponents.MessageBox.Show("Erro ao actualizar totais do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            ' Runs on success and on failure alike. Conn1 is Nothing only if the filter text
            ' matched no branch, so no connection was created.
            If Conn1 IsNot Nothing Then Conn1.Close()
        End Try

    End Sub

End Class
