''' <summary>
''' Map of payments with the documents each one settled, over a date range: opened with "Clientes"
''' (PAGAMENTO_AUTO_CLI_*) or "Fornecedores" (PAGAMENTO_AUTO_FORN_*), optionally for one entity code.
''' </summary>
Public Class MapaPagamentos
    Inherits ReportFilterForm

    ''' <summary>
    ''' One row per settled document: the join on ln.Codigo = p.Codigo_Auto repeats the payment
    ''' header on each of its lines; payments with status 'A' are dropped, a null status counts as
    ''' 'N' and is kept, and an empty filter matches every customer.
    ''' </summary>
    Private Const SqlClientes As String =
        "SELECT p.Codigo, p.Data_Emissao, p.Cod_Cliente, p.Nome_Cliente, ln.Cod_Recibo, ln.Valor_Recibo, " &
        "ln.VDesconto, ln.VPago, ln.VPendente FROM PAGAMENTO_AUTO_CLI_CB p INNER JOIN PAGAMENTO_AUTO_CLI_LN ln " &
        "ON ln.Codigo = p.Codigo_Auto WHERE p.Data_Emissao BETWEEN @DataInicial AND @DataFinal " &
        "AND ISNULL(p.PaymentStatus, 'N') <> 'A' AND (@Filtro = '' OR p.Cod_Cliente = @Filtro) " &
        "ORDER BY p.Data_Emissao, p.Codigo"

    Private Const SqlFornecedores As String =
        "SELECT p.Codigo, p.Data_Emissao, p.Cod_Fornecedor, p.Nome_Fornecedor, ln.Cod_Recibo, ln.Valor_Recibo, " &
        "ln.VDesconto, ln.VPago, ln.VPendente FROM PAGAMENTO_AUTO_FORN_CB p INNER JOIN PAGAMENTO_AUTO_FORN_LN ln " &
        "ON ln.Codigo = p.Codigo_Auto WHERE p.Data_Emissao BETWEEN @DataInicial AND @DataFinal " &
        "AND ISNULL(p.PaymentStatus, 'N') <> 'A' AND (@Filtro = '' OR p.Cod_Fornecedor = @Filtro) " &
        "ORDER BY p.Data_Emissao, p.Codigo"

    Public Sub New(ByVal tipo As String)
        ' Only the exact text "Fornecedores" picks the supplier query, layout name and filter
        ' label; any other value, "Clientes" included, gets the customer ones, while the title
        ' shows tipo as passed.
        MyBase.New("Mapa de Pagamentos - " & tipo, If(tipo = "Fornecedores", SqlFornecedores, SqlClientes),
                   If(tipo = "Fornecedores", "MapaPagamentos_FOR", "MapaPagamentos"), If(tipo = "Fornecedores", "Fornecedor", "Cliente"))
    End Sub

End Class
