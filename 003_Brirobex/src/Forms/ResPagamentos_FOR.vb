''' <summary>
''' Summary of payments to suppliers (PAGAMENTO_AUTO_FORN_CB, cancelled ones left out) over a date range.
''' </summary>
Public Class ResPagamentos_FOR
    Inherits ReportFilterForm

    Private Const Sql As String =
        "SELECT p.Codigo, p.Data_Emissao, p.Cod_Fornecedor, p.Nome_Fornecedor, p.Valor_Pagamento, p.Desconto, " &
        "p.GrandTotal FROM PAGAMENTO_AUTO_FORN_CB p WHERE p.Data_Emissao BETWEEN @DataInicial AND @DataFinal " &
        "AND ISNULL(p.PaymentStatus, 'N') <> 'A' AND (@Filtro = '' OR p.Cod_Fornecedor = @Filtro) ORDER BY " &
        "p.Data_Emissao, p.Codigo"

    Public Sub New()
        MyBase.New("Resumo de Pagamentos a Fornecedores", Sql, "ResPagamentos_FOR", "Fornecedor")
    End Sub

End Class
