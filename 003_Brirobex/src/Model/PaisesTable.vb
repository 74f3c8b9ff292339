Namespace Model

    ''' <summary>
    ''' A country, stored in the "paises" table and keyed by its name (Nome), the value that the
    ''' Pais columns of customers, suppliers and documents hold. ISO is the two-letter country code
    ''' and Abrv the short name used on documents.
    ''' </summary>
    Public Class PaisesTable
        Inherits AbstractEntity

        Public Property Nome As String
            Get
                Return _Nome
            End Get
            Protected Set(value As String)
                _Nome = value
            End Set
        End Property

        Public Property Bandeira As String

        Public Property ISO As String

        Public Property Abrv As String

        Public Sub New(ByVal modelContext As ModelContext, Optional id As Object = Nothing, Optional id2 As Object = Nothing)
            MyBase.New(modelContext, id, id2)
        End Sub

        Protected Overrides Sub TableMetaSetup()
            TableName = "paises"
            TableKey = "Nome"
            TableIsKeyAuto = False

            TableFieldTextSizes.Add("Nome", 30)
            TableFieldTextSizes.Add("Bandeira", 250)
            TableFieldTextSizes.Add("ISO", 2)
            TableFieldTextSizes.Add("Abrv", 10)
        End Sub

        Public Overrides Function Clone() As Object
            Return Me.MemberwiseClone()
        End Function

        Private _Nome As String
    End Class

End Namespace
