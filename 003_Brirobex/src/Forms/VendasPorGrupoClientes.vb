''' <summary>
''' Sales per customer group and customer over a date range (optionally one group).
''' </summary>
Public Class VendasPorGrupoClientes
    Inherits ReportFilterForm

    Private Const Sql As String =
        "SELECT g.Descricao AS Grupo, cb.Cod_Cliente, cb.Nome_Cliente, SUM((CASE cb.Tipo_Doc WHEN 11 THEN -1 " &
        "ELSE 1 END) * cb.ValorTotal) AS ValorTotal FROM DOCUMENTO_CB cb INNER JOIN CLIENTES c ON " &
        "c.Codigo_Manual = cb.Cod_Cliente LEFT OUTER JOIN GRUPOS_CLIENTES g ON g.Codigo = c.Grupo_Clientes " &
        "WHERE cb.DataEmissao BETWEEN @DataInicial AND @DataFinal AND cb.Tipo_Doc IN (1, 10, 11, 13, 45) AND " &
        "ISNULL(cb.InvoiceStatus, 'N') <> 'A' AND (@Filtro = '' OR g.Descricao = @Filtro) GROUP BY " &
        "g.Descricao, cb.Cod_Cliente, cb.Nome_Cliente ORDER BY g.Descricao, cb.Cod_Cliente"

    Public Sub New()
        ' The "Grupo" box takes a group description; an empty box shows all groups.
        MyBase.New("Vendas por Grupo de Clientes", Sql, "VendasPorGrupoClientes", "Grupo")
    End Sub

End Class
