''' <summary>
''' Works (DOCUMENTO_WORK_LN) of the document lines over a date range, per work code.
''' </summary>
Public Class Mapa_Trabalhos
    Inherits ReportFilterForm

    ''' <summary>
    ''' One row per work code: Prontos adds only quantities with Pronto = 1, and a null counts as
    ''' not ready, so a code with 3 ready and 2 pending gives Quantidade 5 and Prontos 3; lines of
    ''' documents with status 'A' are left out.
    ''' </summary>
    Private Const Sql As String =
        "SELECT w.Codwork, SUM(w.Quantidade) AS Quantidade, SUM(w.Valor) AS Valor, SUM(CASE WHEN " &
        "ISNULL(w.Pronto, 0) = 1 THEN w.Quantidade ELSE 0 END) AS Prontos FROM DOCUMENTO_WORK_LN w INNER JOIN " &
        "DOCUMENTO_LN ln ON ln.Codigo_Auto = w.CodLinhaDocumento INNER JOIN DOCUMENTO_CB cb ON cb.Codigo_Auto " &
        "= ln.Codigo WHERE cb.DataEmissao BETWEEN @DataInicial AND @DataFinal AND ISNULL(cb.InvoiceStatus, " &
        "'N') <> 'A' AND (@Filtro = '' OR w.Codwork = @Filtro) GROUP BY w.Codwork ORDER BY w.Codwork"

    Public Sub New()
        MyBase.New("Mapa de Trabalhos", Sql, "Mapa_Trabalhos", "Trabalho")
    End Sub

End Class
