' Maps the StockComHeader table, a header whose StockComBodyTable and StockComBodyDetailTable rows
' point back to it through a StockComHeaderID column. TableMetaSetup fills the base class's table
' metadata. GetLines and GetDetailLines each build an EntityContext for one child type, then list
' that type's rows for this header, sorted by ID ascending. Both methods need the header to be
' loaded from the database and not deleted; otherwise they return Nothing.
Imports Brirobex.DAL

Namespace Model
	Public Class StockComHeaderTable
		Inherits AbstractEntity

		''' <summary>
		''' Unlike StockComBodyTable.ID, this setter is public and TableIsKeyAuto is False, so the
		''' caller supplies the key value.
		''' </summary>
		Private _ID As Int32
		Public Property ID() As Int32
			Get
				Return _ID
			End Get
			Set(ByVal value As Int32)
				_ID = value
			End Set
		End Property

		Private _DocDate As Date
		Public Property DocDate() As Date
			Get
				Return _DocDate
			End Get
			Set(ByVal value As Date)
				_DocDate = value
			End Set
		End Property

		''' <summary>
		''' Lines and ClosingStockValue are plain stored values; nothing in this class recomputes
		''' them from GetLines.
		''' </summary>
		Private _Lines As Int32
		Public Property Lines() As Int32
			Get
				Return _Lines
			End Get
			Set(ByVal value As Int32)
				_Lines = value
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

		Private _Comments As String
		Public Property Comments() As String
			Get
				Return _Comments
			End Get
			Set(ByVal value As String)
				_Comments = value
			End Set
		End Property

		Private _IsActive As Boolean = True
		Public Property IsActive() As Boolean
			Get
				Return _IsActive
			End Get
			Set(ByVal value As Boolean)
				_IsActive = value
			End Set
		End Property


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

		Public Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
			MyBase.New(modelContext, id, id2)
		End Sub

		''' <summary>
		''' The Comments and CreatedBy sizes match the same columns in StockDocImportTable, and
		''' ClosingStockValue uses the same decimal size as the body table.
		''' </summary>
		Protected Overrides Sub TableMetaSetup()
			TableName = "StockComHeader"
			TableKey = "ID"
			TableKey2 = Nothing
			TableIsKeyAuto = False

			TableFieldTextSizes.Add("Comments", 255)
			TableFieldTextSizes.Add("CreatedBy", 32)

			TableFieldDecimalSizes.Add("ClosingStockValue", 18.3D)
		End Sub

		''' <summary>
		''' Returns Nothing rather than an empty dictionary for an unloaded or deleted header, so
		''' callers must check for Nothing before iterating.
		''' </summary>
		Public Function GetDetailLines() As Dictionary(Of String, StockComBodyDetailTable)
			If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted Then
				Return Nothing
			End If

			Dim linesEntityContext = New EntityContext(Of StockComBodyDetailTable)(Me.ModelContext, New StockComBodyDetailTable(Me.ModelContext))

			Dim filters As Dictionary(Of String, Object) = New Dictionary(Of String, Object)
			' The filter uses the loaded EntityId, and the sort by ID ascending keeps the lines in
			' ID order.
			filters.Add("StockComHeaderID", EntityId)

			Dim sort As Dictionary(Of String, String) = New Dictionary(Of String, String)
			sort.Add("ID", "ASC")

			Return linesEntityContext.List(filters, sort, Nothing)

		End Function

		''' <summary>
		''' Uses the same guard, filter and ascending ID sort as GetDetailLines, applied to
		''' StockComBodyTable rows.
		''' </summary>
		Public Function GetLines() As Dictionary(Of String, StockComBodyTable)
			If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted Then
				Return Nothing
			End If

			Dim linesEntityContext = New EntityContext(Of StockComBodyTable)(Me.ModelContext, New StockComBodyTable(Me.ModelContext))

			Dim filters As Dictionary(Of String, Object) = New Dictionary(Of String, Object)
			filters.Add("StockComHeaderID", EntityId)

			Dim sort As Dictionary(Of String, String) = New Dictionary(Of String, String)
			sort.Add("ID", "ASC")

			Return linesEntityContext.List(filters, sort, Nothing)

		End Function


		Public Overrides Function Clone() As Object
			Throw New NotImplementedException

		End Function


	End Class
End Namespace
