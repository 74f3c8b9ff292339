' Shows three pie charts that compare a fixed production capacity with the weighted area of
' pending document lines due yesterday, today and tomorrow. On load the form stores the current
' day in loadDay, builds a whole-day range for each of the three days and calls LoadChart once per
' chart. LoadChart queries through GetData and fills that chart's labels and pie. Double-clicking
' a chart logs the click and opens Controlo_Producao with the same day range, rebuilt from
' loadDay.
Imports System.Data.SqlClient
Imports System.Windows.Forms.DataVisualization.Charting

Public Class FrmCapacity

    ' Day the charts were loaded for; the double-click handlers open the detail for this day.
    Private loadDay As Date

    Private Sub FrmCapacity_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        loadDay = Now.Date
        ' Each range runs from 00:00:00 to 23:59:59 of its day. The yesterday and tomorrow ranges
        ' are today's bounds shifted with AddDays, so month and year boundaries roll over
        ' correctly.
        Dim beginDateNow As New Date(loadDay.Year, loadDay.Month, loadDay.Day, 0, 0, 0)
        Dim endDateNow As New Date(loadDay.Year, loadDay.Month, loadDay.Day, 23, 59, 59)
        Dim beginDateYesterDay As Date = beginDateNow.AddDays(-1)
        Dim endDateYesterDay As Date = endDateNow.AddDays(-1)
        Dim beginDateTomorrow As Date = beginDateNow.AddDays(1)
        Dim endDateTomorrow As Date = endDateNow.AddDays(1)


        ' The "s" format gives a yyyy-MM-ddTHH:mm:ss string that does not depend on the current
        ' culture, and the query parameters receive these strings, not Date values.
        Dim beginDateNowSortable As String = beginDateNow.ToString("s")
        Dim endDateNowSortable As String = endDateNow.ToString("s")
        Dim beginDateYesterDaySortable As String = beginDateYesterDay.ToString("s")
        Dim endDateYesterDaySortable As String = endDateYesterDay.ToString("s")
        Dim beginDateTomorrowSortable As String = beginDateTomorrow.ToString("s")
        Dim endDateTomorrowSortable As String = endDateTomorrow.ToString("s")

        LoadChart(ChartYesterday, LblYesterdayCapacity, LblYesterdayArea, LblYesterdayPercent, beginDateYesterDaySortable, endDateYesterDaySortable)
        LoadChart(ChartToday, LblTodayCapacity, LblTodayArea, LblTodayPercent, beginDateNowSortable, endDateNowSortable)
        LoadChart(ChartTomorrow, LblTomorrowCapacity, LblTomorrowArea, LblTomorrowPercent, beginDateTomorrowSortable, endDateTomorrowSortable)
    End Sub

    Private Sub LoadChart(chart As DataVisualization.Charting.Chart, CapacityLabel As Label, AreaLabel As Label, PercentLabel As Label, beginDate As String, endDate As String)
        ' Pesquisa Informações
        Dim mySelectQuery As String = String.Empty
        ' The query aggregates without GROUP BY, so it returns exactly one row even when no line
        ' matches, and ISNULL turns the empty sum into 0. Each line's Area is weighted 1, 2 or 3
        ' by its TpProd code, or 0 for any other code. Capacity comes from Capacidades_Prod and
        ' does not depend on the date range.
        mySelectQuery += "SELECT" & vbCrLf
        mySelectQuery += "    CAST(ROUND(ISNULL((SELECT cp.C_Vidro_Dup FROM Capacidades_Prod cp), 0), 3) AS DECIMAL(18,3)) AS Capacity" & vbCrLf
        mySelectQuery += "    , CAST(ROUND(ISNULL(SUM(dln.Area * (CASE dln.TpProd WHEN 'VS' THEN 1 WHEN 'VD' THEN 2 WHEN 'VT' THEN 3 ELSE 0 END)), 0), 3) AS DECIMAL(18,3)) AS Area" & vbCrLf
        mySelectQuery += "FROM Documento_Ln dln" & vbCrLf
        mySelectQuery += "LEFT OUTER JOIN Documento_Cb dcb ON dln.Codigo = dcb.Codigo_Auto" & vbCrLf
        mySelectQuery += "WHERE" & vbCrLf
        mySelectQuery += "    dcb.Tipo_Doc IN (3, 5, 6)" & vbCrLf
        mySelectQuery += "    AND dcb.Pronto = 0" & vbCrLf
        mySelectQuery += "    AND dln.Pronto = 0" & vbCrLf
        mySelectQuery += "    AND dcb.Data_Entrega BETWEEN @beginDate AND @endDate" & vbCrLf

        Dim dt As DataTable = GetData(mySelectQuery, New SqlParameter("@beginDate", beginDate), New SqlParameter("@endDate", endDate))

        Dim capacidade As Decimal = If(IsDBNull(dt.Rows(0)("Capacity")), 0D, dt.Rows(0)("Capacity"))
        Dim area As Decimal = If(IsDBNull(dt.Rows(0)("Area")), 0D, dt.Rows(0)("Area"))
        CapacityLabel.Text = capacidade.ToString
        AreaLabel.Text = area.ToString
        ' The labels use the unclamped values, so the percentage can pass 100. Against a capacity
        ' of 200, an area of 150 shows 75% and an area of 250 shows 125%. A zero capacity shows
        ' "-" instead of dividing by zero.
        PercentLabel.Text = If(capacidade = 0, "-", Math.Round(area * 100 / capacidade, 2, MidpointRounding.AwayFromZero).ToString & "%")

        ' Raising capacity to the area keeps the remaining slice from going negative. With area
        ' 250 and capacity 200 the slices become 0 and 250, an all-red pie.
        If area > capacidade Then
            capacidade = area
        End If


        Dim setores() As String = New String() {"Capacidade", "Produção"}
        ' CInt rounds to the nearest integer with ties to even, so the slices drop fractions; for
        ' example, 12.5 becomes 12.
        Dim intValues() As Integer = New Integer() {CInt(capacidade - area), CInt(area)}
        chart.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Pie
        chart.Series(0).Points.DataBindXY(setores, intValues)
        chart.Legends(0).Enabled = False
        chart.ChartAreas(0).Area3DStyle.Enable3D = True
        chart.Palette = DataVisualization.Charting.ChartColorPalette.None
        ' Custom colours follow point order: green for the remaining capacity, red for the
        ' production area.
        chart.PaletteCustomColors = New Drawing.Color() {Drawing.Color.Green, Drawing.Color.Red}
    End Sub

    ''' <summary>
    ''' Each call uses a new connection. Fill opens and closes it, and the Using blocks dispose the
    ''' adapter and connection once the table is filled.
    ''' </summary>
    Private Shared Function GetData(ByVal query As String, ByVal ParamArray parameters() As SqlParameter) As DataTable
        Dim cs As String = My.Settings.BrirobexConnectionString

        Using con As New SqlConnection(cs)
            Using sda As New SqlDataAdapter(query, con)
                sda.SelectCommand.Parameters.AddRange(parameters)
                Dim dt As New DataTable()
                sda.Fill(dt)
                Return dt
            End Using
        End Using
    End Function


    Private Sub ChartYesterday_DoubleClick(sender As Object, e As EventArgs) Handles ChartYesterday.DoubleClick
        ' The log entry records the user shown on the main form, the current date and time, this
        ' form's title and the name of the clicked chart.
        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & Me.ChartYesterday.Name)
        ' The range is built from the day the chart was loaded for, so it still matches after
        ' midnight.
        Dim beginDateNow As New Date(loadDay.Year, loadDay.Month, loadDay.Day, 0, 0, 0)
        Dim endDateNow As New Date(loadDay.Year, loadDay.Month, loadDay.Day, 23, 59, 59)
        Dim beginDateYesterDay As Date = beginDateNow.AddDays(-1)
        Dim endDateYesterDay As Date = endDateNow.AddDays(-1)
        Dim selçãoData As Integer = 2
        ' The detail form receives Date values rather than the sortable strings used by the chart
        ' query, after selçãoData.
        Principal.AddChildFormArgs(GetType(Controlo_Producao), sender, New Object() {selçãoData, beginDateYesterDay, endDateYesterDay}, True, Nothing)
    End Sub

    Private Sub ChartToday_DoubleClick(sender As Object, e As EventArgs) Handles ChartToday.DoubleClick
        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & Me.ChartToday.Name)
        Dim beginDateNow As New Date(loadDay.Year, loadDay.Month, loadDay.Day, 0, 0, 0)
        Dim endDateNow As New Date(loadDay.Year, loadDay.Month, loadDay.Day, 23, 59, 59)
        Dim selçãoData As Integer = 2
        Principal.AddChildFormArgs(GetType(Controlo_Producao), sender, New Object() {selçãoData, beginDateNow, endDateNow}, True, Nothing)
    End Sub

    Private Sub ChartTomorrow_DoubleClick(sender As Object, e As EventArgs) Handles ChartTomorrow.DoubleClick
        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & Me.ChartTomorrow.Name)
        Dim beginDateNow As New Date(loadDay.Year, loadDay.Month, loadDay.Day, 0, 0, 0)
        Dim endDateNow As New Date(loadDay.Year, loadDay.Month, loadDay.Day, 23, 59, 59)
        ' Shifting loadDay's bounds by one day gives the same range that filled ChartTomorrow on
        ' load.
        Dim beginDateTomorrow As Date = beginDateNow.AddDays(1)
        Dim endDateTomorrow As Date = endDateNow.AddDays(1)
        Dim selçãoData As Integer = 2
        Principal.AddChildFormArgs(GetType(Controlo_Producao), sender, New Object() {selçãoData, beginDateTomorrow, endDateTomorrow}, True, Nothing)
    End Sub
End Class
