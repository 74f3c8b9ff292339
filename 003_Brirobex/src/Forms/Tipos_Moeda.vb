''' <summary>
''' Moedas de clientes e fornecedores: the TIPO_MOEDA table in the shared code-table editor.
''' </summary>
Public Class Tipos_Moeda
    Inherits CodeTableForm

    Public Sub New()
        MyBase.New("Tipos de Moeda", "TIPO_MOEDA", "Codigo", False)
    End Sub

End Class
