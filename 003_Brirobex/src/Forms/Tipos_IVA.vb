''' <summary>
''' Taxas de IVA: the TIPOS_IVA table in the shared code-table editor.
''' </summary>
Public Class Tipos_IVA
    Inherits CodeTableForm

    Public Sub New()
        MyBase.New("Tipos de IVA", "TIPOS_IVA", "Codigo", False)
    End Sub

End Class
