''' <summary>
''' One customer's sales month by month over a date range.
''' </summary>
Public Class AnaliseCliente
    Inherits ReportFilterForm

    ''' <summary>
    ''' Type 11 documents enter Area, ValorTotal and GrandTotal negated, so a 500 invoice and a 200
    ''' type 11 document in one month net to 300, while COUNT still counts both. A NULL
    ''' InvoiceStatus is kept and 'A' is excluded.
    ''' </summary>
    Private Const Sql As String =
        "SELECT YEAR(cb.DataEmissao) AS Ano, MONTH(cb.DataEmissao) AS Mes, COUNT(*) AS Documentos, SUM((CASE " &
        "cb.Tipo_Doc WHEN 11 THEN -1 ELSE 1 END) * cb.Area_Total) AS Area, SUM((CASE cb.Tipo_Doc WHEN 11 THEN " &
        "-1 ELSE 1 END) * cb.ValorTotal) AS ValorTotal, SUM((CASE cb.Tipo_Doc WHEN 11 THEN -1 ELSE 1 END) * " &
        "cb.GrandTotal) AS GrandTotal FROM DOCUMENTO_CB cb WHERE cb.DataEmissao BETWEEN @DataInicial AND " &
        "@DataFinal AND cb.Tipo_Doc IN (1, 10, 11, 13, 45) AND ISNULL(cb.InvoiceStatus, 'N') <> 'A' AND " &
        "cb.Cod_Cliente = @Filtro GROUP BY YEAR(cb.DataEmissao), MONTH(cb.DataEmissao) ORDER BY " &
        "YEAR(cb.DataEmissao), MONTH(cb.DataEmissao)"

    Public Sub New()
        ' Unlike the stock and balance queries, @Filtro here has no empty-means-all branch, so an
        ' empty customer code matches only rows whose Cod_Cliente is blank.
        MyBase.New("Análise de Cliente", Sql, "AnaliseCliente", "Cliente")
    End Sub

End Class
