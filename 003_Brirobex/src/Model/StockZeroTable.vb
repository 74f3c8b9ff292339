' Maps one row of the StockZero table onto an AbstractEntity with a single auto key, ID. A loaded
' row can fetch the ProdutosTable record whose second id is its Code. The constructor resets the
' nullable measures and flags after the base constructor runs, TableMetaSetup registers names and
' sizes, and Clone returns a shallow copy.
Namespace Model
Partial Public Class StockZeroTable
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
    Dim _ID As Long
    
    Public Property Code() As String
        Get
            Return _Code
        End Get
        Set(ByVal value As String)
            _Code = value
        End Set
    End Property
    Dim _Code As String
    
    Public Property Height() As Nullable(Of Integer)
        Get
            Return _Height
        End Get
        Set(ByVal value As Nullable(Of Integer))
            _Height = value
        End Set
    End Property
    Dim _Height As Nullable(Of Integer)
    
    Public Property Width() As Nullable(Of Integer)
        Get
            Return _Width
        End Get
        Set(ByVal value As Nullable(Of Integer))
            _Width = value
        End Set
    End Property
    Dim _Width As Nullable(Of Integer)
    
    Public Property Stock() As Nullable(Of Decimal)
        Get
            Return _Stock
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            _Stock = value
        End Set
    End Property
    Dim _Stock As Nullable(Of Decimal)
    
    Public Property IsArchived() As Boolean
        Get
            Return _IsArchived
        End Get
        Set(ByVal value As Boolean)
            _IsArchived = value
        End Set
    End Property
    Dim _IsArchived As Boolean
    
    Public Property CreatedAt() As DateTime
        Get
            Return _CreatedAt
        End Get
        Set(ByVal value As DateTime)
            _CreatedAt = value
        End Set
    End Property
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
        ' Height, Width and Stock are cleared after the base constructor, so a new instance has no
        ' values for them even when an id was passed. IsArchived starts False and CreatedAt starts
        ' at the local time.
        Height = Nothing
        Width = Nothing
        Stock = Nothing
        IsArchived = False
        CreatedAt = DateTime.Now
    End Sub

    Protected Overrides Sub TableMetaSetup()
        TableName = "StockZero"
        TableKey = "ID"
        TableKey2 = Nothing
        TableIsKeyAuto = True

        ' Only Code, CreatedBy and Stock receive sizes; Height and Width are integers and get none
        ' here.
        TableFieldTextSizes.Add("Code", 50)
        TableFieldTextSizes.Add("CreatedBy", 32)

        TableFieldDecimalSizes.Add("Stock", 18.3D)

    End Sub
    ''' <summary>
    ''' Returns an empty, unloaded ProdutosTable when this record has no EntityId, was never loaded
    ''' or is deleted. Otherwise it returns Nothing when IsInDatabase gives -1 or Refresh fails, and
    ''' the unloaded product when IsInDatabase gives 0. In any other case it returns the refreshed
    ''' product.
    ''' </summary>
    Public Function GetProduto() As ProdutosTable
        Dim rc As New ProdutosTable(modelContext)
        rc.Init()

        If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted Or IsNothing(ID) Then Return rc

        ' The product is looked up with this record's Code as its key.
        rc = New ProdutosTable(modelContext, Nothing, Code)
        ' With Code "A1" the product is built as ProdutosTable(modelContext, Nothing, "A1"), so
        ' the first id slot stays empty.
        rc.Init()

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
    ''' Copies every field, including those of AbstractEntity, into a new object without running the
    ''' constructor. As a result, CreatedAt keeps the source's time rather than getting a new one.
    ''' </summary>
    Public Overrides Function Clone() As Object
        Return Me.MemberwiseClone()
    End Function

End Class
End Namespace
