' Drives a sales-listing form that lets the user pick a report mode, narrow a list of clients,
' sellers or zones, and print the result through FastReport. Changing the mode in GbConsulta
' resizes the form, shows or hides the filter panel and reloads FiltroDataGridView from the
' matching table. Typing in ToolStripTextBox1 reruns that list query with a LIKE filter on either
' the name or the code column, depending on which of two menu items is checked. The SQL text of
' each list query is also stored in the shared fields Select_Por_Cliente and Select_Por_Vendedor.
' Printing calls Actualiza first, then loads a .frx file, points its connections at the
' application's database, and feeds it Select_Por_Data or the Str_Adapt fields plus header texts.
Imports System.Data.SqlClient

Partial Public Class Intrastat
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Groups four values per row, all typed as String, so Quantidade and Valor_vendas must be
    ''' converted before any arithmetic or numeric sorting.
    ''' </summary>
    Structure Consulta
        Dim Produto As String
        Dim Unidade As String
        Dim Quantidade As String
        Dim Valor_vendas As String
    End Structure

    ''' <summary>
    ''' Writes one log line when the form closes, built as user label, short date, long time, the
    ''' form caption and the word FECHAR, then repaints the main form.
    ''' </summary>
    Private Sub Intrastat_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - FECHAR")
        Principal.Refresh()
    End Sub


    ''' <summary>
    ''' Sets up the narrow layout and the bound tables before the first mode is applied, so the
    ''' filter panel starts hidden until a mode that needs it is chosen.
    ''' </summary>
    Private Sub Resumo_Vendas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ToolStripTextBoxes.Widen(Me)

        Me.WindowState = FormWindowState.Normal
        Principal.Refresh()

        ' The width 737 matches the narrow layout that GbConsulta_SelectedIndexChanged applies to
        ' the modes without a filter list, so both paths give the same form size.
        Me.Width = 737
        Me.GroupBox2.Visible = False

        ' Fills the typed dataset tables CLIENTES and DOCUMENTO_CB through their designer table
        ' adapters; these fills are independent of the filter grid, which is loaded by separate ad
        ' hoc queries.
        Me.CLIENTESTableAdapter.Fill(Me.BrirobexDataSet.CLIENTES)
        Me.DOCUMENTO_CBTableAdapter.Fill(Me.BrirobexDataSet.DOCUMENTO_CB)
        ' Selecting the first mode raises SelectedIndexChanged when the index actually changes,
        ' which applies that mode's layout and grid contents.
        Me.GbConsulta.SelectedIndex = 0


    End Sub

    ''' <summary>
    ''' Applies the layout for the chosen mode and loads the filter grid; the mode is recognised
    ''' only by the exact displayed text, so renaming an item in GbConsulta needs the same change
    ''' here, in the text filter handler and in the print handler.
    ''' </summary>
    Private Sub GbConsulta_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GbConsulta.SelectedIndexChanged
        Dim connection As String = My.MySettings.Default.BrirobexConnectionString
        ' The connection is never opened explicitly; SqlDataAdapter.Fill opens a closed connection
        ' for the query and closes it again afterwards.
        Dim cn As New SqlConnection(connection)

        ' These three modes have no filter list, so the side panel GroupBox2 is hidden and the
        ' other two group boxes take the full width.
        If (GbConsulta.Text = "Todas as Vendas") Or (GbConsulta.Text = "Ordens de Produção") Or (GbConsulta.Text = "Por Artigo") Then
            Me.GroupBox2.Visible = False
            Me.GroupBox1.Width = 665
            Me.GroupBox4.Width = 665
            Me.Width = 737
        Else

            ' Filter modes widen the form from 737 to 937, a gain of 200 pixels, while GroupBox1
            ' and GroupBox4 shrink from 665 to 493 so GroupBox2 fits beside them.
            Me.GroupBox2.Visible = True
            Me.GroupBox1.Width = 493
            Me.GroupBox4.Width = 493
            Me.Width = 937

        End If

        If GbConsulta.Text = "Por Cliente" Then
            Dim DS As New DataSet
            ' Each list query aliases its columns to Codigo and Nome_Cliente, so the grid shows
            ' the same column names whether it holds clients, sellers or zones.
            Dim DA1 As New SqlDataAdapter("SELECT Codigo_Manual as Codigo, Nome_Cliente FROM CLIENTES", cn)
            Select_Por_Cliente = "SELECT Codigo_Manual as Codigo, Nome_Cliente FROM CLIENTES"
            DA1.Fill(DS, "CLIENTES")
            Me.FiltroDataGridView.DataSource = DS.Tables("CLIENTES")
        End If

        If GbConsulta.Text = "Por Vendedor" Then
            Dim DS As New DataSet
            ' Only employees flagged with Vendedor = 1 appear in the seller list.
            Dim DA1 As New SqlDataAdapter("SELECT CodContabilistico as Codigo, Nome  as Nome_Cliente FROM FUNCIONARIOS WHERE (Vendedor = 1)", cn)
            Select_Por_Vendedor = "SELECT CodContabilistico as Codigo, Nome as Nome_Cliente FROM FUNCIONARIOS WHERE (Vendedor = 1)"
            DA1.Fill(DS, "FUNCIONARIOS")
            Me.FiltroDataGridView.DataSource = DS.Tables("FUNCIONARIOS")
        End If

        If GbConsulta.Text = "Por Zona" Then
            Dim DS As New DataSet
            Dim DA1 As New SqlDataAdapter("SELECT Codigo, Descricao as Nome_Cliente FROM ZONAS", cn)
            ' The zone query is stored in Select_Por_Vendedor, the same field used for the seller
            ' query, so whichever mode ran last owns that field's value.
            Select_Por_Vendedor = "SELECT Codigo, Descricao as Nome_Cliente FROM ZONAS"
            DA1.Fill(DS, "ZONAS")
            Me.FiltroDataGridView.DataSource = DS.Tables("ZONAS")
        End If

    End Sub

    ''' <summary>
    ''' Reruns the current mode's list query on every keystroke, filtered by the typed text; the
    ''' modes without a filter list leave the grid as it is.
    ''' </summary>
    Private Sub ToolStripTextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripTextBox1.TextChanged
        Dim connection As String = My.MySettings.Default.BrirobexConnectionString

        Dim cn As New SqlConnection(connection)
        ' Single quotes are doubled so the text stays inside the SQL string literal; for example,
        ' typing D'Ávila produces the condition like '%D''Ávila%'.
        Dim Filtro_Texto As String = Me.ToolStripTextBox1.Text.Replace("'", "''")

        ' When the name item is checked the LIKE matches the name or description column; otherwise
        ' it matches the code column, so the code search applies whenever the name item is
        ' unchecked.
        If Me.NomeToolStripMenuItem.Checked = True Then


            If GbConsulta.Text = "Por Cliente" Then
                Dim DS As New DataSet
                Dim DA1 As New SqlDataAdapter("SELECT Codigo_Manual as Codigo, Nome_Cliente  FROM CLIENTES where Nome_Cliente like '%" & Filtro_Texto & "%' ", cn)
                Select_Por_Cliente = "SELECT Codigo_Manual as Codigo, Nome_Cliente  FROM CLIENTES where Nome_Cliente like '%" & Filtro_Texto & "%' "
                DA1.Fill(DS, "CLIENTES")
                Me.FiltroDataGridView.DataSource = DS.Tables("CLIENTES")
            End If

            If GbConsulta.Text = "Por Vendedor" Then
                Dim DS As New DataSet
                Dim DA1 As New SqlDataAdapter("SELECT CodContabilistico as Codigo, Nome as Nome_Cliente FROM   FUNCIONARIOS  WHERE  (Vendedor = 1) and  Nome like '%" & Filtro_Texto & "%'", cn)
                Select_Por_Vendedor = "SELECT CodContabilistico as Codigo, Nome as Nome_Cliente FROM   FUNCIONARIOS  WHERE  (Vendedor = 1) and  Nome like '%" & Filtro_Texto & "%'"
                DA1.Fill(DS, "FUNCIONARIOS")
                Me.FiltroDataGridView.DataSource = DS.Tables("FUNCIONARIOS")
            End If

            If GbConsulta.Text = "Por Zona" Then
                Dim DS As New DataSet
                Dim DA1 As New SqlDataAdapter("SELECT Codigo, Descricao as Nome_Cliente FROM ZONAS WHERE Descricao like '%" & Filtro_Texto & "%'", cn)
                Select_Por_Vendedor = "SELECT Codigo, Descricao as Nome_Cliente FROM ZONAS WHERE Descricao like '%" & Filtro_Texto & "%'"
                DA1.Fill(DS, "ZONAS")
                Me.FiltroDataGridView.DataSource = DS.Tables("ZONAS")
            End If

        Else

            If GbConsulta.Text = "Por Cliente" Then
                Dim DS As New DataSet
                ' The code search wraps the text in % on both sides, so typing 12 also matches
                ' codes such as 112 or 1205.
                Dim DA1 As New SqlDataAdapter("SELECT Codigo_Manual as Codigo, Nome_Cliente FROM CLIENTES where Codigo_Manual like '%" & Filtro_Texto & "%' ", cn)
                Select_Por_Cliente = "SELECT Codigo_Manual as Codigo, Nome_Cliente FROM CLIENTES where Codigo_Manual like '%" & Filtro_Texto & "%' "
                DA1.Fill(DS, "CLIENTES")
                Me.FiltroDataGridView.DataSource = DS.Tables("CLIENTES")
            End If

            If GbConsulta.Text = "Por Vendedor" Then
                Dim DS As New DataSet
                Dim DA1 As New SqlDataAdapter("SELECT CodContabilistico as Codigo, Nome as Nome_Cliente FROM FUNCIONARIOS WHERE (Vendedor = 1) and  CodContabilistico like '%" & Filtro_Texto & "%'", cn)
                Select_Por_Vendedor = "SELECT CodContabilistico as Codigo, Nome as Nome_Cliente FROM FUNCIONARIOS  WHERE (Vendedor = 1) and CodContabilistico like '%" & Filtro_Texto & "%'"
                DA1.Fill(DS, "FUNCIONARIOS")
                Me.FiltroDataGridView.DataSource = DS.Tables("FUNCIONARIOS")
            End If

            If GbConsulta.Text = "Por Zona" Then
                Dim DS As New DataSet
                Dim DA1 As New SqlDataAdapter("SELECT Codigo, Descricao as Nome_Cliente FROM ZONAS WHERE Codigo like '%" & Filtro_Texto & "%'", cn)
                Select_Por_Vendedor = "SELECT Codigo, Descricao as Nome_Cliente FROM ZONAS WHERE Codigo like '%" & Filtro_Texto & "%'"
                DA1.Fill(DS, "ZONAS")
                Me.FiltroDataGridView.DataSource = DS.Tables("ZONAS")
            End If

        End If
        ' With empty text, the unfiltered query runs again and replaces the grid set just above;
        ' unlike LIKE '%%', it also returns rows whose filtered column is NULL.
        If Me.ToolStripTextBox1.Text = "" Then


            If GbConsulta.Text = "Por Cliente" Then
                Dim DS As New DataSet
                Dim DA1 As New SqlDataAdapter("SELECT Codigo_Manual as Codigo, Nome_Cliente as Nome FROM CLIENTES", cn)
                Select_Por_Cliente = "SELECT Codigo_Manual as Codigo, Nome_Cliente as Nome FROM CLIENTES"
                DA1.Fill(DS, "CLIENTES")
                Me.FiltroDataGridView.DataSource = DS.Tables("CLIENTES")
            End If

            If GbConsulta.Text = "Por Vendedor" Then
                Dim DS As New DataSet
                Dim DA1 As New SqlDataAdapter("SELECT CodContabilistico as Codigo, Nome as Nome_Cliente FROM FUNCIONARIOS WHERE (Vendedor = 1)", cn)
                Select_Por_Vendedor = "SELECT CodContabilistico as Codigo, Nome as Nome_Cliente FROM FUNCIONARIOS WHERE (Vendedor = 1)"
                DA1.Fill(DS, "FUNCIONARIOS")
                Me.FiltroDataGridView.DataSource = DS.Tables("FUNCIONARIOS")
            End If

            If GbConsulta.Text = "Por Zona" Then
                Dim DS As New DataSet
                Dim DA1 As New SqlDataAdapter("SELECT Codigo, Descricao as Nome_Cliente FROM ZONAS", cn)
                Select_Por_Vendedor = "SELECT Codigo, Descricao as Nome_Cliente FROM ZONAS"
                DA1.Fill(DS, "ZONAS")
                Me.FiltroDataGridView.DataSource = DS.Tables("ZONAS")
            End If

        End If
    End Sub

    ''' <summary>
    ''' The two menu items act as a radio pair: checking one unchecks the other, and the text filter
    ''' handler reads only NomeToolStripMenuItem.Checked.
    ''' </summary>
    Private Sub CódigoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CódigoToolStripMenuItem.Click
        Me.CódigoToolStripMenuItem.Checked = True
        Me.NomeToolStripMenuItem.Checked = False
    End Sub


    Private Sub NomeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NomeToolStripMenuItem.Click
        Me.CódigoToolStripMenuItem.Checked = False
        Me.NomeToolStripMenuItem.Checked = True
    End Sub

    ''' <summary>
    ''' Builds and previews a FastReport report for the current mode; each Case loads a template,
    ''' redirects its connections, then sets its queries and header texts.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImprimir.Click

        ' Actualiza runs before any report field is read, so Select_Por_Data and the Str_Adapt
        ' fields are read only after it returns.
        Actualiza()

        Dim FR As New FastReport.Report
        ' The Case labels must match the GbConsulta item texts exactly; four modes share
        ' Listagem_Intrastat.frx and differ only in the header texts they set.
        Select Case GbConsulta.Text

            Case "Todas as Vendas"

                Try
                    ' The template path is the Reports setting joined with a backslash and the
                    ' file name, so the setting is expected to hold a folder path without a
                    ' trailing backslash.
                    FR.Load(My.MySettings.Default.Reports.ToString & "\Listagem_Intrastat.frx")

                    ' Every connection stored in the template gets the application's connection
                    ' string, so the report queries the same database as this form instead of the
                    ' one saved in the file.
                    For i As Integer = 0 To FR.Dictionary.Connections.Count - 1
                        FR.Dictionary.Connections(i).ConnectionString = My.MySettings.Default.BrirobexConnectionString
                    Next
                Catch
                    ' Any exception while loading or redirecting lands here, not only a missing
                    ' file, and the report is disposed before leaving.
                    BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    FR.Dispose()
                    Exit Sub
                End Try

                Try
                    ' The template must contain a table data source named ADOQuery1; its stored
                    ' SQL is replaced by Select_Por_Data.
                    CType(FR.GetDataSource("ADOQuery1"), FastReport.Data.TableDataSource).SelectCommand = Select_Por_Data


                    ' The period header uses the date pickers' displayed text, so it follows their
                    ' display format rather than a fixed date format.
                    CType(FR.FindObject("mmData"), FastReport.TextObject).Text = "De: " & Me.DtpData_Inicio.Text & "    Até: " & Me.DtpData_Fim.Text

                    CType(FR.FindObject("mmTipo_Relatorio"), FastReport.TextObject).Text = "Inquérito Mensal à Produção Industrial"
                    ' A single space rather than an empty string clears the zone line, since this
                    ' mode has no client, seller or zone filter to show.
                    CType(FR.FindObject("mmZona"), FastReport.TextObject).Text = " "
                    CType(FR.FindObject("mmNome_Report"), FastReport.TextObject).Text = "LISTAGEM INTRASTAT"

                    ' mmVidros receives the Txtm2 text and mmAcessorios the TxtUn text, unchanged.
                    CType(FR.FindObject("mmVidros"), FastReport.TextObject).Text = Me.Txtm2.Text
                    CType(FR.FindObject("mmAcessorios"), FastReport.TextObject).Text = Me.TxtUn.Text

                Catch
                    ' A missing data source or text object makes the cast or the property access
                    ' throw, and this message appears instead of the preview.
                    BrirobexComponents.MessageBox.Show("Campos do relatório não encontrados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub

                End Try


            Case "Por Cliente"

                Try
                    FR.Load(My.MySettings.Default.Reports.ToString & "\Listagem_Intrastat.frx")

                    For i As Integer = 0 To FR.Dictionary.Connections.Count - 1
                        FR.Dictionary.Connections(i).ConnectionString = My.MySettings.Default.BrirobexConnectionString
                    Next
                Catch
                    BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    FR.Dispose()
                    Exit Sub
                End Try

                Try
                    CType(FR.GetDataSource("ADOQuery1"), FastReport.Data.TableDataSource).SelectCommand = Select_Por_Data


                    CType(FR.FindObject("mmNome_Report"), FastReport.TextObject).Text = "Resumo de Vendas Por Cliente"
                    CType(FR.FindObject("mmData"), FastReport.TextObject).Text = "De: " & Me.DtpData_Inicio.Text & "    Até: " & Me.DtpData_Fim.Text
                    CType(FR.FindObject("mmTipo_Relatorio"), FastReport.TextObject).Text = "Por Cliente"
                    ' The filter line shows Filtro_Nome after a mode-specific label, so the same
                    ' text object serves client, seller and zone reports.
                    CType(FR.FindObject("mmZona"), FastReport.TextObject).Text = "Cliente :  " & Me.Filtro_Nome

                    CType(FR.FindObject("mmVidros"), FastReport.TextObject).Text = Me.Txtm2.Text
                    CType(FR.FindObject("mmAcessorios"), FastReport.TextObject).Text = Me.TxtUn.Text

                Catch
                    BrirobexComponents.MessageBox.Show("Campos do relatório não encontrados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub

                End Try

            Case "Por Vendedor"

                Try
                    FR.Load(My.MySettings.Default.Reports.ToString & "\Listagem_Intrastat.frx")

                    For i As Integer = 0 To FR.Dictionary.Connections.Count - 1
                        FR.Dictionary.Connections(i).ConnectionString = My.MySettings.Default.BrirobexConnectionString
                    Next
                Catch
                    BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    FR.Dispose()
                    Exit Sub
                End Try

                Try
                    CType(FR.GetDataSource("ADOQuery1"), FastReport.Data.TableDataSource).SelectCommand = Select_Por_Data


                    CType(FR.FindObject("mmNome_Report"), FastReport.TextObject).Text = "Resumo de Vendas Por Vendedor"
                    CType(FR.FindObject("mmData"), FastReport.TextObject).Text = "De: " & Me.DtpData_Inicio.Text & "    Até: " & Me.DtpData_Fim.Text
                    CType(FR.FindObject("mmTipo_Relatorio"), FastReport.TextObject).Text = "Por Vendedor"
                    CType(FR.FindObject("mmZona"), FastReport.TextObject).Text = "Vendedor :  " & Me.Filtro_Nome

                    CType(FR.FindObject("mmVidros"), FastReport.TextObject).Text = Me.Txtm2.Text
                    CType(FR.FindObject("mmAcessorios"), FastReport.TextObject).Text = Me.TxtUn.Text

                Catch
                    BrirobexComponents.MessageBox.Show("Campos do relatório não encontrados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub

                End Try

            Case "Por Zona"

                Try
                    FR.Load(My.MySettings.Default.Reports.ToString & "\Listagem_Intrastat.frx")

                    For i As Integer = 0 To FR.Dictionary.Connections.Count - 1
                        FR.Dictionary.Connections(i).ConnectionString = My.MySettings.Default.BrirobexConnectionString
                    Next
                Catch
                    BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    FR.Dispose()
                    Exit Sub
                End Try

                Try
                    CType(FR.GetDataSource("ADOQuery1"), FastReport.Data.TableDataSource).SelectCommand = Select_Por_Data


                    CType(FR.FindObject("mmNome_Report"), FastReport.TextObject).Text = "Resumo de Vendas Por Zona"
                    CType(FR.FindObject("mmData"), FastReport.TextObject).Text = "De: " & Me.DtpData_Inicio.Text & "    Até: " & Me.DtpData_Fim.Text
                    CType(FR.FindObject("mmTipo_Relatorio"), FastReport.TextObject).Text = "Por Zona"
                    CType(FR.FindObject("mmZona"), FastReport.TextObject).Text = "Zona :  " & Me.Filtro_Nome

                    CType(FR.FindObject("mmVidros"), FastReport.TextObject).Text = Me.Txtm2.Text
                    CType(FR.FindObject("mmAcessorios"), FastReport.TextObject).Text = Me.TxtUn.Text

                Catch
                    BrirobexComponents.MessageBox.Show("Campos do relatório não encontrados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub

                End Try

            Case "Ordens de Produção"


                Try
                    ' Production orders use the separate template Listagem_Intrastat_VD.frx but
                    ' set the same data source and header objects as the all-sales listing.
                    FR.Load(My.MySettings.Default.Reports.ToString & "\Listagem_Intrastat_VD.frx")

                    For i As Integer = 0 To FR.Dictionary.Connections.Count - 1
                        FR.Dictionary.Connections(i).ConnectionString = My.MySettings.Default.BrirobexConnectionString
                    Next
                Catch
                    BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    FR.Dispose()
                    Exit Sub
                End Try

                Try
                    CType(FR.GetDataSource("ADOQuery1"), FastReport.Data.TableDataSource).SelectCommand = Select_Por_Data


                    CType(FR.FindObject("mmData"), FastReport.TextObject).Text = "De: " & Me.DtpData_Inicio.Text & "    Até: " & Me.DtpData_Fim.Text

                    CType(FR.FindObject("mmTipo_Relatorio"), FastReport.TextObject).Text = "Inquérito Mensal à Produção Industrial"
                    CType(FR.FindObject("mmZona"), FastReport.TextObject).Text = " "
                    CType(FR.FindObject("mmNome_Report"), FastReport.TextObject).Text = "LISTAGEM INTRASTAT"

                    CType(FR.FindObject("mmVidros"), FastReport.TextObject).Text = Me.Txtm2.Text
                    CType(FR.FindObject("mmAcessorios"), FastReport.TextObject).Text = Me.TxtUn.Text

                Catch
                    BrirobexComponents.MessageBox.Show("Campos do relatório não encontrados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub

                End Try

            Case "Por Artigo"

                Try
                    ' The article listing uses its own template, Listagem_Vendas_Artigos.frx,
                    ' which must define four data sources named ADOQuery1 to ADOQuery4.
                    FR.Load(My.MySettings.Default.Reports.ToString & "\Listagem_Vendas_Artigos.frx")

                    For i As Integer = 0 To FR.Dictionary.Connections.Count - 1
                        FR.Dictionary.Connections(i).ConnectionString = My.MySettings.Default.BrirobexConnectionString
                    Next
                Catch
                    BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    FR.Dispose()
                    Exit Sub
                End Try


                Try

                    ' Each of the four data sources gets its own query, Str_Adapt through
                    ' Str_Adapt_3 in order; this mode sets only the period header and none of the
                    ' other text objects.
                    CType(FR.GetDataSource("ADOQuery1"), FastReport.Data.TableDataSource).SelectCommand = Str_Adapt
                    CType(FR.GetDataSource("ADOQuery2"), FastReport.Data.TableDataSource).SelectCommand = Str_Adapt_1
                    CType(FR.GetDataSource("ADOQuery3"), FastReport.Data.TableDataSource).SelectCommand = Str_Adapt_2
                    CType(FR.GetDataSource("ADOQuery4"), FastReport.Data.TableDataSource).SelectCommand = Str_Adapt_3

                    CType(FR.FindObject("mmData"), FastReport.TextObject).Text = "De: " & Me.DtpData_Inicio.Text & "    Até: " & Me.DtpData_Fim.Text


                Catch
                    BrirobexComponents.MessageBox.Show("Campos do relatório não encontrados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub

                End Try


        End Select

        ' PreviewSettings lives in the static FastReport configuration, so enabling all preview
        ' buttons here also applies to reports shown later elsewhere in the application.
        FastReport.Utils.Config.PreviewSettings.Buttons = FastReport.PreviewButtons.All
        ' Show opens the preview of the configured report, and the report is disposed only after
        ' Show returns.
        FR.Show()
        FR.Dispose()

    End Sub

End Class
