''' <summary>
''' Customers' guides submenu: transport, remittance, return and works guides (document types 8,
''' 7, 19 and 9, as Principal's guide buttons open them).
''' </summary>
Public Class mnuGuiasClientes
    Inherits DocumentMenuForm

    Public Sub New()
        MyBase.New("Guias de Clientes",
                   "Guias de Transporte", "8",
                   "Guias de Remessa", "7",
                   "Guias de Devolução", "19",
                   "Guias de Obras", "9")
    End Sub

End Class
