' Maps rows of the Lotes_Cb table onto an AbstractEntity subclass, with TableMetaSetup naming the
' table, its auto-numbered key and its text column sizes. GetProduto finds the ProdutosTable row
' matching this entity's product code and given dimensions, while GetLines and GetSheets list
' child rows whose foreign key equals this entity's id. Every lookup first requires an id, a
' recorded last database load and a non-deleted state. When those fail, GetProduto returns a blank
' initialised product and the list methods return Nothing.
Imports System.Collections.Generic
Imports System.Linq

Namespace Model

Public Class LotesCbTable
    Inherits AbstractEntity

    ''' <summary>
    ''' Key column named in TableKey; since TableIsKeyAuto is True, the database assigns its value
    ''' on insert.
    ''' </summary>
    Public Property Cod_Lote As Integer ' integer PRIMARY NOT NULL
    Public Property Cod_Produto As String ' text
    Public Property Data As Date ' datetime
    Public Property Optz As Boolean ' bit
    Public Property Cortado As Boolean ' bit
    Public Property Stock As Boolean ' bit
    Public Property Codigos_chp As String ' text
    Public Property CodFornecedor As String ' text
    Public Property Retalhos As String ' text
    Public Property ParentID As Integer ' integer

    Public Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
        MyBase.New(modelContext, id, id2)

        ' we initialise the defaults for the fields
        Optz = False
        Cortado = False
        Stock = False
    End Sub

    Protected Overrides Sub TableMetaSetup()
        TableName = "Lotes_Cb"

        TableKey = "Cod_Lote"
        TableKey2 = Nothing
        TableIsKeyAuto = True

        ' we setup the special fields
        TableFieldTextSizes.Add("Cod_Produto", 30)
        ' Maximum text lengths per column, keyed by property name.
        TableFieldTextSizes.Add("Codigos_chp", 100)
        TableFieldTextSizes.Add("CodFornecedor", 10)
        TableFieldTextSizes.Add("Retalhos", 100)
    End Sub

    Public Overrides Function Clone() As Object
        ' MemberwiseClone gives a shallow copy, so reference-typed values such as the model
        ' context are shared with the original.
        Return MemberwiseClone()
    End Function

#Region "Related"

    ''' <summary>
    ''' Width and height filter Med_X and Med_Y; zero or negative values skip the query.
    ''' </summary>
    Public Function GetProduto(ByVal width As Integer, ByVal height As Integer) As ProdutosTable
        Dim entity As New ProdutosTable(ModelContext)
        ' This blank initialised product is the fallback for every failed check and for no match,
        ' so callers always get a non-null object.
        entity.Init()

        ' some initial checks
        If IsNothing(EntityId) = True Or IsNothing(EntityLastDatabaseLoad) = True Or EntityIsDeleted = True Then Return entity
        If IsNothing(Cod_Produto) = True Then Return entity
        ' A code that is empty after trimming counts as missing.
        If Cod_Produto.Trim.Length = 0 Then Return entity
        If width <= 0 Or height <= 0 Then Return entity

        ' we get the referred entity if it exists
        Dim products As Dictionary(Of String, ProdutosTable)
        Dim entityContext As New EntityContext(Of ProdutosTable)(ModelContext, New ProdutosTable(ModelContext))
        Dim sorting As New Dictionary(Of String, String)
        Dim filters As Dictionary(Of String, Object)

        ' we list the products with codigo
        sorting = New Dictionary(Of String, String)
        ' The sort goes to List, and First() takes the first entry of the returned dictionary when
        ' several products match.
        sorting.Add("Cod_Auto", "ASC")

        filters = New Dictionary(Of String, Object)
        ' The code is trimmed before filtering, so "AB12 " is looked up as "AB12".
        filters.Add("Codigo", Cod_Produto.Trim())
        filters.Add("Med_X", width)
        filters.Add("Med_Y", height)

        products = entityContext.List(filters, sorting, Nothing)
        If products.Count > 0 Then
            Return products.First().Value
        End If

        Return entity
    End Function

#End Region

#Region "Relatives"

    ''' <summary>
    ''' Unlike GetProduto, this returns Nothing when the entity is unloaded or deleted, so callers
    ''' must check for it.
    ''' </summary>
    Public Function GetLines() As Dictionary(Of String, LotesLnTable)
        ' some initial checks
        If IsNothing(EntityId) = True Or IsNothing(EntityLastDatabaseLoad) = True Or EntityIsDeleted = True Then Return Nothing

        ' we get the children entities
        Return (New EntityContext(Of LotesLnTable)(ModelContext, New LotesLnTable(ModelContext))).List(New Dictionary(Of String, Object) From {{"Cod_Lote", EntityId}}, New Dictionary(Of String, String) From {{"Cod_Auto", "ASC"}}, Nothing)
    End Function

    ''' <summary>
    ''' Child sheets are matched on their ID_Lote column and ordered by ID_Sheet_Info.
    ''' </summary>
    Public Function GetSheets() As Dictionary(Of String, SheetInfoTable)
        ' some initial checks
        If IsNothing(EntityId) = True Or IsNothing(EntityLastDatabaseLoad) = True Or EntityIsDeleted = True Then Return Nothing

        ' we get the children entities
        Return (New EntityContext(Of SheetInfoTable)(ModelContext, New SheetInfoTable(ModelContext))).List(New Dictionary(Of String, Object) From {{"ID_Lote", EntityId}}, New Dictionary(Of String, String) From {{"ID_Sheet_Info", "ASC"}}, Nothing)
    End Function

#End Region

End Class

End Namespace
