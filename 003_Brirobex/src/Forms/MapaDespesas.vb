''' <summary>
''' Expense documents (type 15, the one Principal opens next to this map) over a date range, optionally of one expense type.
''' </summary>
Public Class MapaDespesas
    Inherits ReportFilterForm

    Private Const Sql As String =
        "SELECT cb.Codigo, cb.DataEmissao, cb.Nome_Cliente, cb.TipoDespesa, cb.GrandTotal, cb.DataPago, " &
        "cb.PagoPor FROM DOCUMENTO_CB cb WHERE cb.DataEmissao BETWEEN @DataInicial AND @DataFinal AND " &
        "cb.Tipo_Doc = 15 AND ISNULL(cb.InvoiceStatus, 'N') <> 'A' AND (@Filtro = '' OR cb.TipoDespesa = " &
        "@Filtro) ORDER BY cb.DataEmissao, cb.Codigo"

    Public Sub New()
        MyBase.New("Mapa de Despesas", Sql, "MapaDespesas", "Tipo de despesa")
    End Sub

End Class
