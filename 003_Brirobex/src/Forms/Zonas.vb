''' <summary>
''' Zonas de clientes: the ZONAS table in the shared code-table editor.
''' </summary>
Public Class Zonas
    Inherits CodeTableForm

    Public Sub New()
        MyBase.New("Zonas", "ZONAS", "Codigo", True)
    End Sub

End Class
