' Maps the StockDocImport table: one imported stock row with product code and type, a measurement
' unit, dimensions and produced, garbage, stock-in and stock-out quantities, plus optional batch,
' document and product references. TableMetaSetup fills the base class's table metadata.
' GetStockHeaderCode bypasses the entity layer: it runs a SQL query through ModelContext to find
' the Code of a StockHeader reached from the StockBody rows whose StockDocImportID equals this
' import's key. Nullable fields stay Nothing until set, which keeps absent values distinct from
' zero. ID can only be assigned from inside the entity hierarchy.
Imports Brirobex.DAL

Namespace Model
	Public Class StockDocImportTable
		Inherits AbstractEntity

		Private _ID As Int64
		Public Property ID() As Int64
			Get
				Return _ID
			End Get
			Protected Set(ByVal value As Int64)
				_ID = value
			End Set
		End Property

		Private _Type As Int16
		Public Property Type() As Int16
			Get
				Return _Type
			End Get
			Set(ByVal value As Int16)
				_Type = value
			End Set
		End Property

		Private _StockTypeID As String
		Public Property StockTypeID() As String
			Get
				Return _StockTypeID
			End Get
			Set(ByVal value As String)
				_StockTypeID = value
			End Set
		End Property

		''' <summary>
		''' The batch, document and product references are all Nullable, and each stays Nothing
		''' unless a caller sets it.
		''' </summary>
		Private _BatchID As Nullable(Of Int32)
		Public Property BatchID() As Nullable(Of Int32)
			Get
				Return _BatchID
			End Get
			Set(ByVal value As Nullable(Of Int32))
				_BatchID = value
			End Set
		End Property

		Private _BatchLineID As Nullable(Of Int32)
		Public Property BatchLineID() As Nullable(Of Int32)
			Get
				Return _BatchLineID
			End Get
			Set(ByVal value As Nullable(Of Int32))
				_BatchLineID = value
			End Set
		End Property

		Private _DocID As Nullable(Of Int64)
		Public Property DocID() As Nullable(Of Int64)
			Get
				Return _DocID
			End Get
			Set(ByVal value As Nullable(Of Int64))
				_DocID = value
			End Set
		End Property

		Private _DocLineID As Nullable(Of Int64)
		Public Property DocLineID() As Nullable(Of Int64)
			Get
				Return _DocLineID
			End Get
			Set(ByVal value As Nullable(Of Int64))
				_DocLineID = value
			End Set
		End Property

		Private _ProductID As Nullable(Of Int64)
		Public Property ProductID() As Nullable(Of Int64)
			Get
				Return _ProductID
			End Get
			Set(ByVal value As Nullable(Of Int64))
				_ProductID = value
			End Set
		End Property

		''' <summary>
		''' Unlike ProductID, the measurement unit is a plain Int32, so an unset value reads as 0
		''' rather than Nothing.
		''' </summary>
		Private _MeasurementUnitID As Int32
		Public Property MeasurementUnitID() As Int32
			Get
				Return _MeasurementUnitID
			End Get
			Set(ByVal value As Int32)
				_MeasurementUnitID = value
			End Set
		End Property

		Private _ProductType As String
		Public Property ProductType() As String
			Get
				Return _ProductType
			End Get
			Set(ByVal value As String)
				_ProductType = value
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

		''' <summary>
		''' Height and Width start as Nothing, so a missing dimension is not confused with a real 0.
		''' </summary>
		Private _Height As Nullable(Of Int32) = Nothing
		Public Property Height() As Nullable(Of Int32)
			Get
				Return _Height
			End Get
			Set(ByVal value As Nullable(Of Int32))
				_Height = value
			End Set
		End Property

		Private _Width As Nullable(Of Int32) = Nothing
		Public Property Width() As Nullable(Of Int32)
			Get
				Return _Width
			End Get
			Set(ByVal value As Nullable(Of Int32))
				_Width = value
			End Set
		End Property

		''' <summary>
		''' The four quantity fields are Nullable(Of Decimal), and each one has a matching
		''' TableFieldDecimalSizes entry in TableMetaSetup.
		''' </summary>
		Private _Produced As Nullable(Of Decimal) = Nothing
		Public Property Produced() As Nullable(Of Decimal)
			Get
				Return _Produced
			End Get
			Set(ByVal value As Nullable(Of Decimal))
				_Produced = value
			End Set
		End Property

		Private _Garbage As Nullable(Of Decimal) = Nothing
		Public Property Garbage() As Nullable(Of Decimal)
			Get
				Return _Garbage
			End Get
			Set(ByVal value As Nullable(Of Decimal))
				_Garbage = value
			End Set
		End Property

		Private _StockIn As Nullable(Of Decimal) = Nothing
		Public Property StockIn() As Nullable(Of Decimal)
			Get
				Return _StockIn
			End Get
			Set(ByVal value As Nullable(Of Decimal))
				_StockIn = value
			End Set
		End Property

		Private _StockOut As Nullable(Of Decimal) = Nothing
		Public Property StockOut() As Nullable(Of Decimal)
			Get
				Return _StockOut
			End Get
			Set(ByVal value As Nullable(Of Decimal))
				_StockOut = value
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

		''' <summary>
		''' New import rows start unlocked and active.
		''' </summary>
		Private _IsLocked As Boolean = False
		Public Property IsLocked() As Boolean
			Get
				Return _IsLocked
			End Get
			Set(ByVal value As Boolean)
				_IsLocked = value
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

		''' <summary>
		''' Set from the local clock at construction time, not at save time.
		''' </summary>
		Private _CreatedAt As DateTime = DateTime.Now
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
		''' The decimal-size entries cover exactly Produced, Garbage, StockIn and StockOut; the text
		''' sizes cover every String property.
		''' </summary>
		Protected Overrides Sub TableMetaSetup()
			TableName = "StockDocImport"
			TableKey = "ID"
			TableKey2 = Nothing
			TableIsKeyAuto = True

			TableFieldTextSizes.Add("StockTypeID", 8)
			TableFieldTextSizes.Add("ProductType", 2)
			TableFieldTextSizes.Add("ProductCode", 50)
			TableFieldTextSizes.Add("Comments", 255)
			TableFieldTextSizes.Add("CreatedBy", 32)

			TableFieldDecimalSizes.Add("Produced", 18.3D)
			TableFieldDecimalSizes.Add("Garbage", 18.3D)
			TableFieldDecimalSizes.Add("StockIn", 18.3D)
			TableFieldDecimalSizes.Add("StockOut", 18.3D)

		End Sub

		''' <summary>
		''' Has three outcomes: an unloaded or deleted entity gets -1, which the String return type
		''' turns into "-1"; a failed query gets String.Empty; otherwise the caller receives
		''' whatever scalar the query produced.
		''' </summary>
		Public Function GetStockHeaderCode() As String

			If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted Then
				Return -1
			End If

			Dim sqlCode As String
			Dim result As Object
			Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)

			' TOP 1 has no ORDER BY, so when several StockBody rows reference this import, the
			' code comes from whichever row the server returns first. The LEFT OUTER JOIN keeps
			' body rows with no matching StockHeader, and for those the Code is NULL.
			sqlCode = "SELECT TOP 1 sh.Code FROM StockBody sb LEFT OUTER JOIN StockHeader sh ON sb.StockHeaderID = sh.ID WHERE sb.StockDocImportID = @EntityId"
			' The parameter is typed BigInt to match the Int64 entity key, and the dictionary
			' pairs each SqlParameter with the value to bind.
			parameters.Add(New SqlClient.SqlParameter("@EntityID", SqlDbType.BigInt), EntityId)

			Dim successful As Boolean
			' The successful flag passed into ExecuteScalar decides whether the scalar is returned
			' or the failure is logged.
			result = ModelContext.ExecuteScalar(sqlCode, parameters, successful)

			If successful Then
				Return result
			Else
				' A query failure is logged from ModelContext.LastException rather than thrown, so
				' the caller sees only the empty string.
				ModelContext.LogException(ModelContext.LastException)
				Return String.Empty
			End If

		End Function


		Public Overrides Function Clone() As Object
			Throw New NotImplementedException

		End Function


	End Class
End Namespace
