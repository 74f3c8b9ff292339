''' <summary>
''' Tipos de descontos: the TIPOS_DESCONTOS table in the shared code-table editor.
''' </summary>
Public Class Tipos_Descontos
    Inherits CodeTableForm

    Public Sub New()
        MyBase.New("Tipos de Descontos", "TIPOS_DESCONTOS", "Codigo", False)
    End Sub

End Class
