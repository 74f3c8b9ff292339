''' <summary>
''' Salespeople: the FUNCIONARIOS rows marked Vendedor, with the columns the sales maps and
''' commissions read, in the shared code-table editor. New rows are marked Vendedor.
''' </summary>
Public Class Vendedores
    Inherits CodeTableForm

    Public Sub New()
        MyBase.New("Vendedores", "FUNCIONARIOS", "Codigo", True,
                   "Codigo, Nome, Apelido, Departamento, CodContabilistico, Comissao_1, Comissao_2, Grupo_Clientes, Email, Telemovel, Activo, Vendedor")
        Filtrar("Vendedor", True)
    End Sub

End Class
