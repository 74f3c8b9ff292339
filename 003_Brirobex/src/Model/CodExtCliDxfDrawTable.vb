Imports System.Data.SqlClient

Namespace Model
''' <summary>
''' Encapsulates the table <c>CodExtCliDxfDraw</c>.
''' </summary>
Public Class CodExtCliDxfDrawTable
    Inherits AbstractEntity

#Region " PRIVATE MEMBERS "
    ''' <summary>
    ''' Source drawing that CopyToDxfDraw duplicates into DxfDraw and DxfDrawDetail. The copy checks
    ''' the number of detail rows against ShapesCount + ShapePolylinesLinesCount.
    ''' </summary>
    Private _Id As Long
    Private _MoveToOrigin As Boolean
    Private _MarginX1 As Decimal
    Private _MarginY1 As Decimal
    Private _MarginX2 As Decimal
    Private _MarginY2 As Decimal
    Private _Name As String
    Private _Filename As String
    Private _FilePath As String
    Private _X1 As Decimal
    Private _Y1 As Decimal
    Private _X2 As Decimal
    Private _Y2 As Decimal
    Private _Width As Decimal
    Private _Height As Decimal
    ''' <summary>
    ''' The shape counts are Int16, range up to 32767. They must match the stored detail rows, or
    ''' CopyToDxfDraw returns Nothing after inserting the master row.
    ''' </summary>
    Private _ShapesCount As Int16
    Private _ShapeLinesCount As Int16
    Private _ShapePolylinesCount As Int16
    Private _ShapePolylinesLinesCount As Int16
    Private _ShapeCirclesCount As Int16
    Private _ShapeArcsCount As Int16
    Private _FileData As String
    Private _IsActive As Boolean
    Private _IsDeleted As Boolean
    Private _CreatedAt As DateTime
    Private _CreatedBy As String
    Private _UpdatedAt As DateTime?
    Private _UpdatedBy As String
    Private _DeletedAt As DateTime?
    Private _DeletedBy As String
#End Region


#Region " PUBLIC PROPERTIES "
    ''' <summary>
    ''' Gets or sets the field <c>Id</c>.
    ''' </summary>
    Public Property Id As Long
        Get
            Return _Id
        End Get
        Set(ByVal value As Long)
            _Id = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>MoveToOrigin</c>.
    ''' </summary>
    Public Property MoveToOrigin As Boolean
        Get
            Return _MoveToOrigin
        End Get
        Set(ByVal value As Boolean)
            _MoveToOrigin = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>MarginX1</c>.
    ''' </summary>
    Public Property MarginX1 As Decimal
        Get
            Return _MarginX1
        End Get
        Set(ByVal value As Decimal)
            _MarginX1 = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>MarginY1</c>.
    ''' </summary>
    Public Property MarginY1 As Decimal
        Get
            Return _MarginY1
        End Get
        Set(ByVal value As Decimal)
            _MarginY1 = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>MarginX2</c>.
    ''' </summary>
    Public Property MarginX2 As Decimal
        Get
            Return _MarginX2
        End Get
        Set(ByVal value As Decimal)
            _MarginX2 = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>MarginY2</c>.
    ''' </summary>
    Public Property MarginY2 As Decimal
        Get
            Return _MarginY2
        End Get
        Set(ByVal value As Decimal)
            _MarginY2 = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>Name</c>.
    ''' </summary>
    Public Property Name As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>Filename</c>.
    ''' </summary>
    Public Property Filename As String
        Get
            Return _Filename
        End Get
        Set(ByVal value As String)
            _Filename = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>FilePath</c>.
    ''' </summary>
    Public Property FilePath As String
        Get
            Return _FilePath
        End Get
        Set(ByVal value As String)
            _FilePath = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>X1</c>.
    ''' </summary>
    Public Property X1 As Decimal
        Get
            Return _X1
        End Get
        Set(ByVal value As Decimal)
            _X1 = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>Y1</c>.
    ''' </summary>
    Public Property Y1 As Decimal
        Get
            Return _Y1
        End Get
        Set(ByVal value As Decimal)
            _Y1 = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>X2</c>.
    ''' </summary>
    Public Property X2 As Decimal
        Get
            Return _X2
        End Get
        Set(ByVal value As Decimal)
            _X2 = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>Y2</c>.
    ''' </summary>
    Public Property Y2 As Decimal
        Get
            Return _Y2
        End Get
        Set(ByVal value As Decimal)
            _Y2 = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>Width</c>.
    ''' </summary>
    Public Property Width As Decimal
        Get
            Return _Width
        End Get
        Set(ByVal value As Decimal)
            _Width = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>Height</c>.
    ''' </summary>
    Public Property Height As Decimal
        Get
            Return _Height
        End Get
        Set(ByVal value As Decimal)
            _Height = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>ShapesCount</c>.
    ''' </summary>
    Public Property ShapesCount As Int16
        Get
            Return _ShapesCount
        End Get
        Set(ByVal value As Int16)
            _ShapesCount = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>ShapeLinesCount</c>.
    ''' </summary>
    Public Property ShapeLinesCount As Int16
        Get
            Return _ShapeLinesCount
        End Get
        Set(ByVal value As Int16)
            _ShapeLinesCount = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>ShapePolylinesCount</c>.
    ''' </summary>
    Public Property ShapePolylinesCount As Int16
        Get
            Return _ShapePolylinesCount
        End Get
        Set(ByVal value As Int16)
            _ShapePolylinesCount = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>ShapePolylinesLinesCount</c>.
    ''' </summary>
    Public Property ShapePolylinesLinesCount As Int16
        Get
            Return _ShapePolylinesLinesCount
        End Get
        Set(ByVal value As Int16)
            _ShapePolylinesLinesCount = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>ShapeCirclesCount</c>.
    ''' </summary>
    Public Property ShapeCirclesCount As Int16
        Get
            Return _ShapeCirclesCount
        End Get
        Set(ByVal value As Int16)
            _ShapeCirclesCount = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>ShapeArcsCount</c>.
    ''' </summary>
    Public Property ShapeArcsCount As Int16
        Get
            Return _ShapeArcsCount
        End Get
        Set(ByVal value As Int16)
            _ShapeArcsCount = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>FileData</c>.
    ''' </summary>
    Public Property FileData As String
        Get
            Return _FileData
        End Get
        Set(ByVal value As String)
            _FileData = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>IsActive</c>.
    ''' </summary>
    Public Property IsActive As Boolean
        Get
            Return _IsActive
        End Get
        Set(ByVal value As Boolean)
            _IsActive = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>IsDeleted</c>.
    ''' </summary>
    Public Property IsDeleted As Boolean
        Get
            Return _IsDeleted
        End Get
        Set(ByVal value As Boolean)
            _IsDeleted = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>CreatedAt</c>.
    ''' </summary>
    Public Property CreatedAt As DateTime
        Get
            Return _CreatedAt
        End Get
        Set(ByVal value As DateTime)
            _CreatedAt = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>CreatedBy</c>.
    ''' </summary>
    Public Property CreatedBy As String
        Get
            Return _CreatedBy
        End Get
        Set(ByVal value As String)
            _CreatedBy = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>UpdatedAt</c>.
    ''' </summary>
    Public Property UpdatedAt As DateTime?
        Get
            Return _UpdatedAt
        End Get
        Set(ByVal value As DateTime?)
            _UpdatedAt = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>UpdatedBy</c>.
    ''' </summary>
    Public Property UpdatedBy As String
        Get
            Return _UpdatedBy
        End Get
        Set(ByVal value As String)
            _UpdatedBy = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>DeletedAt</c>.
    ''' </summary>
    Public Property DeletedAt As DateTime?
        Get
            Return _DeletedAt
        End Get
        Set(ByVal value As DateTime?)
            _DeletedAt = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>DeletedBy</c>.
    ''' </summary>
    Public Property DeletedBy As String
        Get
            Return _DeletedBy
        End Get
        Set(ByVal value As String)
            _DeletedBy = value
        End Set
    End Property
#End Region


#Region " CONSTRUCTORS "
    ''' <summary>
    ''' Intantiates a new entity bound to the table <c>CodExtCliDxfDraw</c>.
    ''' </summary>
    ''' <param name="modelContext"></param>
    ''' <param name="id"></param>
    ''' <param name="id2"></param>
    Public Sub New(ByVal modelContext As ModelContext, Optional id As Object = Nothing, Optional id2 As Object = Nothing)
        ' Margins, bounds, size and all shape counts start at zero, and MoveToOrigin starts True.
        ' A new drawing therefore expects zero detail rows until the counts are set.
        MyBase.New(modelContext, id, id2)
        ' DEFAULT VALUES (if any)
        MoveToOrigin = True
        MarginX1 = 0
        MarginY1 = 0
        MarginX2 = 0
        MarginY2 = 0
        X1 = 0
        Y1 = 0
        X2 = 0
        Y2 = 0
        Width = 0
        Height = 0
        ShapesCount = 0
        ShapeLinesCount = 0
        ShapePolylinesCount = 0
        ShapePolylinesLinesCount = 0
        ShapeCirclesCount = 0
        ShapeArcsCount = 0
        IsActive = True
        IsDeleted = False
    End Sub
#End Region


#Region " PUBLIC METHODS "
    ''' <summary>
    ''' Setup basic meta properties for entity .
    ''' </summary>
    Protected Overrides Sub TableMetaSetup()
        TableName = "CodExtCliDxfDraw"
        TableKey = "Id"
        ' Single-column key; CopyToDxfDraw builds its WHERE clause from TableKey alone.
        TableKey2 = Nothing
        ' Id is supplied by the caller. CopyToDxfDraw likewise takes the target Id as a parameter
        ' instead of obtaining one from the database.
        TableIsKeyAuto = False
        TableFieldTextSizes.Add("Name", 60)
        TableFieldTextSizes.Add("Filename", 64)
        TableFieldTextSizes.Add("FilePath", 255)
        ' Integer.MaxValue (2147483647) as the size leaves FileData with no practical length limit
        ' here.
        TableFieldTextSizes.Add("FileData", Integer.MaxValue)
        TableFieldTextSizes.Add("CreatedBy", 32)
        TableFieldTextSizes.Add("UpdatedBy", 32)
        TableFieldTextSizes.Add("DeletedBy", 32)
        ' New Decimal(63,0,0,False,1) is 6.3, smaller than the 8.3 used for coordinates.
        TableFieldDecimalSizes.Add("MarginX1", New Decimal(63,0,0,False,1))
        TableFieldDecimalSizes.Add("MarginY1", New Decimal(63,0,0,False,1))
        TableFieldDecimalSizes.Add("MarginX2", New Decimal(63,0,0,False,1))
        TableFieldDecimalSizes.Add("MarginY2", New Decimal(63,0,0,False,1))
        TableFieldDecimalSizes.Add("X1", New Decimal(83,0,0,False,1))
        TableFieldDecimalSizes.Add("Y1", New Decimal(83,0,0,False,1))
        TableFieldDecimalSizes.Add("X2", New Decimal(83,0,0,False,1))
        TableFieldDecimalSizes.Add("Y2", New Decimal(83,0,0,False,1))
        TableFieldDecimalSizes.Add("Width", New Decimal(83,0,0,False,1))
        TableFieldDecimalSizes.Add("Height", New Decimal(83,0,0,False,1))

    End Sub

    ''' <summary>
    ''' Gets details for model entity 1-N relation <c>DxfDrawId</c>.
    ''' </summary>
    ''' <returns>List of detail-entities.</returns>
    Public Function GetDetail() As Dictionary(Of String, CodExtCliDxfDrawDetailTable)
        ' CHECK FOR CORRECT ENTITY STATUS
        If (IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted) Then Return Nothing
        ' INSTANTIATES AND POPULATES THE SELF-CONTAINED ENTITY DETAILS LIST
        Dim _modelDxfDrawDetailTable As New EntityContext(Of CodExtCliDxfDrawDetailTable)(ModelContext, New CodExtCliDxfDrawDetailTable(ModelContext, Nothing, Nothing))
        Dim _modelDxfDrawDetailTablePkeys As New Dictionary(Of String, Object)
        ' Selects every CodExtCliDxfDrawDetail row of this drawing, including lines that belong to
        ' a polyline. The filter is DxfDrawId only.
        _modelDxfDrawDetailTablePkeys.Add("DxfDrawId", EntityId)
        Return _modelDxfDrawDetailTable.List(_modelDxfDrawDetailTablePkeys, Nothing, Nothing)
    End Function

    ''' <summary>
    ''' Copy entity and all master/detail records to DxfDraw table with given id
    ''' </summary>
    Public Function CopyToDxfDraw(ByVal id As Long) As DxfDrawTable
        ' CHECK FOR CORRECT ENTITY STATUS
        If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted Then Return Nothing
        ' INSERTS MASTER ENTITY RECORD
        Dim _entityCopied As Boolean
        ' Copies in three steps: master row, then detail rows, then a reload of the new DxfDraw
        ' entity. Any failure, wrong count or failed reload returns Nothing.
        Dim _sql As String
        Dim _result As Object
        _sql = String.Empty
        Dim _sqlParams As New Dictionary(Of SqlParameter, Object)
        _sqlParams.Add(New SqlParameter("Id", SqlDbType.BigInt), id)
        ' id is the key of the new DxfDraw row; EntityId selects the source row.
        _sqlParams.Add(New SqlParameter("EntityId", SqlDbType.BigInt), EntityId)
        _sql &= "INSERT INTO DxfDraw ("
        _sql &= "    Id, MoveToOrigin, MarginX1, MarginY1, MarginX2, MarginY2, Name, Filename, FilePath, X1, Y1, X2, Y2, Width, Height, "
        _sql &= "    ShapesCount, ShapeLinesCount, ShapePolylinesCount, ShapePolylinesLinesCount, ShapeCirclesCount, ShapeArcsCount, "
        _sql &= "    FileData, IsActive, IsDeleted, CreatedAt, CreatedBy, UpdatedAt, UpdatedBy, DeletedAt, DeletedBy"
        _sql &= ")"
        _sql &= "SELECT "
        _sql &= "    @Id, MoveToOrigin, MarginX1, MarginY1, MarginX2, MarginY2, Name, Filename, FilePath, X1, Y1, X2, Y2, Width, Height, "
        _sql &= "    ShapesCount, ShapeLinesCount, ShapePolylinesCount, ShapePolylinesLinesCount, ShapeCirclesCount, ShapeArcsCount, "
        _sql &= "    FileData, IsActive, IsDeleted, CreatedAt, CreatedBy, UpdatedAt, UpdatedBy, DeletedAt, DeletedBy "
        ' TableName and TableKey come from TableMetaSetup, so this reads CodExtCliDxfDraw by Id.
        ' The INSERT and SELECT column lists pair by position. A column added to one list must be
        ' added to the other at the same place.
        _sql &= "FROM " & TableName & " "
        _sql &= "WHERE " & TableKey & " = @EntityId"
        ' _entityCopied is set by the call. When it is False, the context's last exception is
        ' logged and nothing more is tried.
        _result = ModelContext.ExecuteNonQuery(_sql, _sqlParams, _entityCopied)
        If Not _entityCopied Then
            ModelContext.LogException(ModelContext.LastException)
            Return Nothing
        End If
        If IsNothing(_result) Then
            Return Nothing
        End If
        ' The source key is filtered by equality, so exactly one inserted row is expected. Zero
        ' means the source row was not found.
        If _result <> 1 Then
            Return Nothing
        End If
        ' INSERTS DETAIL ENTITY RECORDS
        ' _result CONTAINS THE NUMBER OF RECORDS INSERTED INTO THE DETAIL TABLE(S)
        ' COMPARES _result TO KNOW NUMBER OF RECORDS TO INSERT (ShapesCount + ShapePolylinesLinesCount)
        _sqlParams = New Dictionary(Of SqlParameter, Object)
        ' @Id is reused as the new DxfDrawId and as the new integer part of each detail Id.
        ' @DxfDrawId holds EntityId and picks the source rows.
        _sqlParams.Add(New SqlParameter("Id", SqlDbType.BigInt), id)
        _sqlParams.Add(New SqlParameter("DxfDrawId", SqlDbType.BigInt), EntityId)
        _sql = String.Empty
        _sql &= "INSERT INTO DxfDrawDetail ("
        _sql &= "    Id, DxfDrawId, DxfDrawDetailPolylineId, Type, InternalId, PolylineLinesCount, "
        _sql &= "    X1, Y1, X2, Y2, X, Y, Radius, StartAngle, StopAngle, "
        _sql &= "    IsActive, IsDeleted, CreatedAt, CreatedBy, UpdatedAt, UpdatedBy, DeletedAt, DeletedBy"
        _sql &= ")"
        _sql &= "SELECT "
        ' STUFF replaces the integer digits of the value with @Id and keeps the decimal point and
        ' fraction. For Id 15.003 and @Id 42, FLOOR gives 15 and CHARINDEX finds it at 1. LEN is
        ' 2, so characters 1 to 2 become 42, giving 42.003. A NULL DxfDrawDetailPolylineId stays
        ' NULL because STUFF of NULL is NULL.
        _sql &= "    STUFF(Id, CHARINDEX(CAST(FLOOR(Id) AS VARCHAR), Id), LEN(FLOOR(Id)), @Id), @Id, STUFF(DxfDrawDetailPolylineId, CHARINDEX(CAST(FLOOR(DxfDrawDetailPolylineId) AS VARCHAR), DxfDrawDetailPolylineId), LEN(FLOOR(DxfDrawDetailPolylineId)), @Id), Type, InternalId, PolylineLinesCount, "
        _sql &= "    X1, Y1, X2, Y2, X, Y, Radius, StartAngle, StopAngle, "
        _sql &= "    IsActive, IsDeleted, CreatedAt, CreatedBy, UpdatedAt, UpdatedBy, DeletedAt, DeletedBy "
        ' The source detail table is named directly, not taken from metadata.
        _sql &= "FROM CodExtCliDxfDrawDetail "
        _sql &= "WHERE DxfDrawId = @DxfDrawId"
        _result = ModelContext.ExecuteNonQuery(_sql, _sqlParams, _entityCopied)
        If Not _entityCopied Then
            ModelContext.LogException(ModelContext.LastException)
            Return Nothing
        End If
        If IsNothing(_result) Then
            Return Nothing
        End If
        ' A drawing without detail rows is copied only when ShapesCount and
        ' ShapePolylinesLinesCount are both zero.
        If _result < 1 AndAlso (ShapesCount + ShapePolylinesLinesCount) <> 0 Then
            Return Nothing
        End If
        ' Each shape is one row, and each line of a polyline is one more row. For example, 3
        ' lines, 1 circle and 1 polyline of 4 lines give ShapesCount 5 and
        ' ShapePolylinesLinesCount 4, so 9 rows are expected.
        If _result <> (ShapesCount + ShapePolylinesLinesCount) Then
            Return Nothing
        End If
        ' INSTANTIATES AND RETURN THE NEW ENTITY
        Dim _entity As New DxfDrawTable(ModelContext, id, Nothing)
        ' The entity is returned only after Refresh has loaded the new row. If Refresh fails, the
        ' caller gets Nothing even though both inserts succeeded.
        If Not _entity.Refresh() Then Return Nothing
        Return _entity
    End Function

    ''' <summary>
    ''' Clones the table structure.
    ''' </summary>
    ''' <returns>The cloned entity.</returns>
    Public Overrides Function Clone() As Object
        Throw New NotImplementedException
    End Function
#End Region

End Class
End Namespace
