''' <summary>
''' Corrects the delivery name and address of a document, as stored.
''' </summary>
Public Class Corrigir_Morada
    Inherits DocumentFieldsDialog

    Public Sub New(ByVal codigo As String)
        MyBase.New("Dados de Envio", codigo, {"Nome", "Morada", "Localidade", "Cod_Postal", "Cidade", "Pais"},
                   {"Nome", "Morada", "Localidade", "Código postal", "Cidade", "País"})
    End Sub

End Class
