' Describes one row of the DxfDraw table to the AbstractEntity base. The properties hold the row's
' values, and TableMetaSetup gives the table name, the key and the size limits for each column.
' GetDetail gets the related DxfDrawDetailTable rows through an EntityContext filtered on this
' entity's EntityId. It returns Nothing unless the entity has an id, has been loaded from the
' database and is not deleted.
Imports Brirobex.DataSource

Namespace Model

	Public Class DxfDrawTable
		Inherits AbstractEntity

#Region "Table Fields"

		Public Property Id As Long
		''' <summary>
		''' A new instance starts with MoveToOrigin True and every numeric field below at 0.
		''' </summary>
		Public Property MoveToOrigin As Boolean = True
		Public Property MarginX1 As Decimal = 0
		Public Property MarginY1 As Decimal = 0
		Public Property MarginX2 As Decimal = 0
		Public Property MarginY2 As Decimal = 0
		Public Property Name As String
		Public Property Filename As String
		Public Property FilePath As String
		Public Property X1 As Decimal = 0
		Public Property Y1 As Decimal = 0
		Public Property X2 As Decimal = 0
		Public Property Y2 As Decimal = 0
		Public Property Width As Decimal = 0
		Public Property Height As Decimal = 0
		Public Property ShapesCount As Short = 0
		Public Property ShapeLinesCount As Short = 0
		Public Property ShapePolylinesCount As Short = 0
		Public Property ShapePolylinesLinesCount As Short = 0
		Public Property ShapeCirclesCount As Short = 0
		Public Property ShapeArcsCount As Short = 0
		Public Property FileData As String

		''' <summary>
		''' A new instance starts active and not deleted; the Updated and Deleted dates are
		''' nullable, so they stay Nothing until they are set.
		''' </summary>
		Public Property IsActive As Boolean = True
		Public Property IsDeleted As Boolean = False

		Public Property CreatedAt As Date
		Public Property CreatedBy As String
		Public Property UpdatedAt As Date?
		Public Property UpdatedBy As String
		Public Property DeletedAt As Date?
		Public Property DeletedBy As String
#End Region

		Public Sub New(modelContext As ModelContext, Optional id As Object = Nothing, Optional id2 As Object = Nothing)
			MyBase.New(modelContext, id, id2)
		End Sub

		Protected Overrides Sub TableMetaSetup()
			TableName = "DxfDraw"
			TableKey = "Id"
			TableKey2 = Nothing
			TableIsKeyAuto = False

			' The keys are string literals, so renaming a property does not update its entry here;
			' FileData is given Integer.MaxValue as its limit.
			TableFieldTextSizes.Add("Name", 60)
			TableFieldTextSizes.Add("Filename", 64)
			TableFieldTextSizes.Add("FilePath", 255)
			TableFieldTextSizes.Add("FileData", Integer.MaxValue)
			TableFieldTextSizes.Add("CreatedBy", 32)
			TableFieldTextSizes.Add("UpdatedBy", 32)
			TableFieldTextSizes.Add("DeletedBy", 32)

			TableFieldDecimalSizes.Add("MarginX1", 6.3)
			TableFieldDecimalSizes.Add("MarginY1", 6.3)
			TableFieldDecimalSizes.Add("MarginX2", 6.3)
			TableFieldDecimalSizes.Add("MarginY2", 6.3)
			TableFieldDecimalSizes.Add("X1", 8.3)
			TableFieldDecimalSizes.Add("Y1", 8.3)
			TableFieldDecimalSizes.Add("X2", 8.3)
			TableFieldDecimalSizes.Add("Y2", 8.3)
			TableFieldDecimalSizes.Add("Width", 8.3)
			TableFieldDecimalSizes.Add("Height", 8.3)
		End Sub


		Public Function GetDetail() As Dictionary(Of String, DxfDrawDetailTable)
			' Or does not short-circuit, so all three checks run; if any of them is true, there is
			' no detail set to fetch.
			If IsNothing(EntityId) Or
			 IsNothing(EntityLastDatabaseLoad) Or
			 EntityIsDeleted Then
				Return Nothing
			End If

			Dim detailEC As New EntityContext(Of DxfDrawDetailTable)(ModelContext, New DxfDrawDetailTable(ModelContext))
			Dim detailFieldFilter As New Dictionary(Of String, Object)
			' Detail rows are matched on their DxfDrawId column against EntityId, not against the
			' Id property.
			detailFieldFilter.Add("DxfDrawId", EntityId)

			Return detailEC.List(detailFieldFilter)
		End Function


		Public Overrides Function Clone() As Object
			Throw New NotImplementedException()
		End Function
	End Class

End Namespace
