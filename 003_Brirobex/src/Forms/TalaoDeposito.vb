''' <summary>
''' Talões de depósito: the TALAO_DEPOSITO_CB table in the shared code-table editor.
''' </summary>
Public Class TalaoDeposito
    Inherits CodeTableForm

    Public Sub New()
        MyBase.New("Talões de Depósito", "TALAO_DEPOSITO_CB", "ID", True)
    End Sub

End Class
