''' <summary>
''' Cost centres (CENTROSCUSTOS). Opened "Normal" to edit them, or "Pick" to choose an active one:
''' the caller then reads column 1 (Codigo) of CENTROSCUSTOSDataGridView's current row.
''' </summary>
Public Class CentrosCustos
    Inherits CodeTableForm

    Public Sub New(ByVal modo As String)
        MyBase.New("Centros de Custos", "CENTROSCUSTOS", "ID", True, "*", modo = "Pick")
        If modo = "Pick" Then Filtrar("Activo", True)
    End Sub

    Public ReadOnly Property CENTROSCUSTOSDataGridView As DataGridView
        Get
            Return Grid
        End Get
    End Property

End Class
