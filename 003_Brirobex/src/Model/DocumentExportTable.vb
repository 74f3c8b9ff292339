' Maps the DocumentExport table, where each row links a source document (S columns) to a
' destination document (D columns). A row is either a header row with no ParentId or a line row
' that points at its header through ParentId. WasExported looks up an existing live link for a
' pair. DocumentIssue, DocumentDelete, DocumentLineDelete and DocumentCancel keep existing rows in
' step with changes to a document or line, matching the given id against both the source and the
' destination columns. Each write method runs separate parameterised statements through
' ModelContext; on the first failure it logs the exception and returns False, and statements
' already run in that call stay applied.
Imports System.Data.SqlClient

Namespace Model
    Partial Public Class DocumentExportTable
        Inherits AbstractEntity

        Public Property Id As Long
        ''' <summary>
        ''' Nothing on a header row; on a line row it holds the Id of its header row. WasExported
        ''' requires SLineId to be set exactly when this is set.
        ''' </summary>
        Public Property ParentId As Long?
        ''' <summary>
        ''' Line counters kept on a header row; DocumentLineDelete decrements them by one when one
        ''' of its lines is removed.
        ''' </summary>
        Public Property SLinesCount As Int16?
        Public Property DLinesCount As Int16?
        Public Property STypeId As Integer
        Public Property STypeCode As String
        Public Property DTypeId As Integer
        Public Property DTypeCode As String
        ''' <summary>
        ''' Document id on the source side. The write methods match a document's EntityId against
        ''' this and against DId, so a document's rows are updated whichever side it is on.
        ''' </summary>
        Public Property SId As Long
        Public Property SCode As String
        Public Property DId As Long
        Public Property DCode As String
        Public Property SIssued As Boolean
        Public Property DIssued As Boolean
        Public Property SIssuedDate As Date?
        Public Property DIssuedDate As Date?
        Public Property SStatus As String
        Public Property DStatus As String
        ''' <summary>
        ''' Source line id, set on line rows; DocumentLineDelete and the orphan cleanup in
        ''' DocumentIssue match on it.
        ''' </summary>
        Public Property SLineId As Long?
        Public Property SLineCode As Integer?
        Public Property DLineId As Long?
        Public Property DLineCode As Integer?
        Public Property IsExportedForce As Boolean = False
        ''' <summary>
        ''' Cleared by DocumentCancel; the lookup in WasExported ignores rows where it is false.
        ''' </summary>
        Public Property IsActive As Boolean = True
        ''' <summary>
        ''' Soft-delete flag set by the delete methods and by the orphan cleanup in DocumentIssue;
        ''' no statement in this class removes rows physically.
        ''' </summary>
        Public Property IsDeleted As Boolean = False
        Public Property CreatedAt As Date
        Public Property CreatedBy As String
        Public Property UpdatedAt As Date?
        Public Property UpdatedBy As String
        Public Property DeletedAt As Date?
        Public Property DeletedBy As String


        ''' <summary>
        ''' Passes the context and up to two key values straight to AbstractEntity; TableMetaSetup
        ''' declares only the first key.
        ''' </summary>
        Public Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
            MyBase.New(modelContext, id, id2)
        End Sub


        Protected Overrides Sub TableMetaSetup()
            TableName = "DocumentExport"
            TableKey = "Id"
            TableKey2 = Nothing
            TableIsKeyAuto = True

            ' These lengths match the VarChar and Char sizes used for the same columns in the SQL
            ' parameters below (4 for type codes, 20 for codes, 1 for statuses, 32 for user
            ' names), so a change here should be mirrored there.
            TableFieldTextSizes.Add("STypeCode", 4)
            TableFieldTextSizes.Add("DTypeCode", 4)
            TableFieldTextSizes.Add("SCode", 20)
            TableFieldTextSizes.Add("DCode", 20)
            TableFieldTextSizes.Add("SStatus", 1)
            TableFieldTextSizes.Add("DStatus", 1)
            TableFieldTextSizes.Add("CreatedBy", 32)
            TableFieldTextSizes.Add("UpdatedBy", 32)
            TableFieldTextSizes.Add("DeletedBy", 32)
        End Sub

        ''' <summary>
        ''' Returns the Id of a live export row matching this entity's SId and DId (and SLineId for
        ''' a line row), 0 when none is found, and -1 when the entity is unfit for the lookup or the
        ''' query fails.
        ''' </summary>
        Public Function WasExported() As Integer
            ' And binds tighter than Or, so this rejects a row missing DTypeId or DStatus, a
            ' header row (no ParentId) that has an SLineId, a line row (with ParentId) without an
            ' SLineId, or a deleted entity. Example: ParentId = 7 and SLineId = Nothing returns -1
            ' before any query runs.
            If IsNothing(DTypeId) Or IsNothing(DStatus) Or IsNothing(ParentId) And Not IsNothing(SLineId) Or Not IsNothing(ParentId) And IsNothing(SLineId) Or EntityIsDeleted Then
                Return -1
            End If

            Dim keyFieldtype As Type = GetPropertyType(TableKey)
            GetDBType(keyFieldtype)

            Dim result As Object
            Dim success As Boolean
            Dim SQL As String
            Dim sqlParams As New Dictionary(Of SqlClient.SqlParameter, Object)

            ' Both queries skip rows that are deleted, inactive or have DStatus 'A'. Header rows
            ' are matched on the document pair alone; line rows also need the source line, and
            ' TOP(1) keeps a single Id when several line rows qualify.
            If IsNothing(ParentId) Then
                SQL = "SELECT Id AS Result FROM " & TableName & " WHERE " _
                    & "DStatus <> 'A' AND IsActive = 1 AND IsDeleted = 0 AND ParentId IS NULL AND " _
                    & "SId = @SId AND DId = @DId"
            Else
                SQL = "SELECT TOP(1) Id AS Result FROM " & TableName & " WHERE " _
                    & "DStatus <> 'A' AND IsActive = 1 AND IsDeleted = 0 AND ParentId IS NOT NULL AND " _
                    & "SId = @SId AND DId = @DId AND SLineId = @SLineId"
            End If

            'Populate SQL Parameters Dictionary
            sqlParams.Add(New SqlClient.SqlParameter("@SId", SqlDbType.BigInt), SId)
            sqlParams.Add(New SqlClient.SqlParameter("@DId", SqlDbType.BigInt), DId)
            ' @SLineId is added only when set, which the check above allows only for the line
            ' query that uses it.
            If Not IsNothing(SLineId) Then
                sqlParams.Add(New SqlClient.SqlParameter("@SLineId", SqlDbType.BigInt), SLineId)
            End If

            result = ModelContext.ExecuteScalar(SQL, sqlParams, success)
            If Not success Then
                ModelContext.LogException(ModelContext.LastException)
                Return -1
            Else
                ' No matching row gives 0, distinct from the -1 failure value; a found Id is
                ' converted to Integer.
                If IsNothing(result) Then
                    Return 0
                Else
                    Return CInt(result)
                End If
            End If
        End Function

        ''' <summary>
        ''' Refreshes every export row of an issued document with its type abbreviation, code and
        ''' issue date, after soft-deleting line rows whose lines no longer exist. Returns False
        ''' without touching the table when the document has no id, no Emitir value or no type with
        ''' an id.
        ''' </summary>
        Public Function DocumentIssue(ByVal documentCb As DocumentoCbTable, ByVal username As String) As Boolean
            If IsNothing(documentCb.EntityId) Then
                Return False
            End If

            If IsNothing(documentCb.Emitir) Then
                Return False
            End If

            Dim documentType As TiposDocumentosTable

            documentType = documentCb.GetTipoDocumento()

            If IsNothing(documentType) Then
                Return False
            End If

            If IsNothing(documentType.EntityId) Then
                Return False
            End If

            Dim result As Object
            Dim success As Boolean
            Dim SQL As String
            Dim sqlParams As Dictionary(Of SqlClient.SqlParameter, Object)

            ' A line row whose source line (SId, SLineId) has no matching Codigo/Codigo_Auto in
            ' Documento_Ln finds no join partner, so sdln.Codigo_Auto is NULL and the row is
            ' soft-deleted. Header rows are excluded by the ParentId test.
            SQL = "UPDATE de SET de.IsDeleted = 1 " _
                    & "FROM DocumentExport de " _
                    & "LEFT OUTER JOIN Documento_Ln sdln " _
                    & "ON de.SId = sdln.Codigo AND de.SLineId = sdln.Codigo_Auto " _
                    & "WHERE de.ParentId IS NOT NULL AND sdln.Codigo_Auto IS NULL " _
                    & "AND SId = @SId"

            sqlParams = New Dictionary(Of SqlClient.SqlParameter, Object)
            sqlParams.Add(New SqlClient.SqlParameter("@SId", SqlDbType.BigInt), documentCb.EntityId)

            result = ModelContext.ExecuteNonQuery(SQL, sqlParams, success)
            If Not success Then
                ModelContext.LogException(ModelContext.LastException)
                Return False
            End If

            ' The same cleanup on the destination side, matching DId and DLineId, with the same
            ' document id bound to @DId.
            SQL = "UPDATE de SET de.IsDeleted = 1 " _
                    & "FROM DocumentExport de " _
                    & "LEFT OUTER JOIN Documento_Ln ddln " _
                    & "ON de.DId = ddln.Codigo AND de.DLineId = ddln.Codigo_Auto " _
                    & "WHERE de.ParentId IS NOT NULL AND ddln.Codigo_Auto IS NULL " _
                    & "AND DId = @DId"

            sqlParams = New Dictionary(Of SqlClient.SqlParameter, Object)
            sqlParams.Add(New SqlClient.SqlParameter("@DId", SqlDbType.BigInt), documentCb.EntityId)

            result = ModelContext.ExecuteNonQuery(SQL, sqlParams, success)
            If Not success Then
                ModelContext.LogException(ModelContext.LastException)
                Return False
            End If

            ' Writes the issue data onto every row where the document is the source, header and
            ' line rows alike, with UpdatedAt taken from the server clock.
            SQL = "UPDATE " & TableName & " " _
                & "SET STypeCode = @STypeCode, SCode = @SCode, SIssued = @SIssued, SIssuedDate = @SIssuedDate, " _
                & "UpdatedAt = GETDATE(), UpdatedBy = @UpdatedBy " _
                & "WHERE SId = @SId"

            sqlParams = New Dictionary(Of SqlClient.SqlParameter, Object)
            ' Abreviatura, Codigo and DataEmissao fill the source columns here and the destination
            ' columns below, as the same document may sit on either side.
            sqlParams.Add(New SqlClient.SqlParameter("@STypeCode", SqlDbType.VarChar, 4), documentType.Abreviatura)
            sqlParams.Add(New SqlClient.SqlParameter("@SCode", SqlDbType.VarChar, 20), documentCb.Codigo)
            sqlParams.Add(New SqlClient.SqlParameter("@SIssued", SqlDbType.Bit), True)
            sqlParams.Add(New SqlClient.SqlParameter("@SIssuedDate", SqlDbType.DateTime), documentCb.DataEmissao)
            sqlParams.Add(New SqlClient.SqlParameter("@UpdatedBy", SqlDbType.VarChar, 32), username)
            sqlParams.Add(New SqlClient.SqlParameter("@SId", SqlDbType.BigInt), documentCb.EntityId)

            result = ModelContext.ExecuteNonQuery(SQL, sqlParams, success)
            If Not success Then
                ModelContext.LogException(ModelContext.LastException)
                Return False
            End If

            ' Writes the same values into the destination columns of rows where the document is
            ' the destination.
            SQL = "UPDATE " & TableName & " " _
                & "SET DTypeCode = @DTypeCode, DCode = @DCode, DIssued = @DIssued, DIssuedDate = @DIssuedDate, " _
                & "UpdatedAt = GETDATE(), UpdatedBy = @UpdatedBy " _
                & "WHERE DId = @DId"

            sqlParams = New Dictionary(Of SqlClient.SqlParameter, Object)
            sqlParams.Add(New SqlClient.SqlParameter("@DTypeCode", SqlDbType.VarChar, 4), documentType.Abreviatura)
            sqlParams.Add(New SqlClient.SqlParameter("@DCode", SqlDbType.VarChar, 20), documentCb.Codigo)
            sqlParams.Add(New SqlClient.SqlParameter("@DIssued", SqlDbType.Bit), True)
            sqlParams.Add(New SqlClient.SqlParameter("@DIssuedDate", SqlDbType.DateTime), documentCb.DataEmissao)
            sqlParams.Add(New SqlClient.SqlParameter("@UpdatedBy", SqlDbType.VarChar, 32), username)
            sqlParams.Add(New SqlClient.SqlParameter("@DId", SqlDbType.BigInt), documentCb.EntityId)

            result = ModelContext.ExecuteNonQuery(SQL, sqlParams, success)
            If Not success Then
                ModelContext.LogException(ModelContext.LastException)
                Return False
            End If

            Return True
        End Function

        ''' <summary>
        ''' Soft-deletes every export row in which the document is the source, then every row in
        ''' which it is the destination, stamping DeletedAt with the server time and DeletedBy with
        ''' username. Header line counters are left unchanged.
        ''' </summary>
        Public Function DocumentDelete(ByVal documentCb As DocumentoCbTable, ByVal username As String) As Boolean
            If IsNothing(documentCb.EntityId) Then
                Return False
            End If

            Dim result As Object
            Dim success As Boolean

            Dim SQL As String = "UPDATE " & TableName & " " _
                              & "SET IsDeleted = @IsDeleted, " _
                              & "DeletedAt = GETDATE(), DeletedBy = @DeletedBy " _
                              & "WHERE SId = @SId"

            Dim sqlParams As New Dictionary(Of SqlClient.SqlParameter, Object)
            sqlParams.Add(New SqlClient.SqlParameter("@IsDeleted", SqlDbType.Bit), True)
            sqlParams.Add(New SqlClient.SqlParameter("@DeletedBy", SqlDbType.VarChar, 32), username)
            sqlParams.Add(New SqlClient.SqlParameter("@SId", SqlDbType.BigInt), documentCb.EntityId)

            result = ModelContext.ExecuteNonQuery(SQL, sqlParams, success)
            If Not success Then
                ModelContext.LogException(ModelContext.LastException)
                Return False
            End If

            SQL = "UPDATE " & TableName & " " _
                & "SET IsDeleted = @IsDeleted, " _
                & "DeletedAt = GETDATE(), DeletedBy = @DeletedBy " _
                & "WHERE DId = @DId"

            sqlParams = New Dictionary(Of SqlClient.SqlParameter, Object)
            sqlParams.Add(New SqlClient.SqlParameter("@IsDeleted", SqlDbType.Bit), True)
            sqlParams.Add(New SqlClient.SqlParameter("@DeletedBy", SqlDbType.VarChar, 32), username)
            sqlParams.Add(New SqlClient.SqlParameter("@DId", SqlDbType.BigInt), documentCb.EntityId)

            result = ModelContext.ExecuteNonQuery(SQL, sqlParams, success)
            If Not success Then
                ModelContext.LogException(ModelContext.LastException)
                Return False
            End If

            Return True
        End Function

        ''' <summary>
        ''' Soft-deletes the export rows tied to one document line on either side and decrements the
        ''' line counters of their header rows. Through dLinesCount it hands back the destination
        ''' header's new DLinesCount, or -1 when the scalar is empty; on an early False return the
        ''' caller's value is left as it was.
        ''' </summary>
        Public Function DocumentLineDelete(ByVal documentLn As DocumentoLnTable, ByVal username As String, Optional ByRef dLinesCount As Integer = 0) As Boolean
            If IsNothing(documentLn.EntityId) Then
                Return False
            End If

            Dim result As Object
            Dim success As Boolean

            Dim SQL As String = "UPDATE " & TableName & " " _
                              & "SET IsDeleted = @IsDeleted, " _
                              & "DeletedAt = GETDATE(), DeletedBy = @DeletedBy " _
                              & "WHERE SLineId = @SLineId"

            Dim sqlParams As New Dictionary(Of SqlClient.SqlParameter, Object)
            sqlParams.Add(New SqlClient.SqlParameter("@IsDeleted", SqlDbType.Bit), True)
            sqlParams.Add(New SqlClient.SqlParameter("@DeletedBy", SqlDbType.VarChar, 32), username)
            sqlParams.Add(New SqlClient.SqlParameter("@SLineId", SqlDbType.BigInt), documentLn.EntityId)

            result = ModelContext.ExecuteNonQuery(SQL, sqlParams, success)
            If Not success Then
                ModelContext.LogException(ModelContext.LastException)
                Return False
            End If

            SQL = "UPDATE " & TableName & " " _
                & "SET IsDeleted = @IsDeleted, " _
                & "DeletedAt = GETDATE(), DeletedBy = @DeletedBy " _
                & "WHERE DLineId = @DLineId"

            sqlParams = New Dictionary(Of SqlClient.SqlParameter, Object)
            sqlParams.Add(New SqlClient.SqlParameter("@IsDeleted", SqlDbType.Bit), True)
            sqlParams.Add(New SqlClient.SqlParameter("@DeletedBy", SqlDbType.VarChar, 32), username)
            sqlParams.Add(New SqlClient.SqlParameter("@DLineId", SqlDbType.BigInt), documentLn.EntityId)

            result = ModelContext.ExecuteNonQuery(SQL, sqlParams, success)
            If Not success Then
                ModelContext.LogException(ModelContext.LastException)
                Return False
            End If

            ' The subquery finds the header through any row with this SLineId, including rows
            ' soft-deleted just above, since it has no IsDeleted filter; that lets the counter
            ' updates follow the deletes. Example: a header with SLinesCount 4 becomes 3 and the
            ' trailing SELECT returns 3.
            SQL = "UPDATE " & TableName & " " _
                & "SET SLinesCount = SLinesCount - 1, " _
                & "UpdatedAt = GETDATE(), UpdatedBy = @UpdatedBy " _
                & "WHERE Id = (SELECT TOP(1) ParentId FROM " & TableName & " WHERE SLineId = @SLineId); " _
                & "SELECT TOP(1) SLinesCount FROM " & TableName & " WHERE Id = (SELECT TOP(1) ParentId FROM " & TableName & " WHERE SLineId = @SLineId)"

            sqlParams = New Dictionary(Of SqlClient.SqlParameter, Object)
            sqlParams.Add(New SqlClient.SqlParameter("@UpdatedBy", SqlDbType.VarChar, 32), username)
            sqlParams.Add(New SqlClient.SqlParameter("@SLineId", SqlDbType.BigInt), documentLn.EntityId)

            ' The returned source count is not kept; only the destination count below reaches the
            ' caller.
            result = ModelContext.ExecuteScalar(SQL, sqlParams, success)
            If Not success Then
                ModelContext.LogException(ModelContext.LastException)
                Return False
            End If

            ' The same decrement for the destination header; if no row has this DLineId, the
            ' UPDATE changes nothing and the SELECT yields no row.
            SQL = "UPDATE " & TableName & " " _
                & "SET DLinesCount = DLinesCount - 1, " _
                & "UpdatedAt = GETDATE(), UpdatedBy = @UpdatedBy " _
                & "WHERE Id = (SELECT TOP(1) ParentId FROM " & TableName & " WHERE DLineId = @DLineId); " _
                & "SELECT TOP(1) DLinesCount FROM " & TableName & " WHERE Id = (SELECT TOP(1) ParentId FROM " & TableName & " WHERE DLineId = @DLineId)"

            sqlParams = New Dictionary(Of SqlClient.SqlParameter, Object)
            sqlParams.Add(New SqlClient.SqlParameter("@UpdatedBy", SqlDbType.VarChar, 32), username)
            sqlParams.Add(New SqlClient.SqlParameter("@DLineId", SqlDbType.BigInt), documentLn.EntityId)

            result = ModelContext.ExecuteScalar(SQL, sqlParams, success)
            If Not success Then
                ModelContext.LogException(ModelContext.LastException)
                Return False
            End If

            ' Example: a destination header whose DLinesCount was 3 gives dLinesCount = 2; an
            ' empty scalar leaves -1.
            dLinesCount = -1
            If Not IsNothing(result) Then
                dLinesCount = CInt(result)
            End If

            Return True
        End Function

        ''' <summary>
        ''' Marks the document's export rows inactive and copies its InvoiceStatus into SStatus
        ''' where it is the source and into DStatus where it is the destination. WasExported skips
        ''' inactive rows, so its lookup no longer finds these rows.
        ''' </summary>
        Public Function DocumentCancel(ByVal documentCb As DocumentoCbTable, ByVal username As String) As Boolean
            If IsNothing(documentCb.EntityId) Then
                Return False
            End If

            Dim result As Object
            Dim success As Boolean

            Dim SQL As String = "UPDATE " & TableName & " " _
                              & "SET SStatus = @SStatus, IsActive = @IsActive, " _
                              & "UpdatedAt = GETDATE(), UpdatedBy = @UpdatedBy " _
                              & "WHERE SId = @SId"

            Dim sqlParams As New Dictionary(Of SqlClient.SqlParameter, Object)
            ' Char of length 1 matches the size declared for SStatus and DStatus in
            ' TableMetaSetup.
            sqlParams.Add(New SqlClient.SqlParameter("@SStatus", SqlDbType.Char, 1), documentCb.InvoiceStatus)
            sqlParams.Add(New SqlClient.SqlParameter("@IsActive", SqlDbType.Bit), False)
            sqlParams.Add(New SqlClient.SqlParameter("@UpdatedBy", SqlDbType.VarChar, 32), username)
            sqlParams.Add(New SqlClient.SqlParameter("@SId", SqlDbType.BigInt), documentCb.EntityId)

            result = ModelContext.ExecuteNonQuery(SQL, sqlParams, success)
            If Not success Then
                ModelContext.LogException(ModelContext.LastException)
                Return False
            End If

            ' Repeats the cancel for rows where the document is the destination, again clearing
            ' IsActive.
            SQL = "UPDATE " & TableName & " " _
                & "SET DStatus = @DStatus, IsActive = @IsActive, " _
                & "UpdatedAt = GETDATE(), UpdatedBy = @UpdatedBy " _
                & "WHERE DId = @DId"

            sqlParams = New Dictionary(Of SqlClient.SqlParameter, Object)
            sqlParams.Add(New SqlClient.SqlParameter("@DStatus", SqlDbType.Char, 1), documentCb.InvoiceStatus)
            sqlParams.Add(New SqlClient.SqlParameter("@IsActive", SqlDbType.Bit), False)
            sqlParams.Add(New SqlClient.SqlParameter("@UpdatedBy", SqlDbType.VarChar, 32), username)
            sqlParams.Add(New SqlClient.SqlParameter("@DId", SqlDbType.BigInt), documentCb.EntityId)

            result = ModelContext.ExecuteNonQuery(SQL, sqlParams, success)
            If Not success Then
                ModelContext.LogException(ModelContext.LastException)
                Return False
            End If

            Return True
        End Function

    End Class
End Namespace
