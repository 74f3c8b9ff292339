''' <summary>
''' Asks the thickness of a glass whose article has none; the caller saves it to the article.
''' </summary>
Public Class EspessuraVidro
    Inherits ValueDialog

    Public Sub New(ByVal codProd As Object)
        MyBase.New("Espessura do Vidro", "Espessura (mm) do vidro " & Convert.ToString(codProd) & " :", "", True)
    End Sub

End Class
