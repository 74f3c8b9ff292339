''' <summary>
''' Máquinas de corte: the MAQUINAS table in the shared code-table editor.
''' </summary>
Public Class Maquinas
    Inherits CodeTableForm

    Public Sub New()
        MyBase.New("Máquinas", "MAQUINAS", "Codigo_Auto", True)
    End Sub

End Class
