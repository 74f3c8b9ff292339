''' <summary>
''' Cores: the CORES table in the shared code-table editor.
''' </summary>
Public Class Cores
    Inherits CodeTableForm

    Public Sub New()
        MyBase.New("Cores", "CORES", "Desc_Cor", False)
    End Sub

End Class
