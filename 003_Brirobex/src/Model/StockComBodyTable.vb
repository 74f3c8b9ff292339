' Maps one row of the StockComBody table, a stock line tied to a header through StockComHeaderID,
' onto an AbstractEntity subclass. TableMetaSetup fills the base class's table metadata: the name,
' the key and the text and decimal column sizes. GetStockComHeader follows StockComHeaderID to
' build and load the owning StockComHeaderTable through the same ModelContext. Callers can read ID
' but cannot assign it, because its setter is protected and the key is flagged as auto.
Imports Brirobex.DAL

Namespace Model
	Public Class StockComBodyTable
		Inherits AbstractEntity

		''' <summary>
		''' The setter is protected, so outside code can read the key but never assign it; this fits
		''' TableIsKeyAuto being True in TableMetaSetup.
		''' </summary>
		Private _ID As Int64
		Public Property ID() As Int64
			Get
				Return _ID
			End Get
			Protected Set(ByVal value As Int64)
				_ID = value
			End Set
		End Property

		''' <summary>
		''' Holds the value of StockComHeaderTable.ID, which is also Int32, and it is the column
		''' that StockComHeaderTable.GetLines filters on.
		''' </summary>
		Private _StockComHeaderID As Int32
		Public Property StockComHeaderID() As Int32
			Get
				Return _StockComHeaderID
			End Get
			Set(ByVal value As Int32)
				_StockComHeaderID = value
			End Set
		End Property

		Private _ProductCode As String
		Public Property ProductCode() As String
			Get
				Return _ProductCode
			End Get
			Set(ByVal value As String)
				_ProductCode = value
			End Set
		End Property

		Private _ProductNumberCode As String
		Public Property ProductNumberCode() As String
			Get
				Return _ProductNumberCode
			End Get
			Set(ByVal value As String)
				_ProductNumberCode = value
			End Set
		End Property

		Private _ProductDescription As String
		Public Property ProductDescription() As String
			Get
				Return _ProductDescription
			End Get
			Set(ByVal value As String)
				_ProductDescription = value
			End Set
		End Property

		Private _ProductCategory As String
		Public Property ProductCategory() As String
			Get
				Return _ProductCategory
			End Get
			Set(ByVal value As String)
				_ProductCategory = value
			End Set
		End Property

		Private _UnitOfMeasure As String
		Public Property UnitOfMeasure() As String
			Get
				Return _UnitOfMeasure
			End Get
			Set(ByVal value As String)
				_UnitOfMeasure = value
			End Set
		End Property

		Private _ClosingStockQuantity As Decimal
		Public Property ClosingStockQuantity() As Decimal
			Get
				Return _ClosingStockQuantity
			End Get
			Set(ByVal value As Decimal)
				_ClosingStockQuantity = value
			End Set
		End Property

		Private _ClosingStockValue As Decimal
		Public Property ClosingStockValue() As Decimal
			Get
				Return _ClosingStockValue
			End Get
			Set(ByVal value As Decimal)
				_ClosingStockValue = value
			End Set
		End Property

		''' <summary>
		''' A new line starts active unless a caller sets it otherwise.
		''' </summary>
		Private _IsActive As Boolean = True
		Public Property IsActive() As Boolean
			Get
				Return _IsActive
			End Get
			Set(ByVal value As Boolean)
				_IsActive = value
			End Set
		End Property

		''' <summary>
		''' Stamped with the local clock when the object is constructed, not when the row is saved.
		''' </summary>
		Private _CreatedAt As DateTime = System.DateTime.Now
		Public Property CreatedAt() As DateTime
			Get
				Return _CreatedAt
			End Get
			Set(ByVal value As DateTime)
				_CreatedAt = value
			End Set
		End Property

		Private _CreatedBy As String
		Public Property CreatedBy() As String
			Get
				Return _CreatedBy
			End Get
			Set(ByVal value As String)
				_CreatedBy = value
			End Set
		End Property

		''' <summary>
		''' id and id2 go straight to the base constructor; only id matters here, because TableKey2
		''' is Nothing.
		''' </summary>
		Public Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
			MyBase.New(modelContext, id, id2)
		End Sub

		Protected Overrides Sub TableMetaSetup()
			TableName = "StockComBody"
			TableKey = "ID"
			TableKey2 = Nothing
			TableIsKeyAuto = True

			TableFieldTextSizes.Add("ProductCode", 60)
			TableFieldTextSizes.Add("ProductNumberCode", 60)
			TableFieldTextSizes.Add("ProductDescription", 200)
			TableFieldTextSizes.Add("ProductCategory", 1)
			TableFieldTextSizes.Add("UnitOfMeasure", 20)
			TableFieldTextSizes.Add("ClosingStockData", 255)
			TableFieldTextSizes.Add("CreatedBy", 32)

			TableFieldDecimalSizes.Add("ClosingStockQuantity", 18.3D)
			TableFieldDecimalSizes.Add("ClosingStockValue", 18.3D)

		End Sub

		''' <summary>
		''' Returns one of four results: a blank initialized header when this line is unloaded or
		''' deleted; Nothing when IsInDatabase gives -1 or Refresh fails; the header as constructed
		''' when IsInDatabase gives 0; otherwise the refreshed header.
		''' </summary>
		Public Function GetStockComHeader() As StockComHeaderTable

			' The blank header is built and initialized first, so the guard below returns a usable
			' object rather than Nothing.
			Dim stockComHeader As New StockComHeaderTable(Me.ModelContext)
			stockComHeader.Init()

			' A line that was never loaded, or has been deleted, returns the blank header without
			' querying for the stored reference.
			If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted Or IsNothing(StockComHeaderID) Then
				Return stockComHeader
			End If

			stockComHeader = New StockComHeaderTable(Me.ModelContext, StockComHeaderID)
			stockComHeader.Init()

			' Only a result other than -1 and 0 triggers Refresh, so the 0 case hands back the
			' header without reloading it.
			Select Case stockComHeader.IsInDatabase()
				Case -1
					Return Nothing
				Case 0
					Return stockComHeader
				Case Else
					If stockComHeader.Refresh() = False Then
						Return Nothing
					End If
			End Select
			Return stockComHeader

		End Function

		Public Overrides Function Clone() As Object
			Throw New NotImplementedException

		End Function


	End Class
End Namespace
