''' <summary>
''' Quantities, areas and values bought per article over a date range (optionally one article).
''' </summary>
Public Class ComprasArtigos
    Inherits ReportFilterForm

    Private Const Sql As String =
        "SELECT ln.Cod_Prod, ln.Descricao, SUM((CASE cb.Tipo_Doc WHEN 18 THEN -1 ELSE 1 END) * ln.Quantidade) " &
        "AS Quantidade, SUM((CASE cb.Tipo_Doc WHEN 18 THEN -1 ELSE 1 END) * ln.Area) AS Area, SUM((CASE " &
        "cb.Tipo_Doc WHEN 18 THEN -1 ELSE 1 END) * ln.Preco_Total) AS Preco_Total FROM DOCUMENTO_LN ln INNER " &
        "JOIN DOCUMENTO_CB cb ON cb.Codigo_Auto = ln.Codigo WHERE cb.DataEmissao BETWEEN @DataInicial AND " &
        "@DataFinal AND cb.Tipo_Doc IN (14, 16, 18, 22, 24) AND ISNULL(cb.InvoiceStatus, 'N') <> 'A' AND " &
        "(@Filtro = '' OR ln.Cod_Prod = @Filtro) GROUP BY ln.Cod_Prod, ln.Descricao ORDER BY ln.Cod_Prod"

    Public Sub New()
        MyBase.New("Compras por Artigo", Sql, "ComprasArtigos", "Artigo")
    End Sub

End Class
