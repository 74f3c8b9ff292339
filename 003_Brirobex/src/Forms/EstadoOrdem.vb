''' <summary>
''' Production state of a document's lines: quantities, produced, optimised and ready.
''' </summary>
Public Class EstadoOrdem
    Inherits GridDialog

    Public Sub New(ByVal codigo As String)
        MyBase.New("Estado do Documento " & codigo,
                   "SELECT ln.Linha, ln.Cod_Prod, ln.Descricao, ln.Largura, ln.Altura, ln.Quantidade, ln.QuantProduzido, " &
                   "ln.Optimizado, ln.Executing, ln.Pronto FROM DOCUMENTO_LN ln INNER JOIN DOCUMENTO_CB cb ON cb.Codigo_Auto = ln.Codigo " &
                   "WHERE cb.Codigo = @p0 ORDER BY ln.Linha", False, codigo)
    End Sub

End Class
