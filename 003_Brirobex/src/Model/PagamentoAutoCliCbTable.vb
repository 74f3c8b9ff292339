Namespace Model

    ''' <summary>
    ''' A customer payment (receipt) header, stored in "pagamento_auto_cli_cb", keyed by Codigo_Auto
    ''' with the receipt code (Codigo) as the second key. Its lines are PagamentoAutoCliLnTable.
    ''' </summary>
    Public Class PagamentoAutoCliCbTable
        Inherits AbstractEntity

        Private _Codigo_Auto As Long

        Public Property Codigo_Auto As Long
            Get
                Return _Codigo_Auto
            End Get
            Protected Set(ByVal value As Long)
                _Codigo_Auto = value
            End Set
        End Property

        Public Property Codigo As String
        Public Property Data_Emissao As Date?
        Public Property Nome_Cliente As String
        Public Property Cheque As Boolean?
        Public Property Num_Cheque As String
        Public Property Banco As String
        Public Property Numerario As Boolean?
        Public Property Transferencia As Boolean?
        Public Property Num_Conta_Trf As String
        Public Property Letras As Boolean?
        Public Property OPrinted As Boolean?
        Public Property Valor_Pagamento As Decimal?
        Public Property Extenso As String
        Public Property Desconto As Decimal?
        Public Property GrandTotal As Decimal?
        Public Property Debito As Boolean?
        Public Property ENCCONTAS As Boolean?
        Public Property DescPercent As Boolean?
        Public Property DataCheque As Date?
        Public Property Cod_Cliente As String
        Public Property Credito As Decimal?
        Public Property Cod_Letra As String
        Public Property CreditoAnterior As Decimal?
        Public Property VAtribuido As Decimal?
        Public Property PgPConta As Boolean?
        Public Property ExportCont As Boolean?
        Public Property Documentos As String
        Public Property Criado As String
        Public Property Modificado As String
        Public Property NaoReconciliado As Decimal?
        Public Property Depositado As Boolean?
        Public Property ATCUD As String
        Public Property PaymentStatus As String
        Public Property PaymentStatusDate As Date?
        Public Property PaymentStatusReason As String
        Public Property PaymentStatusSource As String
        Public Property PaymentStatusSourceID As String

        Public Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
            MyBase.New(modelContext, id, id2)
        End Sub

        Protected Overrides Sub TableMetaSetup()
            TableName = "pagamento_auto_cli_cb"
            TableKey = "Codigo_Auto"
            TableKey2 = "Codigo"
            TableIsKeyAuto = True

            TableFieldTextSizes.Add("Codigo", 20)
            TableFieldTextSizes.Add("Nome_Cliente", 100)
            TableFieldTextSizes.Add("Num_Cheque", 50)
            TableFieldTextSizes.Add("Banco", 100)
            TableFieldTextSizes.Add("Num_Conta_Trf", 50)
            TableFieldTextSizes.Add("Extenso", 160)
            TableFieldTextSizes.Add("Cod_Cliente", 10)
            TableFieldTextSizes.Add("Cod_Letra", 100)
            TableFieldTextSizes.Add("Documentos", 1500)
            TableFieldTextSizes.Add("Criado", 100)
            TableFieldTextSizes.Add("Modificado", 100)
        End Sub

        ''' <summary>
        ''' The return documents (Tipo_Doc 28) that this payment created, linked by CodPagamento.
        ''' </summary>
        Public Function GetDevolucoesList() As Dictionary(Of String, DocumentoCbTable)
            Return Me.GetLinkedDocuments(28)
        End Function

        ''' <summary>
        ''' The settlements of those returns (Tipo_Doc 30), linked by CodPagamento.
        ''' </summary>
        Public Function GetLiquidacaoDevolucoesList() As Dictionary(Of String, DocumentoCbTable)
            Return Me.GetLinkedDocuments(30)
        End Function

        Private Function GetLinkedDocuments(ByVal tipoDoc As Integer) As Dictionary(Of String, DocumentoCbTable)
            If IsNothing(Me.EntityId) Or IsNothing(Me.EntityLastDatabaseLoad) Or Me.EntityIsDeleted Then Return Nothing
            Dim myContext As New EntityContext(Of DocumentoCbTable)(Me.ModelContext, New DocumentoCbTable(Me.ModelContext))
            Dim criteria As New Dictionary(Of String, Object)
            criteria.Add("CodPagamento", Me.Codigo)
            criteria.Add("Tipo_Doc", tipoDoc)
            Dim sort As New Dictionary(Of String, String)
            sort.Add("Codigo_Auto", "ASC")
            Return myContext.List(criteria, sort)
        End Function

        ''' <summary>
        ''' ATCUD of the payment: the series' validation code, "-", and the number.
        ''' </summary>
        Public Function BuildATCUD(ByVal validationCode As String, ByVal number As Integer) As String
            Return validationCode & "-" & number.ToString
        End Function


        Public Overrides Function Clone() As Object
            Return Me.MemberwiseClone()
        End Function

    End Class

End Namespace
