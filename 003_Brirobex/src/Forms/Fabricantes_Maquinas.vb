''' <summary>
''' Fabricantes de máquinas: the FABRICANTES_MAQUINAS table in the shared code-table editor.
''' </summary>
Public Class Fabricantes_Maquinas
    Inherits CodeTableForm

    Public Sub New()
        MyBase.New("Fabricantes de Máquinas", "FABRICANTES_MAQUINAS", "Codigo_Auto", True)
    End Sub

End Class
