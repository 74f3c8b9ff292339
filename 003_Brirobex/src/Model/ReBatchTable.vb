Namespace Model

Public Class ReBatchTable
    Inherits AbstractEntity

    Public Property Id As Integer
        Get
            Return _Id
        End Get
        Set(value As Integer)

            _Id = value
        End Set
    End Property
    Dim _Id As Integer

    ''' <summary>
    ''' BatchHeaderID and BatchBodyID are plain integers; nothing in this class loads or checks the
    ''' rows they refer to.
    ''' </summary>
    Public Property BatchHeaderID As Integer
        Get
            Return _BatchHeaderID
        End Get
        Set(value As Integer)

            _BatchHeaderID = value
        End Set
    End Property
    Dim _BatchHeaderID As Integer

    Public Property BatchBodyID As Integer
        Get
            Return _BatchBodyID
        End Get
        Set(value As Integer)

            _BatchBodyID = value
        End Set
    End Property
    Dim _BatchBodyID As Integer

    ''' <summary>
    ''' The client is stored three ways (id, code and name) with nothing here keeping them
    ''' consistent, so a caller changing one must update the others itself.
    ''' </summary>
    Public Property ClientID As Integer
        Get
            Return _ClientID
        End Get
        Set(value As Integer)

            _ClientID = value
        End Set
    End Property
    Dim _ClientID As Integer
    Public Property ClientCode As String
        Get
            Return _ClientCode
        End Get
        Set(value As String)

            _ClientCode = value
        End Set
    End Property
    Dim _ClientCode As String
    Public Property ClientName As String
        Get
            Return _ClientName
        End Get
        Set(value As String)

            _ClientName = value
        End Set
    End Property
    Dim _ClientName As String
    ''' <summary>
    ''' DocID and DocLineID are Long, whereas DocLineCode is an Integer and DocCode is text.
    ''' </summary>
    Public Property DocID As Long
        Get
            Return _DocID
        End Get
        Set(value As Long)

            _DocID = value
        End Set
    End Property
    Dim _DocID As Long
    Public Property DocCode As String
        Get
            Return _DocCode
        End Get
        Set(value As String)

            _DocCode = value
        End Set
    End Property
    Dim _DocCode As String

    Public Property DocLineID As Long
        Get
            Return _DocLineID
        End Get
        Set(value As Long)

            _DocLineID = value
        End Set
    End Property
    Dim _DocLineID As Long
    Public Property DocLineCode As Integer
        Get
            Return _DocLineCode
        End Get
        Set(value As Integer)

            _DocLineCode = value
        End Set
    End Property
    Dim _DocLineCode As Integer
    ''' <summary>
    ''' IssueDate, OrderDate and DeliveryDate are not nullable, so an unset date holds Date's
    ''' default value (DateTime.MinValue) rather than Nothing.
    ''' </summary>
    Public Property IssueDate As Date
        Get
            Return _IssueDate
        End Get
        Set(value As Date)

            _IssueDate = value
        End Set
    End Property
    Dim _IssueDate As Date

    Public Property OrderDate As Date
        Get
            Return _OrderDate
        End Get
        Set(value As Date)

            _OrderDate = value
        End Set
    End Property
    Dim _OrderDate As Date


    Public Property DeliveryDate As Date
        Get
            Return _DeliveryDate
        End Get
        Set(value As Date)

            _DeliveryDate = value
        End Set
    End Property
    Dim _DeliveryDate As Date
    ''' <summary>
    ''' As with the client, the product's id, code and name are independent fields.
    ''' </summary>
    Public Property ProductID As Integer
        Get
            Return _ProductID
        End Get
        Set(value As Integer)

            _ProductID = value
        End Set
    End Property
    Dim _ProductID As Integer
    Public Property ProductCode As String
        Get
            Return _ProductCode
        End Get
        Set(value As String)

            _ProductCode = value
        End Set
    End Property
    Dim _ProductCode As String
    Public Property ProductName As String
        Get
            Return _ProductName
        End Get
        Set(value As String)

            _ProductName = value
        End Set
    End Property
    Dim _ProductName As String
    ''' <summary>
    ''' Height, Width and all six quantity columns are Decimal and are registered with the same
    ''' decimal size in TableMetaSetup.
    ''' </summary>
    Public Property Height As Decimal
        Get
            Return _Height
        End Get
        Set(value As Decimal)

            _Height = value
        End Set
    End Property
    Dim _Height As Decimal

    Public Property Width As Decimal
        Get
            Return _Width
        End Get
        Set(value As Decimal)

            _Width = value
        End Set
    End Property
    Dim _Width As Decimal

    Public Property Quantity As Decimal
        Get
            Return _Quantity
        End Get
        Set(value As Decimal)

            _Quantity = value
        End Set
    End Property
    Dim _Quantity As Decimal

    ''' <summary>
    ''' SQuantity through FSQuantity are stored independently; no property here derives one from
    ''' another or from Quantity.
    ''' </summary>
    Public Property SQuantity As Decimal
        Get
            Return _SQuantity
        End Get
        Set(value As Decimal)

            _SQuantity = value
        End Set
    End Property
    Dim _SQuantity As Decimal

    Public Property IQuantity As Decimal
        Get
            Return _IQuantity
        End Get
        Set(value As Decimal)

            _IQuantity = value
        End Set
    End Property
    Dim _IQuantity As Decimal

    Public Property ISQuantity As Decimal
        Get
            Return _ISQuantity
        End Get
        Set(value As Decimal)

            _ISQuantity = value
        End Set
    End Property
    Dim _ISQuantity As Decimal

    Public Property FQuantity As Decimal
        Get
            Return _FQuantity
        End Get
        Set(value As Decimal)

            _FQuantity = value
        End Set
    End Property
    Dim _FQuantity As Decimal

    Public Property FSQuantity As Decimal
        Get
            Return _FSQuantity
        End Get
        Set(value As Decimal)

            _FSQuantity = value
        End Set
    End Property
    Dim _FSQuantity As Decimal

    ''' <summary>
    ''' Comments is limited to 255 characters in TableMetaSetup.
    ''' </summary>
    Public Property Comments As String
        Get
            Return _Comments
        End Get
        Set(value As String)

            _Comments = value
        End Set
    End Property
    Dim _Comments As String
    ''' <summary>
    ''' Nothing here ties IsArchived, IsActive and IsDeleted together, so any combination of the
    ''' three can be stored.
    ''' </summary>
    Public Property IsArchived As Boolean
        Get
            Return _IsArchived
        End Get
        Set(value As Boolean)

            _IsArchived = value
        End Set
    End Property
    Dim _IsArchived As Boolean
    Public Property IsActive As Boolean
        Get
            Return _IsActive
        End Get
        Set(value As Boolean)

            _IsActive = value
        End Set
    End Property
    Dim _IsActive As Boolean
    Public Property IsDeleted As Boolean
        Get
            Return _IsDeleted
        End Get
        Set(value As Boolean)

            _IsDeleted = value
        End Set
    End Property
    Dim _IsDeleted As Boolean

    ''' <summary>
    ''' Unlike GroupedProductWorkTable, the constructor does not set CreatedAt, so it stays at
    ''' Date's default until a caller or a load assigns it.
    ''' </summary>
    Public Property CreatedAt As Date
        Get
            Return _CreatedAt
        End Get
        Set(value As Date)

            _CreatedAt = value
        End Set
    End Property
    Dim _CreatedAt As Date
    Public Property CreatedBy As String
        Get
            Return _CreatedBy
        End Get
        Set(value As String)

            _CreatedBy = value
        End Set
    End Property
    Dim _CreatedBy As String
    ''' <summary>
    ''' UpdatedAt and DeletedAt are nullable, so Nothing can mark a row that was never updated or
    ''' deleted.
    ''' </summary>
    Public Property UpdatedAt As Nullable(Of Date)
        Get
            Return _UpdatedAt
        End Get
        Set(value As Nullable(Of Date))

            _UpdatedAt = value
        End Set
    End Property
    Dim _UpdatedAt As Nullable(Of Date)
    Public Property UpdatedBy As String
        Get
            Return _UpdatedBy
        End Get
        Set(value As String)

            _UpdatedBy = value
        End Set
    End Property
    Dim _UpdatedBy As String
    Public Property DeletedAt As Nullable(Of Date)
        Get
            Return _DeletedAt
        End Get
        Set(value As Nullable(Of Date))

            _DeletedAt = value
        End Set
    End Property
    Dim _DeletedAt As Nullable(Of Date)
    Public Property DeletedBy As String
        Get
            Return _DeletedBy
        End Get
        Set(value As String)

            _DeletedBy = value
        End Set
    End Property
    Dim _DeletedBy As String


    ''' <summary>
    ''' New rows start active, not deleted and not archived. These flags are set
    ''' after the base constructor returns, so whatever the base assigns to them during that call is
    ''' overwritten.
    ''' </summary>
    Public Sub New(modelContext As ModelContext, Optional id As Object = Nothing, Optional id2 As Object = Nothing)
        MyBase.New(modelContext, id, id2)

        IsArchived = False
        IsActive = True
        IsDeleted = False

    End Sub

    ''' <summary>
    ''' Registers the metadata: table ReBatch, key Id generated automatically, and per-column text
    ''' and decimal sizes that values should fit.
    ''' </summary>
    Protected Overrides Sub TableMetaSetup()

        TableName = "ReBatch"
        TableKey = "Id"
        ' There is no second key column, so Id alone identifies a row.
        TableKey2 = Nothing
        TableIsKeyAuto = True

        ' ClientCode allows 10 characters and DocCode 20, while the names and comments allow 255.
        TableFieldTextSizes.Add("ClientCode", 10)
        TableFieldTextSizes.Add("ClientName", 255)
        TableFieldTextSizes.Add("DocCode", 20)
        TableFieldTextSizes.Add("ProductCode", 50)
        TableFieldTextSizes.Add("ProductName", 255)
        TableFieldTextSizes.Add("Comments", 255)

        ' The three user-stamp columns share a 32-character limit, as in GroupedProductWorkTable.
        TableFieldTextSizes.Add("CreatedBy", 32)
        TableFieldTextSizes.Add("UpdatedBy", 32)
        TableFieldTextSizes.Add("DeletedBy", 32)

        ' All eight decimal columns use 18.3D, which differs from the 10.3D registered for
        ' Quantity in the grouped tables.
        TableFieldDecimalSizes.Add("Height", 18.3D)
        TableFieldDecimalSizes.Add("Width", 18.3D)
        TableFieldDecimalSizes.Add("Quantity", 18.3D)
        TableFieldDecimalSizes.Add("SQuantity", 18.3D)
        TableFieldDecimalSizes.Add("IQuantity", 18.3D)
        TableFieldDecimalSizes.Add("ISQuantity", 18.3D)
        TableFieldDecimalSizes.Add("FQuantity", 18.3D)
        TableFieldDecimalSizes.Add("FSQuantity", 18.3D)

    End Sub

    Public Overrides Function Clone() As Object
        Throw New NotImplementedException()
    End Function

End Class

End Namespace
