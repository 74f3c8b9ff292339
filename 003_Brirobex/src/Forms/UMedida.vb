''' <summary>
''' Unidades de medida: the UMEDIDA table in the shared code-table editor.
''' </summary>
Public Class UMedida
    Inherits CodeTableForm

    Public Sub New()
        MyBase.New("Unidades de Medida", "UMEDIDA", "Cod_UM", True)
    End Sub

End Class
