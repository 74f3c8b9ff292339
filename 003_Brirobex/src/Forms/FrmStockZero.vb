''' <summary>
''' Registos de stock a zero (artigo, medidas e quantidade): the StockZero table in the shared code-table editor.
''' </summary>
Public Class FrmStockZero
    Inherits CodeTableForm

    Public Sub New()
        MyBase.New("Stock Zero", "StockZero", "ID", False)
    End Sub

End Class
