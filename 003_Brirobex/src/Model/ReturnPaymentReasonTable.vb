Imports Brirobex.DataSource

Namespace Model

	''' <summary>
	''' A reason given for a returned payment, stored in table ReturnPaymentReason.
	''' </summary>
	Public Class ReturnPaymentReasonTable
		Inherits AbstractEntity

#Region "Table Fields"

		''' <summary>
		''' The getter narrows the Long backing field to Short, so a stored value outside the Short
		''' range raises OverflowException on read.
		''' </summary>
		Public Property Id As Short
			Get
				Return _Id
			End Get
			Protected Set(value As Short)
				_Id = value
			End Set
		End Property
		Private _Id As Long

		Public Property Name As String

#End Region

		''' <summary>
		''' Both optional keys go straight to the base constructor; this table sets no second key.
		''' </summary>
		Public Sub New(modelContext As ModelContext, Optional id As Object = Nothing, Optional id2 As Object = Nothing)
			MyBase.New(modelContext, id, id2)
		End Sub

		Protected Overrides Sub TableMetaSetup()
			TableName = "ReturnPaymentReason"
			TableKey = "Id"
			TableKey2 = Nothing
			TableIsKeyAuto = False

			' Registers a 127-character text size for Name.
			TableFieldTextSizes.Add("Name", 127)
		End Sub

		Public Overrides Function Clone() As Object
			Throw New NotImplementedException()
		End Function

	End Class

End Namespace
