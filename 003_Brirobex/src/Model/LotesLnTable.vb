Imports System.Collections.Generic
Imports System.Linq

Namespace Model

''' <summary>
''' Batch line row in Lotes_Ln. It points to its batch through Cod_Lote and to an order and order
''' line through Cod_OP and Cod_Linha.
''' </summary>
Public Class LotesLnTable
    Inherits AbstractEntity

    Public Property Cod_Auto As Integer ' integer PRIMARY NOT NULL
    Public Property Cod_Lote As Integer ' integer
    Public Property Cod_OP As String ' text
    Public Property Cod_Linha As String ' text
    Public Property Med_X As Decimal ' decimal
    Public Property Med_Y As Decimal ' decimal
    Public Property Quantidade As Integer ' integer
    Public Property CodForma As String ' text
    Public Property Quant_Seguranca As Integer ' integer
    Public Property IQuantidade As Integer ' integer
    Public Property IQuant_Seguranca As Integer ' integer

    Public Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
        MyBase.New(modelContext, id, id2)
    End Sub

    Protected Overrides Sub TableMetaSetup()
        TableName = "Lotes_Ln"

        TableKey = "Cod_Auto"
        TableKey2 = Nothing
        TableIsKeyAuto = True

        ' we setup the special fields
        TableFieldTextSizes.Add("Cod_OP", 20)
        TableFieldTextSizes.Add("Cod_Linha", 50)
        TableFieldTextSizes.Add("CodForma", 50)
        TableFieldDecimalSizes.Add("Med_X", 10.2)
        TableFieldDecimalSizes.Add("Med_Y", 10.2)
    End Sub

#Region "Related"

    ''' <summary>
    ''' There are three outcomes. A blank batch comes back when this line is not loaded, has no
    ''' batch, or the batch row is missing. Nothing comes back when the key is incomplete or loading
    ''' fails. Otherwise the loaded batch is returned.
    ''' </summary>
    Public Function GetLoteCb() As LotesCbTable
        Dim entity As New LotesCbTable(ModelContext)
        entity.Init()

        ' some initial checks
        If IsNothing(EntityId) = True Or IsNothing(EntityLastDatabaseLoad) = True Or EntityIsDeleted = True Then Return entity
        If IsNothing(Cod_Lote) = True Then Return entity
        ' Cod_Lote 0, the Integer default, counts as no batch.
        If Cod_Lote < 1 Then Return entity

        ' we get the referred entity if it exists
        entity = New LotesCbTable(ModelContext, Cod_Lote)
        entity.Init()
        ' we validate the related entity
        Select Case entity.IsInDatabase()
            Case -1 ' the key fields might not have been filled up
                Return Nothing
            Case 0 ' the database record doesn't exist, thus the key value might be a erroneous one. the default blank record will be returned by default.
                Return entity
            Case Else ' the database record exists
                ' we load it
                If entity.Refresh() = False Then Return Nothing
                ' and return it
                Return entity
        End Select

        Return entity
    End Function

    ''' <summary>
    ''' Same three outcomes as GetLoteCb, for the order named by Cod_OP.
    ''' </summary>
    Public Function GetDocumentoCb() As DocumentoCbTable
        Dim entity As New DocumentoCbTable(ModelContext)
        entity.Init()

        ' some initial checks
        If IsNothing(EntityId) = True Or IsNothing(EntityLastDatabaseLoad) = True Or EntityIsDeleted = True Then Return entity
        If IsNothing(Cod_OP) = True Then Return entity
        If Cod_OP.Trim.Length = 0 Then Return entity

        ' we get the referred entity if it exists
        entity = New DocumentoCbTable(ModelContext, Nothing, Cod_OP)
        entity.Init()
        ' we validate the related entity
        Select Case entity.IsInDatabase()
            Case -1 ' the key fields might not have been filled up
                Return Nothing
            Case 0 ' the database record doesn't exist, thus the key value might be a erroneous one. the default blank record will be returned by default.
                Return entity
            Case Else ' the database record exists
                ' we load it
                If entity.Refresh() = False Then Return Nothing
                ' and return it
                Return entity
        End Select

        Return entity
    End Function

    ''' <summary>
    ''' Unlike the other lookups, every failure here returns Nothing. A line is returned only when
    ''' Cod_Linha is numeric and at least 1, the order is found with an EntityId, and exactly one
    ''' order line matches.
    ''' </summary>
    Public Function GetDocumentoLn() As DocumentoLnTable
        ' some initial checks
        If IsNothing(EntityId) = True Or IsNothing(EntityLastDatabaseLoad) = True Or EntityIsDeleted = True Then Return Nothing
        If IsNumeric(Cod_Linha) = False Then Return Nothing

        ' GetDocumentoCb can return Nothing or a record without an EntityId. Both stop here before
        ' any query runs.
        Dim doc As DocumentoCbTable = GetDocumentoCb()
        If IsNothing(doc) Then Return Nothing
        If IsNothing(doc.EntityId) Then Return Nothing

        ' IsNumeric is checked first so this conversion cannot fail. For example, "0" is rejected
        ' and "3" passes.
        If CType(Cod_Linha, Double) < 1 Then Return Nothing

        Dim entityContext As New EntityContext(Of DocumentoLnTable)(ModelContext, New DocumentoLnTable(ModelContext))
        Dim sorting As New Dictionary(Of String, String)
        Dim filters As Dictionary(Of String, Object)

        sorting = New Dictionary(Of String, String)
        sorting.Add("Codigo_Auto", "ASC")

        filters = New Dictionary(Of String, Object)
        filters.Add("Codigo", doc.EntityId)
        ' The original text of Cod_Linha is used as the filter, not the converted number.
        filters.Add("Linha", Cod_Linha)

        Dim lns As Dictionary(Of String, DocumentoLnTable) = entityContext.List(filters, sorting, Nothing)
        If IsNothing(lns) Then Return Nothing
        ' Zero or duplicate matches both give Nothing, so an ambiguous line is never picked.
        If lns.Count <> 1 Then Return Nothing

        Return lns.First().Value
    End Function

#End Region

    Public Overrides Function Clone() As Object
        Return MemberwiseClone()
    End Function

End Class

End Namespace
