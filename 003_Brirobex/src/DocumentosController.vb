' Holds a model context and a username, both set by the constructor, for this partial class's
' other members.
Partial Public Class DocumentosController

#Region "Declarações"

    Dim _modelContext As Model.ModelContext
    Dim _username As String

#End Region

#Region "Construtores"

    Sub New(ByVal connectionString As String, ByVal username As String)
        Me._modelContext = New Model.ModelContext(connectionString)
        ' The context is opened before the username is stored, so it is already open when
        ' construction finishes.
        Me._modelContext.Open()

        Me._username = username
    End Sub

#End Region

End Class
