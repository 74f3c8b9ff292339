''' <summary>
''' Categorias de artigos: the CATEGORIAS table in the shared code-table editor.
''' </summary>
Public Class Categorias
    Inherits CodeTableForm

    Public Sub New()
        MyBase.New("Categorias", "CATEGORIAS", "Descricao", False)
    End Sub

End Class
