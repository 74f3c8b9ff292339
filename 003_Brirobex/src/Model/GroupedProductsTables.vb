' Defines the entity classes for four tables: grouped product headers, grouped external code
' headers, and the header and body tables of composite work. Each class extends AbstractEntity
' with typed properties over private backing fields, and overrides TableMetaSetup to give its
' table name, key columns, auto-key flag and text and decimal column sizes. The header classes
' fetch their child rows by building an EntityContext for the child type and filtering on a
' parent-id column set to their own EntityId. The composite work body goes the other way and loads
' its parent header and its work item by stored ID, falling back to blank initialised instances.
' The existence checks count matching rows with a parameterised query and return -1 when the query
' fails.
Namespace Model


    ''' <summary>
    ''' Entity for one GroupedProductHeader row, which owns three child collections (body, detail
    ''' and work lines), each matched by the child table's HeaderID column.
    ''' </summary>
    Public Class GroupedProductHeaderTable
        Inherits AbstractEntity

#Region " Properties "

        ''' <summary>
        ''' The setter is Protected, so outside code cannot assign the key through this property.
        ''' </summary>
        Public Property ID() As Integer
            Get
                Return Me._ID
            End Get
            Protected Set(ByVal _Value As Integer)
                Me._ID = _Value
            End Set
        End Property
        Private _ID As Integer

        Public Property Code() As String
            Get
                Return Me._Code
            End Get
            Set(ByVal _Value As String)
                Me._Code = _Value
            End Set
        End Property
        Private _Code As String

        Public Property Description() As String
            Get
                Return Me._Description
            End Get
            Set(ByVal _Value As String)
                Me._Description = _Value
            End Set
        End Property
        Private _Description As String

        Public Property Comments() As String
            Get
                Return Me._Comments
            End Get
            Set(ByVal _Value As String)
                Me._Comments = _Value
            End Set
        End Property
        Private _Comments As String

        ''' <summary>
        ''' Int16 caps this at 32767, and it defaults to 0. Nothing in this class recomputes it from
        ''' GetLines, so it only changes when it is set.
        ''' </summary>
        Public Property ChildsCount() As Int16
            Get
                Return Me._ChildsCount
            End Get
            Set(ByVal _Value As Int16)
                Me._ChildsCount = _Value
            End Set
        End Property
        Private _ChildsCount As Int16 = 0

        Public Property IsActive() As Boolean
            Get
                Return Me._IsActive
            End Get
            Set(ByVal _Value As Boolean)
                Me._IsActive = _Value
            End Set
        End Property
        ''' <summary>
        ''' A new header starts active and not deleted.
        ''' </summary>
        Private _IsActive As Boolean = True

        Public Property IsDeleted() As Boolean
            Get
                Return Me._IsDeleted
            End Get
            Set(ByVal _Value As Boolean)
                Me._IsDeleted = _Value
            End Set
        End Property
        Private _IsDeleted As Boolean = False

        Public Property CreatedAt() As DateTime
            Get
                Return Me._CreatedAt
            End Get
            Set(ByVal _Value As DateTime)
                Me._CreatedAt = _Value
            End Set
        End Property
        ''' <summary>
        ''' Initialised with Now() when the object is constructed, so a new instance carries its
        ''' construction time in local clock time until it is assigned.
        ''' </summary>
        Private _CreatedAt As DateTime = Now()

        Public Property CreatedBy() As String
            Get
                Return Me._CreatedBy
            End Get
            Set(ByVal _Value As String)
                Me._CreatedBy = _Value
            End Set
        End Property
        Private _CreatedBy As String

        ''' <summary>
        ''' Stays without a value until it is set, unlike CreatedAt.
        ''' </summary>
        Public Property UpdatedAt() As Nullable(Of DateTime)
            Get
                Return Me._UpdatedAt
            End Get
            Set(ByVal _Value As Nullable(Of DateTime))
                Me._UpdatedAt = _Value
            End Set
        End Property
        Private _UpdatedAt As Nullable(Of DateTime)

        Public Property UpdatedBy() As String
            Get
                Return Me._UpdatedBy
            End Get
            Set(ByVal _Value As String)
                Me._UpdatedBy = _Value
            End Set
        End Property
        Private _UpdatedBy As String

        Public Property DeletedAt() As Nullable(Of DateTime)
            Get
                Return Me._DeletedAt
            End Get
            Set(ByVal _Value As Nullable(Of DateTime))
                Me._DeletedAt = _Value
            End Set
        End Property
        Private _DeletedAt As Nullable(Of DateTime)

        Public Property DeletedBy() As String
            Get
                Return Me._DeletedBy
            End Get
            Set(ByVal _Value As String)
                Me._DeletedBy = _Value
            End Set
        End Property
        Private _DeletedBy As String


#End Region

#Region " Construction and initialization "

        ''' <summary>
        ''' The id and id2 arguments go straight to the base constructor. The accessors below pass
        ''' Nothing for both to get blank instances of the child types.
        ''' </summary>
        Public Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)

            MyBase.New(modelContext, id, id2)


        End Sub

        Protected Overrides Sub TableMetaSetup()

            TableName = "GroupedProductHeader"
            TableKey = "ID"
            ' Nothing here marks the key as a single column, unlike CompositeWorkHeader, which
            ' also keys on Code.
            TableKey2 = Nothing
            TableIsKeyAuto = True

            ' Dimensão dos campos de texto
            TableFieldTextSizes.Add("Code", 30)
            TableFieldTextSizes.Add("Description", 200)
            TableFieldTextSizes.Add("Comments", 255)
            TableFieldTextSizes.Add("CreatedBy", 32)
            TableFieldTextSizes.Add("UpdatedBy", 32)
            TableFieldTextSizes.Add("DeletedBy", 32)

        End Sub

#End Region

#Region " Accessors "

        ''' <summary>
        ''' Lists the body lines of this header. It builds an EntityContext over
        ''' GroupedProductBodyTable with a blank prototype instance, then filters on HeaderID and
        ''' passes Nothing for the other two List arguments.
        ''' </summary>
        Public Function GetLines() As Dictionary(Of String, GroupedProductBodyTable)

            ' The guard returns Nothing, not an empty dictionary, when the entity has no id, was
            ' never loaded from the database, or is marked deleted. Callers must check for
            ' Nothing. Because it uses Or, all three conditions are evaluated every time.
            If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or
      EntityIsDeleted Then Return Nothing

            ' Instanciar o contexto de Artigos
            Dim ctx As EntityContext(Of GroupedProductBodyTable) = New EntityContext(Of GroupedProductBodyTable)(ModelContext, New GroupedProductBodyTable(ModelContext, Nothing, Nothing))

            ' Obter os itens
            Dim filter As Dictionary(Of String, Object) = New Dictionary(Of String, Object)
            ' The filter uses EntityId, the base class's notion of this entity's key, and not the
            ' ID property. The key "HeaderID" names the column on the child table.
            filter.Add("HeaderID", EntityId)

            Return ctx.List(filter, Nothing, Nothing)

        End Function
        ''' <summary>
        ''' Runs the same HeaderID query as GetLines but returns an OrderedDictionary, under the
        ''' same Nothing-returning guard.
        ''' </summary>
        Public Function GetLinesAsOrderedDictionary() As System.Collections.Specialized.OrderedDictionary

            If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or
      EntityIsDeleted Then Return Nothing

            ' Instanciar o contexto de Artigos
            Dim ctx As EntityContext(Of GroupedProductBodyTable) = New EntityContext(Of GroupedProductBodyTable)(ModelContext, New GroupedProductBodyTable(ModelContext, Nothing, Nothing))

            ' Obter os itens
            Dim filter As Dictionary(Of String, Object) = New Dictionary(Of String, Object)
            filter.Add("HeaderID", EntityId)

            Return ctx.ListOrderedDictionary(filter, Nothing, Nothing)

        End Function
        ''' <summary>
        ''' Runs the same HeaderID query and returns the result as a DataTable, for example for
        ''' binding to a grid.
        ''' </summary>
        Public Function GetLinesAsDataTable() As DataTable

            If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or
      EntityIsDeleted Then Return Nothing

            ' Instanciar o contexto de Artigos
            Dim ctx As EntityContext(Of GroupedProductBodyTable) = New EntityContext(Of GroupedProductBodyTable)(ModelContext, New GroupedProductBodyTable(ModelContext, Nothing, Nothing))

            ' Obter os itens
            Dim filter As Dictionary(Of String, Object) = New Dictionary(Of String, Object)
            filter.Add("HeaderID", EntityId)

            Return ctx.ListDataTable(filter, Nothing, Nothing)

        End Function

        ''' <summary>
        ''' Lists the rows of GroupedProductDetailTable, which uses the same HeaderID column as the
        ''' body lines.
        ''' </summary>
        Public Function GetDetailLines() As Dictionary(Of String, GroupedProductDetailTable)

            If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or
      EntityIsDeleted Then Return Nothing

            ' Instanciar o contexto de Artigos
            Dim ctx As EntityContext(Of GroupedProductDetailTable) = New EntityContext(Of GroupedProductDetailTable)(ModelContext, New GroupedProductDetailTable(ModelContext, Nothing, Nothing))

            ' Obter os itens
            Dim filter As Dictionary(Of String, Object) = New Dictionary(Of String, Object)
            filter.Add("HeaderID", EntityId)

            Return ctx.List(filter, Nothing, Nothing)

        End Function
        ''' <summary>
        ''' Returns the detail lines as an OrderedDictionary.
        ''' </summary>
        Public Function GetDetailLinesAsOrderedDictionary() As System.Collections.Specialized.OrderedDictionary

            If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or
      EntityIsDeleted Then Return Nothing

            ' Instanciar o contexto de Artigos
            Dim ctx As EntityContext(Of GroupedProductDetailTable) = New EntityContext(Of GroupedProductDetailTable)(ModelContext, New GroupedProductDetailTable(ModelContext, Nothing, Nothing))

            ' Obter os itens
            Dim filter As Dictionary(Of String, Object) = New Dictionary(Of String, Object)
            filter.Add("HeaderID", EntityId)

            Return ctx.ListOrderedDictionary(filter, Nothing, Nothing)

        End Function

        ''' <summary>
        ''' Lists the rows of GroupedProductWorkTable for this header, again filtered by HeaderID.
        ''' </summary>
        Public Function GetWorkLines() As Dictionary(Of String, GroupedProductWorkTable)

            If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or
      EntityIsDeleted Then Return Nothing

            ' Instanciar o contexto de Artigos
            Dim ctx As EntityContext(Of GroupedProductWorkTable) = New EntityContext(Of GroupedProductWorkTable)(ModelContext, New GroupedProductWorkTable(ModelContext, Nothing, Nothing))

            ' Obter os itens
            Dim filter As Dictionary(Of String, Object) = New Dictionary(Of String, Object)
            filter.Add("HeaderID", EntityId)

            Return ctx.List(filter, Nothing, Nothing)

        End Function
        ''' <summary>
        ''' Returns the work lines as an OrderedDictionary.
        ''' </summary>
        Public Function GetWorkLinesAsOrderedDictionary() As System.Collections.Specialized.OrderedDictionary

            If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or
      EntityIsDeleted Then Return Nothing

            ' Instanciar o contexto de Artigos
            Dim ctx As EntityContext(Of GroupedProductWorkTable) = New EntityContext(Of GroupedProductWorkTable)(ModelContext, New GroupedProductWorkTable(ModelContext, Nothing, Nothing))

            ' Obter os itens
            Dim filter As Dictionary(Of String, Object) = New Dictionary(Of String, Object)
            filter.Add("HeaderID", EntityId)

            Return ctx.ListOrderedDictionary(filter, Nothing, Nothing)

        End Function

#End Region

#Region " Individual Validations "

        ''' <summary>
        ''' Counts the rows that share this header's Code. It returns 0 when Code is Nothing and -1
        ''' when the query fails. For example, a new header with Code "GP-01" returns 1 if one
        ''' stored row already has that code.
        ''' </summary>
        Public Function IsInDatabase() As Integer

            Dim fieldCount As Integer
            Dim errCode As Boolean
            Dim sqlCommand As String
            Dim sqlParameters As Dictionary(Of SqlClient.SqlParameter, Object)

            ' Verificar se a chave existe na BD
            If IsNothing(Code) Then Return 0


            ' Construir a expressão de contagem
            sqlCommand = "SELECT COUNT(" & ID & ") FROM " & TableName & " WHERE Code = @Code"
            ' The ID value, not a column name, is concatenated into COUNT(...). As a non-null
            ' constant it makes the count cover every row matching the WHERE clause, including
            ' this entity's own stored row.
            sqlParameters = New Dictionary(Of SqlClient.SqlParameter, Object)
            ' The Code value travels as a typed NVarChar(30) parameter, the same length registered
            ' for Code in TableMetaSetup.
            sqlParameters.Add(New SqlClient.SqlParameter("@Code", SqlDbType.NVarChar, 30), Code)


            ' The code reads errCode after this call and treats True as a successful run.
            fieldCount = ModelContext.ExecuteScalar(sqlCommand, sqlParameters, errCode)

            ' Verificar a execução
            If errCode Then Return fieldCount
            ' On failure the last exception of the context is logged, and -1 is returned so that
            ' callers can tell a failed check from a count of 0.
            ModelContext.LogException(ModelContext.LastException)
            Return -1

        End Function

#End Region

#Region " Overrides "

        ''' <summary>
        ''' Clone throws NotImplementedException, so any code that tries to copy this entity through
        ''' Clone fails.
        ''' </summary>
        Public Overrides Function Clone() As Object
            Throw New NotImplementedException()
        End Function

#End Region

    End Class


    ''' <summary>
    ''' Entity for one GroupedExternalCodeHeader row: a code tied to a client, with an optional
    ''' amount and an optional extra service product. Its body lines are matched by HeaderID.
    ''' </summary>
    Public Class GroupedExternalCodeHeaderTable
        Inherits AbstractEntity

#Region " Properties "

        Public Property ID() As Integer
            Get
                Return Me._ID
            End Get
            Protected Set(ByVal _Value As Integer)
                Me._ID = _Value
            End Set
        End Property
        Private _ID As Integer

        Public Property Code() As String
            Get
                Return Me._Code
            End Get
            Set(ByVal _Value As String)
                Me._Code = _Value
            End Set
        End Property
        Private _Code As String

        ''' <summary>
        ''' Defaults to 0. GetCliente treats 0 or less as no client.
        ''' </summary>
        Public Property ClientID() As Long
            Get
                Return Me._ClientID
            End Get
            Set(ByVal _Value As Long)
                Me._ClientID = _Value
            End Set
        End Property
        Private _ClientID As Long

        Public Property ClientCode() As String
            Get
                Return Me._ClientCode
            End Get
            Set(ByVal _Value As String)
                Me._ClientCode = _Value
            End Set
        End Property
        Private _ClientCode As String

        Public Property Description() As String
            Get
                Return Me._Description
            End Get
            Set(ByVal _Value As String)
                Me._Description = _Value
            End Set
        End Property
        Private _Description As String

        Public Property HasAmount() As Boolean
            Get
                Return Me._HasAmount
            End Get
            Set(ByVal _Value As Boolean)
                Me._HasAmount = _Value
            End Set
        End Property
        ''' <summary>
        ''' HasAmount starts False and Amount starts 0. Nothing in this class ties the two together,
        ''' so each must be set on its own.
        ''' </summary>
        Private _HasAmount As Boolean = False

        Public Property Amount() As Decimal
            Get
                Return Me._Amount
            End Get
            Set(ByVal _Value As Decimal)
                Me._Amount = _Value
            End Set
        End Property
        Private _Amount As Decimal = 0

        Public Property ExtraServiceProductID() As Nullable(Of Long)
            Get
                Return Me._ExtraServiceProductID
            End Get
            Set(ByVal _Value As Nullable(Of Long))
                Me._ExtraServiceProductID = _Value
            End Set
        End Property
        ''' <summary>
        ''' Nullable, so a header can have no extra service product. The matching code is stored
        ''' separately in ExtraServiceProductCode.
        ''' </summary>
        Private _ExtraServiceProductID As Nullable(Of Long)

        Public Property ExtraServiceProductCode() As String
            Get
                Return Me._ExtraServiceProductCode
            End Get
            Set(ByVal _Value As String)
                Me._ExtraServiceProductCode = _Value
            End Set
        End Property
        Private _ExtraServiceProductCode As String

        Public Property IsActive() As Boolean
            Get
                Return Me._IsActive
            End Get
            Set(ByVal _Value As Boolean)
                Me._IsActive = _Value
            End Set
        End Property
        Private _IsActive As Boolean = True

        Public Property IsDeleted() As Boolean
            Get
                Return Me._IsDeleted
            End Get
            Set(ByVal _Value As Boolean)
                Me._IsDeleted = _Value
            End Set
        End Property
        Private _IsDeleted As Boolean = False

        Public Property CreatedAt() As DateTime
            Get
                Return Me._CreatedAt
            End Get
            Set(ByVal _Value As DateTime)
                Me._CreatedAt = _Value
            End Set
        End Property
        Private _CreatedAt As DateTime = Now()

        Public Property CreatedBy() As String
            Get
                Return Me._CreatedBy
            End Get
            Set(ByVal _Value As String)
                Me._CreatedBy = _Value
            End Set
        End Property
        Private _CreatedBy As String

        Public Property UpdatedAt() As Nullable(Of DateTime)
            Get
                Return Me._UpdatedAt
            End Get
            Set(ByVal _Value As Nullable(Of DateTime))
                Me._UpdatedAt = _Value
            End Set
        End Property
        Private _UpdatedAt As Nullable(Of DateTime)

        Public Property UpdatedBy() As String
            Get
                Return Me._UpdatedBy
            End Get
            Set(ByVal _Value As String)
                Me._UpdatedBy = _Value
            End Set
        End Property
        Private _UpdatedBy As String

        Public Property DeletedAt() As Nullable(Of DateTime)
            Get
                Return Me._DeletedAt
            End Get
            Set(ByVal _Value As Nullable(Of DateTime))
                Me._DeletedAt = _Value
            End Set
        End Property
        Private _DeletedAt As Nullable(Of DateTime)

        Public Property DeletedBy() As String
            Get
                Return Me._DeletedBy
            End Get
            Set(ByVal _Value As String)
                Me._DeletedBy = _Value
            End Set
        End Property
        Private _DeletedBy As String


#End Region

#Region " Construction and initialization "

        Public Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)

            MyBase.New(modelContext, id, id2)

        End Sub

        ''' <summary>
        ''' Besides the text sizes, this class also registers a decimal size for Amount, which the
        ''' grouped product header does not.
        ''' </summary>
        Protected Overrides Sub TableMetaSetup()

            TableName = "GroupedExternalCodeHeader"
            TableKey = "ID"
            TableKey2 = Nothing
            TableIsKeyAuto = True

            ' Dimensão dos campos de texto
            TableFieldTextSizes.Add("Code", 30)
            ' Client codes are limited to 10 characters, far shorter than the header's own
            ' 30-character Code.
            TableFieldTextSizes.Add("ClientCode", 10)
            TableFieldTextSizes.Add("Description", 255)
            TableFieldTextSizes.Add("ExtraServiceProductCode", 30)
            TableFieldTextSizes.Add("CreatedBy", 32)
            TableFieldTextSizes.Add("UpdatedBy", 32)
            TableFieldTextSizes.Add("DeletedBy", 32)
            TableFieldDecimalSizes.Add("Amount", 10.2)

        End Sub

#End Region

#Region " Accessors "

        ''' <summary>
        ''' Returns the related client. It returns Nothing when this header is not loaded or is
        ''' deleted, or when loading the client fails. When no client is set it returns a new blank
        ''' initialised ClientesTable instead of Nothing.
        ''' </summary>
        Public Function GetCliente() As Model.ClientesTable
            If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted Then Return Nothing

            ' ClientID is a Long, so in practice idCliente takes its value, and 0 means no client
            ' was set.
            Dim idCliente As Long = If(IsNothing(ClientID), 0, ClientID)
            ' This instance is built with idCliente before the check below, and the branch for 0
            ' or less replaces it.
            Dim client As Model.ClientesTable = New Model.ClientesTable(ModelContext, idCliente, Nothing)

            ' For example, a ClientID of 0 gives a blank client with Init applied and no database
            ' read.
            If idCliente <= 0 Then
                client = New Model.ClientesTable(ModelContext, Nothing, Nothing)
                client.Init()
                Return client
            Else
                ' With a ClientID of 42, the client row is read through Refresh. If Refresh
                ' returns False, the caller gets Nothing rather than a half-filled client.
                If Not client.Refresh() Then Return Nothing
                Return client
            End If
        End Function

        ''' <summary>
        ''' Lists the body lines from GroupedExternalCodeBodyTable whose HeaderID equals this
        ''' entity's EntityId. It has the same guard and the same Nothing result as the other
        ''' accessors.
        ''' </summary>
        Public Function GetLines() As Dictionary(Of String, GroupedExternalCodeBodyTable)

            If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or
      EntityIsDeleted Then Return Nothing

            ' Instanciar o contexto de Artigos
            Dim ctx As EntityContext(Of GroupedExternalCodeBodyTable) = New EntityContext(Of GroupedExternalCodeBodyTable)(ModelContext, New GroupedExternalCodeBodyTable(ModelContext, Nothing, Nothing))

            ' Obter os itens
            Dim filter As Dictionary(Of String, Object) = New Dictionary(Of String, Object)
            filter.Add("HeaderID", EntityId)

            Return ctx.List(filter, Nothing, Nothing)

        End Function

#End Region

#Region " Individual Validations "

        ''' <summary>
        ''' Counts the rows with the same Code for the same client, so the same code may exist once
        ''' per client. It returns 0 when either value is Nothing and -1 on query failure.
        ''' </summary>
        Public Function IsInDatabase() As Integer

            Dim fieldCount As Integer
            Dim errCode As Boolean
            Dim sqlCommand As String
            Dim sqlParameters As Dictionary(Of SqlClient.SqlParameter, Object)

            ' Verificar se a chave existe na BD
            If IsNothing(Code) Or IsNothing(ClientID) Then Return 0


            ' Construir a expressão de contagem
            sqlCommand = "SELECT COUNT(" & ID & ") FROM " & TableName & " WHERE Code = @Code AND ClientID = @ClientID"
            sqlParameters = New Dictionary(Of SqlClient.SqlParameter, Object)
            sqlParameters.Add(New SqlClient.SqlParameter("@Code", SqlDbType.NVarChar, 30), Code)
            ' ClientID is sent as a BigInt parameter, which matches its Long type.
            sqlParameters.Add(New SqlClient.SqlParameter("@ClientId", SqlDbType.BigInt), ClientID)

            ' As in the other header class, a True errCode after this call is treated as success.
            fieldCount = ModelContext.ExecuteScalar(sqlCommand, sqlParameters, errCode)

            ' Verificar a execução
            If errCode Then Return fieldCount
            ' Failure is logged through the context and reported as -1.
            ModelContext.LogException(ModelContext.LastException)
            Return -1

        End Function

#End Region

#Region " Overrides "

        ''' <summary>
        ''' Clone is not supported and throws.
        ''' </summary>
        Public Overrides Function Clone() As Object
            Throw New NotImplementedException()
        End Function

#End Region

    End Class

    ''' <summary>
    ''' Entity for one CompositeWorkBody row: a line linking a composite work header to a single
    ''' work item with an optional quantity. It stores both the ID and the Code of each side.
    ''' </summary>
    Public Class CompositeWorkBodyTable
        Inherits AbstractEntity

#Region " Properties "

        Public Property ID() As Long
            Get
                Return Me._ID
            End Get
            Protected Set(ByVal _Value As Long)
                Me._ID = _Value
            End Set
        End Property
        Private _ID As Long

        ''' <summary>
        ''' The parent header's key. CompositeWorkHeaderTable.GetLines filters on this column.
        ''' </summary>
        Public Property CompositeWorkHeaderID() As Long
            Get
                Return Me._CompositeWorkHeaderID
            End Get
            Set(ByVal _Value As Long)
                Me._CompositeWorkHeaderID = _Value
            End Set
        End Property
        Private _CompositeWorkHeaderID As Long

        Public Property CompositeWorkHeaderCode() As String
            Get
                Return Me._CompositeWorkHeaderCode
            End Get
            Set(ByVal _Value As String)
                Me._CompositeWorkHeaderCode = _Value
            End Set
        End Property
        Private _CompositeWorkHeaderCode As String

        Public Property WorkID() As Long
            Get
                Return Me._WorkID
            End Get
            Set(ByVal _Value As Long)
                Me._WorkID = _Value
            End Set
        End Property
        Private _WorkID As Long

        Public Property WorkCode() As String
            Get
                Return Me._WorkCode
            End Get
            Set(ByVal _Value As String)
                Me._WorkCode = _Value
            End Set
        End Property
        Private _WorkCode As String

        Public Property Quantity() As Nullable(Of Decimal)
            Get
                Return Me._Quantity
            End Get
            Set(ByVal _Value As Nullable(Of Decimal))
                Me._Quantity = _Value
            End Set
        End Property
        ''' <summary>
        ''' Nullable with no default, so a new line has no quantity until one is set.
        ''' </summary>
        Private _Quantity As Nullable(Of Decimal)

#End Region

#Region " Construction and initialization "

        Public Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)

            MyBase.New(modelContext, id, id2)

        End Sub

        ''' <summary>
        ''' Unlike the other classes, this one leaves TableKey2 unassigned. It registers text sizes
        ''' for both stored codes and a decimal size for Quantity.
        ''' </summary>
        Protected Overrides Sub TableMetaSetup()

            TableName = "CompositeWorkBody"
            TableKey = "ID"
            TableIsKeyAuto = True

            ' Dimensão dos campos de texto
            TableFieldTextSizes.Add("CompositeWorkHeaderCode", 30)
            TableFieldTextSizes.Add("WorkCode", 50)

            ' Dimensão dos campos decimais
            TableFieldDecimalSizes.Add("Quantity", 18.3)

        End Sub

