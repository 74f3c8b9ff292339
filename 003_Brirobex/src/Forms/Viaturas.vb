''' <summary>
''' Viaturas da frota: the VIATURAS table in the shared code-table editor.
''' </summary>
Public Class Viaturas
    Inherits CodeTableForm

    Public Sub New()
        MyBase.New("Viaturas", "VIATURAS", "Código", True)
    End Sub

End Class
