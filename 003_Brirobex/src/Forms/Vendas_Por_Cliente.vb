''' <summary>
''' Sales documents per customer over a date range (optionally one customer code).
''' </summary>
Public Class Vendas_Por_Cliente
    Inherits ReportFilterForm

    ''' <summary>
    ''' Each document is its own row, with no grouping. Type 11 documents show negative ValorTotal
    ''' and GrandTotal, so the report's sums come out net.
    ''' </summary>
    Private Const Sql As String =
        "SELECT cb.Cod_Cliente, cb.Nome_Cliente, cb.Codigo, cb.DataEmissao, (CASE cb.Tipo_Doc WHEN 11 THEN -1 " &
        "ELSE 1 END) * cb.ValorTotal AS ValorTotal, (CASE cb.Tipo_Doc WHEN 11 THEN -1 ELSE 1 END) * " &
        "cb.GrandTotal AS GrandTotal FROM DOCUMENTO_CB cb WHERE cb.DataEmissao BETWEEN @DataInicial AND " &
        "@DataFinal AND cb.Tipo_Doc IN (1, 10, 11, 13, 45) AND ISNULL(cb.InvoiceStatus, 'N') <> 'A' AND " &
        "(@Filtro = '' OR cb.Cod_Cliente = @Filtro) ORDER BY cb.Cod_Cliente, cb.DataEmissao"

    Public Sub New()
        ' The "Cliente" box filters by exact customer code; an empty box lists every customer.
        MyBase.New("Vendas por Cliente", Sql, "Vendas_Por_Cliente", "Cliente")
    End Sub

End Class
