''' <summary>
''' Cavaletes dos armazéns: the CAVALETES table in the shared code-table editor.
''' </summary>
Public Class Cavaletes
    Inherits CodeTableForm

    Public Sub New()
        MyBase.New("Cavaletes", "CAVALETES", "Descricao", False)
    End Sub

End Class
