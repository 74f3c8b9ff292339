''' <summary>
''' Armazéns: the ARMAZENS table in the shared code-table editor.
''' </summary>
Public Class Armazens
    Inherits CodeTableForm

    Public Sub New()
        MyBase.New("Armazéns", "ARMAZENS", "Descricao", False)
    End Sub

End Class
