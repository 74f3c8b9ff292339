' Writes the import rows held in _data into the StockDocImport table as non-final lines (IsLocked
' = 0) for one document or batch, then reloads the class's cached import data for that identifier.
' All the work runs in one transaction. If the model context is already in a transaction, the
' method joins it and leaves commit and rollback to the caller; otherwise it opens, commits or
' rolls back its own. Before inserting, it refuses to go on when a final import (IsLocked = 1)
' exists for the identifier, and it deletes earlier non-final lines, so each save replaces the
' previous draft. When both identifiers are set, the document ID is used and the batch ID is
' ignored.
Imports System.Data.SqlClient
Imports Brirobex.Model

Partial Public Class StockDocImportClass

#Region "Declarations"

#End Region

#Region "Public Functions"

    ''' <summary>
    ''' Returns True on success or when there is nothing to save. On failure it returns False and
    ''' usually puts a message in ex, but the three dictionary checks near the end return False with
    ''' ex left Nothing. ex is cleared first so an exception from an earlier call is not passed
    ''' back.
    ''' </summary>
    Public Function SaveData(Optional ByRef ex As Exception = Nothing) As Boolean
        ex = Nothing

        'Verificar se a classe está em estado válido
        If Not _isStateSuccess Then
            ' No transaction has been opened yet at this point, so nothing needs rolling back.
            ex = New Exception("Erro: A classe de importação não foi inicializada corretamente!")
            Return False
        End If

        'Não existem dados para gravar, pelo que a função devolve verdadeiro (true) uma vez que não existiu qualquer erro.
        If IsNothing(_data) Then
            ' An empty or missing table counts as success and never touches the database or the
            ' transaction.
            Return True
        End If
        If _data.Rows.Count = 0 Then
            Return True
        End If

        ' This variable is reused: it holds the COUNT(*) result from ExecuteScalar in the
        ' locked-row checks and the affected-row count from ExecuteNonQuery elsewhere.
        Dim sqlRowsAffected As Long
        Dim hasError As Boolean

        Dim sqlString As String = String.Empty
        Dim sqlStringDelete As String = String.Empty
        Dim sqlStringInsert As String = String.Empty

        ' A new dictionary is built before each statement so that parameters bound to one command
        ' are not carried into the next.
        Dim sqlParameters As Dictionary(Of SqlParameter, Object)

        Dim inTransaction As Boolean = False

        sqlStringInsert &= "INSERT INTO StockDocImport" & vbCrLf
        sqlStringInsert &= "(" & vbCrLf
        sqlStringInsert &= "    Type, StockTypeID, BatchID, BatchLineID, DocID, DocLineID, ProductID, ProductType, ProductCode, Height, Width, MeasurementUnitID, Produced, Garbage, StockIn, StockOut, Comments, IsLocked, IsActive, CreatedAt, CreatedBy" & vbCrLf
        sqlStringInsert &= ")" & vbCrLf
        sqlStringInsert &= "VALUES" & vbCrLf
        sqlStringInsert &= "(" & vbCrLf
        ' When a row has no ProductID, the product is looked up by code and dimensions in either
        ' orientation. For example, Height 2.5 and Width 1.2 match a product with Med_Y 2.5/MED_X
        ' 1.2 or one with Med_Y 1.2/MED_X 2.5. If several match, the lowest Cod_Auto wins. New
        ' lines are always stored with IsLocked 0, IsActive 1 and the server's current time.
        sqlStringInsert &= "    @Type, @StockTypeID, @BatchID, @BatchLineID, @DocID, @DocLineID, ISNULL(@ProductID, (SELECT TOP 1 Cod_Auto FROM Produtos WHERE Codigo = @ProductCode AND ((Med_Y = @Height AND MED_X = @Width) OR (Med_Y = @Width AND MED_X = @Height)) ORDER BY Cod_Auto ASC)), @ProductType, @ProductCode, @Height, @Width, @MeasurementUnitID, @Produced, @Garbage, @StockIn, @StockOut, @Comments, 0, 1, GETDATE(), @CreatedBy" & vbCrLf
        sqlStringInsert &= ")" & vbCrLf

        ' Records whether this method owns the transaction. Every later rollback and the final
        ' commit check this flag, so a caller's outer transaction is never ended here.
        inTransaction = _modelContext.IsInTransaction
        If Not inTransaction Then
            If Not _modelContext.BeginTransaction() Then
                ex = New Exception("Erro ao iniciar transação!")
                Return False
            End If
        End If

        ' The document branch takes precedence. A batch ID is only used when _docID is zero or
        ' negative.
        If _docID > 0 Then

            'Validar existência de uma importação definitiva (validar que não existem linhas na linha de importação com IsLocked = 1 para o respectivo DocID)

            sqlString = "SELECT COUNT(*) FROM StockDocImport WHERE IsLocked = 1 AND DocID = @DocID"
            sqlParameters = New Dictionary(Of SqlParameter, Object)
            sqlParameters.Add(New SqlParameter("@DocID", SqlDbType.BigInt), _docID)
            sqlRowsAffected = _modelContext.ExecuteScalar(sqlString, sqlParameters, hasError)
            ' On this path the context's last exception is logged and, if this method opened the
            ' transaction, it is rolled back before returning.
            If Not hasError Then
                _modelContext.LogException(_modelContext.LastException)
                If Not inTransaction Then
                    _modelContext.RollbackTransaction()
                End If
                ex = New Exception("Erro ao importar documento para Stock (contagem)!")
                Return False
            End If

            ' Any locked row blocks the save. For example, a count of 3 returns here before the
            ' delete runs, so the existing draft lines are kept.
            If sqlRowsAffected > 0 Then
                If Not inTransaction Then
                    _modelContext.RollbackTransaction()
                End If
                ex = New Exception("Erro ao importar documento para Stock (Já existe uma importação definitiva)!")
                Return False
            End If

            'Eliminar linhas na tabela StockDocImport não definitivas ao DocID em questão para efeitos de "backup"
            sqlStringDelete = "DELETE StockDocImport WHERE IsLocked = 0 AND DocID = @DocID"
            sqlParameters = New Dictionary(Of SqlParameter, Object)
            sqlParameters.Add(New SqlParameter("@DocID", SqlDbType.BigInt), _docID)
            ' The delete must run before the inserts below. Otherwise the new rows, also written
            ' with IsLocked 0, would be removed, or repeated saves would pile up duplicate drafts.
            sqlRowsAffected = _modelContext.ExecuteNonQuery(sqlStringDelete, sqlParameters, hasError)
            If Not hasError Then
                _modelContext.LogException(_modelContext.LastException)
                If Not inTransaction Then
                    _modelContext.RollbackTransaction()
                End If
                ex = New Exception("Erro ao importar documento para Stock (eliminação)!")
                Return False
            End If

        ElseIf _batchID > 0 Then

            'Validar existência de uma importação definitiva (validar que não existem linhas na linha de importação com IsLocked = 1 para o respectivo BatchID)

            sqlString = "SELECT COUNT(*) FROM StockDocImport WHERE IsLocked = 1 AND BatchID = @BatchID"
            sqlParameters = New Dictionary(Of SqlParameter, Object)
            sqlParameters.Add(New SqlParameter("@BatchID", SqlDbType.BigInt), _batchID)
            sqlRowsAffected = _modelContext.ExecuteScalar(sqlString, sqlParameters, hasError)
            If Not hasError Then
                _modelContext.LogException(_modelContext.LastException)
                If Not inTransaction Then
                    _modelContext.RollbackTransaction()
                End If
                ex = New Exception("Erro ao importar documento para Stock (contagem)!")
                Return False
            End If

            If sqlRowsAffected > 0 Then
                If Not inTransaction Then
                    _modelContext.RollbackTransaction()
                End If
                ex = New Exception("Erro ao importar documento para Stock (Já existe uma importação definitiva)!")
                Return False
            End If

            'Eliminar linhas na tabela StockDocImport não definitivas ao BatchID em questão para efeitos de "backup"
            sqlStringDelete = "DELETE StockDocImport WHERE IsLocked = 0 AND BatchID = @BatchID"
            sqlParameters = New Dictionary(Of SqlParameter, Object)
            sqlParameters.Add(New SqlParameter("@BatchID", SqlDbType.BigInt), _batchID)
            sqlRowsAffected = _modelContext.ExecuteNonQuery(sqlStringDelete, sqlParameters, hasError)
            If Not hasError Then
                _modelContext.LogException(_modelContext.LastException)
                If Not inTransaction Then
                    _modelContext.RollbackTransaction()
                End If
                ex = New Exception("Erro ao importar documento para Stock (eliminação)!")
                Return False
            End If

        End If

        'Guardar dados mantendo-os como não definitivos em relação aos respectivos DocID

        For Each dr As DataRow In _data.Rows

            ' Each row gets its own parameter set and its own INSERT.
            sqlParameters = New Dictionary(Of SqlParameter, Object)

            sqlParameters.Add(New SqlParameter("@Type", SqlDbType.SmallInt), dr("Type"))
            sqlParameters.Add(New SqlParameter("@StockTypeID", SqlDbType.Char, 8), dr("StockTypeID"))
            ' Nullable columns are sent as DBNull.Value when the cell is Nothing or DBNull. Type,
            ' StockTypeID, MeasurementUnitID, ProductType and ProductCode are passed as they are,
            ' without this mapping.
            sqlParameters.Add(New SqlParameter("@BatchID", SqlDbType.Int), If(IsNothing(dr("BatchID")) Or IsDBNull(dr("BatchID")), DBNull.Value, dr("BatchID")))
            sqlParameters.Add(New SqlParameter("@BatchLineID", SqlDbType.Int), If(IsNothing(dr("BatchLineID")) Or IsDBNull(dr("BatchLineID")), DBNull.Value, dr("BatchLineID")))
            sqlParameters.Add(New SqlParameter("@DocID", SqlDbType.BigInt), If(IsNothing(dr("DocID")) Or IsDBNull(dr("DocID")), DBNull.Value, dr("DocID")))
            sqlParameters.Add(New SqlParameter("@DocLineID", SqlDbType.BigInt), If(IsNothing(dr("DocLineID")) Or IsDBNull(dr("DocLineID")), DBNull.Value, dr("DocLineID")))
            sqlParameters.Add(New SqlParameter("@ProductID", SqlDbType.BigInt), If(IsNothing(dr("ProductID")) Or IsDBNull(dr("ProductID")), DBNull.Value, dr("ProductID")))
            sqlParameters.Add(New SqlParameter("@MeasurementUnitID", SqlDbType.Int), dr("MeasurementUnitID"))
            sqlParameters.Add(New SqlParameter("@ProductType", SqlDbType.Char, 2), dr("ProductType"))
            sqlParameters.Add(New SqlParameter("@ProductCode", SqlDbType.VarChar, 30), dr("ProductCode"))
            sqlParameters.Add(New SqlParameter("@Height", SqlDbType.Decimal), If(IsNothing(dr("Height")) Or IsDBNull(dr("Height")), DBNull.Value, dr("Height")))
            ' Height, Width, Produced, Garbage, StockIn and StockOut are all sent as decimal(18,3)
            ' parameters.
            sqlParameters.Last.Key.Precision = 18
            sqlParameters.Last.Key.Scale = 3
            sqlParameters.Add(New SqlParameter("@Width", SqlDbType.Decimal), If(IsNothing(dr("Width")) Or IsDBNull(dr("Width")), DBNull.Value, dr("Width")))
            sqlParameters.Last.Key.Precision = 18
            sqlParameters.Last.Key.Scale = 3
            sqlParameters.Add(New SqlParameter("@Produced", SqlDbType.Decimal), If(IsNothing(dr("Produced")) Or IsDBNull(dr("Produced")), DBNull.Value, dr("Produced")))
            sqlParameters.Last.Key.Precision = 18
            sqlParameters.Last.Key.Scale = 3
            sqlParameters.Add(New SqlParameter("@Garbage", SqlDbType.Decimal), If(IsNothing(dr("Garbage")) Or IsDBNull(dr("Garbage")), DBNull.Value, dr("Garbage")))
            sqlParameters.Last.Key.Precision = 18
            sqlParameters.Last.Key.Scale = 3
            sqlParameters.Add(New SqlParameter("@StockIn", SqlDbType.Decimal), If(IsNothing(dr("StockIn")) Or IsDBNull(dr("StockIn")), DBNull.Value, dr("StockIn")))
            sqlParameters.Last.Key.Precision = 18
            sqlParameters.Last.Key.Scale = 3
            sqlParameters.Add(New SqlParameter("@StockOut", SqlDbType.Decimal), If(IsNothing(dr("StockOut")) Or IsDBNull(dr("StockOut")), DBNull.Value, dr("StockOut")))
            sqlParameters.Last.Key.Precision = 18
            sqlParameters.Last.Key.Scale = 3
            sqlParameters.Add(New SqlParameter("@Comments", SqlDbType.VarChar, 255), If(IsNothing(dr("Comments")) Or IsDBNull(dr("Comments")), DBNull.Value, dr("Comments")))
            ' The creating user is taken from the trimmed text of Principal.lblUser, not from the
            ' row.
            sqlParameters.Add(New SqlParameter("@CreatedBy", SqlDbType.VarChar, 32), Principal.lblUser.Text.Trim)

            ' One failing row aborts the whole save. If this method owns the transaction, the
            ' delete and all earlier inserts are rolled back with it.
            sqlRowsAffected = _modelContext.ExecuteNonQuery(sqlStringInsert, sqlParameters, hasError)
            If Not hasError Then
                _modelContext.LogException(_modelContext.LastException)
                If Not inTransaction Then
                    _modelContext.RollbackTransaction()
                End If
                ex = New Exception("Erro ao importar documento para Stock!")
                Return False
            End If

        Next dr

        'Caso seja utilizado o método estático Load com base no DocID 
        'ler da tabela StockDocImportTable as linhas que definem o documento em questão. Validar que este existe para ler as linhas de importação de StockDocImport.

        If _docID > 0 Then

            ' The loader signals failure through ex, not through its return value. The Boolean
            ' only says whether previously imported data was found for the document.
            Dim hasImportedDocumentData As Boolean = _LoadImportedDocumentData(_docID, ex)
            If Not IsNothing(ex) Then
                If Not inTransaction Then
                    _modelContext.RollbackTransaction()
                End If
                Return False
            End If

            ' If no imported data exists for the document, the document's own data is loaded
            ' instead.
            If Not hasImportedDocumentData Then

                _LoadDocumentData(_docID, ex)
                If Not IsNothing(ex) Then
                    If Not inTransaction Then
                        _modelContext.RollbackTransaction()
                    End If
                    Return False
                End If

            End If

            ' After loading, all three dictionaries must be set. If any is Nothing, the save fails
            ' and returns without an exception message.
            If IsNothing(_stockDocImportTableDic) Then
                If Not inTransaction Then
                    _modelContext.RollbackTransaction()
                End If
                Return False
            End If

            If IsNothing(_stockDocImportTableLockedDic) Then
                If Not inTransaction Then
                    _modelContext.RollbackTransaction()
                End If
                Return False
            End If

            If IsNothing(_stockDocImportTableDeletedDic) Then
                If Not inTransaction Then
                    _modelContext.RollbackTransaction()
                End If
                Return False
            End If

        ElseIf _batchID > 0 Then

            ' Mirrors the document branch for batches: imported batch data first, falling back to
            ' the batch's own data.
            Dim hasImportedBatchData As Boolean = _LoadImportedBatchData(_batchID, ex)
            If Not IsNothing(ex) Then
                If Not inTransaction Then
                    _modelContext.RollbackTransaction()
                End If
                Return False
            End If

            If Not hasImportedBatchData Then

                _LoadBatchData(_batchID, ex)
                If Not IsNothing(ex) Then
                    If Not inTransaction Then
                        _modelContext.RollbackTransaction()
                    End If
                    Return False
                End If

            End If

            ' The same three dictionary checks as in the document branch apply here.
            If IsNothing(_stockDocImportTableDic) Then
                If Not inTransaction Then
                    _modelContext.RollbackTransaction()
                End If
                Return False
            End If

            If IsNothing(_stockDocImportTableLockedDic) Then
                If Not inTransaction Then
                    _modelContext.RollbackTransaction()
                End If
                Return False
            End If

            If IsNothing(_stockDocImportTableDeletedDic) Then
                If Not inTransaction Then
                    _modelContext.RollbackTransaction()
                End If
                Return False
            End If

        Else
            ' With neither identifier set, the rows inserted above are rolled back only when this
            ' method owns the transaction. Inside a caller's transaction they stay pending, and
            ' the caller decides.
            If Not inTransaction Then
                _modelContext.RollbackTransaction()
            End If
            ex = New Exception("Sem identificadores para importação de Stock!")
            Return False
        End If

        If Not inTransaction Then
            ' Only a transaction opened here is committed. If the commit fails, a rollback is
            ' attempted before reporting the error.
            If Not _modelContext.CommitTransaction() Then
                _modelContext.RollbackTransaction()
                ex = New Exception("Erro ao submeter transação!")
                Return False
            End If
        End If

        ' When a caller's transaction is in use, True means the rows are written but not yet
        ' committed.
        Return True

    End Function

#End Region

End Class
