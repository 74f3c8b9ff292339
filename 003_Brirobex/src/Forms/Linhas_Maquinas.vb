''' <summary>
''' Linhas de máquinas (pasta dos ficheiros de optimização): the LINHA_MAQUINAS table in the shared code-table editor.
''' </summary>
Public Class Linhas_Maquinas
    Inherits CodeTableForm

    Public Sub New()
        MyBase.New("Linhas de Máquinas", "LINHA_MAQUINAS", "Codigo_Auto", True)
    End Sub

End Class
