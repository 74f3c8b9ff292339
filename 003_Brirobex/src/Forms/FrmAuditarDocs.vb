''' <summary>
''' Audit of the issued documents over a date range: state, signature hash and AT communication of
''' each one (optionally one document code).
''' </summary>
Public Class FrmAuditarDocs
    Inherits ReportFilterForm

    Private Const Sql As String =
        "SELECT cb.Tipo_Doc, cb.Codigo, cb.intNumero, cb.DataEmissao, cb.Cod_Cliente, cb.Nome_Cliente, cb.GrandTotal, " &
        "cb.InvoiceStatus, cb.Hash, cb.HashControl, cb.ATDocCodeID, cb.SentAT FROM DOCUMENTO_CB cb " &
        "WHERE cb.DataEmissao BETWEEN @DataInicial AND @DataFinal AND ISNULL(cb.Emitir, 0) = 1 " &
        "AND (@Filtro = '' OR cb.Codigo = @Filtro) ORDER BY cb.Tipo_Doc, cb.intNumero"

    Public Sub New()
        MyBase.New("Auditar Documentos", Sql, "FrmAuditarDocs", "Documento")
    End Sub

End Class
