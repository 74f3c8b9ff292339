''' <summary>
''' Customer quotations (type 12) with their state (EstOrcamento) over a date range, optionally of one state.
''' </summary>
Public Class ListEstOrcamentos
    Inherits ReportFilterForm

    Private Const Sql As String =
        "SELECT cb.Codigo, cb.DataEmissao, cb.Cod_Cliente, cb.Nome_Cliente, cb.GrandTotal, cb.EstOrcamento " &
        "FROM DOCUMENTO_CB cb WHERE cb.DataEmissao BETWEEN @DataInicial AND @DataFinal AND cb.Tipo_Doc = 12 " &
        "AND (@Filtro = '' OR cb.EstOrcamento = @Filtro) ORDER BY cb.EstOrcamento, cb.DataEmissao"

    Public Sub New()
        MyBase.New("Estados de Orçamentos", Sql, "ListEstOrcamentos", "Estado")
    End Sub

End Class
