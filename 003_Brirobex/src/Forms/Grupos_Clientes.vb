''' <summary>
''' Customer groups: the GRUPOS_CLIENTES table in the shared code-table editor.
''' </summary>
Public Class Grupos_Clientes
    Inherits CodeTableForm

    Public Sub New()
        MyBase.New("Grupos de Clientes", "GRUPOS_CLIENTES", "Codigo", True)
    End Sub

End Class
