''' <summary>
''' Customers' trial balance: debits, credits and balance of the current account (ContaCorrente_Cliente) over a date range.
''' </summary>
Public Class Balancete
    Inherits ReportFilterForm

    Private Const Sql As String =
        "SELECT cc.Cod_Cliente, SUM(cc.Credito) AS Debito, SUM(cc.Debito) AS Credito, SUM(cc.Saldo) AS Saldo " &
        "FROM ContaCorrente_Cliente cc WHERE cc.DataEmissao BETWEEN @DataInicial AND @DataFinal AND (@Filtro " &
        "= '' OR cc.Cod_Cliente = @Filtro) GROUP BY cc.Cod_Cliente ORDER BY cc.Cod_Cliente"

    Public Sub New()
        MyBase.New("Balancete de Clientes", Sql, "Balancete", "Cliente")
    End Sub

End Class
