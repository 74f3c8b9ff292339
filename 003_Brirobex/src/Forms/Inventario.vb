''' <summary>
''' Stock inventory: the articles that move stock with their quantities (optionally one category).
''' </summary>
Public Class Inventario
    Inherits ReportFilterForm

    Private Const Sql As String =
        "SELECT p.Codigo, p.Descricao, p.Categoria, p.Armazem, p.Existencias, p.Existen_Dispon, " &
        "p.Existen_Encom, p.Existen_Min FROM PRODUTOS p WHERE ISNULL(p.Move_Stock, 0) = 1 AND (@Filtro = '' " &
        "OR p.Categoria = @Filtro) ORDER BY p.Categoria, p.Codigo"

    Public Sub New()
        MyBase.New("Inventário", Sql, "Inventario", "Categoria", False)
    End Sub

End Class
