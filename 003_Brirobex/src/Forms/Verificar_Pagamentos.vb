''' <summary>
''' The payments that settled a document: the lines of customers' payments (PAGAMENTO_AUTO_CLI_LN)
''' whose receipt is the document, with the payment they belong to.
''' </summary>
Public Class Verificar_Pagamentos
    Inherits GridDialog

    Public Sub New(ByVal codigo As String)
        MyBase.New("Pagamentos do Documento " & codigo,
                   "SELECT p.Codigo, p.Data_Emissao, ln.Valor_Recibo, ln.VDesconto, ln.VPago, ln.VPendente " &
                   "FROM PAGAMENTO_AUTO_CLI_LN ln INNER JOIN PAGAMENTO_AUTO_CLI_CB p ON p.Codigo_Auto = ln.Codigo " &
                   "WHERE ln.Cod_Recibo = @p0 AND ISNULL(p.PaymentStatus, 'N') <> 'A' ORDER BY p.Data_Emissao", False, codigo)
    End Sub

End Class
