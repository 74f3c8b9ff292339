''' <summary>
''' Changes the vehicle and the loading data of a transport document.
''' </summary>
Public Class Altera_Veiculo
    Inherits DocumentFieldsDialog

    Public Sub New(ByVal codigo As String, ByVal viatura As String, ByVal dataCarga As String, ByVal horaCarga As String,
                   ByVal localCarga As String, ByVal localDescarga As String)
        MyBase.New("Alterar Viatura / Carga", codigo, {"Viatura", "Data_Carga", "Hora_Carga", "Local_Carga", "Local_Descarga"},
                   {"Matrícula", "Data de carga", "Hora de carga", "Local de carga", "Local de descarga"},
                   {viatura, dataCarga, horaCarga, localCarga, localDescarga})
    End Sub

End Class
