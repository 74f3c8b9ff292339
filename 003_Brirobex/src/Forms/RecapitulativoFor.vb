''' <summary>
''' Purchases per supplier over a date range, the suppliers' side of Recapitulativo: invoices (14, 24)
''' less credit notes (18).
''' </summary>
Public Class RecapitulativoFor
    Inherits ReportFilterForm

    Private Const Sql As String =
        "SELECT cb.Cod_Cliente AS Cod_Fornecedor, cb.Nome_Cliente AS Fornecedor, SUM((CASE cb.Tipo_Doc WHEN " &
        "18 THEN -1 ELSE 1 END) * cb.GrandTotal) AS GrandTotal FROM DOCUMENTO_CB cb WHERE cb.DataEmissao " &
        "BETWEEN @DataInicial AND @DataFinal AND cb.Tipo_Doc IN (14, 18, 24) AND " &
        "ISNULL(cb.InvoiceStatus, 'N') <> 'A' GROUP BY cb.Cod_Cliente, cb.Nome_Cliente ORDER BY GrandTotal " &
        "DESC"

    Public Sub New()
        MyBase.New("Recapitulativo de Fornecedores", Sql, "RecapitulativoFor")
    End Sub

End Class
