''' <summary>
''' Modos de cálculo de compras: the MODO_CALCULO table in the shared code-table editor.
''' </summary>
Public Class Modos_Calculo
    Inherits CodeTableForm

    Public Sub New()
        MyBase.New("Modos de Cálculo", "MODO_CALCULO", "Cod_Modo", True)
    End Sub

End Class
