''' <summary>
''' Asks the price of a work when its price table has no band for the glass thickness.
''' </summary>
Public Class PrecoTrans
    Inherits ValueDialog

    Public Sub New(ByVal espessura As Object, ByVal codProd As Object, ByVal codWorks As Object)
        MyBase.New("Preço do Trabalho", "Preço do trabalho " & Convert.ToString(codWorks) & " para o vidro " & Convert.ToString(codProd) &
                   " (" & Convert.ToString(espessura) & " mm) :", "", True)
    End Sub

End Class
