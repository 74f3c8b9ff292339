''' <summary>
''' Bills of exchange of suppliers (LETRAS_FOR_CB), opened the same way as Letras.
''' </summary>
Public Class Letras_For
    Inherits Letras

    Public Sub New(ByVal modo As String, ByVal codigo As String, ByVal entidade As String, ByVal valor As String)
        MyBase.New("Letras de Fornecedores", "LETRAS_FOR_CB", "Fornecedor", modo, entidade)
    End Sub

End Class
