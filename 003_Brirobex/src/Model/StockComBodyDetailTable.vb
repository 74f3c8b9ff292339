' Maps one row of the StockComBodyDetail table onto an AbstractEntity with a single auto key, ID.
' A loaded row can also fetch the StockComHeaderTable that its StockComHeaderID refers to. The
' constructor sets defaults, and TableMetaSetup registers the table name, key and per-field text
' and decimal sizes. GetStockComHeader builds, checks and refreshes a header through the same
' ModelContext. Clone returns a shallow member-by-member copy instead of building a fresh
' instance.
Namespace Model
Partial Public Class StockComBodyDetailTable
    Inherits AbstractEntity
    
#Region " Properties "
    
    Public Property ID() As Long
        Get
            Return _ID
        End Get
        Protected Set(ByVal value As Long)
            _ID = value
        End Set
    End Property
    ''' <summary>
    ''' Backing field for ID. Outside code can read it, but only this class or a subclass can write
    ''' it through the Protected setter.
    ''' </summary>
    Dim _ID As Long
    
    Public Property StockComHeaderID() As Int32
        Get
            Return _StockComHeaderID
        End Get
        Set(ByVal value As Int32)
            _StockComHeaderID = value
        End Set
    End Property
    ''' <summary>
    ''' Holds the value GetStockComHeader passes as the header's id. Because it is an Int32, it is 0
    ''' rather than Nothing when never set.
    ''' </summary>
    Dim _StockComHeaderID As Int32
    
    Public Property ProductID() As Int64
        Get
            Return _ProductID
        End Get
        Set(ByVal value As Int64)
            _ProductID = value
        End Set
    End Property
    ''' <summary>
    ''' Declared Long while the property says Int64; both name the same type.
    ''' </summary>
    Dim _ProductID As Long
    
    Public Property ProductCode() As String
        Get
            Return _ProductCode
        End Get
        Set(ByVal value As String)
            _ProductCode = value
        End Set
    End Property
    Dim _ProductCode As String
    
    Public Property ProductHeight() As Nullable(Of Decimal)
        Get
            Return _ProductHeight
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            _ProductHeight = value
        End Set
    End Property
    Dim _ProductHeight As Nullable(Of Decimal)
    
    Public Property ProductWidth() As Nullable(Of Decimal)
        Get
            Return _ProductWidth
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            _ProductWidth = value
        End Set
    End Property
    Dim _ProductWidth As Nullable(Of Decimal)
    
    Public Property ProductNumberCode() As String
        Get
            Return _ProductNumberCode
        End Get
        Set(ByVal value As String)
            _ProductNumberCode = value
        End Set
    End Property
    Dim _ProductNumberCode As String
    
    Public Property ProductDescription() As String
        Get
            Return _ProductDescription
        End Get
        Set(ByVal value As String)
            _ProductDescription = value
        End Set
    End Property
    Dim _ProductDescription As String
    
    Public Property ProductCategory() As String
        Get
            Return _ProductCategory
        End Get
        Set(ByVal value As String)
            _ProductCategory = value
        End Set
    End Property
    Dim _ProductCategory As String
    
    Public Property UnitOfMeasure() As String
        Get
            Return _UnitOfMeasure
        End Get
        Set(ByVal value As String)
            _UnitOfMeasure = value
        End Set
    End Property
    Dim _UnitOfMeasure As String
    
    Public Property ClosingStockQuantity() As Decimal
        Get
            Return _ClosingStockQuantity
        End Get
        Set(ByVal value As Decimal)
            _ClosingStockQuantity = value
        End Set
    End Property
    Dim _ClosingStockQuantity As Decimal
    
    Public Property ClosingStockValue() As Decimal
        Get
            Return _ClosingStockValue
        End Get
        Set(ByVal value As Decimal)
            _ClosingStockValue = value
        End Set
    End Property
    Dim _ClosingStockValue As Decimal
    
    Public Property ClosingStockData() As String
        Get
            Return _ClosingStockData
        End Get
        Set(ByVal value As String)
            _ClosingStockData = value
        End Set
    End Property
    Dim _ClosingStockData As String
    
    Public Property ClosingStockDataOperation() As String
        Get
            Return _ClosingStockDataOperation
        End Get
        Set(ByVal value As String)
            _ClosingStockDataOperation = value
        End Set
    End Property
    Dim _ClosingStockDataOperation As String
    
    Public Property IsActive() As Boolean
        Get
            Return _IsActive
        End Get
        Set(ByVal value As Boolean)
            _IsActive = value
        End Set
    End Property
    ''' <summary>
    ''' Set to True by the constructor, so a new detail starts active unless changed afterwards.
    ''' </summary>
    Dim _IsActive As Boolean
    
    Public Property CreatedAt() As DateTime
        Get
            Return _CreatedAt
        End Get
        Set(ByVal value As DateTime)
            _CreatedAt = value
        End Set
    End Property
    ''' <summary>
    ''' Filled with the local time at construction. It is a plain DateTime, not nullable.
    ''' </summary>
    Dim _CreatedAt As DateTime
    
    Public Property CreatedBy() As String
        Get
            Return _CreatedBy
        End Get
        Set(ByVal value As String)
            _CreatedBy = value
        End Set
    End Property
    Dim _CreatedBy As String
    
#End Region
    
#Region " Methods "
    
    Public Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
        MyBase.New(modelContext, id, id2)
        ' These assignments run after the base constructor returns. They therefore apply even when
        ' an id is passed, and they replace anything the base set for these two properties.
        IsActive = True
        CreatedAt = DateTime.Now
    End Sub
    
    Protected Overrides Sub TableMetaSetup()
        ' The key and field names registered below are strings that match the property names
        ' declared above. TableKey2 is Nothing because no second key is used.
        TableName = "StockComBodyDetail"
        TableKey = "ID"
        TableKey2 = Nothing
        TableIsKeyAuto = True

        TableFieldTextSizes.Add("ProductCode", 60)
        TableFieldTextSizes.Add("ProductNumberCode", 60)
        TableFieldTextSizes.Add("ProductDescription", 200)
        ' ProductCategory is registered with a size of 1, far smaller than any other text field
        ' here.
        TableFieldTextSizes.Add("ProductCategory", 1)
        TableFieldTextSizes.Add("UnitOfMeasure", 20)
        TableFieldTextSizes.Add("ClosingStockData", 255)
        TableFieldTextSizes.Add("ClosingStockDataOperation", 1024)
        TableFieldTextSizes.Add("CreatedBy", 32)

        TableFieldDecimalSizes.Add("ProductHeight", 18.3D)
        TableFieldDecimalSizes.Add("ProductWidth", 18.3D)
        TableFieldDecimalSizes.Add("ClosingStockQuantity", 18.3D)
        TableFieldDecimalSizes.Add("ClosingStockValue", 18.3D)

    End Sub
    ''' <summary>
    ''' This returns an empty StockComHeaderTable unless this detail was loaded from the database,
    ''' is not deleted, and has an EntityId. It returns Nothing when IsInDatabase
    ''' gives -1 or Refresh fails, and the unloaded instance when IsInDatabase gives 0.
    ''' </summary>
    Public Function GetStockComHeader() As StockComHeaderTable
        ' The empty header is built and initialised first, so the early return always has an
        ' object to hand back.
        Dim rc As New StockComHeaderTable(modelContext)
        rc.Init()

        ' This table has a single key, so only EntityId is required. A detail without it always
        ' gets the empty header.
        If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted Or IsNothing(StockComHeaderID) Then Return rc

        ' StockComHeaderID is passed as the only id. Init runs on the new instance before it is
        ' queried, just as it did for the empty one.
        rc = New StockComHeaderTable(modelContext, StockComHeaderID)
        rc.Init()

        ' Any result other than -1 or 0 falls through to Refresh. Only a True from Refresh gives
        ' back the header.
        Select Case rc.IsInDatabase()
            Case -1 : Return Nothing
            Case 0 : Return rc
        End Select

        If rc.Refresh() = False Then
            Return Nothing
        End If

        Return rc
    End Function
#End Region
    
    ''' <summary>
    ''' MemberwiseClone copies every field of the object, including those held by AbstractEntity,
    ''' into a new instance without running a constructor. The copy therefore keeps the same
    ''' identity values, and reference-type fields are shared rather than duplicated.
    ''' </summary>
    Public Overrides Function Clone() As Object
        Return Me.MemberwiseClone()
    End Function

End Class
End Namespace