#End Region

#Region " Accessors "

        ''' <summary>
        ''' Loads the parent header. Unlike the header accessors, it returns a blank initialised
        ''' header, not Nothing, when this line is not loaded or has no usable link. Nothing is
        ''' returned only when the existence check returns -1 or Refresh fails.
        ''' </summary>
        Public Function GetCompositeWorkHeader() As Model.CompositeWorkHeaderTable

            ' The default result is built and initialised first, so that every early exit returns
            ' an object.
            Dim header As Model.CompositeWorkHeaderTable = New Model.CompositeWorkHeaderTable(ModelContext)
            header.Init()

            ' ID is a Long and so is never Nothing. The checks that matter are the entity state
            ' and whether CompositeWorkHeaderCode is Nothing.
            If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted Or IsNothing(CompositeWorkHeaderID) Or IsNothing(CompositeWorkHeaderCode) Then Return header
            ' Both the ID and the code must be usable. For example, CompositeWorkHeaderID 7 with
            ' code "   " trims to length 0 and returns the blank header, and ID 0 with code "CW1"
            ' does the same.
            If CompositeWorkHeaderCode.Trim.Length = 0 Or CompositeWorkHeaderID < 1 Then Return header

            ' The header is now built with the stored ID as its key, and no id2 is given.
            header = New Model.CompositeWorkHeaderTable(ModelContext, CompositeWorkHeaderID)
            header.Init()

            ' The result -1 is handled as a failed check, 0 returns the keyed but unrefreshed
            ' header, and any other count triggers a load.
            Select Case header.IsInDatabase()
                Case -1
                    Return Nothing
                Case 0
                    Return header
                Case Else
                    ' If Refresh fails, the half-built header is dropped and Nothing is returned.
                    If Not header.Refresh() Then Return Nothing
                    Return header
            End Select

        End Function

        ''' <summary>
        ''' Loads the linked work item as a NewTransformCbTable, following the same pattern as
        ''' GetCompositeWorkHeader: a blank initialised result for missing links, Nothing on a
        ''' failed check or a failed Refresh.
        ''' </summary>
        Public Function GetWork() As Model.NewTransformCbTable

            Dim work As Model.NewTransformCbTable = New Model.NewTransformCbTable(ModelContext, Nothing, Nothing)
            work.Init()

            If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted Or IsNothing(WorkID) Or IsNothing(WorkCode) Then Return work
            ' For example, WorkID 12 with WorkCode "" returns the blank work item without touching
            ' the database.
            If WorkCode.Trim.Length = 0 Or WorkID < 1 Then Return work

            work = New Model.NewTransformCbTable(ModelContext, WorkID, Nothing)
            work.Init()

            ' The result 0 returns the instance keyed with WorkID but not refreshed. Only counts
            ' other than -1 and 0 load its data.
            Select Case work.IsInDatabase()
                Case -1
                    Return Nothing
                Case 0
                    Return work
                Case Else
                    If Not work.Refresh() Then Return Nothing
                    Return work
            End Select

        End Function

