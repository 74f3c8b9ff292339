''' <summary>
''' Stock map: stock entries and exits (StockBody) per article over a date range.
''' </summary>
Public Class Actualiza_Stock
    Inherits ReportFilterForm

    Private Const Sql As String =
        "SELECT sb.ProductCode, SUM(ISNULL(sb.StockIn, 0)) AS Entradas, SUM(ISNULL(sb.StockOut, 0)) AS " &
        "Saidas, SUM(ISNULL(sb.StockIn, 0) - ISNULL(sb.StockOut, 0)) AS Saldo FROM StockBody sb WHERE " &
        "sb.CreatedAt BETWEEN @DataInicial AND @DataFinal AND ISNULL(sb.IsActive, 1) = 1 AND (@Filtro = '' OR " &
        "sb.ProductCode = @Filtro) GROUP BY sb.ProductCode ORDER BY sb.ProductCode"

    Public Sub New()
        MyBase.New("Mapas de Stock", Sql, "Actualiza_Stock", "Artigo")
    End Sub

End Class
