''' <summary>
''' Asks the new value of a document line's work.
''' </summary>
Public Class ValorTrabalho
    Inherits ValueDialog

    Public Sub New()
        MyBase.New("Valor do Trabalho", "Novo valor do trabalho :", "", True)
    End Sub

End Class
