''' <summary>
''' Debts to suppliers: the purchase documents still to pay (a pending value, not settled, not
''' cancelled), optionally of one supplier, the suppliers' side of Controlo_Deb_Clientes.
''' </summary>
Public Class Controlo_Deb_Fornecedores
    Inherits ReportFilterForm

    Private Const Sql As String =
        "SELECT cb.Cod_Cliente AS Cod_Fornecedor, cb.Nome_Cliente AS Fornecedor, cb.Codigo, cb.CodDocFor, cb.DataEmissao, " &
        "ISNULL(cb.DataVencimento, cb.DataEmissao) AS DataVencimento, cb.GrandTotal, cb.VPendente FROM DOCUMENTO_CB cb " &
        "WHERE cb.Tipo_Doc IN (14, 16, 22, 24) AND ISNULL(cb.VPendente, 0) > 0 AND ISNULL(cb.Liquidado, 0) = 0 " &
        "AND ISNULL(cb.InvoiceStatus, 'N') <> 'A' AND (@Filtro = '' OR cb.Cod_Cliente = @Filtro) " &
        "ORDER BY cb.Cod_Cliente, cb.DataVencimento"

    Public Sub New()
        MyBase.New("Controlo de Débitos a Fornecedores", Sql, "Controlo_Deb_Fornecedores", "Fornecedor", False)
    End Sub

End Class
