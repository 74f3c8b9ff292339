''' <summary>
''' Confirmation of the automatic production orders (document type 3): the user ticks Pronto on the
''' finished orders and saves. Orders are neither added nor removed here.
''' </summary>
Public Class ConfAtOrders
    Inherits CodeTableForm

    Public Sub New()
        MyBase.New("Confirmar Ordens de Produção Automáticas", "DOCUMENTO_CB", "Codigo_Auto", True,
                   "Codigo_Auto, Codigo, Cod_Cliente, Nome_Cliente, DataEmissao, Data_Entrega, Requisicao, Area_Total, Total_PC, Pronto")
        Filtrar("Tipo_Doc", 3)
        SoAlterar()
    End Sub

End Class
