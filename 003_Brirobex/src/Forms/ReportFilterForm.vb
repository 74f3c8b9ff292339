Imports System.Data.SqlClient

''' <summary>
''' Shared filter form of the maps and listings: a date range (and, where the map has one, a code
''' or name filter), a grid that Filtrar fills with the map's parameterised SQL, and Imprimir, which
''' loads the map's report file (My.Settings.Reports &amp; "\X.frx") the way Top10Clientes and
''' Recapitulativo do and hands the same SQL and values to its "ADOQuery1" data source.
''' The SQL names its values @DataInicial, @DataFinal (the whole chosen days) and @Filtro (""
''' when the filter box is empty).
''' </summary>
Public Class ReportFilterForm
    Inherits DevComponents.DotNetBar.Office2007Form

    Protected ReadOnly DataInicial As New DateTimePicker With {.Format = DateTimePickerFormat.Custom, .CustomFormat = "dd-MM-yyyy", .Width = 110}
    Protected ReadOnly DataFinal As New DateTimePicker With {.Format = DateTimePickerFormat.Custom, .CustomFormat = "dd-MM-yyyy", .Width = 110}
    Protected ReadOnly TxtFiltro As New TextBox With {.Width = 160}
    Protected ReadOnly DataGridView1 As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
        .AllowUserToDeleteRows = False}
    Protected ReadOnly Painel As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 34, .WrapContents = False}
    Private WithEvents BtnFiltrar As New Button With {.Text = "Filtrar", .AutoSize = True}
    Private WithEvents BtnImprimir As New Button With {.Text = "Imprimir", .AutoSize = True, .Enabled = False}

    Private ReadOnly _sql As String
    Private ReadOnly _relatorio As String
    Private ReadOnly _usaDatas As Boolean

    ''' <param name="titulo">Window title.</param>
    ''' <param name="sql">The map's SELECT, with @DataInicial, @DataFinal and @Filtro as needed.</param>
    ''' <param name="relatorio">Report file name without ".frx".</param>
    ''' <param name="filtro">Caption of the filter box; Nothing when the map has none.</param>
    ''' <param name="usaDatas">False for maps with no date range (stock, lists).</param>
    Public Sub New(ByVal titulo As String, ByVal sql As String, ByVal relatorio As String,
                   Optional ByVal filtro As String = Nothing, Optional ByVal usaDatas As Boolean = True)
        _sql = sql
        _relatorio = relatorio
        _usaDatas = usaDatas

        Text = titulo
        Size = New Size(900, 550)
        StartPosition = FormStartPosition.CenterScreen
        DataInicial.Value = New Date(Date.Today.Year, Date.Today.Month, 1)
        DataFinal.Value = Date.Today
        If usaDatas Then
            Painel.Controls.Add(New Label With {.Text = "De", .AutoSize = True, .Padding = New Padding(0, 6, 0, 0)})
            Painel.Controls.Add(DataInicial)
            Painel.Controls.Add(New Label With {.Text = "a", .AutoSize = True, .Padding = New Padding(0, 6, 0, 0)})
            Painel.Controls.Add(DataFinal)
        End If
        If filtro IsNot Nothing Then
            Painel.Controls.Add(New Label With {.Text = filtro, .AutoSize = True, .Padding = New Padding(0, 6, 0, 0)})
            Painel.Controls.Add(TxtFiltro)
        End If
        Painel.Controls.Add(BtnFiltrar)
        Painel.Controls.Add(BtnImprimir)
        Controls.Add(DataGridView1)
        Controls.Add(Painel)
    End Sub

    ''' <summary>
    ''' The values of the SQL: the first day from 00:00:00, the last up to 23:59:59, the filter text.
    ''' </summary>
    Protected Overridable Function Parametros() As Dictionary(Of String, Object)
        Dim d As New Dictionary(Of String, Object)
        d.Add("DataInicial", DataInicial.Value.Date)
        d.Add("DataFinal", DataFinal.Value.Date.AddDays(1).AddSeconds(-1))
        d.Add("Filtro", TxtFiltro.Text.Trim)
        Return d
    End Function

    Private Sub BtnFiltrar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnFiltrar.Click
        Try
            Dim dados As New DataTable(_relatorio)
            Using cn As New SqlConnection(My.Settings.BrirobexConnectionString)
                Dim da As New SqlDataAdapter(_sql, cn)
                For Each p As KeyValuePair(Of String, Object) In Parametros()
                    If _sql.Contains("@" & p.Key) Then da.SelectCommand.Parameters.AddWithValue("@" & p.Key, p.Value)
                Next
                da.Fill(dados)
            End Using
            DataGridView1.DataSource = dados
            BtnImprimir.Enabled = True
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao obter dados!" & vbCrLf & ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub BtnImprimir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnImprimir.Click
        Dim report As New FastReport.Report
        Try
            report.Load(My.Settings.Reports.ToString & "\" & _relatorio & ".frx")
            For i As Integer = 0 To report.Dictionary.Connections.Count - 1
                report.Dictionary.Connections(i).ConnectionString = My.Settings.BrirobexConnectionString
            Next
        Catch
            BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        Dim ds As FastReport.Data.TableDataSource = TryCast(report.GetDataSource("ADOQuery1"), FastReport.Data.TableDataSource)
        If ds IsNot Nothing Then
            ds.SelectCommand = _sql
            ds.Parameters.Clear()
            For Each p As KeyValuePair(Of String, Object) In Parametros()
                If Not _sql.Contains("@" & p.Key) Then Continue For
                ds.Parameters.Add(New FastReport.Data.CommandParameter With {.Name = p.Key, .Value = p.Value,
                    .DataType = CInt(If(TypeOf p.Value Is Date, SqlDbType.DateTime, SqlDbType.NVarChar))})
            Next
        End If

        Dim txt As FastReport.TextObject = TryCast(report.FindObject("mmData"), FastReport.TextObject)
        If txt IsNot Nothing AndAlso _usaDatas Then txt.Text = DataInicial.Text & " a " & DataFinal.Text

        report.Show()
        report.Dispose()
    End Sub

End Class
