''' <summary>
''' Tipos de clientes: the TIPOS_CLIENTE table in the shared code-table editor.
''' </summary>
Public Class Tipos_Clientes
    Inherits CodeTableForm

    Public Sub New()
        MyBase.New("Tipos de Clientes", "TIPOS_CLIENTE", "Codigo", True)
    End Sub

End Class
