Namespace Model
Partial Public Class DocumentExportTable
    Inherits AbstractEntity


    ''' <summary>
    ''' Every call to this Clone override throws NotImplementedException; no object is returned.
    ''' </summary>
    Public Overrides Function Clone() As Object
        Throw New NotImplementedException()
    End Function
End Class
End Namespace
