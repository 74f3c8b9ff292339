' Computes tempering totals for the production control form and looks up product descriptions for
' document lines. The totals are a summed area and summed VD and VS quantities, taken either over
' every document whose delivery date falls in the pickers' range, narrowed by the state chosen in
' CmbFiltro, or over a single document. Each routine opens its own SqlConnection from
' My.Settings.BrirobexConnectionString, runs its scalar queries one after another on it, and
' closes it in a Finally. The totals routines reuse one SqlCommand and only swap its CommandText,
' so the parameters added before the first query are still there for the later ones. Results go
' straight into labels, and failures are reported with a message box instead of being rethrown.
Imports System.Data.SqlClient

Partial Public Class Controlo_Producao
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Picks a branch by exact match of CmbFiltro.Text against five captions, each in its own If
    ''' block. If the text matches none of them, no query runs and lblM2_TG, lblVD_TG and lblVS_TG
    ''' keep their previous values. Every branch keeps only header documents with Data_Entrega
    ''' inside the inclusive picker range and Tipo_Doc 3, 5 or 6. Each branch fills the area label
    ''' first, then VD, then VS.
    ''' </summary>
    Private Sub Actualiza_Totais_Tempera()

        ' The Catch below shows a message for any exception. Labels assigned
        ' before the failure keep their new values and the rest keep their old ones.
        Try

            Dim cnll As String

            Dim cn1 As SqlClient.SqlConnection


            cnll = My.Settings.BrirobexConnectionString
            cn1 = New SqlClient.SqlConnection(cnll)

            ' This branch applies no Pronto or Executing condition. Its area query also differs
            ' from the other branches: it selects lines through the three work tables by tempering
            ' work code instead of through Linhas_Com_Tempera.
            If CmbFiltro.Text = "Todas as Ordens" Then

                Dim myCon As SqlConnection = Nothing
                Dim enderecosComando As SqlCommand
                Dim connString As String = My.Settings.BrirobexConnectionString

                myCon = New SqlConnection(connString)
                enderecosComando = New SqlCommand()
                ' Dates are sent as the pickers' Text and parsed on the server with CONVERT style
                ' 105 (dd-mm-yyyy). The pickers must display that form; any other form makes the
                ' conversion fail, and the Catch below reports the failure.
                enderecosComando.Parameters.AddWithValue("@Ini", DtpData_Inicio.Text)
                enderecosComando.Parameters.AddWithValue("@Fim", DtpData_Fim.Text)


                With enderecosComando
                    .CommandType = CommandType.Text
                    ' The declared variables copy @Ini and @Fim into VARCHAR(50) before the
                    ' CONVERT calls. Each UNION ALL arm returns a line once when that line has a
                    ' TEMPVS, TEMPVD or TEMPVT entry in its work table, because IN collapses
                    ' repeats within one table. UNION ALL keeps rows repeated across arms. For
                    ' example, a line with AREA 2.5 listed in both DOCUMENTO_WORK_LN and
                    ' DOCUMENTO_WORK_LN_3 adds 5.0. ISNULL turns an empty result into 0 instead of
                    ' NULL.
                    .CommandText = "DECLARE @Data_Ini AS VARCHAR(50) " + _
                    "DECLARE @Data_Fim AS VARCHAR(50) " + _
                    "DECLARE @Pronto AS BIT " + _
                    "DECLARE @Execut AS BIT " + _
                    "SET @Data_Ini = @Ini " + _
                    "SET @Data_Fim = @Fim " + _
                    "SET @Pronto = 0 " + _
                    "SET @Execut = 0 " + _
                    "SELECT ISNULL(SUM(AREA),0) AS AREA FROM ( " + _
                    "SELECT AREA FROM DOCUMENTO_LN WHERE CODIGO_AUTO IN " + _
                    "(SELECT CODLINHADOCUMENTO FROM DOCUMENTO_WORK_LN WHERE CODLINHADOCUMENTO IN (SELECT CODIGO_AUTO FROM DOCUMENTO_LN WHERE CODIGO IN " + _
                    "(SELECT CODIGO_AUTO FROM DOCUMENTO_CB WHERE  (Data_Entrega >= CONVERT(smalldatetime,@Data_Ini, 105) and Data_Entrega <= CONVERT(smalldatetime,@Data_Fim, 105)) AND (Tipo_Doc IN (3, 5, 6)))) AND ((CODWORK = 'TEMPVS') OR (CODWORK = 'TEMPVD') OR (CODWORK = 'TEMPVT'))) " + _
                    "UNION ALL SELECT AREA FROM DOCUMENTO_LN WHERE CODIGO_AUTO IN " + _
                    "(SELECT CODLINHADOCUMENTO FROM DOCUMENTO_WORK_LN_2 WHERE CODLINHADOCUMENTO IN (SELECT CODIGO_AUTO FROM DOCUMENTO_LN WHERE CODIGO IN " + _
                    "(SELECT CODIGO_AUTO FROM DOCUMENTO_CB WHERE  (Data_Entrega >= CONVERT(smalldatetime,@Data_Ini, 105) and Data_Entrega <= CONVERT(smalldatetime,@Data_Fim, 105)) AND (Tipo_Doc IN (3, 5, 6)))) AND ((CODWORK = 'TEMPVS') OR (CODWORK = 'TEMPVD') OR (CODWORK = 'TEMPVT'))) " + _
                     "UNION ALL SELECT AREA FROM DOCUMENTO_LN WHERE CODIGO_AUTO IN " + _
                    "(SELECT CODLINHADOCUMENTO FROM DOCUMENTO_WORK_LN_3 WHERE CODLINHADOCUMENTO IN (SELECT CODIGO_AUTO FROM DOCUMENTO_LN WHERE CODIGO IN " + _
                    "(SELECT CODIGO_AUTO FROM DOCUMENTO_CB WHERE  (Data_Entrega >= CONVERT(smalldatetime,@Data_Ini, 105) and Data_Entrega <= CONVERT(smalldatetime,@Data_Fim, 105)) AND (Tipo_Doc IN (3, 5, 6)))) AND ((CODWORK = 'TEMPVS') OR (CODWORK = 'TEMPVD') OR (CODWORK = 'TEMPVT')))" + _
                    ") AS SOMATORIO"
                    .Connection = myCon
                End With

                ' One open connection serves all three queries in order. The inner Finally closes
                ' it even when a query throws; the exception then reaches the outer Catch, which
                ' shows the message.
                myCon.Open()
                Try

                ' ExecuteScalar returns an Object, and the assignment relies on Visual Basic's
                ' implicit conversion to put the number into Text. Because of ISNULL, an empty
                ' selection shows 0.
                lblM2_TG.Text = enderecosComando.ExecuteScalar()

                ' Reusing the command keeps @Ini and @Fim attached. This query references them
                ' directly in CONVERT, without the DECLAREd copies used above.
                With enderecosComando
                    .CommandType = CommandType.Text
                    ' Counts quantity only for lines of qualifying headers that also appear in
                    ' Linhas_Com_Tempera with CodLinhaDocumento above 0 and have TpProd 'VD'. A
                    ' line listed several times in Linhas_Com_Tempera still counts once, because
                    ' the match goes through IN.
                    .CommandText = _
                        "SELECT ISNULL(SUM(Quantidade),0) AS Quantidade " + _
                        "FROM dbo.DOCUMENTO_LN " + _
                        "WHERE (Codigo IN " + _
                        "(SELECT Codigo_Auto " + _
                        "FROM dbo.DOCUMENTO_CB " + _
                        "WHERE (Data_Entrega >= CONVERT(smalldatetime, @Ini, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @Fim, 105)) AND (Tipo_Doc IN (3, 5, 6)))) AND (Codigo_Auto IN " + _
                        "(SELECT CodLinhaDocumento " + _
                        "FROM dbo.Linhas_Com_Tempera " + _
                        "WHERE (CodLinhaDocumento > 0))) AND (TpProd = 'VD')"
                    .Connection = myCon
                End With

                ' The scalar is turned to text and then to Integer by CInt. A fractional sum is
                ' rounded to a whole number. A sum beyond the Integer range throws, which leaves
                ' lblM2_TG already updated and lblVS_TG unchanged before the Catch reports the
                ' error.
                lblVD_TG.Text = CInt(enderecosComando.ExecuteScalar().ToString)

                With enderecosComando
                    .CommandType = CommandType.Text
                    .CommandText = _
                        "SELECT ISNULL(SUM(Quantidade),0) AS Quantidade " + _
                        "FROM dbo.DOCUMENTO_LN " + _
                        "WHERE (Codigo IN " + _
                        "(SELECT Codigo_Auto " + _
                        "FROM dbo.DOCUMENTO_CB " + _
                        "WHERE (Data_Entrega >= CONVERT(smalldatetime, @Ini, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @Fim, 105)) AND (Tipo_Doc IN (3, 5, 6)))) AND (Codigo_Auto IN " + _
                        "(SELECT CodLinhaDocumento " + _
                        "FROM dbo.Linhas_Com_Tempera " + _
                        "WHERE (CodLinhaDocumento > 0))) AND (TpProd = 'VS')"
                    .Connection = myCon
                End With

                ' Same query as the VD one except for TpProd 'VS'. It runs last, so it only
                ' executes if the two earlier queries succeeded.
                lblVS_TG.Text = CInt(enderecosComando.ExecuteScalar().ToString)

                Finally
                    myCon.Close()
                End Try

            End If

            ' Keeps headers with Pronto = 0 and Executing = 0. From here on, the area query
            ' selects lines through Linhas_Com_Tempera, the same as the quantity queries, rather
            ' than through the three work tables.
            If CmbFiltro.Text = "Ordens a Produzir" Then


                Dim myCon As SqlConnection = Nothing
                Dim enderecosComando As SqlCommand
                Dim connString As String = My.Settings.BrirobexConnectionString

                myCon = New SqlConnection(connString)
                enderecosComando = New SqlCommand()
                enderecosComando.Parameters.AddWithValue("@Ini", DtpData_Inicio.Text)
                enderecosComando.Parameters.AddWithValue("@Fim", DtpData_Fim.Text)


                With enderecosComando
                    .CommandType = CommandType.Text
                    .CommandText = _
                        "SELECT ISNULL(SUM(Area),0) AS Area " + _
                        "FROM dbo.DOCUMENTO_LN " + _
                        "WHERE (Codigo IN " + _
                        "(SELECT Codigo_Auto " + _
                        "FROM dbo.DOCUMENTO_CB " + _
                        "WHERE (Data_Entrega >= CONVERT(smalldatetime, @Ini, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @Fim, 105)) AND (Pronto = 0) AND (Executing = 0) AND (Tipo_Doc IN (3, 5, 6)))) AND (Codigo_Auto IN " + _
                        "(SELECT CodLinhaDocumento " + _
                        "FROM dbo.Linhas_Com_Tempera " + _
                        "WHERE (CodLinhaDocumento > 0)))  "
                    .Connection = myCon
                End With

                myCon.Open()
                Try

                ' Area of the tempered lines of headers that are neither ready nor executing. An
                ' empty selection gives 0.
                lblM2_TG.Text = enderecosComando.ExecuteScalar()

                With enderecosComando
                    .CommandType = CommandType.Text
                    .CommandText = _
                        "SELECT ISNULL(SUM(Quantidade),0) AS Quantidade " + _
                        "FROM dbo.DOCUMENTO_LN " + _
                        "WHERE (Codigo IN " + _
                        "(SELECT Codigo_Auto " + _
                        "FROM dbo.DOCUMENTO_CB " + _
                        "WHERE (Data_Entrega >= CONVERT(smalldatetime, @Ini, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @Fim, 105)) AND (Pronto = 0) AND (Executing = 0) AND (Tipo_Doc IN (3, 5, 6)))) AND (Codigo_Auto IN " + _
                        "(SELECT CodLinhaDocumento " + _
                        "FROM dbo.Linhas_Com_Tempera " + _
                        "WHERE (CodLinhaDocumento > 0))) AND (TpProd = 'VD')"
                    .Connection = myCon
                End With

                lblVD_TG.Text = CInt(enderecosComando.ExecuteScalar().ToString)

                With enderecosComando
                    .CommandType = CommandType.Text
                    .CommandText = _
                        "SELECT ISNULL(SUM(Quantidade),0) AS Quantidade " + _
                        "FROM dbo.DOCUMENTO_LN " + _
                        "WHERE (Codigo IN " + _
                        "(SELECT Codigo_Auto " + _
                        "FROM dbo.DOCUMENTO_CB " + _
                        "WHERE (Data_Entrega >= CONVERT(smalldatetime, @Ini, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @Fim, 105)) AND (Pronto = 0) AND (Executing = 0) AND (Tipo_Doc IN (3, 5, 6)))) AND (Codigo_Auto IN " + _
                        "(SELECT CodLinhaDocumento " + _
                        "FROM dbo.Linhas_Com_Tempera " + _
                        "WHERE (CodLinhaDocumento > 0))) AND (TpProd = 'VS')"
                    .Connection = myCon
                End With

                lblVS_TG.Text = CInt(enderecosComando.ExecuteScalar().ToString)

                Finally
                    myCon.Close()
                End Try

            End If

            ' Keeps headers with Pronto = 0 and Executing = 1. Apart from that condition, the
            ' three queries match the previous branch.
            If CmbFiltro.Text = "Ordens em Produção" Then


                Dim myCon As SqlConnection = Nothing
                Dim enderecosComando As SqlCommand
                Dim connString As String = My.Settings.BrirobexConnectionString

                myCon = New SqlConnection(connString)
                enderecosComando = New SqlCommand()
                enderecosComando.Parameters.AddWithValue("@Ini", DtpData_Inicio.Text)
                enderecosComando.Parameters.AddWithValue("@Fim", DtpData_Fim.Text)


                With enderecosComando
                    .CommandType = CommandType.Text
                    .CommandText = _
                        "SELECT ISNULL(SUM(Area),0) AS Area " + _
                        "FROM dbo.DOCUMENTO_LN " + _
                        "WHERE (Codigo IN " + _
                        "(SELECT Codigo_Auto " + _
                        "FROM dbo.DOCUMENTO_CB " + _
                        "WHERE (Data_Entrega >= CONVERT(smalldatetime, @Ini, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @Fim, 105)) AND (Pronto = 0) AND (Executing = 1) AND (Tipo_Doc IN (3, 5, 6)))) AND (Codigo_Auto IN " + _
                        "(SELECT CodLinhaDocumento " + _
                        "FROM dbo.Linhas_Com_Tempera " + _
                        "WHERE (CodLinhaDocumento > 0)))  "
                    .Connection = myCon
                End With

                myCon.Open()
                Try

                lblM2_TG.Text = enderecosComando.ExecuteScalar()

                With enderecosComando
                    .CommandType = CommandType.Text
                    .CommandText = _
                        "SELECT ISNULL(SUM(Quantidade),0) AS Quantidade " + _
                        "FROM dbo.DOCUMENTO_LN " + _
                        "WHERE (Codigo IN " + _
                        "(SELECT Codigo_Auto " + _
                        "FROM dbo.DOCUMENTO_CB " + _
                        "WHERE (Data_Entrega >= CONVERT(smalldatetime, @Ini, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @Fim, 105)) AND (Pronto = 0) AND (Executing = 1) AND (Tipo_Doc IN (3, 5, 6)))) AND (Codigo_Auto IN " + _
                        "(SELECT CodLinhaDocumento " + _
                        "FROM dbo.Linhas_Com_Tempera " + _
                        "WHERE (CodLinhaDocumento > 0))) AND (TpProd = 'VD')"
                    .Connection = myCon
                End With

                lblVD_TG.Text = CInt(enderecosComando.ExecuteScalar().ToString)

                With enderecosComando
                    .CommandType = CommandType.Text
                    .CommandText = _
                        "SELECT ISNULL(SUM(Quantidade),0) AS Quantidade " + _
                        "FROM dbo.DOCUMENTO_LN " + _
                        "WHERE (Codigo IN " + _
                        "(SELECT Codigo_Auto " + _
                        "FROM dbo.DOCUMENTO_CB " + _
                        "WHERE (Data_Entrega >= CONVERT(smalldatetime, @Ini, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @Fim, 105)) AND (Pronto = 0) AND (Executing = 1) AND (Tipo_Doc IN (3, 5, 6)))) AND (Codigo_Auto IN " + _
                        "(SELECT CodLinhaDocumento " + _
                        "FROM dbo.Linhas_Com_Tempera " + _
                        "WHERE (CodLinhaDocumento > 0))) AND (TpProd = 'VS')"
                    .Connection = myCon
                End With

                lblVS_TG.Text = CInt(enderecosComando.ExecuteScalar().ToString)

                Finally
                    myCon.Close()
                End Try

            End If

            ' Keeps headers with Pronto = 1 and Executing = 0. Apart from that condition, the
            ' three queries match the previous branches.
            If CmbFiltro.Text = "Ordens Prontas Expedir" Then


                Dim myCon As SqlConnection = Nothing
                Dim enderecosComando As SqlCommand
                Dim connString As String = My.Settings.BrirobexConnectionString

                myCon = New SqlConnection(connString)
                enderecosComando = New SqlCommand()
                enderecosComando.Parameters.AddWithValue("@Ini", DtpData_Inicio.Text)
                enderecosComando.Parameters.AddWithValue("@Fim", DtpData_Fim.Text)


                With enderecosComando
                    .CommandType = CommandType.Text
                    .CommandText = _
                        "SELECT ISNULL(SUM(Area),0) AS Area " + _
                        "FROM dbo.DOCUMENTO_LN " + _
                        "WHERE (Codigo IN " + _
                        "(SELECT Codigo_Auto " + _
                        "FROM dbo.DOCUMENTO_CB " + _
                        "WHERE (Data_Entrega >= CONVERT(smalldatetime, @Ini, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @Fim, 105)) AND (Pronto = 1) AND (Executing = 0) AND (Tipo_Doc IN (3, 5, 6)))) AND (Codigo_Auto IN " + _
                        "(SELECT CodLinhaDocumento " + _
                        "FROM dbo.Linhas_Com_Tempera " + _
                        "WHERE (CodLinhaDocumento > 0)))  "
                    .Connection = myCon
                End With

                myCon.Open()
                Try

                lblM2_TG.Text = enderecosComando.ExecuteScalar()

                With enderecosComando
                    .CommandType = CommandType.Text
                    .CommandText = _
                        "SELECT ISNULL(SUM(Quantidade),0) AS Quantidade " + _
                        "FROM dbo.DOCUMENTO_LN " + _
                        "WHERE (Codigo IN " + _
                        "(SELECT Codigo_Auto " + _
                        "FROM dbo.DOCUMENTO_CB " + _
                        "WHERE (Data_Entrega >= CONVERT(smalldatetime, @Ini, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @Fim, 105)) AND (Pronto = 1) AND (Executing = 0) AND (Tipo_Doc IN (3, 5, 6)))) AND (Codigo_Auto IN " + _
                        "(SELECT CodLinhaDocumento " + _
                        "FROM dbo.Linhas_Com_Tempera " + _
                        "WHERE (CodLinhaDocumento > 0))) AND (TpProd = 'VD')"
                    .Connection = myCon
                End With

                lblVD_TG.Text = CInt(enderecosComando.ExecuteScalar().ToString)

                With enderecosComando
                    .CommandType = CommandType.Text
                    .CommandText = _
                        "SELECT ISNULL(SUM(Quantidade),0) AS Quantidade " + _
                        "FROM dbo.DOCUMENTO_LN " + _
                        "WHERE (Codigo IN " + _
                        "(SELECT Codigo_Auto " + _
                        "FROM dbo.DOCUMENTO_CB " + _
                        "WHERE (Data_Entrega >= CONVERT(smalldatetime, @Ini, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @Fim, 105)) AND (Pronto = 1) AND (Executing = 0) AND (Tipo_Doc IN (3, 5, 6)))) AND (Codigo_Auto IN " + _
                        "(SELECT CodLinhaDocumento " + _
                        "FROM dbo.Linhas_Com_Tempera " + _
                        "WHERE (CodLinhaDocumento > 0))) AND (TpProd = 'VS')"
                    .Connection = myCon
                End With

                lblVS_TG.Text = CInt(enderecosComando.ExecuteScalar().ToString)

                Finally
                    myCon.Close()
                End Try

            End If


            ' First rebuilds the class-level Filtro_Zona from the zones selected in
            ' ZONASDataGridView. It then runs the same three queries and header conditions (Pronto
            ' = 1, Executing = 0) as the previous branch.
            If CmbFiltro.Text = "Ordens Prontas Expedir Por Zona" Then

                Dim Cont_Arm As Integer = 0
                ' Resetting the field first stops zones from an earlier call from piling up. With
                ' no row selected, Filtro_Zona stays empty.
                Filtro_Zona = ""

                ' Walks every row and keeps only the selected ones, taking the first cell's value.
                ' The first match has no leading "or". For example, selected rows Norte and Sul
                ' give " Descricao = 'Norte'  or  Descricao = 'Sul' ". A row whose first cell is
                ' Nothing throws here, before any query runs, and the outer Catch reports it.
                For Cont_Arm = 0 To ZONASDataGridView.RowCount - 1
                    If ZONASDataGridView.Rows(Cont_Arm).Selected = True Then
                        If Filtro_Zona = "" Then
                            Filtro_Zona = Filtro_Zona & " Descricao = '" & ZONASDataGridView.Rows(Cont_Arm).Cells(0).Value.ToString & "' "
                        Else
                            Filtro_Zona = Filtro_Zona & " or  Descricao = '" & ZONASDataGridView.Rows(Cont_Arm).Cells(0).Value.ToString & "' "
                        End If
                    End If
                Next

                Dim myCon As SqlConnection = Nothing
                Dim enderecosComando As SqlCommand
                Dim connString As String = My.Settings.BrirobexConnectionString

                myCon = New SqlConnection(connString)
                enderecosComando = New SqlCommand()
                enderecosComando.Parameters.AddWithValue("@Ini", DtpData_Inicio.Text)
                enderecosComando.Parameters.AddWithValue("@Fim", DtpData_Fim.Text)


                ' Same header and line conditions as in the "Ordens Prontas Expedir" branch, with
                ' the same parameters.
                With enderecosComando
                    .CommandType = CommandType.Text
                    .CommandText = _
                    "SELECT ISNULL(SUM(Area),0) AS Area " + _
                    "FROM dbo.DOCUMENTO_LN " + _
                    "WHERE (Codigo IN (SELECT Codigo_Auto " + _
                    "FROM dbo.DOCUMENTO_CB " + _
                    "WHERE (Data_Entrega >= CONVERT(smalldatetime, @Ini, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @Fim, 105)) AND (Pronto = 1) AND (Executing = 0) AND (Tipo_Doc IN (3, 5, 6)))) AND (Codigo_Auto IN " + _
                    "(SELECT CodLinhaDocumento " + _
                    "FROM dbo.Linhas_Com_Tempera " + _
                    "WHERE (CodLinhaDocumento > 0)))  "
                    .Connection = myCon
                End With

                ' Opened only after Filtro_Zona is built, so an error while building it never
                ' leaves a connection open.
                myCon.Open()
                Try

                lblM2_TG.Text = enderecosComando.ExecuteScalar()

                With enderecosComando
                    .CommandType = CommandType.Text
                    .CommandText = _
                    "SELECT ISNULL(SUM(Quantidade),0) AS Quantidade " + _
                    "FROM dbo.DOCUMENTO_LN " + _
                    "WHERE (Codigo IN (SELECT Codigo_Auto " + _
                    "FROM dbo.DOCUMENTO_CB " + _
                    "WHERE (Data_Entrega >= CONVERT(smalldatetime, @Ini, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @Fim, 105)) AND (Pronto = 1) AND (Executing = 0) AND (Tipo_Doc IN (3, 5, 6)))) AND (Codigo_Auto IN " + _
                    "(SELECT CodLinhaDocumento " + _
                    "FROM dbo.Linhas_Com_Tempera " + _
                    "WHERE (CodLinhaDocumento > 0))) AND (TpProd = 'VD')"
                    .Connection = myCon
                End With

                lblVD_TG.Text = CInt(enderecosComando.ExecuteScalar().ToString)

                With enderecosComando
                    .CommandType = CommandType.Text
                    .CommandText = _
                    "SELECT ISNULL(SUM(Quantidade),0) AS Quantidade " + _
                    "FROM dbo.DOCUMENTO_LN " + _
                    "WHERE (Codigo IN (SELECT Codigo_Auto " + _
                    "FROM dbo.DOCUMENTO_CB " + _
                    "WHERE (Data_Entrega >= CONVERT(smalldatetime, @Ini, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @Fim, 105)) AND (Pronto = 1) AND (Executing = 0) AND (Tipo_Doc IN (3, 5, 6)))) AND (Codigo_Auto IN " + _
                    "(SELECT CodLinhaDocumento " + _
                    "FROM dbo.Linhas_Com_Tempera " + _
                    "WHERE (CodLinhaDocumento > 0))) AND (TpProd = 'VS')"
                    .Connection = myCon
                End With

                lblVS_TG.Text = CInt(enderecosComando.ExecuteScalar().ToString)

                Finally
                    myCon.Close()
                End Try

            End If

        Catch

            ' Shown for any failure in any branch, including a date text that CONVERT cannot
            ' parse, a failed connection or a CInt overflow. The exception is not rethrown.
            BrirobexComponents.MessageBox.Show("Erro ao actualizar totais!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try


    End Sub

    ''' <summary>
    ''' Fills lblM2_TD, lblVD_TD and lblVS_TD for the single document whose CODIGO equals Cod_Doc.
    ''' Errors show a message, as in Actualiza_Totais_Tempera.
    ''' </summary>
    Private Sub Actualiza_Totais_Tempera_Documento(ByVal Cod_Doc As String)

        ' Same structure as Actualiza_Totais_Tempera, but with a single query set and no
        ' dependency on CmbFiltro.
        Try

            Dim cnll As String

            Dim cn1 As SqlClient.SqlConnection


            cnll = My.Settings.BrirobexConnectionString
            cn1 = New SqlClient.SqlConnection(cnll)


            Dim myCon As SqlConnection = Nothing
            Dim enderecosComando As SqlCommand
            Dim connString As String = My.Settings.BrirobexConnectionString

            myCon = New SqlConnection(connString)
            enderecosComando = New SqlCommand()
            ' If replaces a Nothing Cod_Doc with an empty string, so the parameter always carries
            ' a string value.
            enderecosComando.Parameters.AddWithValue("@CodDoc", If(Cod_Doc, String.Empty))
            enderecosComando.Parameters.AddWithValue("@Ini", DtpData_Inicio.Text)
            enderecosComando.Parameters.AddWithValue("@Fim", DtpData_Fim.Text)


            With enderecosComando
                .CommandType = CommandType.Text
                ' This area query selects the header only by CODIGO and takes lines through the
                ' three work tables by tempering work code. It applies neither the date range nor
                ' Tipo_Doc, although @Ini and @Fim are copied. So the area can be non-zero while
                ' the VD and VS counts below are 0, when the document's delivery date is outside
                ' the pickers' range. UNION ALL counts a line once per work table that lists it.
                .CommandText = _
                        "DECLARE @CodFT AS VARCHAR(50) " + _
                    "DECLARE @Data_Ini AS VARCHAR(50) " + _
                    "DECLARE @Data_Fim AS VARCHAR(50) " + _
                    "DECLARE @Pronto AS BIT " + _
                    "DECLARE @Execut AS BIT " + _
                    "SET @CodFT = @CodDoc " + _
                    "SET @Data_Ini = @Ini " + _
                    "SET @Data_Fim = @Fim " + _
                    "SET @Pronto = 0 " + _
                    "SET @Execut = 0 " + _
                       "SELECT ISNULL(SUM(AREA),0) AS AREA FROM ( " + _
                       "SELECT AREA FROM DOCUMENTO_LN WHERE CODIGO_AUTO IN " + _
                       "(SELECT CODLINHADOCUMENTO FROM DOCUMENTO_WORK_LN WHERE CODLINHADOCUMENTO IN (SELECT CODIGO_AUTO FROM DOCUMENTO_LN WHERE CODIGO IN " + _
                       "(SELECT CODIGO_AUTO FROM DOCUMENTO_CB WHERE CODIGO = @CODFT )) AND ((CODWORK = 'TEMPVS') OR (CODWORK = 'TEMPVD') OR (CODWORK = 'TEMPVT'))) " + _
                       "UNION ALL SELECT AREA FROM DOCUMENTO_LN WHERE CODIGO_AUTO IN " + _
                       "(SELECT CODLINHADOCUMENTO FROM DOCUMENTO_WORK_LN_2 WHERE CODLINHADOCUMENTO IN (SELECT CODIGO_AUTO FROM DOCUMENTO_LN WHERE CODIGO IN " + _
                       "(SELECT CODIGO_AUTO FROM DOCUMENTO_CB WHERE CODIGO = @CODFT )) AND ((CODWORK = 'TEMPVS') OR (CODWORK = 'TEMPVD') OR (CODWORK = 'TEMPVT'))) " + _
                        "UNION ALL SELECT AREA FROM DOCUMENTO_LN WHERE CODIGO_AUTO IN " + _
                       "(SELECT CODLINHADOCUMENTO FROM DOCUMENTO_WORK_LN_3 WHERE CODLINHADOCUMENTO IN (SELECT CODIGO_AUTO FROM DOCUMENTO_LN WHERE CODIGO IN " + _
                       "(SELECT CODIGO_AUTO FROM DOCUMENTO_CB WHERE CODIGO = @CODFT )) AND ((CODWORK = 'TEMPVS') OR (CODWORK = 'TEMPVD') OR (CODWORK = 'TEMPVT')))" + _
                       ") AS SOMATORIO"

                .Connection = myCon
            End With

            ' The area, VD and VS queries run in that order on this one connection, and the
            ' Finally closes it whether or not they succeed.
            myCon.Open()
            Try

            ' lblM2_TD receives the scalar through implicit conversion, the same way as lblM2_TG.
            lblM2_TD.Text = enderecosComando.ExecuteScalar()

            With enderecosComando
                .CommandType = CommandType.Text
                ' Adds CODIGO = @CodDoc to the date and Tipo_Doc conditions used for the range
                ' totals. The line must also be in Linhas_Com_Tempera and have TpProd 'VD'.
                .CommandText = _
                    "SELECT ISNULL(SUM(Quantidade),0) AS Quantidade " + _
                    "FROM dbo.DOCUMENTO_LN " + _
                    "WHERE (Codigo IN " + _
                    "(SELECT Codigo_Auto " + _
                    "FROM dbo.DOCUMENTO_CB " + _
                    "WHERE CODIGO = @CodDoc AND (Data_Entrega >= CONVERT(smalldatetime, @Ini, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @Fim, 105))  AND (Tipo_Doc IN (3, 5, 6)))) AND (Codigo_Auto IN " + _
                    "(SELECT CodLinhaDocumento " + _
                    "FROM dbo.Linhas_Com_Tempera " + _
                    "WHERE (CodLinhaDocumento > 0))) AND (TpProd = 'VD')"
                .Connection = myCon
            End With

            ' CInt rounds a fractional sum, and an overflow throws into the Catch below, leaving
            ' lblVS_TD unchanged.
            lblVD_TD.Text = CInt(enderecosComando.ExecuteScalar().ToString)

            With enderecosComando
                .CommandType = CommandType.Text
                .CommandText = _
                    "SELECT ISNULL(SUM(Quantidade),0) AS Quantidade " + _
                    "FROM dbo.DOCUMENTO_LN " + _
                    "WHERE (Codigo IN " + _
                    "(SELECT Codigo_Auto " + _
                    "FROM dbo.DOCUMENTO_CB " + _
                    "WHERE CODIGO = @CodDoc AND (Data_Entrega >= CONVERT(smalldatetime, @Ini, 105)) AND (Data_Entrega <= CONVERT(smalldatetime, @Fim, 105))  AND (Tipo_Doc IN (3, 5, 6)))) AND (Codigo_Auto IN " + _
                    "(SELECT CodLinhaDocumento " + _
                    "FROM dbo.Linhas_Com_Tempera " + _
                    "WHERE (CodLinhaDocumento > 0))) AND (TpProd = 'VS')"
                .Connection = myCon
            End With

            ' Last of the three queries; it shares @CodDoc, @Ini and @Fim with the VD query and
            ' differs only by TpProd 'VS'.
            lblVS_TD.Text = CInt(enderecosComando.ExecuteScalar().ToString)

            Finally
                myCon.Close()
            End Try

        Catch

            BrirobexComponents.MessageBox.Show("Erro ao actualizar totais do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try


    End Sub

    ''' <summary>
    ''' Two-step lookup. It reads COD_PROD_TRP from the DOCUMENTO_LN row whose CODIGO_AUTO equals
    ''' CodLinha, then returns the DESCRICAO of a PRODUTOS row whose CODIGO matches that code. It
    ''' has no declared return type, so callers receive an Object holding the description, not the
    ''' code. Both queries share one connection, which the Finally closes.
    ''' </summary>
    Private Function GetCodProdutoVTLinha(ByVal CodLinha As String)

        Dim myCon As SqlConnection = Nothing
        ' Starts empty, so a failure in the first query returns that empty value. A failure in the
        ' second query returns the product code read by the first.
        Dim Cod_Produto_Trp As String = String.Empty
        Dim connString As String = My.Settings.BrirobexConnectionString

        Dim enderecosComando As SqlCommand

        Try

            myCon = New SqlConnection(connString)

            enderecosComando = New SqlCommand()
            With enderecosComando
                .CommandType = CommandType.Text
                .CommandText = "SELECT COD_PROD_TRP FROM DOCUMENTO_LN WHERE CODIGO_AUTO = @CodLinha"
                ' If passes an empty string when CodLinha is Nothing, keeping the parameter a
                ' string.
                .Parameters.AddWithValue("@CodLinha", If(CodLinha, String.Empty))
                .Connection = myCon
            End With
            myCon.Open()

            ' Convert.ToString turns both a missing row (Nothing) and a NULL column (DBNull) into
            ' an empty string, so the second query always gets a string parameter.
            Cod_Produto_Trp = Convert.ToString(enderecosComando.ExecuteScalar())

            ' Because of LIKE, any % or _ inside the product code acts as a wildcard. TOP 1 has no
            ' ORDER BY, so when several products match, which description comes back is not fixed.
            Dim descricaoComando As New SqlCommand() With {.CommandType = CommandType.Text, .CommandText = "SELECT TOP 1 DESCRICAO FROM PRODUTOS WHERE CODIGO LIKE @Codigo", .Connection = myCon}
            descricaoComando.Parameters.AddWithValue("@Codigo", If(Cod_Produto_Trp, String.Empty))
            ' When no product matches, ExecuteScalar returns Nothing, and that becomes the
            ' function's result.
            Cod_Produto_Trp = descricaoComando.ExecuteScalar()

        Catch ex As Exception

            ' The error is only shown. The function still returns whatever Cod_Produto_Trp held
            ' when the exception happened.
            BrirobexComponents.MessageBox.Show("Erro ao verificar código do produto da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally

            ' Runs after success or failure, so the connection opened above is closed before the
            ' value is returned.
            myCon.Close()

        End Try


        Return Cod_Produto_Trp

    End Function

    ''' <summary>
    ''' Same two-step lookup as GetCodProdutoVTLinha, but reading COD_PROD_DP instead of
    ''' COD_PROD_TRP. It returns the matching product description, Nothing when no product matches,
    ''' and a partial value after an error.
    ''' </summary>
    Private Function GetCodProdutoVDLinha(ByVal CodLinha As String)

        Dim myCon As SqlConnection = Nothing
        Dim Cod_Produto_Trp As String = String.Empty
        Dim connString As String = My.Settings.BrirobexConnectionString

        Dim enderecosComando As SqlCommand

        Try

            myCon = New SqlConnection(connString)

            enderecosComando = New SqlCommand()
            With enderecosComando
                .CommandType = CommandType.Text
                .CommandText = "SELECT COD_PROD_DP FROM DOCUMENTO_LN WHERE CODIGO_AUTO = @CodLinha"
                ' If passes an empty string when CodLinha is Nothing, so the parameter is always
                ' typed as a string.
                .Parameters.AddWithValue("@CodLinha", If(CodLinha, String.Empty))
                .Connection = myCon
            End With
            myCon.Open()

            ' Convert.ToString turns both a missing row and a NULL column into an empty string, so
            ' the second query always gets a string parameter.
            Cod_Produto_Trp = Convert.ToString(enderecosComando.ExecuteScalar())

            ' LIKE treats % and _ in the code as wildcards, and TOP 1 without ORDER BY leaves the
            ' choice among several matches open.
            Dim descricaoComando As New SqlCommand() With {.CommandType = CommandType.Text, .CommandText = "SELECT TOP 1 DESCRICAO FROM PRODUTOS WHERE CODIGO LIKE @Codigo", .Connection = myCon}
            descricaoComando.Parameters.AddWithValue("@Codigo", If(Cod_Produto_Trp, String.Empty))
            ' This overwrites the product code with its description. When no product row matches,
            ' ExecuteScalar returns Nothing, and that becomes the function's result.
            Cod_Produto_Trp = descricaoComando.ExecuteScalar()

        Catch ex As Exception

            ' After this message, the caller receives an empty string if the first query failed,
            ' or the product code if only the description lookup failed.
            BrirobexComponents.MessageBox.Show("Erro ao verificar código do produto da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally

            ' Closes the shared connection whether the lookups succeeded or the Catch ran.
            myCon.Close()

        End Try


        Return Cod_Produto_Trp

    End Function

End Class
