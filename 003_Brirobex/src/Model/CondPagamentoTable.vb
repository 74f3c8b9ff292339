' Maps one row of the "cond_pagamento" table onto an entity with flags, twelve Percent and Prazo
' value pairs, an amount and a single Prazo. TableMetaSetup gives the base entity the table name,
' the two key fields, whether keys are generated, and the field size limits.
Namespace Model
Public Class CondPagamentoTable
    Inherits AbstractEntity

    Private _Codigo As String
    Public Property Codigo As String
        Get
            Return _Codigo
        End Get
        Protected Set(ByVal value As String)
            _Codigo = value
        End Set
    End Property
    Public Property Descricao As String
    Public Property Recibo As Boolean? = False
    Public Property Pago As Boolean? = False
    Public Property PPercent As Boolean? = False
    Public Property PFixo As Boolean? = False
    ''' <summary>
    ''' As Byte?, each Percent value is limited to 0 through 255. It starts at 0, not Nothing.
    ''' </summary>
    Public Property Percent1 As Byte? = 0
    Public Property Percent2 As Byte? = 0
    Public Property Percent3 As Byte? = 0
    Public Property Percent4 As Byte? = 0
    Public Property Percent5 As Byte? = 0
    Public Property Percent6 As Byte? = 0
    Public Property Percent7 As Byte? = 0
    Public Property Percent8 As Byte? = 0
    Public Property Percent9 As Byte? = 0
    Public Property Percent10 As Byte? = 0
    Public Property Percent11 As Byte? = 0
    Public Property Percent12 As Byte? = 0
    Public Property Prazo1 As Int16? = 0
    Public Property Prazo2 As Int16? = 0
    Public Property Prazo3 As Int16? = 0
    Public Property Prazo4 As Int16? = 0
    Public Property Prazo5 As Int16? = 0
    Public Property Prazo6 As Int16? = 0
    Public Property Prazo7 As Int16? = 0
    Public Property Prazo8 As Int16? = 0
    Public Property Prazo9 As Int16? = 0
    Public Property Prazo10 As Int16? = 0
    Public Property Prazo11 As Int16? = 0
    Public Property Prazo12 As Int16? = 0
    ''' <summary>
    ''' Importancia has no initializer, so it starts as Nothing, unlike the other nullable fields.
    ''' </summary>
    Public Property Importancia As Decimal?
    Public Property Prazo As Int16? = 0


    ''' <summary>
    ''' The context and both optional key values go unchanged to the base constructor.
    ''' </summary>
    Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
        MyBase.New(modelContext, id, id2)
    End Sub

    Protected Overrides Sub TableMetaSetup()
        TableName = "cond_pagamento"
        TableKey = "Codigo"
        TableKey2 = "Descricao"
        ' Keys are not generated, so Codigo must be supplied.
        TableIsKeyAuto = False

        ' Codigo is limited to 3 characters and Descricao to 100.
        TableFieldTextSizes.Add("Codigo", 3)
        TableFieldTextSizes.Add("Descricao", 100)
        TableFieldDecimalSizes.Add("Importancia", 18.3D)
    End Sub

    Public Overrides Function Clone() As Object
        Throw New NotImplementedException()
    End Function


End Class
End Namespace
