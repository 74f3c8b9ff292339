' Builds tempering batches from production-order lines that still have pending tempering work,
' meaning work code TEMPVS or TEMPVD with Pronto = 0 in any of the three work-line tables. A radio
' button picks how candidates are chosen: today's orders, glass type, any pending order, or every
' pending line. Carrega_Grid_Inicial fills GridTemp with the choices, or fills GridLinhas directly
' in the last mode. Button2 joins the rows selected in GridTemp into a quoted list, Carrega_Linhas
' loads the matching lines into GridLinhas, and Criar_Lotes reads GridLinhas to write one
' LOTES_TEMPERA_CB header per distinct glass code, then its LOTES_TEMPERA_LN lines, then the
' header totals. Each database helper opens and closes its own connection per call, and the class
' fields carry the selection strings, the grid layout state and the batch error flag between these
' steps.
Imports System.Data.SqlClient


Public Class Lotes_Tempera

    ''' <summary>
    ''' Layout flag: 1 while the two grids sit in their upper position, 0 after RadioButton1 has
    ''' moved them 31 pixels down. The other radio handlers move them back up only when it is 0, so
    ''' the shift is never undone twice.
    ''' </summary>
    Dim Subiu As Integer = 1
    ''' <summary>
    ''' Glass codes picked in GridTemp in glass-type mode, held as a quoted, comma-joined list such
    ''' as 'A','B'. Button2_Click clears and rebuilds it on each click.
    ''' </summary>
    Dim Tipos_Vidro As String
    ''' <summary>
    ''' Order codes picked in GridTemp, in the same quoted form as Tipos_Vidro. Carrega_Linhas
    ''' splits it back into one query parameter per order.
    ''' </summary>
    Dim Ordens_Fab As String
    ''' <summary>
    ''' Set by Inserir_Lote_LN when a line insert fails and reset at the start of Criar_Lotes, which
    ''' reads it at the end to choose between the success and error message. Header insert and
    ''' header update failures show their own message but leave it unchanged.
    ''' </summary>
    Dim ErroLote As Boolean = False

    ''' <summary>
    ''' Fills the selection grid for the chosen mode. "DE", "OF" and "TV" put candidate orders or
    ''' glass codes in GridTemp for the user to pick from, while "TD" skips that step and loads
    ''' every pending line straight into GridLinhas. SqlDataAdapter.Fill opens and closes the
    ''' connection itself when it is closed, so it is never opened here. Any other mode string loads
    ''' nothing.
    ''' </summary>
    Private Sub Carrega_Grid_Inicial(ByVal TipoSelect As String)
        Dim objAbrir As DataSet
        Dim objDataAdapter As SqlDataAdapter

        Dim ConnectionString As String = My.Settings.BrirobexConnectionString

        Dim dbConnection As New SqlConnection(ConnectionString)

        Select Case TipoSelect
            Case "DE"
                ' Order headers that own at least one line with pending tempering work in any of
                ' the three work-line tables, limited to those issued today. The time is stripped
                ' from GETDATE() by converting with style 112 to an eight-digit yyyymmdd string
                ' and casting back, so only rows whose DataEmissao equals today's date with no
                ' time part match.
                objDataAdapter = New SqlDataAdapter("select Codigo,Cod_Cliente,Nome_Cliente,DataEmissao  from DOCUMENTO_CB where Codigo_Auto in (SELECT  Codigo " &
                                                    "FROM DOCUMENTO_LN WHERE (Codigo_Auto IN " &
                                                    "(SELECT CodLinhaDocumento FROM dbo.DOCUMENTO_WORK_LN " &
                                                    "WHERE (Codwork = 'TEMPVS' OR Codwork = 'TEMPVD') AND (Pronto = 0) " &
                                                    "UNION ALL " &
                                                    "SELECT CodLinhaDocumento FROM dbo.DOCUMENTO_WORK_LN_2 " &
                                                    "WHERE (Codwork = 'TEMPVS' OR Codwork = 'TEMPVD') AND (Pronto = 0) " &
                                                    "UNION ALL " &
                                                    "SELECT CodLinhaDocumento FROM dbo.DOCUMENTO_WORK_LN_3 " &
                                                    "WHERE (Codwork = 'TEMPVS' OR Codwork = 'TEMPVD') AND (Pronto = 0)))) AND DataEmissao = (select cast(CONVERT(varchar(8), (SELECT GETDATE()), 112) AS datetime))", dbConnection)

                objAbrir = New DataSet()
                objDataAdapter.Fill(objAbrir, "DOCUMENTO_CB")
                GridTemp.DataSource = objAbrir.Tables("DOCUMENTO_CB")
                Application.DoEvents()
                ' Column 2 is Nome_Cliente in this query's column order; it takes the spare width
                ' of the grid.
                GridTemp.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Case "TV"

                ' Glass-type mode lists each distinct product code in Vidro_Com_Tempera once, in a
                ' single column stretched to the grid width.
                objDataAdapter = New SqlDataAdapter("SELECT DISTINCT Cod_Prod FROM Vidro_Com_Tempera", dbConnection)
                objAbrir = New DataSet()
                objDataAdapter.Fill(objAbrir, "DOCUMENTO_CB")
                GridTemp.DataSource = objAbrir.Tables("DOCUMENTO_CB")
                Application.DoEvents()
                GridTemp.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Case "OF"


                ' Same pending-order header query as "DE" but without the issue-date condition, so
                ' orders from any day appear.
                objDataAdapter = New SqlDataAdapter("select Codigo,Cod_Cliente,Nome_Cliente,DataEmissao  from DOCUMENTO_CB where Codigo_Auto in (SELECT  Codigo " &
                                                    "FROM DOCUMENTO_LN WHERE (Codigo_Auto IN " &
                                                    "(SELECT CodLinhaDocumento FROM dbo.DOCUMENTO_WORK_LN " &
                                                    "WHERE (Codwork = 'TEMPVS' OR Codwork = 'TEMPVD') AND (Pronto = 0) " &
                                                    "UNION ALL " &
                                                    "SELECT CodLinhaDocumento FROM dbo.DOCUMENTO_WORK_LN_2 " &
                                                    "WHERE (Codwork = 'TEMPVS' OR Codwork = 'TEMPVD') AND (Pronto = 0) " &
                                                    "UNION ALL " &
                                                    "SELECT CodLinhaDocumento FROM dbo.DOCUMENTO_WORK_LN_3 " &
                                                    "WHERE (Codwork = 'TEMPVS' OR Codwork = 'TEMPVD') AND (Pronto = 0))))", dbConnection)
                objAbrir = New DataSet()
                objDataAdapter.Fill(objAbrir, "DOCUMENTO_CB")
                GridTemp.DataSource = objAbrir.Tables("DOCUMENTO_CB")
                Application.DoEvents()
                Try
                    GridTemp.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                Catch
                End Try
            Case "TD"

                ' Loads every pending line without asking for a selection. Each UNION ALL branch
                ' tags its rows with Vd '1', '2' or '3' according to which work-line table
                ' (DOCUMENTO_WORK_LN, _2 or _3) marks them pending. Criar_Lotes uses that tag to
                ' choose the product column and the optimized dimensions of that layer. A line
                ' pending in more than one table appears once per table.
                objDataAdapter = New SqlDataAdapter("SELECT '1' AS Vd, TpProd, Cod_Prod, Quantidade, Largura, Altura, Area, Cod_Prod_Dp, Cod_Prod_Trp, Area_Unit, AreaOptz, LargOpti_1, AltOpti_1, LargOpti_2, AltOpti_2, LargOpti_3, AltOpti_3, Area_Unit_Optz, Area_Total_Optz, Codigo,ArestaMM,NArestasLarg,NArestasAlt,ArestaMM_2,ArestaMM_3 FROM dbo.DOCUMENTO_LN WHERE (Codigo_Auto IN " &
                                                    "(SELECT CodLinhaDocumento FROM dbo.DOCUMENTO_WORK_LN " &
                                                    "WHERE (Codwork = 'TEMPVS' OR Codwork = 'TEMPVD') AND (Pronto = 0))) UNION ALL SELECT '2' AS Vd, TpProd, Cod_Prod, Quantidade, Largura, Altura, Area, Cod_Prod_Dp, Cod_Prod_Trp, Area_Unit, AreaOptz, LargOpti_1, AltOpti_1, LargOpti_2, AltOpti_2, LargOpti_3, AltOpti_3, Area_Unit_Optz, Area_Total_Optz, Codigo,ArestaMM,NArestasLarg,NArestasAlt,ArestaMM_2,ArestaMM_3 " &
                                                    " FROM dbo.DOCUMENTO_LN " &
                                                    "WHERE (Codigo_Auto IN " &
                                                    "(SELECT CodLinhaDocumento FROM dbo.DOCUMENTO_WORK_LN_2 " &
                                                    "WHERE (Codwork = 'TEMPVS' OR Codwork = 'TEMPVD') AND (Pronto = 0))) UNION ALL SELECT '3' AS Vd, TpProd, Cod_Prod, Quantidade, Largura, Altura, Area, Cod_Prod_Dp, Cod_Prod_Trp, Area_Unit, AreaOptz, LargOpti_1, AltOpti_1, LargOpti_2, " &
                                                    " AltOpti_2, LargOpti_3, AltOpti_3, Area_Unit_Optz, Area_Total_Optz, Codigo,ArestaMM,NArestasLarg,NArestasAlt,ArestaMM_2,ArestaMM_3 " &
                                                    " FROM dbo.DOCUMENTO_LN " &
                                                    "WHERE (Codigo_Auto IN " &
                                                    "(SELECT CodLinhaDocumento FROM dbo.DOCUMENTO_WORK_LN_3 " &
                                                    "WHERE (Codwork = 'TEMPVS' OR Codwork = 'TEMPVD') AND (Pronto = 0)))", dbConnection)
                objAbrir = New DataSet()
                objDataAdapter.Fill(objAbrir, "DOCUMENTO_LN")
                ' GridLinhas is filled directly here; RadioButton4 hides GridTemp in this mode
                ' because there is nothing to pick.
                GridLinhas.DataSource = objAbrir.Tables("DOCUMENTO_LN")


        End Select


    End Sub
    ''' <summary>
    ''' Loads into GridLinhas the pending lines that Criar_Lotes will batch. OrdensF arrives as the
    ''' quoted list built by Button2_Click and is turned back into separate parameters rather than
    ''' pasted into the SQL. TipoVd is not read here.
    ''' </summary>
    Private Sub Carrega_Linhas(ByVal TipoSelect As String, ByVal OrdensF As String, ByVal TipoVd As String)
        Dim objAbrir As DataSet
        Dim objDataAdapter As SqlDataAdapter

        Dim ConnectionString As String = My.Settings.BrirobexConnectionString

        Dim dbConnection As New SqlConnection(ConnectionString)

        ' Worked example: "'A1','B2'" loses its outer quotes to become "A1','B2", which splits on
        ' "','" into A1 and B2. The loop below then builds the placeholder list "@Ordem0,@Ordem1".
        ' An empty OrdensF gives one empty value and the single placeholder @Ordem0.
        Dim Valores_Ordens As String() = OrdensF.Trim("'"c).Split(New String() {"','"}, StringSplitOptions.None)
        Dim Lista_Ordens As String = String.Empty
        For Indice As Integer = 0 To Valores_Ordens.Length - 1
            Lista_Ordens = Lista_Ordens & "@Ordem" & Indice & ","
        Next
        Lista_Ordens = Lista_Ordens.TrimEnd(","c)

        Select Case TipoSelect
            Case "DE"

                ' Same three-branch line query as the "TD" load, with each branch also limited to
                ' lines whose Codigo is the Codigo_Auto of one of the selected order headers. The
                ' placeholder list is inserted three times, but each @OrdemN is declared only once
                ' below; SQL Server accepts this because a named parameter may appear several
                ' times in one batch.
                objDataAdapter = New SqlDataAdapter("SELECT '1' AS Vd, TpProd, Cod_Prod, Quantidade, Largura, Altura, Area, Cod_Prod_Dp, Cod_Prod_Trp, Area_Unit, AreaOptz, LargOpti_1, AltOpti_1, LargOpti_2, AltOpti_2, LargOpti_3, AltOpti_3, Area_Unit_Optz, Area_Total_Optz, Codigo,ArestaMM,NArestasLarg,NArestasAlt,ArestaMM_2,ArestaMM_3 FROM dbo.DOCUMENTO_LN WHERE (Codigo_Auto IN " &
                                                    "(SELECT CodLinhaDocumento FROM dbo.DOCUMENTO_WORK_LN " &
                                                    "WHERE (Codwork = 'TEMPVS' OR Codwork = 'TEMPVD') AND (Pronto = 0))) AND CODIGO IN (SELECT Codigo_Auto" &
                                                    " FROM DOCUMENTO_CB WHERE Codigo IN (" & Lista_Ordens & ")) UNION ALL SELECT '2' AS Vd, TpProd, Cod_Prod, Quantidade, Largura, Altura, Area, Cod_Prod_Dp, Cod_Prod_Trp, Area_Unit, AreaOptz, LargOpti_1, AltOpti_1, LargOpti_2, AltOpti_2, LargOpti_3, AltOpti_3, Area_Unit_Optz, Area_Total_Optz, Codigo,ArestaMM,NArestasLarg,NArestasAlt,ArestaMM_2,ArestaMM_3 " &
                                                    " FROM dbo.DOCUMENTO_LN " &
                                                    "WHERE (Codigo_Auto IN " &
                                                    "(SELECT CodLinhaDocumento FROM dbo.DOCUMENTO_WORK_LN_2 " &
                                                    "WHERE (Codwork = 'TEMPVS' OR Codwork = 'TEMPVD') AND (Pronto = 0))) AND CODIGO IN (SELECT Codigo_Auto" &
                                                    " FROM DOCUMENTO_CB WHERE Codigo IN (" & Lista_Ordens & ")) UNION ALL SELECT '3' AS Vd, TpProd, Cod_Prod, Quantidade, Largura, Altura, Area, Cod_Prod_Dp, Cod_Prod_Trp, Area_Unit, AreaOptz, LargOpti_1, AltOpti_1, LargOpti_2, " &
                                                    " AltOpti_2, LargOpti_3, AltOpti_3, Area_Unit_Optz, Area_Total_Optz, Codigo,ArestaMM,NArestasLarg,NArestasAlt,ArestaMM_2,ArestaMM_3 " &
                                                    " FROM dbo.DOCUMENTO_LN " &
                                                    "WHERE (Codigo_Auto IN " &
                                                    "(SELECT CodLinhaDocumento FROM dbo.DOCUMENTO_WORK_LN_3 " &
                                                    "WHERE (Codwork = 'TEMPVS' OR Codwork = 'TEMPVD') AND (Pronto = 0))) AND CODIGO IN (SELECT Codigo_Auto" &
                                                    " FROM DOCUMENTO_CB WHERE Codigo IN (" & Lista_Ordens & "))", dbConnection)
                ' Binds one parameter per order code, matching the placeholders built above by
                ' index.
                For Indice As Integer = 0 To Valores_Ordens.Length - 1
                    objDataAdapter.SelectCommand.Parameters.AddWithValue("@Ordem" & Indice, Valores_Ordens(Indice))
                Next
                objAbrir = New DataSet()
                objDataAdapter.Fill(objAbrir, "DOCUMENTO_LN")
                GridLinhas.DataSource = objAbrir.Tables("DOCUMENTO_LN")

            Case "TV"
                ' Glass-type mode loads all pending lines. The narrowing to the chosen glass codes
                ' happens in Criar_Lotes, which only writes lines whose layer product code matches
                ' one of them.
                objDataAdapter = New SqlDataAdapter("SELECT '1' AS Vd, TpProd, Cod_Prod, Quantidade, Largura, Altura, Area, Cod_Prod_Dp, Cod_Prod_Trp, Area_Unit, AreaOptz, LargOpti_1, AltOpti_1, LargOpti_2, AltOpti_2, LargOpti_3, AltOpti_3, Area_Unit_Optz, Area_Total_Optz, Codigo,ArestaMM,NArestasLarg,NArestasAlt,ArestaMM_2,ArestaMM_3 FROM dbo.DOCUMENTO_LN WHERE (Codigo_Auto IN " &
                                                    "(SELECT CodLinhaDocumento FROM dbo.DOCUMENTO_WORK_LN " &
                                                    "WHERE (Codwork = 'TEMPVS' OR Codwork = 'TEMPVD') AND (Pronto = 0))) UNION ALL SELECT '2' AS Vd, TpProd, Cod_Prod, Quantidade, Largura, Altura, Area, Cod_Prod_Dp, Cod_Prod_Trp, Area_Unit, AreaOptz, LargOpti_1, AltOpti_1, LargOpti_2, AltOpti_2, LargOpti_3, AltOpti_3, Area_Unit_Optz, Area_Total_Optz, Codigo,ArestaMM,NArestasLarg,NArestasAlt,ArestaMM_2,ArestaMM_3 " &
                                                    " FROM dbo.DOCUMENTO_LN " &
                                                    "WHERE (Codigo_Auto IN " &
                                                    "(SELECT CodLinhaDocumento FROM dbo.DOCUMENTO_WORK_LN_2 " &
                                                    "WHERE (Codwork = 'TEMPVS' OR Codwork = 'TEMPVD') AND (Pronto = 0))) UNION ALL SELECT '3' AS Vd, TpProd, Cod_Prod, Quantidade, Largura, Altura, Area, Cod_Prod_Dp, Cod_Prod_Trp, Area_Unit, AreaOptz, LargOpti_1, AltOpti_1, LargOpti_2, " &
                                                    " AltOpti_2, LargOpti_3, AltOpti_3, Area_Unit_Optz, Area_Total_Optz, Codigo,ArestaMM,NArestasLarg,NArestasAlt,ArestaMM_2,ArestaMM_3 " &
                                                    " FROM dbo.DOCUMENTO_LN " &
                                                    "WHERE (Codigo_Auto IN " &
                                                    "(SELECT CodLinhaDocumento FROM dbo.DOCUMENTO_WORK_LN_3 " &
                                                    "WHERE (Codwork = 'TEMPVS' OR Codwork = 'TEMPVD') AND (Pronto = 0)))", dbConnection)
                objAbrir = New DataSet()
                objDataAdapter.Fill(objAbrir, "DOCUMENTO_LN")
                GridLinhas.DataSource = objAbrir.Tables("DOCUMENTO_LN")

            Case "OF"


                ' Order mode uses the same order-filtered query as "DE"; the two modes differ only
                ' in which orders GridTemp offered.
                objDataAdapter = New SqlDataAdapter("SELECT '1' AS Vd, TpProd, Cod_Prod, Quantidade, Largura, Altura, Area, Cod_Prod_Dp, Cod_Prod_Trp, Area_Unit, AreaOptz, LargOpti_1, AltOpti_1, LargOpti_2, AltOpti_2, LargOpti_3, AltOpti_3, Area_Unit_Optz, Area_Total_Optz, Codigo,ArestaMM,NArestasLarg,NArestasAlt,ArestaMM_2,ArestaMM_3 FROM dbo.DOCUMENTO_LN WHERE (Codigo_Auto IN " &
                                                    "(SELECT CodLinhaDocumento FROM dbo.DOCUMENTO_WORK_LN " &
                                                    "WHERE (Codwork = 'TEMPVS' OR Codwork = 'TEMPVD') AND (Pronto = 0))) AND CODIGO IN (SELECT Codigo_Auto" &
                                                    " FROM DOCUMENTO_CB WHERE Codigo IN (" & Lista_Ordens & ")) UNION ALL SELECT '2' AS Vd, TpProd, Cod_Prod, Quantidade, Largura, Altura, Area, Cod_Prod_Dp, Cod_Prod_Trp, Area_Unit, AreaOptz, LargOpti_1, AltOpti_1, LargOpti_2, AltOpti_2, LargOpti_3, AltOpti_3, Area_Unit_Optz, Area_Total_Optz, Codigo,ArestaMM,NArestasLarg,NArestasAlt,ArestaMM_2,ArestaMM_3 " &
                                                    " FROM dbo.DOCUMENTO_LN " &
                                                    "WHERE (Codigo_Auto IN " &
                                                    "(SELECT CodLinhaDocumento FROM dbo.DOCUMENTO_WORK_LN_2 " &
                                                    "WHERE (Codwork = 'TEMPVS' OR Codwork = 'TEMPVD') AND (Pronto = 0))) AND CODIGO IN (SELECT Codigo_Auto" &
                                                    " FROM DOCUMENTO_CB WHERE Codigo IN (" & Lista_Ordens & ")) UNION ALL SELECT '3' AS Vd, TpProd, Cod_Prod, Quantidade, Largura, Altura, Area, Cod_Prod_Dp, Cod_Prod_Trp, Area_Unit, AreaOptz, LargOpti_1, AltOpti_1, LargOpti_2, " &
                                                    " AltOpti_2, LargOpti_3, AltOpti_3, Area_Unit_Optz, Area_Total_Optz, Codigo,ArestaMM,NArestasLarg,NArestasAlt,ArestaMM_2,ArestaMM_3 " &
                                                    " FROM dbo.DOCUMENTO_LN " &
                                                    "WHERE (Codigo_Auto IN " &
                                                    "(SELECT CodLinhaDocumento FROM dbo.DOCUMENTO_WORK_LN_3 " &
                                                    "WHERE (Codwork = 'TEMPVS' OR Codwork = 'TEMPVD') AND (Pronto = 0))) AND CODIGO IN (SELECT Codigo_Auto" &
                                                    " FROM DOCUMENTO_CB WHERE Codigo IN (" & Lista_Ordens & "))", dbConnection)
                For Indice As Integer = 0 To Valores_Ordens.Length - 1
                    objDataAdapter.SelectCommand.Parameters.AddWithValue("@Ordem" & Indice, Valores_Ordens(Indice))
                Next

                objAbrir = New DataSet()
                objDataAdapter.Fill(objAbrir, "DOCUMENTO_LN")
                GridLinhas.DataSource = objAbrir.Tables("DOCUMENTO_LN")

            Case "TD"

                ' Reloads the full pending line set, the same rows Carrega_Grid_Inicial("TD")
                ' already showed.
                objDataAdapter = New SqlDataAdapter("SELECT '1' AS Vd, TpProd, Cod_Prod, Quantidade, Largura, Altura, Area, Cod_Prod_Dp, Cod_Prod_Trp, Area_Unit, AreaOptz, LargOpti_1, AltOpti_1, LargOpti_2, AltOpti_2, LargOpti_3, AltOpti_3, Area_Unit_Optz, Area_Total_Optz, Codigo,ArestaMM,NArestasLarg,NArestasAlt,ArestaMM_2,ArestaMM_3 FROM dbo.DOCUMENTO_LN WHERE (Codigo_Auto IN " &
                                                    "(SELECT CodLinhaDocumento FROM dbo.DOCUMENTO_WORK_LN " &
                                                    "WHERE (Codwork = 'TEMPVS' OR Codwork = 'TEMPVD') AND (Pronto = 0))) UNION ALL SELECT '2' AS Vd, TpProd, Cod_Prod, Quantidade, Largura, Altura, Area, Cod_Prod_Dp, Cod_Prod_Trp, Area_Unit, AreaOptz, LargOpti_1, AltOpti_1, LargOpti_2, AltOpti_2, LargOpti_3, AltOpti_3, Area_Unit_Optz, Area_Total_Optz, Codigo,ArestaMM,NArestasLarg,NArestasAlt,ArestaMM_2,ArestaMM_3 " &
                                                    " FROM dbo.DOCUMENTO_LN " &
                                                    "WHERE (Codigo_Auto IN " &
                                                    "(SELECT CodLinhaDocumento FROM dbo.DOCUMENTO_WORK_LN_2 " &
                                                    "WHERE (Codwork = 'TEMPVS' OR Codwork = 'TEMPVD') AND (Pronto = 0))) UNION ALL SELECT '3' AS Vd, TpProd, Cod_Prod, Quantidade, Largura, Altura, Area, Cod_Prod_Dp, Cod_Prod_Trp, Area_Unit, AreaOptz, LargOpti_1, AltOpti_1, LargOpti_2, " &
                                                    " AltOpti_2, LargOpti_3, AltOpti_3, Area_Unit_Optz, Area_Total_Optz, Codigo,ArestaMM,NArestasLarg,NArestasAlt,ArestaMM_2,ArestaMM_3 " &
                                                    " FROM dbo.DOCUMENTO_LN " &
                                                    "WHERE (Codigo_Auto IN " &
                                                    "(SELECT CodLinhaDocumento FROM dbo.DOCUMENTO_WORK_LN_3 " &
                                                    "WHERE (Codwork = 'TEMPVS' OR Codwork = 'TEMPVD') AND (Pronto = 0)))", dbConnection)
                objAbrir = New DataSet()
                objDataAdapter.Fill(objAbrir, "DOCUMENTO_LN")
                GridLinhas.DataSource = objAbrir.Tables("DOCUMENTO_LN")


        End Select


    End Sub
    ''' <summary>
    ''' Today's-orders mode: moves both grids 31 pixels down and shrinks them by the same amount,
    ''' records the shift in Subiu, and lists today's pending orders. CheckedChanged also fires when
    ''' a button is cleared, so the Checked test limits the work to the button being selected.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            GridLinhas.Location = New Point(GridLinhas.Location.X, GridLinhas.Location.Y + 31)
            GridLinhas.Height = GridLinhas.Height - 31

            GridTemp.Location = New Point(GridTemp.Location.X, GridTemp.Location.Y + 31)
            GridTemp.Height = GridTemp.Height - 31
            Subiu = 0
            Application.DoEvents()
            GridTemp.Visible = True
            Carrega_Grid_Inicial("DE")
        End If

    End Sub

    ''' <summary>
    ''' Glass-type mode: undoes RadioButton1's 31-pixel shift if it is in effect, then lists the
    ''' distinct glass codes in GridTemp.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            If Subiu = 0 Then
                GridLinhas.Location = New Point(GridLinhas.Location.X, GridLinhas.Location.Y - 31)
                GridLinhas.Height = GridLinhas.Height + 31

                GridTemp.Location = New Point(GridTemp.Location.X, GridTemp.Location.Y - 31)
                GridTemp.Height = GridTemp.Height + 31

            End If

            Subiu = 1
            Application.DoEvents()
            GridTemp.Visible = True
            Carrega_Grid_Inicial("TV")
        End If
    End Sub

    ''' <summary>
    ''' Order mode: same layout reset as the glass-type handler, then lists all orders with pending
    ''' tempering work regardless of issue date.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked = True Then
            If Subiu = 0 Then
                GridLinhas.Location = New Point(GridLinhas.Location.X, GridLinhas.Location.Y - 31)
                GridLinhas.Height = GridLinhas.Height + 31

                GridTemp.Location = New Point(GridTemp.Location.X, GridTemp.Location.Y - 31)
                GridTemp.Height = GridTemp.Height + 31

            End If

            Subiu = 1
            Application.DoEvents()
            GridTemp.Visible = True
            Carrega_Grid_Inicial("OF")
        End If
    End Sub

    ''' <summary>
    ''' Every-line mode hides GridTemp, since there is nothing to choose, and loads all pending
    ''' lines straight into GridLinhas.
    ''' </summary>
    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        If RadioButton4.Checked = True Then
            If Subiu = 0 Then
                GridLinhas.Location = New Point(GridLinhas.Location.X, GridLinhas.Location.Y - 31)
                GridLinhas.Height = GridLinhas.Height + 31

                GridTemp.Location = New Point(GridTemp.Location.X, GridTemp.Location.Y - 31)
                GridTemp.Height = GridTemp.Height + 31

            End If
            Subiu = 1
            Application.DoEvents()
            GridTemp.Visible = False
            Carrega_Grid_Inicial("TD")
        End If
    End Sub

    ''' <summary>
    ''' Creates the batches for the current mode. For the three selection modes it joins the first
    ''' cell of every selected GridTemp row, reloads GridLinhas from them, and calls Criar_Lotes
    ''' only when at least one line came back. Both selection strings are cleared first so an
    ''' earlier click's choices never carry over.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click


        Tipos_Vidro = String.Empty
        Ordens_Fab = String.Empty

        If RadioButton1.Checked = True Then
            For Rw As Integer = 0 To GridTemp.RowCount - 1

                If GridTemp.Rows(Rw).Selected Then

                    ' Cell 0 is Codigo in the order query, the order code Carrega_Linhas matches
                    ' against DOCUMENTO_CB.Codigo.
                    Ordens_Fab = Ordens_Fab & GridTemp.Rows(Rw).Cells(0).Value.ToString & ","
                End If
            Next
            ' At least one row must be selected; with none the string is empty and Remove throws.
            ' Example: "A1,B2," becomes "A1,B2", then "A1','B2", then "'A1','B2'".
            Ordens_Fab = Ordens_Fab.Remove(Ordens_Fab.Length - 1, 1)
            Ordens_Fab = Ordens_Fab.Replace(",", "','")
            Ordens_Fab = "'" & Ordens_Fab & "'"
            Carrega_Linhas("DE", Ordens_Fab, Tipos_Vidro)
            Application.DoEvents()
            If GridLinhas.RowCount > 0 Then
                Criar_Lotes("DE", "")
            End If
        ElseIf RadioButton2.Checked = True Then
            For Rw As Integer = 0 To GridTemp.RowCount - 1
                If GridTemp.Rows(Rw).Selected Then

                    ' Cell 0 is Cod_Prod, the only column of the glass-type list.
                    Tipos_Vidro = Tipos_Vidro & GridTemp.Rows(Rw).Cells(0).Value.ToString & ","
                End If
            Next
            Tipos_Vidro = Tipos_Vidro.Remove(Tipos_Vidro.Length - 1, 1)
            Tipos_Vidro = Tipos_Vidro.Replace(",", "','")
            Tipos_Vidro = "'" & Tipos_Vidro & "'"
            ' Ordens_Fab stays empty here. The selected glass codes reach Criar_Lotes as TVidro,
            ' which uses them as the batch glass list.
            Carrega_Linhas("TV", Ordens_Fab, Tipos_Vidro)
            Application.DoEvents()
            If GridLinhas.RowCount > 0 Then
                Criar_Lotes("TV", Tipos_Vidro)
            End If
        ElseIf RadioButton3.Checked = True Then
            For Rw As Integer = 0 To GridTemp.RowCount - 1
                If GridTemp.Rows(Rw).Selected Then

                    Ordens_Fab = Ordens_Fab & GridTemp.Rows(Rw).Cells(0).Value.ToString & ","
                End If
            Next
            Ordens_Fab = Ordens_Fab.Remove(Ordens_Fab.Length - 1, 1)
            Ordens_Fab = Ordens_Fab.Replace(",", "','")
            Ordens_Fab = "'" & Ordens_Fab & "'"
            Carrega_Linhas("OF", Ordens_Fab, Tipos_Vidro)
            Application.DoEvents()
            If GridLinhas.RowCount > 0 Then
                Criar_Lotes("OF", "")
            End If
        ElseIf RadioButton4.Checked = True Then
            ' No selection is read in this mode, so both strings are passed empty.
            Carrega_Linhas("TD", Ordens_Fab, Tipos_Vidro)
            Application.DoEvents()
            If GridLinhas.RowCount > 0 Then
                Criar_Lotes("TD", "")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Writes one batch header and returns its new identity as a string, read from SELECT
    ''' SCOPE_IDENTITY() in the same batch. Because of that, the value is the row this call inserted
    ''' even if other sessions insert too. Quotes are stripped from the glass code because
    ''' glass-type mode passes quoted codes. On any failure it shows a message and returns an empty
    ''' string.
    ''' </summary>
    Private Function Inserir_Lote_CB(ByVal ORDENS As String, ByVal DATA_ACTUAL As String, ByVal TIPO_VIDRO As String, ByVal ESPESSURA As String)
        Dim Valor_SAIDA As String = String.Empty
        Dim objCmdPassword As SqlCommand
        Dim dbConnectionPassword As SqlConnection = Nothing
        Dim ConnectionString As String = My.Settings.BrirobexConnectionString
        Dim Aux_vd As String

        Aux_vd = TIPO_VIDRO.Replace("'", "")

        Try
            dbConnectionPassword = New SqlConnection(ConnectionString)

            objCmdPassword = New SqlCommand

            With objCmdPassword
                .CommandType = CommandType.Text
                ' Style 105 in CONVERT reads DATA as dd-mm-yyyy, so the caller's date string must
                ' be in day-month-year order.
                .CommandText = "INSERT INTO LOTES_TEMPERA_CB (ORDENS,DATA,TIPO_VIDRO,ESPESSURA) VALUES (@ORDENS,CONVERT(SMALLDATETIME,@DATA,105),@TIPO_VIDRO,@ESPESSURA) SELECT SCOPE_IDENTITY()"
                .Parameters.AddWithValue("@ORDENS", ORDENS)
                .Parameters.AddWithValue("@DATA", DATA_ACTUAL)
                .Parameters.AddWithValue("@TIPO_VIDRO", Aux_vd)
                .Parameters.AddWithValue("@ESPESSURA", ESPESSURA)
                .Connection = dbConnectionPassword
            End With

            dbConnectionPassword.Open()
            'Lê o valor de saida caso exista
            Valor_SAIDA = CType(objCmdPassword.ExecuteScalar, Object)

        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao criar cabeçalho do lote!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            dbConnectionPassword.Close()
        End Try
        Return Valor_SAIDA
    End Function
    ''' <summary>
    ''' Writes one batch line linked to header ID_LOTE and returns the affected-row count as a
    ''' string. The CInt conversions sit inside the Try, so an empty ID_LOTE from a failed header
    ''' insert, or a non-numeric size, lands in the Catch and sets ErroLote rather than ending the
    ''' run.
    ''' </summary>
    Private Function Inserir_Lote_LN(ByVal ID_LOTE As String, ByVal ORDEM As String, ByVal TIPO_VIDRO As String, ByVal QUANTIDADE As String, ByVal LARGURA As String, ByVal ALTURA As String, ByVal M2 As String)
        Dim Valor_SAIDA As String = String.Empty
        Dim objCmdPassword As SqlCommand
        Dim dbConnectionPassword As SqlConnection = Nothing
        Dim ConnectionString As String = My.Settings.BrirobexConnectionString
        Try
            dbConnectionPassword = New SqlConnection(ConnectionString)

            objCmdPassword = New SqlCommand

            With objCmdPassword
                .CommandType = CommandType.Text
                .CommandText = "INSERT INTO LOTES_TEMPERA_LN (ID_LOTE,ORDEM,TIPO_VIDRO,QUANTIDADE,LARGURA,ALTURA,M2) VALUES (@ID_LOTE,@ORDEM,@TIPO_VIDRO,@QUANTIDADE,@LARGURA,@ALTURA,@M2)"
                .Parameters.AddWithValue("@ID_LOTE", CInt(ID_LOTE))
                .Parameters.AddWithValue("@ORDEM", ORDEM)
                .Parameters.AddWithValue("@TIPO_VIDRO", TIPO_VIDRO)
                .Parameters.AddWithValue("@QUANTIDADE", CInt(QUANTIDADE))
                .Parameters.AddWithValue("@LARGURA", CInt(LARGURA))
                .Parameters.AddWithValue("@ALTURA", CInt(ALTURA))
                ' M2 arrives in the comma-decimal text produced by Criar_Lotes; replacing the
                ' comma sends a point separator, so "2,5" is written as "2.5".
                .Parameters.AddWithValue("@M2", M2.Replace(",", "."))
                .Connection = dbConnectionPassword
            End With

            dbConnectionPassword.Open()
            'Lê o valor de saida caso exista
            Valor_SAIDA = CType(objCmdPassword.ExecuteNonQuery, Object)

        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao inserir linhas do lote!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ErroLote = True
        Finally
            dbConnectionPassword.Close()
        End Try
        Return Valor_SAIDA
    End Function
    ''' <summary>
    ''' Maps a line's Codigo, which is the Codigo_Auto of its order header, to that header's Codigo.
    ''' Criar_Lotes records that code on the batch lines and headers. Shows a message and returns an
    ''' empty string if the query fails.
    ''' </summary>
    Private Function Get_Codigo_OP(ByVal CodAuto As String)
        Dim Valor_SAIDA As String = String.Empty
        Dim objCmdPassword As SqlCommand
        Dim dbConnectionPassword As SqlConnection = Nothing
        Dim ConnectionString As String = My.Settings.BrirobexConnectionString
        Try
            dbConnectionPassword = New SqlConnection(ConnectionString)

            objCmdPassword = New SqlCommand

            With objCmdPassword
                .CommandType = CommandType.Text
                .CommandText = "SELECT CODIGO FROM DOCUMENTO_CB WHERE CODIGO_AUTO = @CODIGO_AUTO"
                .Parameters.AddWithValue("@CODIGO_AUTO", CodAuto)
                .Connection = dbConnectionPassword
            End With

            dbConnectionPassword.Open()
            'Lê o valor de saida caso exista
            Valor_SAIDA = CType(objCmdPassword.ExecuteScalar, Object)

        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao verificar codigo de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            dbConnectionPassword.Close()
        End Try
        Return Valor_SAIDA
    End Function
    ''' <summary>
    ''' Looks up the thickness of one glass product, taking the first row if the code occurs more
    ''' than once. Quotes are removed because glass-type mode passes quoted codes. Shows a message
    ''' and returns an empty string if the query fails.
    ''' </summary>
    Private Function Get_Espessura(ByVal CodProd As String)
        Dim Valor_SAIDA As String = String.Empty
        Dim objCmdPassword As SqlCommand
        Dim dbConnectionPassword As SqlConnection = Nothing
        Dim ConnectionString As String = My.Settings.BrirobexConnectionString
        Try
            dbConnectionPassword = New SqlConnection(ConnectionString)

            objCmdPassword = New SqlCommand

            With objCmdPassword
                .CommandType = CommandType.Text
                .CommandText = "SELECT TOP 1 ESPESSURA FROM PRODUTOS WHERE CODIGO = @CODIGO"
                .Parameters.AddWithValue("@CODIGO", CodProd.Replace("'", ""))
                .Connection = dbConnectionPassword
            End With

            dbConnectionPassword.Open()
            'Lê o valor de saida caso exista
            Valor_SAIDA = CType(objCmdPassword.ExecuteScalar, Object)

        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao verificar espessura do vidro!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            dbConnectionPassword.Close()
        End Try
        Return Valor_SAIDA
    End Function
    ''' <summary>
    ''' Writes the totals of a finished batch into its header: glass count, total area, and the
    ''' order codes collected while its lines were written. The UPDATE produces no result set, so
    ''' the returned value carries no count, and Criar_Lotes ignores it.
    ''' </summary>
    Private Function Update_Lote(ByVal CodLote As String, ByVal NVidros As String, ByVal M2 As String, ByVal Ordens As String)
        Dim Valor_SAIDA As String = String.Empty
        Dim objCmdPassword As SqlCommand
        Dim dbConnectionPassword As SqlConnection = Nothing
        Dim ConnectionString As String = My.Settings.BrirobexConnectionString
        Try
            dbConnectionPassword = New SqlConnection(ConnectionString)

            objCmdPassword = New SqlCommand

            With objCmdPassword
                .CommandType = CommandType.Text
                .CommandText = "UPDATE LOTES_TEMPERA_CB SET N_VIDROS = @N_VIDROS, M2 = @M2,ORDENS = @ORDENS WHERE COD_LOTE = @COD_LOTE"
                .Parameters.AddWithValue("@N_VIDROS", NVidros)
                ' Criar_Lotes passes the area as a Double, which becomes text in the current
                ' culture; replacing the comma sends a point decimal separator.
                .Parameters.AddWithValue("@M2", M2.Replace(",", "."))
                .Parameters.AddWithValue("@ORDENS", Ordens)
                .Parameters.AddWithValue("@COD_LOTE", CodLote)
                .Connection = dbConnectionPassword
            End With

            dbConnectionPassword.Open()
            'Lê o valor de saida caso exista
            Valor_SAIDA = CType(objCmdPassword.ExecuteScalar, Object)

        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao actualizar lote!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            dbConnectionPassword.Close()
        End Try
        Return Valor_SAIDA
    End Function
    ''' <summary>
    ''' Writes the batches for the lines in GridLinhas. For each distinct glass code it creates one
    ''' header, makes three passes over the grid to add the lines whose first, second or third layer
    ''' uses that code, and then writes the header totals. Filtro only decides where the glass codes
    ''' come from: "TV" takes the selected list in TVidro, and every other value collects them from
    ''' the grid. GridLinhas must hold at least one row, which Button2_Click checks before calling.
    ''' </summary>
    Private Sub Criar_Lotes(ByVal Filtro As String, ByVal TVidro As String)
        Dim Rw As Integer
        Dim Indice As Integer
        Dim Qntd As String
        Dim M2 As String
        Dim LargOp As String
        Dim AltOp As String
        ' Today's date turned into text with the current culture's date format. Inserir_Lote_CB
        ' reads it with style 105, so that format must be day-month-year.
        Dim Data_actual As String = Date.Now.Date()
        Dim Soma_Qntd As Integer = 0
        Dim soma_Area As Double = 0
        Dim Cod_Lote As String = String.Empty
        Dim Cod_Ordem As String = String.Empty
        Dim Vidros As String = String.Empty
        Dim Codigo_OP As String = String.Empty
        Dim Codigo_Vidro As String = String.Empty
        Dim Larg_modific As Integer = 0
        Dim Alt_modific As Integer = 0

        'trocar por variavel caso não existe codigo de vidro utilizo a prime linha da grelha (depois a ordem de fabrico é associada ao lote)
        Vidros = GridLinhas.Rows(0).Cells("Cod_Prod").Value.ToString
        ' The first row's order code goes into the first header only; it is cleared once that
        ' header exists.
        Codigo_OP = Get_Codigo_OP(GridLinhas.Rows(0).Cells("Codigo").Value.ToString)
        ErroLote = False
        Indice = 1
        Select Case Filtro
            Case "TV"
                ' Glass-type mode turns the quoted list "'X','Y'" into "'X';'Y'", the same
                ' semicolon-separated form the grid scan builds, replacing the first-row code set
                ' above.
                Vidros = TVidro
                Vidros = Vidros.Replace(",", ";")
            Case Else
                ' Collects each line's product code for the layer named by its Vd tag and appends
                ' it after a semicolon unless IndexOf already finds it. The test is on substrings,
                ' so a code contained inside one already collected is not added again.
                For Rw = 0 To GridLinhas.RowCount - 1
                    Select Case GridLinhas.Rows(Rw).Cells("Vd").Value.ToString
                        Case "1"
                            If Vidros.IndexOf(GridLinhas.Rows(Rw).Cells("Cod_Prod").Value.ToString) < 0 Then
                                Indice = Indice + 1
                                Vidros = Vidros & ";" & GridLinhas.Rows(Rw).Cells("Cod_Prod").Value.ToString
                            End If
                        Case "2"
                            If Vidros.IndexOf(GridLinhas.Rows(Rw).Cells("Cod_Prod_DP").Value.ToString) < 0 Then
                                Indice = Indice + 1
                                Vidros = Vidros & ";" & GridLinhas.Rows(Rw).Cells("Cod_Prod_DP").Value.ToString
                            End If
                        Case "3"
                            If Vidros.IndexOf(GridLinhas.Rows(Rw).Cells("Cod_Prod_TRP").Value.ToString) < 0 Then
                                Indice = Indice + 1
                                Vidros = Vidros & ";" & GridLinhas.Rows(Rw).Cells("Cod_Prod_TRP").Value.ToString
                            End If
                    End Select
                Next
        End Select
        ' Counts the codes as semicolons plus one; for "A;B;C" Indice becomes 3.
        Indice = 1
        For Each caracter As Char In Vidros
            If caracter = ";" Then
                Indice = Indice + 1
            End If
        Next
        ' VB array bounds are upper indices, so Indice - 1 gives exactly Indice slots.
        Dim VidroTemp(Indice - 1) As String
        If Indice > 0 Then
            ' Peels the codes off from the end, cutting the last ";segment" each time: for "A;B;C"
            ' the loop stores C, then B, then A. When no semicolon is left, LastIndexOf returns
            ' -1, so Substring(0) yields the whole remaining code and nothing is cut.
            For Rw = 0 To Indice - 1
                Dim Ultimo_Item As Integer = Vidros.LastIndexOf(";")
                ' Trim drops surrounding spaces so the equality tests in the passes below compare
                ' bare codes.
                VidroTemp(Rw) = Trim(Vidros.Substring(Ultimo_Item + 1))
                If Ultimo_Item > 0 Then
                    Vidros = Vidros.Replace(Vidros.Substring(Ultimo_Item), "")
                End If
            Next
        Else
            VidroTemp(Rw) = Vidros
            Indice = 1
        End If

        ' One batch per glass code in VidroTemp. The totals are reset for each batch, so the
        ' counts and area written by Update_Lote belong to that batch only.
        For Rw = 0 To Indice - 1
            Soma_Qntd = 0
            soma_Area = 0

            'criar cabeçalho de lote
            Cod_Lote = Inserir_Lote_CB(Codigo_OP, Data_actual, VidroTemp(Rw).ToString, Get_Espessura(VidroTemp(Rw).ToString))
            ' Cleared after each header insert so the order list built by the passes below belongs
            ' to this batch. Update_Lote later overwrites the header's ORDENS with that list.
            Codigo_OP = String.Empty
            'criar linhas do lote
            For Rw1 = 0 To GridLinhas.RowCount - 1

                ' First-layer pass: lines tagged Vd "1" whose Cod_Prod equals this batch's code.
                ' Quotes are stripped from both sides, so quoted codes from glass-type mode still
                ' match.
                If GridLinhas.Rows(Rw1).Cells(0).Value.ToString = "1" Then
                    If GridLinhas.Rows(Rw1).Cells("Cod_Prod").Value.ToString.Replace("'", "") = VidroTemp(Rw).ToString.Replace("'", "") Then

                        Cod_Ordem = Get_Codigo_OP(GridLinhas.Rows(Rw1).Cells("Codigo").Value.ToString)
                        ' Order codes are collected with a "; " separator and added once each,
                        ' again by substring test. The leading "; " is removed before the header
                        ' update.
                        If Codigo_OP.IndexOf(Cod_Ordem) < 0 Then
                            Codigo_OP = Codigo_OP & "; " & Cod_Ordem
                        End If
                        Codigo_Vidro = GridLinhas.Rows(Rw1).Cells("Cod_Prod").Value.ToString
                        Qntd = GridLinhas.Rows(Rw1).Cells("Quantidade").Value.ToString
                        ' CInt throws on a non-numeric quantity here, outside any Try, which ends
                        ' the run.
                        Soma_Qntd = Soma_Qntd + CInt(Qntd)
                        ' Edge allowance: ArestaMM per edge times the number of edges on that
                        ' side, added below to the optimized size. Example: LargOpti_1 = 1000,
                        ' ArestaMM = 2 and NArestasLarg = 2 give a width of 1004.
                        Larg_modific = Val(GridLinhas.Rows(Rw1).Cells("ArestaMM").Value) * Val(GridLinhas.Rows(Rw1).Cells("NArestasLarg").Value)
                        Alt_modific = Val(GridLinhas.Rows(Rw1).Cells("ArestaMM").Value) * Val(GridLinhas.Rows(Rw1).Cells("NArestasAlt").Value)

                        LargOp = (Val(GridLinhas.Rows(Rw1).Cells("LargOpti_1").Value) + Larg_modific).ToString
                        AltOp = (Val(GridLinhas.Rows(Rw1).Cells("AltOpti_1").Value) + Alt_modific).ToString
                        ' Area_Unit_Optz is turned into comma-decimal text and multiplied by the
                        ' quantity through late-bound conversion, which reads it with the current
                        ' culture. This assumes a culture with the comma as decimal separator.
                        ' Example: "0.5" becomes "0,5", and times 4 gives 2, which is also added
                        ' to soma_Area.
                        M2 = (GridLinhas.Rows(Rw1).Cells("Area_Unit_Optz").Value.ToString.Replace(".", ",") * CInt(Qntd)).ToString
                        soma_Area = soma_Area + M2

                        ' This pass converts the numbers with CInt before the call; the String
                        ' parameters turn them back into text, as in the other two passes.
                        Inserir_Lote_LN(Cod_Lote, Cod_Ordem, Codigo_Vidro, CInt(Qntd), CInt(LargOp), CInt(AltOp), M2)

                    End If
                End If
            Next

            For Rw1 = 0 To GridLinhas.RowCount - 1

                ' Second-layer pass: same steps as the first, using Cod_Prod_DP, ArestaMM_2 and
                ' LargOpti_2/AltOpti_2. The edge counts NArestasLarg and NArestasAlt are shared by
                ' all layers.
                If GridLinhas.Rows(Rw1).Cells(0).Value.ToString = "2" Then

                    If GridLinhas.Rows(Rw1).Cells("Cod_Prod_DP").Value.ToString.Replace("'", "") = VidroTemp(Rw).ToString.Replace("'", "") Then
                        Cod_Ordem = Get_Codigo_OP(GridLinhas.Rows(Rw1).Cells("Codigo").Value.ToString)
                        If Codigo_OP.IndexOf(Cod_Ordem) < 0 Then
                            Codigo_OP = Codigo_OP & "; " & Cod_Ordem
                        End If
                        Codigo_Vidro = GridLinhas.Rows(Rw1).Cells("Cod_Prod_DP").Value.ToString
                        Qntd = GridLinhas.Rows(Rw1).Cells("Quantidade").Value.ToString
                        Soma_Qntd = Soma_Qntd + CInt(Qntd)

                        Larg_modific = Val(GridLinhas.Rows(Rw1).Cells("ArestaMM_2").Value) * Val(GridLinhas.Rows(Rw1).Cells("NArestasLarg").Value)
                        Alt_modific = Val(GridLinhas.Rows(Rw1).Cells("ArestaMM_2").Value) * Val(GridLinhas.Rows(Rw1).Cells("NArestasAlt").Value)

                        LargOp = (Val(GridLinhas.Rows(Rw1).Cells("LargOpti_2").Value) + Larg_modific).ToString
                        AltOp = (Val(GridLinhas.Rows(Rw1).Cells("AltOpti_2").Value) + Alt_modific).ToString

                        M2 = (GridLinhas.Rows(Rw1).Cells("Area_Unit_Optz").Value.ToString.Replace(".", ",") * CInt(Qntd)).ToString
                        soma_Area = soma_Area + M2
                        ' Sizes and quantity go in as text here. Inserir_Lote_LN converts them
                        ' with CInt inside its Try, so a bad value is reported through ErroLote.
                        Inserir_Lote_LN(Cod_Lote, Cod_Ordem, Codigo_Vidro, Qntd, LargOp, AltOp, M2)

                    End If
                End If
            Next

            For Rw1 = 0 To GridLinhas.RowCount - 1

                ' Third-layer pass: Cod_Prod_TRP with ArestaMM_3 and LargOpti_3/AltOpti_3,
                ' otherwise identical to the first two.
                If GridLinhas.Rows(Rw1).Cells(0).Value.ToString = "3" Then
                    If GridLinhas.Rows(Rw1).Cells("Cod_Prod_TRP").Value.ToString.Replace("'", "") = VidroTemp(Rw).ToString.Replace("'", "") Then
                        Cod_Ordem = Get_Codigo_OP(GridLinhas.Rows(Rw1).Cells("Codigo").Value.ToString)

                        If Codigo_OP.IndexOf(Cod_Ordem) < 0 Then
                            Codigo_OP = Codigo_OP & "; " & Cod_Ordem
                        End If

                        Codigo_Vidro = GridLinhas.Rows(Rw1).Cells("Cod_Prod_TRP").Value.ToString
                        Qntd = GridLinhas.Rows(Rw1).Cells("Quantidade").Value.ToString
                        Soma_Qntd = Soma_Qntd + CInt(Qntd)

                        Larg_modific = Val(GridLinhas.Rows(Rw1).Cells("ArestaMM_3").Value) * Val(GridLinhas.Rows(Rw1).Cells("NArestasLarg").Value)
                        Alt_modific = Val(GridLinhas.Rows(Rw1).Cells("ArestaMM_3").Value) * Val(GridLinhas.Rows(Rw1).Cells("NArestasAlt").Value)

                        LargOp = (Val(GridLinhas.Rows(Rw1).Cells("LargOpti_3").Value) + Larg_modific).ToString
                        AltOp = (Val(GridLinhas.Rows(Rw1).Cells("AltOpti_3").Value) + Alt_modific).ToString

                        M2 = (GridLinhas.Rows(Rw1).Cells("Area_Unit_Optz").Value.ToString.Replace(".", ",") * CInt(Qntd)).ToString

                        soma_Area = soma_Area + M2

                        Inserir_Lote_LN(Cod_Lote, Cod_Ordem, Codigo_Vidro, Qntd, LargOp, AltOp, M2)

                    End If
                End If
            Next
            'Actualizar cabeçalho
            If Codigo_OP.StartsWith("; ") Then
                ' Drops the separator left in front of the first collected order, so "; A1; B2"
                ' becomes "A1; B2".
                Codigo_OP = Codigo_OP.Remove(0, 2)
            End If
            ' Header totals are written once all three passes finish; Soma_Qntd and soma_Area are
            ' converted to text by Update_Lote's String parameters.
            Update_Lote(Cod_Lote, Soma_Qntd, soma_Area, Codigo_OP)
        Next
        ' One summary message for the whole run, decided only by line-insert failures.
        If ErroLote = False Then
            BrirobexComponents.MessageBox.Show("Lote de tempera criado com sucesso.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            BrirobexComponents.MessageBox.Show("Erro ao criar lote de tempera!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Date-range search for the order list: the same pending-order header query, limited to
    ''' DataEmissao between the two pickers. Their Text is read with style 105, so the pickers must
    ''' display dates as dd-mm-yyyy.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim objAbrir As DataSet
        Dim objDataAdapter As SqlDataAdapter

        Dim ConnectionString As String = My.Settings.BrirobexConnectionString

        Dim dbConnection As New SqlConnection(ConnectionString)

        objDataAdapter = New SqlDataAdapter("select Codigo,Cod_Cliente,Nome_Cliente,DataEmissao  from DOCUMENTO_CB where Codigo_Auto in (SELECT  Codigo " &
                                                    "FROM DOCUMENTO_LN WHERE (Codigo_Auto IN " &
                                                    "(SELECT CodLinhaDocumento FROM dbo.DOCUMENTO_WORK_LN " &
                                                    "WHERE (Codwork = 'TEMPVS' OR Codwork = 'TEMPVD') AND (Pronto = 0) " &
                                                    "UNION ALL " &
                                                    "SELECT CodLinhaDocumento FROM dbo.DOCUMENTO_WORK_LN_2 " &
                                                    "WHERE (Codwork = 'TEMPVS' OR Codwork = 'TEMPVD') AND (Pronto = 0) " &
                                                    "UNION ALL " &
                                                    "SELECT CodLinhaDocumento FROM dbo.DOCUMENTO_WORK_LN_3 " &
                                                    "WHERE (Codwork = 'TEMPVS' OR Codwork = 'TEMPVD') AND (Pronto = 0)))) AND DataEmissao BETWEEN CONVERT(SMALLDATETIME, @DATA_INICIO, 105) AND  CONVERT(SMALLDATETIME, @DATA_FIM, 105)", dbConnection)
        objDataAdapter.SelectCommand.Parameters.AddWithValue("@DATA_INICIO", DtpData_Inicio.Text)
        objDataAdapter.SelectCommand.Parameters.AddWithValue("@DATA_FIM", DtpData_Fim.Text)

        objAbrir = New DataSet()
        objDataAdapter.Fill(objAbrir, "DOCUMENTO_CB")
        GridTemp.DataSource = objAbrir.Tables("DOCUMENTO_CB")
        Application.DoEvents()
        GridTemp.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub
    ''' <summary>
    ''' Commits pending edits in the bound header source and saves every table of BrirobexDataset
    ''' through the TableAdapterManager. Validate runs first so the control being edited pushes its
    ''' value before EndEdit.
    ''' </summary>
    Private Sub Lotes_Tempera_CBBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Validate()
        Me.Lotes_Tempera_CBBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.BrirobexDataset)
    End Sub


    ''' <summary>
    ''' Logs the closing of this form through Escreve_Log with the user name shown in Principal, the
    ''' current date and time, and this form's title, then refreshes Principal.
    ''' </summary>
    Private Sub Lotes_Tempera_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'gravar utilizador e accao
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text() & " - FECHAR")
        Principal.Refresh()
    End Sub

    ''' <summary>
    ''' Refreshes Principal once this form has loaded.
    ''' </summary>
    Private Sub Lotes_Tempera_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Principal.Refresh()
    End Sub
End Class
