''' <summary>
''' Listing of the rappel (volume discount) bands.
''' </summary>
Public Class Lista_Tipos_Rappel
    Inherits ReportFilterForm

    Private Const Sql As String =
        "SELECT Codigo, Limite_Inf, Limite_Sup, Desconto FROM TIPO_RAPPEL ORDER BY Codigo"

    Public Sub New()
        MyBase.New("Listagem de Rappel", Sql, "Lista_Tipos_Rappel", Nothing, False)
    End Sub

End Class
