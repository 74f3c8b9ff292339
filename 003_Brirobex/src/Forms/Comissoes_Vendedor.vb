''' <summary>
''' Salespeople's commissions: each sale with the salesperson's first commission rate (the document's Vendedor holds the salesperson's CodContabilistico, as in Top10Clientes).
''' </summary>
Public Class Comissoes_Vendedor
    Inherits ReportFilterForm

    Private Const Sql As String =
        "SELECT f.Apelido AS Vendedor, cb.Codigo, cb.DataEmissao, cb.Nome_Cliente, (CASE cb.Tipo_Doc WHEN 11 " &
        "THEN -1 ELSE 1 END) * cb.ValorTotal AS ValorTotal, ISNULL(f.Comissao_1, 0) AS Comissao_1, (CASE " &
        "cb.Tipo_Doc WHEN 11 THEN -1 ELSE 1 END) * cb.ValorTotal * ISNULL(f.Comissao_1, 0) / 100 AS Comissao " &
        "FROM DOCUMENTO_CB cb INNER JOIN FUNCIONARIOS f ON f.CodContabilistico = CAST(cb.Vendedor AS " &
        "varchar(50)) WHERE cb.DataEmissao BETWEEN @DataInicial AND @DataFinal AND cb.Tipo_Doc IN (1, 10, 11, " &
        "13, 45) AND ISNULL(cb.InvoiceStatus, 'N') <> 'A' AND (@Filtro = '' OR f.Apelido = @Filtro) ORDER BY " &
        "f.Apelido, cb.DataEmissao"

    Public Sub New()
        MyBase.New("Comissões de Vendedores", Sql, "Comissoes_Vendedor", "Vendedor")
    End Sub

End Class
