''' <summary>
''' Purchases summary per document type over a date range.
''' </summary>
Public Class Resumo_Compras
    Inherits ReportFilterForm

    ''' <summary>
    ''' Type 18 amounts are negated, so a credit note of 30 adds -30 to its group. The LEFT JOIN
    ''' keeps documents whose type has no TIPOS_DOCUMENTOS row, under a NULL Documento. A NULL
    ''' InvoiceStatus counts as not cancelled.
    ''' </summary>
    Private Const Sql As String =
        "SELECT td.Descricao AS Documento, COUNT(*) AS Documentos, SUM((CASE cb.Tipo_Doc WHEN 18 THEN -1 ELSE " &
        "1 END) * cb.ValorTotal) AS ValorTotal, SUM((CASE cb.Tipo_Doc WHEN 18 THEN -1 ELSE 1 END) * " &
        "cb.ValorIva) AS ValorIva, SUM((CASE cb.Tipo_Doc WHEN 18 THEN -1 ELSE 1 END) * cb.GrandTotal) AS " &
        "GrandTotal FROM DOCUMENTO_CB cb LEFT OUTER JOIN TIPOS_DOCUMENTOS td ON td.Codigo = cb.Tipo_Doc WHERE " &
        "cb.DataEmissao BETWEEN @DataInicial AND @DataFinal AND cb.Tipo_Doc IN (14, 16, 18, 22, 24) AND " &
        "ISNULL(cb.InvoiceStatus, 'N') <> 'A' GROUP BY td.Descricao ORDER BY td.Descricao"

    Public Sub New()
        ' There is no filter caption, so only the date range is shown, and Filtrar sends only the
        ' two date parameters.
        MyBase.New("Resumo de Compras", Sql, "Resumo_Compras")
    End Sub

End Class
