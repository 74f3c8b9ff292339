''' <summary>
''' Chooses the VAT exemption reason applied to every line of a document: each active ISENCOES_IVA
''' row as "CODE => Text", the form the caller splits.
''' </summary>
Public Class RIsencoesDoc
    Inherits GridDialog

    Public Sub New()
        MyBase.New("Motivos de Isenção de IVA",
                   "SELECT Codigo + ' => ' + Mencao_Doc AS Motivo FROM ISENCOES_IVA WHERE ISNULL(IsActive, 0) = 1 ORDER BY Codigo", True)
    End Sub

End Class
