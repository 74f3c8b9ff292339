Imports Brirobex.Model

Namespace Model
    ''' <summary>
    ''' One supplier payment line stored in pagamento_auto_forn_ln, keyed by Codigo_Auto.
    ''' </summary>
    Public Class PagamentoAutoFornLnTable
        Inherits AbstractEntity
        ''' <summary>
        ''' Backing field for the key; the protected setter lets only this class and subclasses
        ''' assign it, while any caller can read it.
        ''' </summary>
        Private _Codigo_Auto As Int64
        Public Property Codigo_Auto As Int64
            Get
                Return _Codigo_Auto
            End Get
            Protected Set(value As Int64)
                _Codigo_Auto = value
            End Set
        End Property
        ''' <summary>
        ''' Codigo is a separate, publicly settable number and is distinct from the Codigo_Auto key.
        ''' </summary>
        Public Property Codigo As Int64
        Public Property Cod_Fact_For As String
        Public Property Cod_Recibo As String
        ''' <summary>
        ''' The amount and date properties are nullable, so a line can leave any of them unset
        ''' rather than zero.
        ''' </summary>
        Public Property Valor_Recibo As Decimal?
        Public Property Data_Pagamento As Date?
        Public Property VDesconto As Decimal?
        Public Property VPago As Decimal?
        Public Property VPendente As Decimal?
        Public Property VRemanescente As Decimal?
        Public Property CodDocFor As String
        Public Property DataDocFor As Date?


        ''' <summary>
        ''' Hands the context and the optional id and id2 values straight to the base constructor
        ''' without checking them.
        ''' </summary>
        Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
            MyBase.New(modelContext, id, id2)
        End Sub
        Protected Overrides Sub TableMetaSetup()
            TableName = "pagamento_auto_forn_ln"
            TableKey = "Codigo_Auto"
            ' Marks Codigo_Auto as an automatic key, which fits its protected setter: callers are
            ' not meant to supply it.
            TableIsKeyAuto = True
            ' These are the maximum text lengths for the columns, in characters.
            TableFieldTextSizes.Add("Cod_Fact_For", 20)
            TableFieldTextSizes.Add("Cod_Recibo", 20)
            ' CodDocFor allows 50 characters, more than the two other text columns.
            TableFieldTextSizes.Add("CodDocFor", 50)
            ' All amount columns share the same decimal size of 18.3D.
            TableFieldDecimalSizes.Add("Valor_Recibo", 18.3D)
            TableFieldDecimalSizes.Add("VDesconto", 18.3D)
            TableFieldDecimalSizes.Add("VPago", 18.3D)
            TableFieldDecimalSizes.Add("VPendente", 18.3D)
            TableFieldDecimalSizes.Add("VRemanescente", 18.3D)
        End Sub
        Public Overrides Function Clone() As Object
            Throw New NotImplementedException()
        End Function
    End Class
End Namespace
