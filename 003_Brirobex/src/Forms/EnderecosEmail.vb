''' <summary>
''' Shows the e-mail addresses a message goes to, for the user to confirm or change (separated by ";").
''' </summary>
Public Class EnderecosEmail
    Inherits ValueDialog

    Public Sub New(ByVal enderecos As String)
        MyBase.New("Endereços de Email", "Enviar para (separar endereços por ;) :", enderecos)
        ClientSize = New Size(520, 100)
    End Sub

End Class
