''' <summary>
''' Builds ranked customer-sales reports for a date range, optionally restricted to one salesperson,
''' and shows them through FastReport. On load, the salesperson combo is filled from employees
''' flagged as sellers, after a row filter for users without full access to this screen; that filter
''' can also remove the "--" entry. Each print handler turns the two date pickers into whole-day
''' bounds and builds the SQL in the shared strSQL field. It then loads a report template, points
''' the template's connections and data source at the application database, and fills the period and
''' salesperson captions before showing it.
''' </summary>
Public Class Top10Clientes
    ''' <summary>
    ''' Shared query text; each print handler overwrites it completely before handing it to the
    ''' report, so no value carries over between runs.
    ''' </summary>
    Dim strSQL As String

#Region "Declaração de eventos"

    Private Sub txtNClientes_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNClientes.GotFocus
        ' Selecting everything on focus lets the user type a new count over the old one instead of
        ' appending to it.
        txtNClientes.SelectAll()
    End Sub

    Private Sub txtNClientes_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNClientes.KeyPress
        ' Only the keyboard is filtered, not pasted text, so both print handlers check the value
        ' again with Integer.TryParse.
        If Not Char.IsNumber(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub


    Private Sub Top10Clientes_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Writes user, date, time and form caption to the log with the "FECHAR" marker.
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - FECHAR")
        Principal.Refresh()
    End Sub

    Private Sub Top10Clientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Normal
        Principal.Refresh()

        Fill_Vendedores()
        ' This must run after Fill_Vendedores, because the "--" entry may have been removed by
        ' then. Index 0 is therefore either "--" or the first salesperson, and the print handlers
        ' tell them apart by the text. A user limited to salespeople of whom none matches has an
        ' empty list, and nothing is selected.
        If CbVendedor.Items.Count > 0 Then CbVendedor.SelectedIndex = 0
    End Sub

#End Region

#Region "Declaração de Funções"

    ''' <summary>
    ''' Loads nicknames of employees with VENDEDOR = 1 into DGVendedores, then copies column 0 into
    ''' CbVendedor; the new names are appended after any entry already in the list.
    ''' </summary>
    Private Sub Fill_Vendedores()
        Dim strConn As String = My.Settings.BrirobexConnectionString
        Dim fnxConn As String = My.Settings.BrirobexConnectionString
        Dim cnBrirobex As New SqlClient.SqlConnection(fnxConn)
        Dim strsql As String = "SELECT APELIDO FROM FUNCIONARIOS WHERE VENDEDOR = 1"
        ' The query already has a WHERE, so restricted users get an extra "AND CodContabilistico =
        ' '...'" condition; this call can also drop "--" from the combo.
        strsql = SecurityFilterRowsAccessSqlFilter(strsql)
        Dim DaDados As New SqlClient.SqlDataAdapter(strsql, cnBrirobex)
        Dim DsDados As New DataSet
        DaDados.Fill(DsDados, "FUNCIONARIOS")
        Me.DGVendedores.DataSource = DsDados.Tables("FUNCIONARIOS")

        For iLinha As Integer = 0 To Me.DGVendedores.RowCount - 1
            CbVendedor.Items.Add(Me.DGVendedores.Rows(iLinha).Cells(0).Value.ToString)
        Next
    End Sub

    ''' <summary>
    ''' Resolves a salesperson nickname to its accounting code, with "1" as the fallback for a NULL
    ''' column, a missing row or any exception.
    ''' </summary>
    Private Function GetVendedorCliente(ByVal Apelido As String)

        Dim cn As Data.SqlClient.SqlConnection = Nothing
        Dim strConn As String
        Dim PageID As String = String.Empty
        strConn = My.Settings.BrirobexConnectionString

        Try

            cn = New SqlClient.SqlConnection(strConn)
            Dim cm As New SqlClient.SqlCommand()

            cm.CommandType = CommandType.Text
            cm.CommandText = "SELECT ISNULL(CODCONTABILISTICO,1) FROM FUNCIONARIOS WHERE Apelido = @Apelido"
            cm.Parameters.AddWithValue("@Apelido", Apelido)
            cm.Connection = cn
            cn.Open()

            ' ExecuteScalar yields Nothing when no employee has this nickname; the Finally block
            ' turns that into "1".
            PageID = cm.ExecuteScalar()

        Catch ex As System.Exception

            PageID = "1"

        Finally

            cn.Close()

            ' In VB an empty string also equals Nothing, so an empty code also becomes "1".
            If PageID = Nothing Then PageID = "1"

        End Try

        Return PageID

    End Function

    Private Sub ComGráficoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComGráficoToolStripMenuItem.Click

        Dim nClientes As Integer
        ' Empty or non-numeric text is reset to "10" before it is concatenated after TOP, so the
        ' query always gets a number; for example "" becomes "SELECT TOP 10".
        If Not Integer.TryParse(txtNClientes.Text, nClientes) Then txtNClientes.Text = "10"

        Dim Rpt As New FastReport.Report

        'Formatar data inicial ...
        DataInicial.Format = DateTimePickerFormat.Custom
        DataInicial.CustomFormat = "dd-MM-yyyy HH:mm:ss"
        ' Start is forced to 00:00:00 and, below, end to 23:59:59, so BETWEEN covers both whole
        ' days; picking the same day in both covers that single day.
        DataInicial.Value = New DateTime(DataInicial.Value.Year, DataInicial.Value.Month, _
                                        DataInicial.Value.Day, 0, 0, 0)
        ' With the invariant culture, the dd-MM-yyyy layout matches style 105 in the CONVERT calls
        ' regardless of the machine's regional settings.
        Dim StartDate As String = DataInicial.Value.ToString("dd-MM-yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)
        ' The picker goes back to date-only display, so the mmData caption built later shows dates
        ' without times.
        DataInicial.CustomFormat = "dd-MM-yyyy"

        'Formatar data final ...
        DataFinal.Format = DateTimePickerFormat.Custom
        DataFinal.CustomFormat = "dd-MM-yyyy HH:mm:ss"
        DataFinal.Value = New DateTime(DataFinal.Value.Year, DataFinal.Value.Month, _
                                        DataFinal.Value.Day, 23, 59, 59)
        Dim EndDate As String = DataFinal.Value.ToString("dd-MM-yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)
        DataFinal.CustomFormat = "dd-MM-yyyy"

        ' "--" means every salesperson; any other text is a nickname whose accounting code filters
        ' VENDEDOR.
        If CbVendedor.Text = "--" Then
            ' Credits of TIPO_DOC 11 subtract: documents of 500 plus a type-11 document of 100
            ' give a customer total of 400. Customers are ranked by that net sum, highest first.
            strSQL = "SELECT TOP " & txtNClientes.Text & " Cod_Cliente, Nome_Cliente, SUM((CASE TIPO_DOC WHEN 11 THEN -1 ELSE 1 END) * ValorTotal) AS ValorTotal" & _
                     " FROM dbo.DOCUMENTO_CB" & _
                     " WHERE (dbo.DOCUMENTO_CB.DataEmissao BETWEEN CONVERT(DATETIME, '" & StartDate & "', 105) AND CONVERT(DATETIME, '" & EndDate & "', 105))" & _
                     " AND (TIPO_DOC IN (1,10,11,13,45))" & _
                     " AND INVOICESTATUS <> 'A'" & _
                     " GROUP BY Cod_Cliente, Nome_Cliente" & _
                     " ORDER BY ValorTotal DESC"
        Else
            ' If the lookup fails, the code falls back to "1" and the report is filtered by that
            ' code.
            Dim strCodVendedor As String = GetVendedorCliente(CbVendedor.Text)
            strSQL = "SELECT TOP " & txtNClientes.Text & " Cod_Cliente, Nome_Cliente, SUM((CASE TIPO_DOC WHEN 11 THEN -1 ELSE 1 END) * ValorTotal) AS ValorTotal" & _
                     " FROM dbo.DOCUMENTO_CB" & _
                     " WHERE (dbo.DOCUMENTO_CB.DataEmissao BETWEEN CONVERT(DATETIME, '" & StartDate & "', 105) AND CONVERT(DATETIME, '" & EndDate & "', 105))" & _
                     " AND (VENDEDOR = '" & strCodVendedor.Replace("'", "''") & "')" & _
                     " AND (TIPO_DOC IN (1,10,11,13,45))" & _
                     " AND INVOICESTATUS <> 'A'" & _
                     " GROUP BY Cod_Cliente, Nome_Cliente" & _
                     " ORDER BY ValorTotal DESC"
        End If

        Try
            ' Any failure while loading the template or setting connections is reported as a
            ' missing file, and the report is disposed.
            Rpt.Load(My.Settings.Reports.ToString & "\top_ten_clientes.frx")
            For i = 0 To Rpt.Dictionary.Connections.Count - 1
                ' The template's stored connection strings are replaced so the report reads from
                ' the same database as the application.
                Rpt.Dictionary.Connections(i).ConnectionString = My.Settings.BrirobexConnectionString
            Next

        Catch
            BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Rpt.Dispose()
            Exit Sub
        End Try

        ' The template's own query for ADOQuery1 is replaced by the one built above.
        DirectCast(Rpt.GetDataSource("ADOQuery1"), FastReport.Data.TableDataSource).SelectCommand = strSQL

        CType(Rpt.FindObject("mmData"), FastReport.TextObject).Text = DataInicial.Text & " a " & DataFinal.Text
        If CbVendedor.Text <> "--" Then
            CType(Rpt.FindObject("mmVendedor"), FastReport.TextObject).Text = CbVendedor.Text
        Else
            ' "Geral" labels the all-salespeople report.
            CType(Rpt.FindObject("mmVendedor"), FastReport.TextObject).Text = "Geral"
        End If

        Rpt.Show()
    End Sub

    ''' <summary>
    ''' Same steps as the chart version, but it loads the _SG template and disposes the report once
    ''' Show returns.
    ''' </summary>
    Private Sub SemGráficoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SemGráficoToolStripMenuItem.Click

        Dim nClientes As Integer
        If Not Integer.TryParse(txtNClientes.Text, nClientes) Then txtNClientes.Text() = "10"

        Dim Rpt As New FastReport.Report

        'Formatar data inicial ...
        DataInicial.Format = DateTimePickerFormat.Custom
        DataInicial.CustomFormat = "dd-MM-yyyy HH:mm:ss"
        DataInicial.Value = New DateTime(DataInicial.Value.Year, DataInicial.Value.Month, _
                                        DataInicial.Value.Day, 0, 0, 0)
        Dim StartDate As String = DataInicial.Value.ToString("dd-MM-yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)
        DataInicial.CustomFormat = "dd-MM-yyyy"

        'Formatar data final ...
        DataFinal.Format = DateTimePickerFormat.Custom
        DataFinal.CustomFormat = "dd-MM-yyyy HH:mm:ss"
        DataFinal.Value = New DateTime(DataFinal.Value.Year, DataFinal.Value.Month, _
                                        DataFinal.Value.Day, 23, 59, 59)
        Dim EndDate As String = DataFinal.Value.ToString("dd-MM-yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)
        DataFinal.CustomFormat = "dd-MM-yyyy"

        If CbVendedor.Text = "--" Then
            strSQL = "SELECT TOP " & txtNClientes.Text & " Cod_Cliente, Nome_Cliente, SUM((CASE TIPO_DOC WHEN 11 THEN -1 ELSE 1 END) * ValorTotal) AS ValorTotal" & _
                     " FROM dbo.DOCUMENTO_CB" & _
                     " WHERE (dbo.DOCUMENTO_CB.DataEmissao BETWEEN CONVERT(DATETIME, '" & StartDate & "', 105) AND CONVERT(DATETIME, '" & EndDate & "', 105))" & _
                     " AND (TIPO_DOC IN (1,10,11,13,45))" & _
                     " AND INVOICESTATUS <> 'A'" & _
                     " GROUP BY Cod_Cliente, Nome_Cliente" & _
                     " ORDER BY ValorTotal DESC"
        Else
            Dim strCodVendedor As String = GetVendedorCliente(CbVendedor.Text)
            strSQL = "SELECT TOP " & txtNClientes.Text & " Cod_Cliente, Nome_Cliente, SUM((CASE TIPO_DOC WHEN 11 THEN -1 ELSE 1 END) * ValorTotal) AS ValorTotal" & _
                     " FROM dbo.DOCUMENTO_CB" & _
                     " WHERE (dbo.DOCUMENTO_CB.DataEmissao BETWEEN CONVERT(DATETIME, '" & StartDate & "', 105) AND CONVERT(DATETIME, '" & EndDate & "', 105))" & _
                     " AND (VENDEDOR = '" & strCodVendedor.Replace("'", "''") & "')" & _
                     " AND (TIPO_DOC IN (1,10,11,13,45))" & _
                     " AND INVOICESTATUS <> 'A'" & _
                     " GROUP BY Cod_Cliente, Nome_Cliente" & _
                     " ORDER BY ValorTotal DESC"
        End If

        Try
            Rpt.Load(My.Settings.Reports.ToString & "\top_ten_clientes_SG.frx")
            For i = 0 To Rpt.Dictionary.Connections.Count - 1
                Rpt.Dictionary.Connections(i).ConnectionString = My.Settings.BrirobexConnectionString
            Next

        Catch
            BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Rpt.Dispose()
            Exit Sub
        End Try

        DirectCast(Rpt.GetDataSource("ADOQuery1"), FastReport.Data.TableDataSource).SelectCommand = strSQL

        CType(Rpt.FindObject("mmData"), FastReport.TextObject).Text = DataInicial.Text & " a " & DataFinal.Text
        If CbVendedor.Text <> "--" Then
            CType(Rpt.FindObject("mmVendedor"), FastReport.TextObject).Text = CbVendedor.Text
        Else
            CType(Rpt.FindObject("mmVendedor"), FastReport.TextObject).Text = "Geral"
        End If

        Rpt.Show()
        ' The report is released here after showing.
        Rpt.Dispose()
    End Sub

    ''' <summary>
    ''' For restricted users, adds a CodContabilistico filter equal to the seller label of the main
    ''' form. Users whose label is "0" and users with "A" access to this screen get the query back
    ''' unchanged.
    ''' </summary>
    Private Function SecurityFilterRowsAccessSqlFilter(ByVal sql As String) As String
        ' An empty label becomes the text "2147483647", so such users still get a filter instead
        ' of being treated as unrestricted.
        Dim strApelido As String = Principal.lblSeller.Text.Trim()
        Dim strCodContabilistico As String = String.Empty

        'CASO ESTEJA VAZIO SIGNIFICA QUE NÃO EXISTE O CAMPO APELIDO NA TABELA USERS...
        If strApelido = String.Empty Then strApelido = Integer.MaxValue

        'SE O APELIDO FOR IGUAL A ZERO O USER É UM ADMINISTRADOR DO SISTEMA...
        If strApelido = "0" Then Return sql

        If Not SecurityAppAccess("FRM.MAPAS.TOP10CLIENTES", "A") Then

            Dim strApelidoSql As String = strApelido.Replace("'", "''")
            ' Defaults to the last index, which means no ORDER BY split; for the salesperson query
            ' the whole text stays in clausula and restantes stays empty.
            Dim posicao As Integer = sql.Length - 1

            If sql.IndexOf("ORDER BY") <> -1 Then posicao = sql.IndexOf("ORDER BY")

            Dim clausula As String = sql
            Dim restantes As String = String.Empty
            ' When ORDER BY exists, the new condition is inserted before it and the ORDER BY part
            ' is re-appended after.
            If posicao < (sql.Length - 1) Then
                clausula = sql.Substring(0, posicao)
                restantes = sql.Substring(posicao, sql.Length - (posicao))
            End If

            clausula = clausula.Trim()
            restantes = restantes.Trim()

            ' Example for seller '7' on the salesperson query: it already contains WHERE, so the
            ' result is "... WHERE VENDEDOR = 1 AND CodContabilistico = '7'".
            If sql.Trim.IndexOf("WHERE") = -1 Then 'NÃO EXISTE NENHUM FILTRO... ADICIONA NOVO FILTRO...
                sql = clausula & " WHERE CodContabilistico = '" & strApelidoSql & "' " & restantes
            Else 'EXISTE MAIS FILTROS QUE O FILTRO "CodContabilistico = 'xxxx'"... ADICIONA NOVOS FILTROS...
                ' The condition is only added when that exact text is not already present, so
                ' repeated calls do not duplicate it; the match is case-sensitive.
                If sql.Trim.IndexOf("CodContabilistico = '" & strApelidoSql & "'") = -1 Then
                    sql = clausula & " AND CodContabilistico = '" & strApelidoSql & "' " & restantes
                End If
            End If

            ' Trimming removes the space left after the condition when restantes is empty.
            sql = sql.Trim()

            ' Only users limited to their own salespeople lose the "--" entry, so they cannot
            ' choose the report of every salesperson.
            If CbVendedor.Items.Count > 0 Then
                If CbVendedor.Items(0) = "--" Then
                    CbVendedor.Items.RemoveAt(0)
                End If
            End If

        End If

        ' For admins and users with "A" access, the query returns exactly as it came in and the
        ' combo keeps its "--" entry.
        Return sql

    End Function

#End Region

End Class
