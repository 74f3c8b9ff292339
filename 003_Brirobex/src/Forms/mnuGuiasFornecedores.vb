''' <summary>
''' Suppliers' guides submenu: transport, remittance, return and loan guides (document types 22,
''' 16, 20 and 21, as Principal's guide buttons open them).
''' </summary>
Public Class mnuGuiasFornecedores
    Inherits DocumentMenuForm

    Public Sub New()
        MyBase.New("Guias de Fornecedores",
                   "Guias de Transporte", "22",
                   "Guias de Remessa", "16",
                   "Guias de Devolução", "20",
                   "Guias de Empréstimo", "21")
    End Sub

End Class
