''' <summary>
''' Obras: the OBRAS table in the shared code-table editor.
''' </summary>
Public Class Obras
    Inherits CodeTableForm

    Public Sub New()
        MyBase.New("Obras", "OBRAS", "Codigo_Auto", True)
    End Sub

End Class
