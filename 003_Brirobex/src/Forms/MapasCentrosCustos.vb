''' <summary>
''' Document lines per cost centre (CtrCustos) over a date range.
''' </summary>
Public Class MapasCentrosCustos
    Inherits ReportFilterForm

    ''' <summary>
    ''' Lines with a null or empty cost centre are left out, as are those of documents with status
    ''' 'A'; the rows come grouped by centre, then by issue date.
    ''' </summary>
    Private Const Sql As String =
        "SELECT ln.CtrCustos, cb.Codigo, cb.DataEmissao, cb.Nome_Cliente, ln.Cod_Prod, ln.Descricao, " &
        "ln.Quantidade, ln.Preco_Total FROM DOCUMENTO_LN ln INNER JOIN DOCUMENTO_CB cb ON cb.Codigo_Auto = " &
        "ln.Codigo WHERE cb.DataEmissao BETWEEN @DataInicial AND @DataFinal AND ISNULL(cb.InvoiceStatus, 'N') " &
        "<> 'A' AND ISNULL(ln.CtrCustos, '') <> '' AND (@Filtro = '' OR ln.CtrCustos = @Filtro) ORDER BY " &
        "ln.CtrCustos, cb.DataEmissao"

    Public Sub New()
        MyBase.New("Mapa de Centros de Custos", Sql, "MapasCentrosCustos", "Centro de custos")
    End Sub

End Class
