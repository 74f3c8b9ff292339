''' <summary>
''' Summary of customers' payments (PAGAMENTO_AUTO_CLI_CB, cancelled ones left out) over a date range.
''' </summary>
Public Class ResPagamentos
    Inherits ReportFilterForm

    Private Const Sql As String =
        "SELECT p.Codigo, p.Data_Emissao, p.Cod_Cliente, p.Nome_Cliente, p.Valor_Pagamento, p.Desconto, " &
        "p.GrandTotal FROM PAGAMENTO_AUTO_CLI_CB p WHERE p.Data_Emissao BETWEEN @DataInicial AND @DataFinal " &
        "AND ISNULL(p.PaymentStatus, 'N') <> 'A' AND (@Filtro = '' OR p.Cod_Cliente = @Filtro) ORDER BY " &
        "p.Data_Emissao, p.Codigo"

    Public Sub New()
        MyBase.New("Resumo de Pagamentos de Clientes", Sql, "ResPagamentos", "Cliente")
    End Sub

End Class
