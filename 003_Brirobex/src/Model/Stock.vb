Imports Brirobex.Model
Imports Brirobex.BrirobexAT
Imports System.Data.SqlTypes
Namespace Model

	''' <summary>
	''' One numbering series from table Serial, with its validity period, flags and audit fields.
	''' Its per-document-type lines are read through SerialDocTypeTable.
	''' </summary>
	Public Class SerialTable
		Inherits AbstractEntity

		Private _ID As Integer
		Private _Code As String
		Private _Description As String
		Private _Type As Int16
		Private _Period As Int16
		Private _BeginDate As Date
		Private _EndDate As Date
		Private _ATCode As String
		Private _IsImport As Boolean
		Private _IsBoxVAT As Boolean
		Private _IsDefault As Nullable(Of Boolean)
		Private _IsActive As Boolean
		Private _IsDeleted As Boolean
		Private _CreatedAt As Date
		Private _CreatedBy As String
		Private _UpdatedAt As Nullable(Of Date)
		Private _UpdatedBy As String
		Private _DeletedAt As Nullable(Of Date)
		Private _DeletedBy As String

		''' <summary>
		'''  Corresponds to DB serial.ID column.
		''' </summary>
		''' <value>Int32</value>
		''' <returns>Int32</returns>
		''' <remarks>table Serial</remarks>
		Public Property ID() As Integer
			Get
				Return _ID
			End Get
			Set(ByVal value As Integer)
				_ID = value
			End Set
		End Property

		''' <summary>
		'''  Corresponds to DB serial.Code column.
		''' </summary>
		''' <value>Max length is 8. String</value>
		''' <returns>String</returns>
		''' <remarks>table Serial</remarks>
		Public Property Code() As String
			Get
				Return _Code
			End Get
			Set(ByVal value As String)
				_Code = value
			End Set
		End Property

		''' <summary>
		'''  Corresponds to DB serial.Description column.
		''' </summary>
		''' <value>Max length is 255. String</value>
		''' <returns>String</returns>
		''' <remarks>table Serial</remarks>
		Public Property Description() As String
			Get
				Return _Description
			End Get
			Set(ByVal value As String)
				_Description = value
			End Set
		End Property

		''' <summary>
		'''  Corresponds to DB serial.Type column.
		''' </summary>
		''' <value>Int16</value>
		''' <returns>Int16</returns>
		''' <remarks>table Serial</remarks>
		Public Property Type() As Int16
			Get
				Return _Type
			End Get
			Set(ByVal value As Int16)
				_Type = value
			End Set
		End Property

		''' <summary>
		'''  Corresponds to DB serial.Period column.
		''' </summary>
		''' <value>Int16</value>
		''' <returns>Int16</returns>
		''' <remarks>table Serial</remarks>
		Public Property Period() As Int16
			Get
				Return _Period
			End Get
			Set(ByVal value As Int16)
				_Period = value
			End Set
		End Property

		''' <summary>
		'''  Corresponds to DB serial.BeginDate column.
		''' </summary>
		''' <value>Date</value>
		''' <returns>Date</returns>
		''' <remarks>table Serial</remarks>
		Public Property BeginDate() As Date
			Get
				Return _BeginDate
			End Get
			Set(ByVal value As Date)
				_BeginDate = value
			End Set
		End Property

		''' <summary>
		'''  Corresponds to DB serial.EndDate column.
		''' </summary>
		''' <value>Date</value>
		''' <returns>Date</returns>
		''' <remarks>table Serial</remarks>
		Public Property EndDate() As Date
			Get
				Return _EndDate
			End Get
			Set(ByVal value As Date)
				_EndDate = value
			End Set
		End Property

		''' <summary>
		'''  Corresponds to DB serial.ATCode column.
		''' </summary>
		''' <value>Max length is 100. String</value>
		''' <returns>String</returns>
		''' <remarks>table Serial</remarks>
		Public Property ATCode() As String
			Get
				Return _ATCode
			End Get
			Set(ByVal value As String)
				_ATCode = value
			End Set
		End Property

		''' <summary>
		'''  Corresponds to DB serial.IsImport column.
		''' </summary>
		''' <value>Boolean</value>
		''' <returns>Boolean</returns>
		''' <remarks>table Serial</remarks>
		Public Property IsImport() As Boolean
			Get
				Return _IsImport
			End Get
			Set(ByVal value As Boolean)
				_IsImport = value
			End Set
		End Property

		''' <summary>
		'''  Corresponds to DB serial.IsBoxVAT column.
		''' </summary>
		''' <value>Boolean</value>
		''' <returns>Boolean</returns>
		''' <remarks>table Serial</remarks>
		Public Property IsBoxVAT() As Boolean
			Get
				Return _IsBoxVAT
			End Get
			Set(ByVal value As Boolean)
				_IsBoxVAT = value
			End Set
		End Property

		''' <summary>
		'''  Corresponds to DB serial.IsDefault column.
		''' </summary>
		''' <value>Boolean</value>
		''' <returns>Nullable(Of Boolean)</returns>
		''' <remarks>table Serial</remarks>
		Public Property IsDefault() As Nullable(Of Boolean)
			Get
				Return _IsDefault
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				_IsDefault = value
			End Set
		End Property

		''' <summary>
		'''  Corresponds to DB serial.IsActive column.
		''' </summary>
		''' <value>Boolean</value>
		''' <returns>Boolean</returns>
		''' <remarks>table Serial</remarks>
		Public Property IsActive() As Boolean
			Get
				Return _IsActive
			End Get
			Set(ByVal value As Boolean)
				_IsActive = value
			End Set
		End Property

		''' <summary>
		'''  Corresponds to DB serial.IsDeleted column.
		''' </summary>
		''' <value>Boolean</value>
		''' <returns>Boolean</returns>
		''' <remarks>table Serial</remarks>
		Public Property IsDeleted() As Boolean
			Get
				Return _IsDeleted
			End Get
			Set(ByVal value As Boolean)
				_IsDeleted = value
			End Set
		End Property

		''' <summary>
		'''  Corresponds to DB serial.CreatedAt column.
		''' </summary>
		''' <value>Date</value>
		''' <returns>Date</returns>
		''' <remarks>table Serial</remarks>
		Public Property CreatedAt() As Date
			Get
				Return _CreatedAt
			End Get
			Set(ByVal value As Date)
				_CreatedAt = value
			End Set
		End Property

		''' <summary>
		'''  Corresponds to DB serial.CreatedBy column.
		''' </summary>
		''' <value>Max length is 32. String</value>
		''' <returns>String</returns>
		''' <remarks>table Serial</remarks>
		Public Property CreatedBy() As String
			Get
				Return _CreatedBy
			End Get
			Set(ByVal value As String)
				_CreatedBy = value
			End Set
		End Property

		''' <summary>
		'''  Corresponds to DB serial.UpdatedAt column.
		''' </summary>
		''' <value>Date</value>
		''' <returns>Nullable(Of Date)</returns>
		''' <remarks>table Serial</remarks>
		Public Property UpdatedAt() As Nullable(Of Date)
			Get
				Return _UpdatedAt
			End Get
			Set(ByVal value As Nullable(Of Date))
				_UpdatedAt = value
			End Set
		End Property

		''' <summary>
		'''  Corresponds to DB serial.UpdatedBy column.
		''' </summary>
		''' <value>Max length is 32. String</value>
		''' <returns>String</returns>
		''' <remarks>table Serial</remarks>
		Public Property UpdatedBy() As String
			Get
				Return _UpdatedBy
			End Get
			Set(ByVal value As String)
				_UpdatedBy = value
			End Set
		End Property

		''' <summary>
		'''  Corresponds to DB serial.DeletedAt column.
		''' </summary>
		''' <value>Date</value>
		''' <returns>Nullable(Of Date)</returns>
		''' <remarks>table Serial</remarks>
		Public Property DeletedAt() As Nullable(Of Date)
			Get
				Return _DeletedAt
			End Get
			Set(ByVal value As Nullable(Of Date))
				_DeletedAt = value
			End Set
		End Property

		''' <summary>
		'''  Corresponds to DB serial.DeletedBy column.
		''' </summary>
		''' <value>Max length is 32. String</value>
		''' <returns>String</returns>
		''' <remarks>table Serial</remarks>
		Public Property DeletedBy() As String
			Get
				Return _DeletedBy
			End Get
			Set(ByVal value As String)
				_DeletedBy = value
			End Set
		End Property

		''' <summary>
		''' A new series starts active and not deleted. These defaults are set after the base
		''' constructor has run.
		''' </summary>
		Public Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
			MyBase.New(modelContext, id, id2)
			Me.IsActive = True
			Me.IsDeleted = False
		End Sub

		Protected Overrides Sub TableMetaSetup()
			TableName = "Serial"
			TableKey = "ID"
			' Code is the second key, so a series can also be addressed by its code as well as by
			' ID.
			TableKey2 = "Code"
			' ID is generated by the database, so it is not supplied on insert.
			TableIsKeyAuto = True
			' These sizes mirror the column lengths given on each property. Keep both in step if a
			' column changes.
			TableFieldTextSizes.Add("Code", 8)
			TableFieldTextSizes.Add("Description", 255)
			TableFieldTextSizes.Add("ATCode", 100)
			TableFieldTextSizes.Add("CreatedBy", 32)
			TableFieldTextSizes.Add("UpdatedBy", 32)
			TableFieldTextSizes.Add("DeletedBy", 32)
		End Sub

		''' <summary>
		'''  Return all serial lines.
		''' </summary>
		''' <returns>Lines dictinary</returns>
		Public Function GetLines() As Dictionary(Of String, SerialDocTypeTable)
			' check if not loaded
			If IsNothing(Me.EntityId) Or IsNothing(Me.EntityLastDatabaseLoad) Or Me.EntityIsDeleted Then
				Return Nothing
			Else
				Dim lines As New EntityContext(Of SerialDocTypeTable)(Me.ModelContext, New SerialDocTypeTable(Me.ModelContext))
				Dim filters As New Dictionary(Of String, Object)
				' Lines are filtered by the series' own ID, so only this series' document types
				' are listed, ordered by document type code.
				filters.Add("SerialID", Me.EntityId)
				Dim orderBy As New Dictionary(Of String, String)
				orderBy.Add("DocTypeCode", "ASC")
				Return lines.List(filters, orderBy, Nothing)
			End If
		End Function

		''' <summary>
		'''  Return the ID of the serial line for a document type.
		''' </summary>
		''' <returns>Line ID, 0 if none, -1 if not loaded or ambiguous</returns>
		Public Function GetLineIDFromDocTypeID(ByVal docTypeID As Integer) As Integer
			' check if not loaded
			If IsNothing(Me.EntityId) Or IsNothing(Me.EntityLastDatabaseLoad) Or Me.EntityIsDeleted Then
				Return -1
			Else
				Dim lines As New EntityContext(Of SerialDocTypeTable)(Me.ModelContext, New SerialDocTypeTable(Me.ModelContext))
				Dim filters As New Dictionary(Of String, Object)
				filters.Add("SerialID", Me.EntityId)
				filters.Add("DocTypeID", docTypeID)
				Dim orderBy As New Dictionary(Of String, String)
				orderBy.Add("DocTypeCode", "ASC")
				Dim tmp As Dictionary(Of String, SerialDocTypeTable) = lines.List(filters, orderBy, Nothing)
				If IsNothing(tmp) Then
					Return -1
				Else
					' More than one line for a type is reported like an error (-1), not as the
					' first match, so callers cannot pick an arbitrary line.
					If tmp.Count > 1 Then
						Return -1
					ElseIf tmp.Count = 0 Then
						Return 0
					Else
						' EntityId is held as Object, so it is converted here to the Integer line
						' ID.
						Return CInt(tmp.First.Value.EntityId)
					End If
				End If

			End If
		End Function

		''' <summary>
		''' Maps each document type ID to its counter and who last changed it. Returns Nothing when
		''' the series is not loaded, was deleted, or has no lines, so an empty series is not told
		''' apart from an unloaded one.
		''' </summary>
		Public Function GetCounters() As Dictionary(Of Integer, KeyValuePair(Of Integer, String))

			' A series counts as loaded only if it has an ID and has been read from the database.
			' A deleted series is treated like an unloaded one, matching the other line queries.
			If IsNothing(Me.EntityId) Or IsNothing(Me.EntityLastDatabaseLoad) Or Me.EntityIsDeleted Then
				Return Nothing
			Else
				Dim lines As New EntityContext(Of SerialDocTypeTable)(Me.ModelContext, New SerialDocTypeTable(Me.ModelContext))
				Dim filters As New Dictionary(Of String, Object)
				filters.Add("SerialID", Me.EntityId)
				Dim orderBy As New Dictionary(Of String, String)
				orderBy.Add("DocTypeID", "ASC")
				Dim result As Dictionary(Of String, SerialDocTypeTable) = lines.List(filters, orderBy, Nothing)
				If IsNothing(result) Then
					Return Nothing
				ElseIf result.Count = 0 Then
					Return Nothing
				Else
					Dim toRet As New Dictionary(Of Integer, KeyValuePair(Of Integer, String))
					For Each line In result
						' The pair holds the counter and an "updater@timestamp" text. For example,
						' updater u1 gives "u1@" followed by the timestamp as text. A null updater
						' gives "" instead, so the text then starts with "@".
						Dim tmp As KeyValuePair(Of Integer, String) = New KeyValuePair(Of Integer, String)(line.Value.Counter, If(IsNothing(line.Value.CounterUpdatedBy), "", line.Value.CounterUpdatedBy) & "@" & line.Value.CounterUpdatedAt)
						' Two lines with the same DocTypeID make Dictionary.Add throw an
						' ArgumentException, so this method expects at most one line per document
						' type in a series.
						toRet.Add(line.Value.DocTypeID, tmp)
					Next
					Return toRet
				End If

			End If

		End Function

		Public Overrides Function Clone() As Object
			Throw New NotImplementedException
		End Function

	End Class

	''' <summary>
	''' A row of table series_doc, the older series table, holding a document type, an abbreviation
	''' and a counter.
	''' </summary>
	Public Class SeriesDocTable
		Inherits AbstractEntity

		Private _id As Int64
		Private _Tipo_Doc As Nullable(Of Integer)
		Private _IncAbrv As String
		Private _Contador As Nullable(Of Int64)

		''' <summary>
		'''  Corresponds to DB series_doc.Id column.
		''' </summary>
		''' <value>Int64</value>
		''' <returns>Int64</returns>
		''' <remarks>table series_doc</remarks>
		Public Property Id() As Int64
			Get
				Return _id
			End Get
			Protected Set(ByVal value As Int64)
				_id = value
			End Set
		End Property

		''' <summary>
		'''  Corresponds to DB series_doc.Tipo_Doc column.
		''' </summary>
		''' <value>Nullable(Of Int32)</value>
		''' <returns>Nullable(Of Int32)</returns>
		''' <remarks>table series_doc</remarks>
		Public Property Tipo_Doc() As Nullable(Of Integer)
			Get
				Return _Tipo_Doc
			End Get
			Set(ByVal value As Nullable(Of Integer))
				_Tipo_Doc = value
			End Set
		End Property

		''' <summary>
		'''  Corresponds to DB series_doc.IncAbrv column.
		''' </summary>
		''' <value>Max length is 10. String</value>
		''' <returns>String</returns>
		''' <remarks>table series_doc</remarks>
		Public Property IncAbrv() As String
			Get
				Return _IncAbrv
			End Get
			Set(ByVal value As String)
				_IncAbrv = value
			End Set
		End Property

		''' <summary>
		'''  Corresponds to DB series_doc.Contador column.
		''' </summary>
		''' <value>Nullable(Of Int64)</value>
		''' <returns>Nullable(Of Int64)</returns>
		''' <remarks>table series_doc</remarks>
		Public Property Contador() As Nullable(Of Long)
			Get
				Return _Contador
			End Get
			Set(ByVal value As Nullable(Of Long))
				_Contador = value
			End Set
		End Property

		Public Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
			MyBase.New(modelContext, id, id2)
		End Sub

		Protected Overrides Sub TableMetaSetup()
			TableName = "series_doc"
			TableKey = "Id"
			' This table has only the single key Id and no second lookup key.
			TableKey2 = Nothing
			TableIsKeyAuto = True
			TableFieldTextSizes.Add("IncAbrv", 10)
		End Sub

		Public Overrides Function Clone() As Object
			Throw New NotImplementedException
		End Function

	End Class
End Namespace