#End Region

#Region " Overrides "

        ''' <summary>
        ''' Clone throws NotImplementedException for this class too.
        ''' </summary>
        Public Overrides Function Clone() As Object
            Throw New NotImplementedException()
        End Function

#End Region

    End Class

    ''' <summary>
    ''' Entity for one CompositeWorkHeader row, holding a code and description. Its lines live in
    ''' CompositeWorkBodyTable and are matched by CompositeWorkHeaderID.
    ''' </summary>
    Public Class CompositeWorkHeaderTable
        Inherits AbstractEntity

#Region " Properties "

        Public Property ID() As Long
            Get
                Return Me._ID
            End Get
            Protected Set(ByVal _Value As Long)
                Me._ID = _Value
            End Set
        End Property
        Private _ID As Long

        Public Property Code() As String
            Get
                Return Me._Code
            End Get
            Set(ByVal _Value As String)
                Me._Code = _Value
            End Set
        End Property
        Private _Code As String

        Public Property Description() As String
            Get
                Return Me._Description
            End Get
            Set(ByVal _Value As String)
                Me._Description = _Value
            End Set
        End Property
        Private _Description As String

#End Region

#Region " Construction and initialization "

        Public Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)

            MyBase.New(modelContext, id, id2)

        End Sub

        Protected Overrides Sub TableMetaSetup()

            TableName = "CompositeWorkHeader"
            TableKey = "ID"
            TableKey2 = "Code"
            TableIsKeyAuto = True

            ' Dimensão dos campos de texto
            TableFieldTextSizes.Add("Code", 30)
            TableFieldTextSizes.Add("Description", 255)

        End Sub

#End Region

#Region " Accessors "

        ''' <summary>
        ''' Lists the body lines of this header. It returns Nothing when the header is not loaded or
        ''' is deleted. The prototype passed to the EntityContext is built with the one-argument
        ''' constructor, so both of its ids are Nothing.
        ''' </summary>
        Public Function GetLines() As Dictionary(Of String, Model.CompositeWorkBodyTable)

            If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted Then Return Nothing

            ' Instanciar o contexto
            Dim ctx As EntityContext(Of Model.CompositeWorkBodyTable) = New EntityContext(Of Model.CompositeWorkBodyTable)(ModelContext, New Model.CompositeWorkBodyTable(ModelContext))

            ' Obter os itens
            Dim filter As Dictionary(Of String, Object) = New Dictionary(Of String, Object)
            ' The filter column here is CompositeWorkHeaderID, not HeaderID as in the grouped
            ' tables.
            filter.Add("CompositeWorkHeaderID", EntityId)

            Return ctx.List(filter, Nothing, Nothing)

        End Function

#End Region

#Region " Overrides "

        ''' <summary>
        ''' Clone throws, so composite work headers cannot be copied through it.
        ''' </summary>
        Public Overrides Function Clone() As Object
            Throw New NotImplementedException()
        End Function

#End Region

    End Class

End Namespace
