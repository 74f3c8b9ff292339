''' <summary>
''' Production orders submenu: automatic, manual, non-conformity and assembly orders (document
''' types 3, 4, 5 and 6, each under its own ORDENS_PRODUCAO access key in Principal).
''' </summary>
Public Class mnuEncomendas
    Inherits DocumentMenuForm

    Public Sub New()
        MyBase.New("Ordens de Produção",
                   "Ordens de Produção Automáticas", "3",
                   "Ordens de Produção Manuais", "4",
                   "Ordens de Produção Não Conformes", "5",
                   "Ordens de Produção de Montagem", "6")
    End Sub

End Class
