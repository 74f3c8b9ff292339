''' <summary>
''' Withholding tax on sales documents over a date range.
''' </summary>
Public Class Retencoes_Clientes
    Inherits ReportFilterForm

    Private Const Sql As String =
        "SELECT cb.Codigo, cb.DataEmissao, cb.Cod_Cliente, cb.Nome_Cliente, cb.Total_Sem_Retencao, " &
        "cb.Percent_Retencao, cb.Valor_Retencao FROM DOCUMENTO_CB cb WHERE cb.DataEmissao BETWEEN " &
        "@DataInicial AND @DataFinal AND cb.Tipo_Doc IN (1, 10, 11, 13, 45) AND ISNULL(cb.InvoiceStatus, 'N') " &
        "<> 'A' AND ISNULL(cb.Valor_Retencao, 0) <> 0 AND (@Filtro = '' OR cb.Cod_Cliente = @Filtro) ORDER BY " &
        "cb.DataEmissao, cb.Codigo"

    Public Sub New()
        ' The "Cliente" caption adds the filter box, whose trimmed text becomes @Filtro.
        MyBase.New("Retenções de Clientes", Sql, "Retencoes_Clientes", "Cliente")
    End Sub

End Class
