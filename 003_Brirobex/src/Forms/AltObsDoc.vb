''' <summary>
''' Changes the notes (Observacoes) of a document.
''' </summary>
Public Class AltObsDoc
    Inherits DocumentFieldsDialog

    Public Sub New(ByVal codigo As String, ByVal observacoes As String)
        MyBase.New("Alterar Observações", codigo, {"Observacoes"}, {"Observações"}, {observacoes}, True)
    End Sub

End Class
