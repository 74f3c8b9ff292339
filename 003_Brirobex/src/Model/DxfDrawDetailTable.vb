Namespace Model
''' <summary>
''' Encapsulates the table <c>DxfDrawDetail</c>.
''' </summary>
Public Class DxfDrawDetailTable
    Inherits AbstractEntity

#Region " PRIVATE MEMBERS "
    ''' <summary>
    ''' Each row is one shape of a drawing. CodExtCliDxfDrawTable.CopyToDxfDraw fills this table
    ''' from CodExtCliDxfDrawDetail. It keeps the fractional part of each Id and replaces the
    ''' integer part with the new drawing id, so 15.003 copied to drawing 42 becomes 42.003.
    ''' </summary>
    Private _Id As Decimal
    Private _DxfDrawId As Long
    ''' <summary>
    ''' A row whose value equals a polyline row's Id is listed by that row's GetPolylineDetail. The
    ''' copy rewrites this column the same way as Id, so 15.002 becomes 42.002 and still points at
    ''' the copied polyline.
    ''' </summary>
    Private _DxfDrawDetailPolylineId As Decimal?
    Private _Type As Char
    Private _InternalId As Decimal
    ''' <summary>
    ''' Int16, so a single polyline can record at most 32767 lines.
    ''' </summary>
    Private _PolylineLinesCount As Int16?
    Private _X1 As Decimal?
    Private _Y1 As Decimal?
    Private _X2 As Decimal?
    Private _Y2 As Decimal?
    Private _X As Decimal?
    Private _Y As Decimal?
    Private _Radius As Decimal?
    Private _StartAngle As Decimal?
    Private _StopAngle As Decimal?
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
    Public Property Id As Decimal
        Get
            Return _Id
        End Get
        Set(ByVal value As Decimal)
            _Id = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>DxfDrawId</c>.
    ''' </summary>
    Public Property DxfDrawId As Long
        Get
            Return _DxfDrawId
        End Get
        Set(ByVal value As Long)
            _DxfDrawId = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>DxfDrawDetailPolylineId</c>.
    ''' </summary>
    Public Property DxfDrawDetailPolylineId As Decimal?
        Get
            Return _DxfDrawDetailPolylineId
        End Get
        Set(ByVal value As Decimal?)
            _DxfDrawDetailPolylineId = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>Type</c>.
    ''' </summary>
    Public Property Type As Char
        Get
            Return _Type
        End Get
        Set(ByVal value As Char)
            _Type = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>InternalId</c>.
    ''' </summary>
    Public Property InternalId As Decimal
        Get
            Return _InternalId
        End Get
        Set(ByVal value As Decimal)
            _InternalId = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>PolylineLinesCount</c>.
    ''' </summary>
    Public Property PolylineLinesCount As Int16?
        Get
            Return _PolylineLinesCount
        End Get
        Set(ByVal value As Int16?)
            _PolylineLinesCount = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>X1</c>.
    ''' </summary>
    Public Property X1 As Decimal?
        Get
            Return _X1
        End Get
        Set(ByVal value As Decimal?)
            _X1 = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>Y1</c>.
    ''' </summary>
    Public Property Y1 As Decimal?
        Get
            Return _Y1
        End Get
        Set(ByVal value As Decimal?)
            _Y1 = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>X2</c>.
    ''' </summary>
    Public Property X2 As Decimal?
        Get
            Return _X2
        End Get
        Set(ByVal value As Decimal?)
            _X2 = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>Y2</c>.
    ''' </summary>
    Public Property Y2 As Decimal?
        Get
            Return _Y2
        End Get
        Set(ByVal value As Decimal?)
            _Y2 = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>X</c>.
    ''' </summary>
    Public Property X As Decimal?
        Get
            Return _X
        End Get
        Set(ByVal value As Decimal?)
            _X = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>Y</c>.
    ''' </summary>
    Public Property Y As Decimal?
        Get
            Return _Y
        End Get
        Set(ByVal value As Decimal?)
            _Y = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>Radius</c>.
    ''' </summary>
    Public Property Radius As Decimal?
        Get
            Return _Radius
        End Get
        Set(ByVal value As Decimal?)
            _Radius = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>StartAngle</c>.
    ''' </summary>
    Public Property StartAngle As Decimal?
        Get
            Return _StartAngle
        End Get
        Set(ByVal value As Decimal?)
            _StartAngle = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the field <c>StopAngle</c>.
    ''' </summary>
    Public Property StopAngle As Decimal?
        Get
            Return _StopAngle
        End Get
        Set(ByVal value As Decimal?)
            _StopAngle = value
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
    ''' Intantiates a new entity bound to the table <c>DxfDrawDetail</c>.
    ''' </summary>
    ''' <param name="modelContext"></param>
    ''' <param name="id"></param>
    ''' <param name="id2"></param>
    Public Sub New(ByVal modelContext As ModelContext, Optional id As Object = Nothing, Optional id2 As Object = Nothing)
        ' IsActive and IsDeleted are assigned only after the base constructor has run, so a new
        ' entity starts active and not deleted.
        MyBase.New(modelContext, id, id2)
        ' DEFAULT VALUES (if any)
        IsActive = True
        IsDeleted = False
    End Sub
#End Region


#Region " PUBLIC METHODS "
    ''' <summary>
    ''' Setup basic meta properties for entity .
    ''' </summary>
    Protected Overrides Sub TableMetaSetup()
        TableName = "DxfDrawDetail"
        TableKey = "Id"
        ' The database does not generate Id, so it must be set before an insert. The copy derives
        ' it from the source row's Id.
        TableIsKeyAuto = False
        TableFieldTextSizes.Add("CreatedBy", 32)
        TableFieldTextSizes.Add("UpdatedBy", 32)
        TableFieldTextSizes.Add("DeletedBy", 32)
        ' New Decimal(278,0,0,False,1) is 27.8, the low word 278 with one decimal place. Id and
        ' DxfDrawDetailPolylineId get the same size, so a polyline reference fits the Id it points
        ' to.
        TableFieldDecimalSizes.Add("Id", New Decimal(278,0,0,False,1))
        TableFieldDecimalSizes.Add("DxfDrawDetailPolylineId", New Decimal(278,0,0,False,1))
        ' New Decimal(84,0,0,False,1) is 8.4.
        TableFieldDecimalSizes.Add("InternalId", New Decimal(84,0,0,False,1))
        ' 8.3 is shared by every coordinate, the radius and both angles. CodExtCliDxfDrawTable
        ' uses the same 8.3 for its bounds.
        TableFieldDecimalSizes.Add("X1", New Decimal(83,0,0,False,1))
        TableFieldDecimalSizes.Add("Y1", New Decimal(83,0,0,False,1))
        TableFieldDecimalSizes.Add("X2", New Decimal(83,0,0,False,1))
        TableFieldDecimalSizes.Add("Y2", New Decimal(83,0,0,False,1))
        TableFieldDecimalSizes.Add("X", New Decimal(83,0,0,False,1))
        TableFieldDecimalSizes.Add("Y", New Decimal(83,0,0,False,1))
        TableFieldDecimalSizes.Add("Radius", New Decimal(83,0,0,False,1))
        TableFieldDecimalSizes.Add("StartAngle", New Decimal(83,0,0,False,1))
        TableFieldDecimalSizes.Add("StopAngle", New Decimal(83,0,0,False,1))
    End Sub

    ''' <summary>
    ''' Gets details for model entity 1-N relation <c>DxfDrawDetailPolylineId</c>.
    ''' </summary>
    ''' <returns>List of detail-entities.</returns>
    Public Function GetPolylineDetail() As Dictionary(Of String, DxfDrawDetailTable)
        ' CHECK FOR CORRECT ENTITY STATUS
        If (IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted) Then Return Nothing
        ' INSTANTIATES AND POPULATES THE SELF-CONTAINED ENTITY DETAILS LIST
        Dim _modelDxfDrawDetailTable As New EntityContext(Of DxfDrawDetailTable)(ModelContext, New DxfDrawDetailTable(ModelContext, Nothing, Nothing))
        ' Returns Nothing, not an empty dictionary, when this row was never loaded from the
        ' database or is marked deleted. Callers must test for Nothing.
        Dim _modelDxfDrawDetailTablePkeys As New Dictionary(Of String, Object)
        ' The only filter is the polyline reference, so every row pointing at this Id is returned,
        ' whatever its DxfDrawId.
        _modelDxfDrawDetailTablePkeys.Add("DxfDrawDetailPolylineId", EntityId)
        Return _modelDxfDrawDetailTable.List(_modelDxfDrawDetailTablePkeys, Nothing, Nothing)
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
