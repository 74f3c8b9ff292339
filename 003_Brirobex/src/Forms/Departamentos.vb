''' <summary>
''' Departamentos dos funcionários: the DEPARTAMENTOS table in the shared code-table editor.
''' </summary>
Public Class Departamentos
    Inherits CodeTableForm

    Public Sub New()
        MyBase.New("Departamentos", "DEPARTAMENTOS", "Codigo", False)
    End Sub

End Class
