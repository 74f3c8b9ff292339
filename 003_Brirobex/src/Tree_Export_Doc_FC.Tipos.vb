Partial Public Class Tree_Export_Doc_FC

    ''' <summary>
    ''' A document chosen for export (its automatic code and its number).
    ''' </summary>
    Public Structure StructDocs_FC
        Dim Codigo_Auto As String
        Dim Codigo As String
    End Structure

End Class
