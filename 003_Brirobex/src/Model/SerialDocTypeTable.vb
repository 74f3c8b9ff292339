Imports Brirobex.Model

Namespace Model
    Public Class SerialDocTypeTable
        Inherits AbstractEntity
        Public Property ID As Int32
        Public Property Code As String
        Public Property ATCode As String
        Public Property SerialID As Integer
        Public Property SerialCode As String
        Public Property DocTypeID As Integer
        Public Property DocTypeCode As String
        Public Property ATDocTypeCode As String
        Public Property Start As Integer
        Public Property Counter As Integer
        Public Property CounterUpdatedAt As Date?
        Public Property CounterUpdatedBy As String
        Public Property IsDefault As Boolean?
        Public Property IsActive As Boolean
        Public Property IsDeleted As Boolean
        Public Property CreatedAt As Date
        Public Property CreatedBy As String
        Public Property UpdatedAt As Date?
        Public Property UpdatedBy As String
        Public Property DeletedAt As Date?
        Public Property DeletedBy As String


        Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
            MyBase.New(modelContext, id, id2)
            ' These defaults are set after the base constructor runs, so a new record starts
            ' active and not deleted.
            Me.IsActive = True
            Me.IsDeleted = False
        End Sub
        Protected Overrides Sub TableMetaSetup()
            TableName = "SerialDocType"
            TableKey = "ID"
            ' Code is the second key, matching the id2 argument of the constructor.
            TableKey2 = "Code"
            TableIsKeyAuto = True
            TableFieldTextSizes.Add("Code", 38)
            TableFieldTextSizes.Add("ATCode", 35)
            TableFieldTextSizes.Add("SerialCode", 8)
            TableFieldTextSizes.Add("DocTypeCode", 4)
            TableFieldTextSizes.Add("ATDocTypeCode", 2)
            TableFieldTextSizes.Add("CounterUpdatedBy", 32)
            TableFieldTextSizes.Add("CreatedBy", 32)
            TableFieldTextSizes.Add("UpdatedBy", 32)
            TableFieldTextSizes.Add("DeletedBy", 32)
        End Sub

        Public Function GetSerial() As SerialTable
            ' This empty, initialised serial is the fallback returned whenever no real serial can
            ' be looked up.
            Dim objSerial As New Brirobex.Model.SerialTable(ModelContext, Nothing, Nothing)
            objSerial.Init()
            ' The record needs both keys, a database load, no deletion and a serial reference
            ' before a lookup is tried.
            If IsNothing(Me.EntityId) Or IsNothing(Me.EntityId2) _
                Or IsNothing(Me.EntityLastDatabaseLoad) Or Me.EntityIsDeleted _
                Or IsNothing(Me.SerialID) Or IsNothing(Me.SerialCode) Then
                Return objSerial
            ElseIf Me.SerialCode.Trim().Length = 0 Or Me.SerialID < 1 Then
                Return objSerial
            End If

            objSerial = New Brirobex.Model.SerialTable(Me.ModelContext, Me.SerialID, Nothing)
            objSerial.Init()
            ' When IsInDatabase returns -1 the result is Nothing, and when it returns 0 the
            ' initialised but unloaded object is returned. Any other value falls through to
            ' Refresh.
            Select Case objSerial.IsInDatabase()
                Case -1
                    Return Nothing
                Case 0
                    Return objSerial
            End Select
            ' A failed Refresh yields Nothing, so callers must handle both Nothing and an empty
            ' serial.
            If Not objSerial.Refresh() Then Return Nothing
            Return objSerial
        End Function

        Public Overrides Function Clone() As Object
            Throw New NotImplementedException()
        End Function
    End Class
End Namespace
