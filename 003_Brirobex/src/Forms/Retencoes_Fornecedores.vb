''' <summary>
''' Withholding tax on purchase documents over a date range.
''' </summary>
Public Class Retencoes_Fornecedores
    Inherits ReportFilterForm

    ''' <summary>
    ''' Supplier documents keep the supplier in the Cod_Cliente and Nome_Cliente columns, hence the
    ''' aliases. The filter compares against that column. Amounts keep their stored sign, so type 18
    ''' is not negated here.
    ''' </summary>
    Private Const Sql As String =
        "SELECT cb.Codigo, cb.DataEmissao, cb.Cod_Cliente AS Cod_Fornecedor, cb.Nome_Cliente AS Fornecedor, " &
        "cb.Total_Sem_Retencao, cb.Percent_Retencao, cb.Valor_Retencao FROM DOCUMENTO_CB cb WHERE " &
        "cb.DataEmissao BETWEEN @DataInicial AND @DataFinal AND cb.Tipo_Doc IN (14, 16, 18, 22, 24) AND " &
        "ISNULL(cb.InvoiceStatus, 'N') <> 'A' AND ISNULL(cb.Valor_Retencao, 0) <> 0 AND (@Filtro = '' OR " &
        "cb.Cod_Cliente = @Filtro) ORDER BY cb.DataEmissao, cb.Codigo"

    Public Sub New()
        ' The "Fornecedor" caption adds the filter box, whose trimmed text becomes @Filtro.
        MyBase.New("Retenções de Fornecedores", Sql, "Retencoes_Fornecedores", "Fornecedor")
    End Sub

End Class
