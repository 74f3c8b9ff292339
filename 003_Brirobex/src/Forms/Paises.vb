''' <summary>
''' Países de clientes e fornecedores: the PAISES table in the shared code-table editor.
''' </summary>
Public Class Paises
    Inherits CodeTableForm

    Public Sub New()
        MyBase.New("Países", "PAISES", "Nome", False)
    End Sub

End Class
