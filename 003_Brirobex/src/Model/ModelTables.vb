Imports System.Collections.Specialized
Imports Brirobex.Tools

Namespace Model
    '####################################################################################################################################
    '##################################################################################################################################
    ''' <summary>
    ''' Entità che rappresenta il dettaglio di un prodotto in un gruppo
    ''' </summary>
    Public Class GroupedProductDetailTable
        Inherits AbstractEntity

        ''' <summary>
        ''' Backing field for ID, so the key can be assigned inside this class while callers outside
        ''' it can only read it.
        ''' </summary>
        Private _ID As Integer
        Public Property ID As Integer
            Get
                Return _ID
            End Get
            Protected Set(ByVal value As Integer)
                _ID = value
            End Set
        End Property
        ''' <summary>
        ''' Foreign keys used by GetGroupedProductBody and GetGroupedProductHeader; a value below 1
        ''' is treated as no parent.
        ''' </summary>
        Public Property BodyID As Integer
        Public Property HeaderID As Integer
        Public Property ProductCode As String
        Public Property ProductType As String
        Public Property Position As Int16
        ''' <summary>
        ''' These defaults make a new row start active, not deleted and with no children.
        ''' </summary>
        Public Property ChildsCount As Int16 = 0
        Public Property IsActive As Boolean = True
        Public Property IsDeleted As Boolean = False
        ''' <summary>
        ''' Now is evaluated separately for each instance when it is constructed, not once for the
        ''' class.
        ''' </summary>
        Public Property CreatedAt As Date = Now
        Public Property CreatedBy As String
        ''' <summary>
        ''' The update and delete stamps stay Nothing until the row is actually updated or deleted.
        ''' </summary>
        Public Property UpdatedAt As Nullable(Of Date)
        Public Property UpdatedBy As String
        Public Property DeletedAt As Nullable(Of Date)
        Public Property DeletedBy As String

        ''' <summary>
        ''' Passing Nothing for both ids gives an unkeyed instance, which the navigation methods use
        ''' as an empty result or as a template for EntityContext; id2 is passed through to the base
        ''' although TableKey2 is Nothing.
        ''' </summary>
        Public Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
            MyBase.New(modelContext, id, id2)
        End Sub

        ''' <summary>
        ''' Setup dei metadati per questa entita
        ''' deve essere fatto l'override per ogni entità
        ''' </summary>
        Protected Overrides Sub TableMetaSetup()
            ' TableName and TableKey are the table and column names the base class works with for
            ' this entity.
            TableName = "GroupedProductDetail"
            TableKey = "ID"
            TableKey2 = Nothing
            TableIsKeyAuto = True
            ' Text sizes are keyed by property name, so renaming ProductCode, ProductType or the
            ' audit user fields means changing these strings as well.
            TableFieldTextSizes.Add("ProductCode", 30)
            TableFieldTextSizes.Add("ProductType", 2)
            TableFieldTextSizes.Add("CreatedBy", 32)
            TableFieldTextSizes.Add("UpdatedBy", 32)
            TableFieldTextSizes.Add("DeletedBy", 32)
        End Sub

        '&&&&&&&
        ''' <summary>
        ''' Ritorna il corpo
        ''' </summary>
        Public Function GetGroupedProductBody() As GroupedProductBodyTable
            ' An initialized but unkeyed body is the fallback result whenever this detail cannot
            ' point to a real parent.
            Dim loadedBody As GroupedProductBodyTable = New GroupedProductBodyTable(ModelContext, Nothing, Nothing)
            loadedBody.Init()

            '*** Testa il caricamento
            If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) _
                Or EntityIsDeleted Or IsNothing(BodyID) Then Return loadedBody

            ' For example, a detail with BodyID 0 returns the empty placeholder without querying
            ' the database.
            If BodyID < 1 Then Return loadedBody

            '*** Trova l'elemento padre
            loadedBody = New GroupedProductBodyTable(ModelContext, BodyID, Nothing)
            loadedBody.Init()
            ' The result is held as Object and compared to numbers. A result of -1 makes the
            ' method return Nothing, 0 returns the keyed body without refreshing it, and any other
            ' value goes on to Refresh.
            Dim resultRefresh As Object = loadedBody.IsInDatabase()
            If resultRefresh = -1 Then Return Nothing
            If resultRefresh = 0 Then Return loadedBody
            ' If Refresh fails, the caller gets Nothing instead of a half-loaded body, so Nothing
            ' here is different from the placeholder returned above.
            If loadedBody.Refresh() = False Then Return Nothing
            Return loadedBody


        End Function

        '&&&&&&&
        ''' <summary>
        ''' Ritorna l'intestazione
        ''' </summary>
        Public Function GetGroupedProductHeader() As GroupedProductHeaderTable
            ' Same pattern as GetGroupedProductBody, using HeaderID and the header table.
            Dim loadedHeader As GroupedProductHeaderTable = New GroupedProductHeaderTable(ModelContext, Nothing, Nothing)
            loadedHeader.Init()

            '*** Testa il caricamento
            If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) _
                Or EntityIsDeleted Or IsNothing(HeaderID) Then Return loadedHeader

            If HeaderID < 1 Then Return loadedHeader

            '*** Trova l'elemento padre
            loadedHeader = New GroupedProductHeaderTable(ModelContext, HeaderID, Nothing)
            loadedHeader.Init()
            Dim resultRefresh As Object = loadedHeader.IsInDatabase()
            If resultRefresh = -1 Then Return Nothing
            If resultRefresh = 0 Then Return loadedHeader
            If loadedHeader.Refresh() = False Then Return Nothing
            Return loadedHeader


        End Function

        '&&&&&&&
        ''' <summary>
        ''' Ritorna le linee di dettaglio
        ''' </summary>
        Public Function GetLines() As Dictionary(Of String, GroupedProductWorkTable)
            ' Nothing means this detail was never loaded or is deleted, while a loaded detail
            ' without lines gets whatever List returns for an empty match.
            If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted Then Return Nothing
            ' The unkeyed GroupedProductWorkTable only tells EntityContext which entity type and
            ' table to query.
            Dim lineTable As New EntityContext(Of GroupedProductWorkTable)(ModelContext, New GroupedProductWorkTable(ModelContext, Nothing, Nothing))
            ' The filter matches the DetailID column against this detail's EntityId, for example
            ' DetailID = 42 for detail 42.
            Return lineTable.List(New Dictionary(Of String, Object) From {{"DetailID", EntityId}}, Nothing, Nothing)
        End Function

        '&&&&&&&
        ''' <summary>
        ''' Ritorna le linee di dettaglio tramite Dictionary (come List, ma mantiene l'ordinamento)
        ''' </summary>
        Public Function GetLinesAsOrderedDictionary() As OrderedDictionary
            ' Same guard and filter as GetLines, but ListOrderedDictionary keeps the order in
            ' which the rows come back.
            If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted Then Return Nothing
            Dim lineTable As New EntityContext(Of GroupedProductWorkTable)(ModelContext, New GroupedProductWorkTable(ModelContext, Nothing, Nothing))
            Return lineTable.ListOrderedDictionary(New Dictionary(Of String, Object) From {{"DetailID", EntityId}}, Nothing, Nothing)
        End Function

        '&&&&&&&
        ''' <summary>
        ''' Ritorna le linee di dettaglio in DataTable generico (come ListDataTable)
        ''' </summary>
        Public Function GetLinesAsDataTable() As DataTable
            ' Same guard and filter again, returned as a DataTable through ListDataTable.
            If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted Then Return Nothing
            Dim lineTable As New EntityContext(Of GroupedProductWorkTable)(ModelContext, New GroupedProductWorkTable(ModelContext, Nothing, Nothing))
            Return lineTable.ListDataTable(New Dictionary(Of String, Object) From {{"DetailID", EntityId}}, Nothing, Nothing)
        End Function

        '&&&&&&&
        ''' <summary>
        ''' Ritorna la struttura della tabella
        ''' </summary>
        Public Function LoadStructureAsDataTable() As DataTable
            ' Builds a fresh context from an unkeyed instance, so the result depends only on the
            ' entity type and not on this row's state.
            Dim et As New EntityContext(Of GroupedProductDetailTable)(ModelContext, New GroupedProductDetailTable(ModelContext, Nothing, Nothing))
            Return et.ListStructureDataTable()
        End Function

        '&&&&&&&
        ' NON IMPLEMENTATA
        Public Overrides Function Clone() As Object
            Throw New NotImplementedException()
        End Function

    End Class


    '####################################################################################################################################
    '##################################################################################################################################
    ''' <summary>
    ''' Entità che rappresenta il corpo di un raggruppamento prodotto
    ''' </summary>
    Public Class GroupedProductBodyTable
        Inherits AbstractEntity

        Private _ID As Integer
        Public Property ID As Integer
            Get
                Return _ID
            End Get
            Protected Set(ByVal value As Integer)
                _ID = value
            End Set
        End Property
        ''' <summary>
        ''' Parent header key, read by GetGroupedProductHeader, where values below 1 count as no
        ''' header.
        ''' </summary>
        Public Property HeaderID As Integer
        Public Property ProductType As String
        ''' <summary>
        ''' Width, height and the edge counts are Nullable, so they can stay unset, unlike Quantity,
        ''' which is always a Decimal.
        ''' </summary>
        Public Property Width As Nullable(Of Int32)
        Public Property Height As Nullable(Of Int32)
        Public Property EdgesWidthNumber As Nullable(Of Int16)
        Public Property EdgesHeightNumber As Nullable(Of Int16)
        Public Property Quantity As Decimal
        Public Property Notes As String
        Public Property Position As Int16
        Public Property ChildsCount As Int16 = 0
        Public Property IsActive As Boolean = True
        Public Property IsDeleted As Boolean = False
        ''' <summary>
        ''' CreatedAt is stamped when the object is constructed, and this holds for rows that are
        ''' later loaded as well.
        ''' </summary>
        Public Property CreatedAt As Date = Now
        Public Property CreatedBy As String
        Public Property UpdatedAt As Nullable(Of Date)
        Public Property UpdatedBy As String
        Public Property DeletedAt As Nullable(Of Date)
        Public Property DeletedBy As String

        ''' <summary>
        ''' Same constructor contract as the detail entity, where Nothing ids give an unkeyed
        ''' template.
        ''' </summary>
        Public Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
            MyBase.New(modelContext, id, id2)
        End Sub

        ''' <summary>
        ''' Setup dei metadati per questa entita
        ''' deve essere fatto l'override per ogni entità
        ''' </summary>
        Protected Overrides Sub TableMetaSetup()
            TableName = "GroupedProductBody"
            TableKey = "ID"
            TableKey2 = Nothing
            TableIsKeyAuto = True
            TableFieldTextSizes.Add("ProductType", 2)
            ' Notes is registered with a text size of 160, the largest of the text fields declared
            ' here.
            TableFieldTextSizes.Add("Notes", 160)
            TableFieldTextSizes.Add("CreatedBy", 32)
            TableFieldTextSizes.Add("UpdatedBy", 32)
            TableFieldTextSizes.Add("DeletedBy", 32)
            ' Quantity is the only field in this file registered in TableFieldDecimalSizes.
            TableFieldDecimalSizes.Add("Quantity", 10.3D)
        End Sub

        '&&&&&&&
        ''' <summary>
        ''' Ritorna l'intestazione prodotto
        ''' </summary>
        Public Function GetGroupedProductHeader() As GroupedProductHeaderTable
            ' The header placeholder is returned when this body is unloaded or deleted, or when
            ' HeaderID is below 1.
            Dim loadedHeader As GroupedProductHeaderTable = New GroupedProductHeaderTable(ModelContext, Nothing, Nothing)
            loadedHeader.Init()

            '*** Testa il caricamento
            If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) _
                Or EntityIsDeleted Or IsNothing(HeaderID) Then Return loadedHeader

            If HeaderID < 1 Then Return loadedHeader

            '*** Trova l'elemento padre
            loadedHeader = New GroupedProductHeaderTable(ModelContext, HeaderID, Nothing)
            loadedHeader.Init()
            ' Same three-way branch as in the detail class: -1 returns Nothing, 0 returns the
            ' keyed header unrefreshed, and otherwise the header is refreshed.
            Dim resultRefresh As Object = loadedHeader.IsInDatabase()
            If resultRefresh = -1 Then Return Nothing
            If resultRefresh = 0 Then Return loadedHeader
            If loadedHeader.Refresh() = False Then Return Nothing
            Return loadedHeader


        End Function

        '&&&&&&&
        ''' <summary>
        ''' Ritorna i figli della linea di dettaglio prodotto
        ''' </summary>
        Public Function GetLines() As Dictionary(Of String, GroupedProductDetailTable)
            ' The children of a body are GroupedProductDetailTable rows, so this is the reverse of
            ' GroupedProductDetailTable.GetGroupedProductBody.
            If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted Then Return Nothing
            Dim lineTable As New EntityContext(Of GroupedProductDetailTable)(ModelContext, New GroupedProductDetailTable(ModelContext, Nothing, Nothing))
            ' The filter is the detail's BodyID column set to this body's EntityId.
            Return lineTable.List(New Dictionary(Of String, Object) From {{"BodyID", EntityId}}, Nothing, Nothing)
        End Function

        '&&&&&&&
        ''' <summary>
        ''' Ritorna le linee di dettaglio prodotto con Dictionary (come List, ma mantiene l'ordinamento)
        ''' </summary>
        Public Function GetLinesAsOrderedDictionary() As OrderedDictionary
            ' Ordered variant of GetLines, with the same guard and BodyID filter.
            If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted Then Return Nothing
            Dim lineTable As New EntityContext(Of GroupedProductDetailTable)(ModelContext, New GroupedProductDetailTable(ModelContext, Nothing, Nothing))
            Return lineTable.ListOrderedDictionary(New Dictionary(Of String, Object) From {{"BodyID", EntityId}}, Nothing, Nothing)
        End Function

        '&&&&&&&
        ''' <summary>
        ''' Ritorna le linee di dettaglio prodotto in DataTable generico (come ListDataTable)
        ''' </summary>
        Public Function GetLinesAsDataTable() As DataTable
            ' DataTable variant of GetLines, with the same guard and BodyID filter.
            If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted Then Return Nothing
            Dim lineTable As New EntityContext(Of GroupedProductDetailTable)(ModelContext, New GroupedProductDetailTable(ModelContext, Nothing, Nothing))
            Return lineTable.ListDataTable(New Dictionary(Of String, Object) From {{"BodyID", EntityId}}, Nothing, Nothing)
        End Function

        '&&&&&&&
        ''' <summary>
        ''' Ritorna la struttura della tabella
        ''' </summary>
        Public Function LoadStructureAsDataTable() As DataTable
            ' The structure comes from a new unkeyed body, independent of this instance's loaded
            ' state.
            Dim et As New EntityContext(Of GroupedProductBodyTable)(ModelContext, New GroupedProductBodyTable(ModelContext, Nothing, Nothing))
            Return et.ListStructureDataTable()
        End Function

        '&&&&&&&
        ' NON IMPLEMENTATA
        Public Overrides Function Clone() As Object
            Throw New NotImplementedException()
        End Function

    End Class


End Namespace
