''' <summary>
''' Suppliers' trial balance: credits, debits and balance of the current account (ContaCorrente_Fornecedor) over a date range.
''' </summary>
Public Class Balancete_FOR
    Inherits ReportFilterForm

    Private Const Sql As String =
        "SELECT cc.Cod_Fornecedor, SUM(cc.Debito) AS Debito, SUM(cc.Credito) AS Credito, SUM(cc.Saldo) AS " &
        "Saldo FROM ContaCorrente_Fornecedor cc WHERE cc.DataEmissao BETWEEN @DataInicial AND @DataFinal AND " &
        "(@Filtro = '' OR cc.Cod_Fornecedor = @Filtro) GROUP BY cc.Cod_Fornecedor ORDER BY cc.Cod_Fornecedor"

    Public Sub New()
        MyBase.New("Balancete de Fornecedores", Sql, "Balancete_FOR", "Fornecedor")
    End Sub

End Class
