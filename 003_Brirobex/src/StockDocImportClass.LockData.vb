' Locks imported stock document rows and posts them to stock as one stock note, inside one
' database transaction. LockData first sets IsLocked on every import row, then saves a note header
' and one body line per row. Type 1 rows with no product get a new remnant product cloned from a
' model product. Type 1 and -1 rows adjust product stock, rows with garbage recount waste, and the
' batch flags are set last. The import state fields (_isStateSuccess, _data, _docID, _batchID,
' _modelContext, _loteCb, _documentoCb, _updateProductsTable) must already be filled, and a
' transaction the caller already opened is left for the caller to commit or roll back.
Imports System.Data.SqlClient
Imports Brirobex.Model

Partial Public Class StockDocImportClass

    ''' <summary>
    ''' Returns True when the rows were posted or there is nothing to post. Returns False with ex
    ''' holding a Portuguese message on the first failure. Each failure after the transaction starts
    ''' rolls back only when this method began the transaction, so one bad row undoes the locks and
    ''' rows already written.
    ''' </summary>
    Public Function LockData(Optional ByRef ex As Exception = Nothing) As Boolean

        ' Clears ex first, so a True result always comes back with ex as Nothing, even if the
        ' caller passed in an old exception.
        ex = Nothing

        ' Precondition: the state flag must already be set, or the method fails before touching
        ' the database.
        If Not Me._isStateSuccess Then
            ex = New Exception("Erro: A classe de importação não foi inicializada corretamente!")
            Return False
        End If

        'Save Data
        '---------
        If IsNothing(Me._data) Then Return True
        ' A null table or zero rows returns True at once, without starting a transaction. In that
        ' case the batch flags near the end are not updated either.
        If Me._data.Rows.Count = 0 Then Return True

        ' Fails only when both identifiers are non-positive, so one positive id is enough. For
        ' example, docID 5 with batchID 0 passes this check.
        If Me._docID <= 0 AndAlso Me._batchID <= 0 Then
            ex = New Exception("Erro ao obter identificadores de importação de Stock!")
            Return False
        End If

        ' A new dictionary is built for every statement, so no parameter from an earlier statement
        ' is passed to the next one.
        Dim dbParameters As Dictionary(Of SqlParameter, Object)

        Dim sqlStep As String = String.Empty
        ' This flag is used as the result of the StockZero insert for products, while Rs is used
        ' for the other statements. Both are read right after the call that receives them.
        Dim success As Boolean = False 'Para controlar Falhas de Parâmetros
        Dim Rs As Boolean = False 'Propriedade de comandos executados na BD
        ' Taken from IsInTransaction. When True, this method never begins, commits or rolls back,
        ' and every failure branch checks it before calling RollbackTransaction.
        Dim leaveTransOpen As Boolean = False 'Inserido externamente se true, presume-se que não é iniciada nem submetida dentro da função

        ' The lock statement only touches active import records, matched by the row's ID. Success
        ' is judged by Rs alone.
        sqlStep &= "UPDATE StockDocImport" & vbNewLine
        sqlStep &= "SET" & vbNewLine
        sqlStep &= "    IsLocked = 1" & vbNewLine
        sqlStep &= "WHERE" & vbNewLine
        sqlStep &= "    ISActive = 1" & vbNewLine
        sqlStep &= "    AND ID = @ID" & vbNewLine

        'Start Transaction
        '-----------------
        leaveTransOpen = Me._modelContext.IsInTransaction

        ' A transaction is begun only when none is active. If it cannot be begun, the method fails
        ' before any write.
        If Not leaveTransOpen AndAlso Not Me._modelContext.BeginTransaction() Then
            ex = New Exception("Erro ao iniciar transação!")
            Return False
        End If

        ' First pass: every import row is locked before any stock work, so all lock updates happen
        ' inside the transaction before the header is created.
        For Each strRegistro As DataRow In Me._data.Rows

            dbParameters = New Dictionary(Of SqlParameter, Object)
            ' A row ID of Nothing is sent as DBNull.
            dbParameters.Add(New SqlParameter("@ID", SqlDbType.BigInt), If(IsNothing(strRegistro("ID")), DBNull.Value, strRegistro("ID")))

            'Execute Non-Query
            Me._modelContext.ExecuteNonQuery(sqlStep, dbParameters, Rs)
            ' On failure the context's last exception is logged before the rollback, so the
            ' database error is kept even though ex carries only a generic message.
            If Not Rs Then

                Me._modelContext.LogException(Me._modelContext.LastException)

                If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                ex = New Exception("Erro ao bloquear importação de documento para Stock!")
                Return False

            End If

        Next 'For Each strRegistro As DataRow In Me._data.Rows

        ' Rows are already known to exist here because zero rows returned earlier. Everything
        ' below runs in the same transaction as the locks.
        If Me._data.Rows.Count > 0 Then

            ' Loads the document type record for stock notes. Its EntityId becomes the header's
            ' DocTypeID and its GetDate supplies the note timestamp.
            Dim stockNotesDocType As New TiposDocumentosTable(Me._modelContext, DocumentoCbTable.TipoDocumento.NotaStock, Nothing)
            If Not stockNotesDocType.Refresh() Then

                If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                ex = New Exception("Erro ao ler tipo de documento para cabeçalho de nota de stock para Atualizar Stock!")
                Return False

            End If

            ' Both identifiers of the document type must be present and positive, and each case
            ' has its own message.
            If IsNothing(stockNotesDocType.EntityId) Or IsNothing(stockNotesDocType.EntityId2) Then

                If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                ex = New Exception("Erro: Tipo de Documento para criação de Nota de Stock Sem Código (Vazio) para Atualizar Stock!")
                Return False

            End If

            If stockNotesDocType.EntityId <= 0 Or stockNotesDocType.EntityId2 <= 0 Then

                If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                ex = New Exception("Erro: Tipo de Documento para criação de Nota de Stock Sem Código para Atualizar Stock!")
                Return False

            End If

            ' Reads the default serial code for the stock note type. ORDER BY ID DESC means the
            ' newest default row wins when several exist.
            Dim serieNota As String = CType(Me._modelContext.ExecuteScalar("SELECT SerialCode FROM SerialDocType WHERE IsDefault = 1 AND DocTypeID = " & Brirobex.Model.DocumentoCbTable.TipoDocumento.NotaStock & " ORDER BY ID DESC"), String)

            ' Nothing here means the scalar query returned no value.
            If IsNothing(serieNota) Then

                If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                ex = New Exception("Erro ao obter série de documento para de Nota de Stock!")
                Return False

            End If

            ' A serial code made only of spaces is rejected too. For example, "  " trims to length
            ' 0.
            If serieNota.Trim.Length = 0 Then

                If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                ex = New Exception("Erro ao obter série de documento para de Nota de Stock (0)!")
                Return False

            End If

            ' GetDate is mapped to Date.MinValue when it returns Nothing, and that value then
            ' means failure. The one docDate is reused for DocDate, CreatedAt, both SourceDate
            ' defaults, body lines and the product Modified text.
            Dim docDate As Date = If(stockNotesDocType.GetDate, Date.MinValue)
            If docDate = Date.MinValue Then

                If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                ex = New Exception("Erro ao obter data do servidor para Atualizar Stock!")
                Return False

            End If

            ' nextNumForSerie and the serial code are handed to GetEmissaoNextCode2, whose result
            ' becomes the note Code.
            Dim nextNumForSerie As Integer = 0
            Dim newStockHeader As New StockHeaderTable(Me._modelContext, Nothing, Nothing)
            With newStockHeader
                .Init()
                .DocTypeID = stockNotesDocType.EntityId
                .Code = .GetEmissaoNextCode2(True, serieNota, nextNumForSerie)
                .DocDate = docDate
                ' The source ids are Nothing when the matching source object is absent, so a note
                ' can have a document source, a batch source, both or neither.
                If IsNothing(Me._documentoCb) Then
                    .SourceDocID = Nothing
                Else
                    .SourceDocID = Me._documentoCb.Codigo_Auto
                End If
                If IsNothing(Me._loteCb) Then
                    .SourceBatchID = Nothing
                Else
                    .SourceBatchID = Me._loteCb.Cod_Lote
                End If
                ' SourceDate precedence: batch date first. Otherwise a supplier document gives
                ' DataDocFor and a client document gives DataEmissao. Otherwise docDate stays, for
                ' example for a document whose type is in neither list.
                .SourceDate = docDate
                If Not IsNothing(Me._loteCb) Then
                    .SourceDate = Me._loteCb.Data
                Else
                    If Not IsNothing(Me._documentoCb) Then
                        If DocumentoCbTable.TipoDocumentosFornecedor.Contains(Me._documentoCb.Tipo_Doc) Then
                            .SourceDate = Me._documentoCb.DataDocFor
                        ElseIf DocumentoCbTable.TipoDocumentosCliente.Contains(Me._documentoCb.Tipo_Doc) Then
                            .SourceDate = Me._documentoCb.DataEmissao
                        End If
                    End If
                End If
                ' Lines is the number of import rows, one body line per row below.
                .Lines = Me._data.Rows.Count
                .IsActive = True
                .CreatedAt = docDate
                ' The user name is stored as shown on the label, untrimmed, while the StockZero
                ' inserts use the trimmed text.
                .CreatedBy = Principal.lblUser.Text
            End With

            ' The header must be saved before the body loop because each body line takes its
            ' StockHeaderID from it.
            If newStockHeader.Save = False Then

                If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                ex = New Exception("Erro ao criar cabeçalho de nota de stock!")
                Return False

            End If

            ' Second pass, one row at a time. A failure on any row returns at once, and the
            ' rollback (when owned) discards the header and the earlier lines.
            For Each strRegistro As DataRow In Me._data.Rows

                ' Only incoming rows (Type 1) without a ProductID create a product. Rows that
                ' already have one skip straight to the body line.
                If strRegistro("Type") = 1 And (IsNothing(strRegistro("ProductID")) Or IsDBNull(strRegistro("ProductID"))) Then

                    Dim newProductID As Long = -1
                    Rs = False

                    dbParameters = New Dictionary(Of SqlParameter, Object)
                    dbParameters.Add(New SqlParameter("@ProductCode", SqlDbType.VarChar, 30), strRegistro("ProductCode"))

                    ' The model is the lowest Cod_Auto among active, stock-moving products with
                    ' the row's ProductCode.
                    Dim sqlQuery As String = "SELECT TOP 1 Cod_Auto AS ID FROM Produtos WHERE Move_Stock = 1 AND Activo = 1 AND Codigo = @ProductCode ORDER BY Cod_Auto ASC"
                    Dim queryResult As Object = Me._modelContext.ExecuteScalar(sqlQuery, dbParameters, Rs)
                    If Not Rs Then

                        Me._modelContext.LogException(Me._modelContext.LastException)

                        If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                        ex = New Exception("Erro ao Procurar Modelo de Artigo para Reintrodução de Stock!")
                        Return False

                    End If

                    ' No matching model gives a non-numeric result and fails the whole import.
                    If Not IsNumeric(queryResult) Then

                        If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                        ex = New Exception("Erro ao Procurar Modelo de Artigo para Reintrodução de Stock (ID inválido)!")
                        Return False

                    End If

                    ' The model is loaded in full because its code, thickness, film and waste
                    ' settings feed the barcode, weight, warehouse and easel below.
                    Dim modelProduct As New ProdutosTable(Me._modelContext, queryResult, Nothing)
                    If Not modelProduct.Refresh() Then

                        Me._modelContext.LogException(Me._modelContext.LastException)

                        If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                        ex = New Exception("Erro ao obter Produto Modelo para Reintrodução de Stock!")
                        Return False

                    End If

                    ' INSERT ... SELECT copies every listed column from the model. Stock columns
                    ' are forced to 0, and Med_X/Med_Y are taken from the row's Width/Height. The
                    ' trailing SCOPE_IDENTITY() in the same batch returns the new Cod_Auto as the
                    ' scalar result.
                    sqlQuery = "INSERT INTO PRODUTOS (Codigo,Descricao,Categoria,Tipo_Prod_1,Tipo_Prod_2,Tipo_Prod_3,Tipo_Prod_4,Tipo_Prod_5,Tipo_Prod_6,Peso,Cor,Espessura,Recorte_X1,Recorte_Y1,Recorte_X2,Recorte_Y2,Distancia_Min,Molatura,Transv_X,Transv_Y,Desperdicio_X,Desperdicio_Y,Rec_Aut_Form,Ang_Rec_Aut,Armazem,Cavalete,Med_X,Med_Y,Transv_XY,Desperdicio,Notas,UM_Compra,UM_Venda,ModoCalculo,IVA,Fornecedor,Ref_Forn,Pelicula,Espessura2,Camara,Pelicula2,Espessura3,Existencias,Existen_Dispon,Existen_Encom,Existen_Min,CBarras,Modificado,TpPeca,GrupoContab,Move_Stock,Prioritario,Tipo,Quant_Etiq_Print,TpTemperado,TipoProd,Cons_Silica,Activo, Lixo, CxButylKgM,CxMontagemKgM,CxSilicaKgM,DesperdicioRetCh_X,DesperdicioRetCh_Y) SELECT Codigo,Descricao,Categoria,Tipo_Prod_1,Tipo_Prod_2,Tipo_Prod_3,Tipo_Prod_4,Tipo_Prod_5,Tipo_Prod_6,Peso,Cor,Espessura,Recorte_X1,Recorte_Y1,Recorte_X2,Recorte_Y2,Distancia_Min,Molatura,Transv_X,Transv_Y,Desperdicio_X,Desperdicio_Y,Rec_Aut_Form,Ang_Rec_Aut,Armazem,Cavalete,@Width,@Height,Transv_XY,Desperdicio,Notas,UM_Compra,UM_Venda,ModoCalculo,IVA,Fornecedor,Ref_Forn,Pelicula,Espessura2,Camara,Pelicula2,Espessura3,0 AS Existencias,0 AS Existen_Dispon,0 AS Existen_Encom,Existen_Min,CBarras,Modificado,TpPeca,GrupoContab,Move_Stock,Prioritario,Tipo,Quant_Etiq_Print,TpTemperado,TipoProd,Cons_Silica,Activo, Lixo, CxButylKgM,CxMontagemKgM,CxSilicaKgM,DesperdicioRetCh_X,DesperdicioRetCh_Y FROM PRODUTOS WHERE Cod_Auto = @ProductID SELECT SCOPE_IDENTITY()"
                    Rs = False

                    dbParameters = New Dictionary(Of SqlParameter, Object)
                    ' The row's Width and Height replace the model's Med_X and Med_Y in the cloned
                    ' record.
                    dbParameters.Add(New SqlParameter("@ProductID", SqlDbType.BigInt), modelProduct.EntityId)
                    dbParameters.Add(New SqlParameter("@Height", SqlDbType.Float), strRegistro("Height"))
                    dbParameters.Add(New SqlParameter("@Width", SqlDbType.Float), strRegistro("Width"))

                    queryResult = Me._modelContext.ExecuteScalar(sqlQuery, dbParameters, Rs)
                    If Not Rs Then

                        Me._modelContext.LogException(Me._modelContext.LastException)

                        If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                        ex = New Exception("Erro ao Criar Artigo para Reintrodução de Stock!")
                        Return False

                    End If

                    ' The new Cod_Auto from SCOPE_IDENTITY becomes newProductID. A non-numeric
                    ' result, such as no identity, fails the row.
                    If IsNumeric(queryResult) Then
                        newProductID = CLng(queryResult)
                    Else

                        Me._modelContext.LogException(Me._modelContext.LastException)

                        If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                        ex = New Exception("Erro ao Criar Artigo para Reintrodução de Stock (ID inválido)!")
                        Return False

                    End If

                    ' The barcode is the new id and model code between asterisks. For example, id
                    ' 1234 with code VID4 gives "*1234-VID4*".
                    Dim barCode As String = "*" & newProductID & "-" & modelProduct.Codigo & "*"
                    ' Weight is worked out from the row's height and width with the model's two
                    ' thicknesses and film. Each value goes through CDec, so a non-numeric cell
                    ' throws instead of returning False.
                    Dim weight As Decimal = GetPesoAuto(CDec(strRegistro("Height")), CDec(strRegistro("Width")), CDec(modelProduct.Espessura), CDec(modelProduct.Espessura2), CDec(modelProduct.Pelicula))
                    ' CInt rounds the measures to whole numbers, with halves going to the even
                    ' number. For example, 1500.5 becomes 1500 and 1501.5 becomes 1502. These
                    ' rounded values pick the warehouse and easel.
                    Dim warehouse As String = Funcoes_Partilhadas.GetArmazemParaMedidasRetalho(CInt(strRegistro("Height")), CInt(strRegistro("Width")), modelProduct.Desperdicio, modelProduct.Desperdicio_Y, modelProduct.Desperdicio_X, modelProduct.DesperdicioRetCh_Y, modelProduct.DesperdicioRetCh_X)
                    Dim easel As String = Funcoes_Partilhadas.GetCavaleteParaMedidasRetalho(CInt(strRegistro("Height")), CInt(strRegistro("Width")), modelProduct.Desperdicio, modelProduct.Desperdicio_Y, modelProduct.Desperdicio_X, modelProduct.DesperdicioRetCh_Y, modelProduct.DesperdicioRetCh_X)
                    ' Modified is the trimmed user name, " a ", then day/month/year and
                    ' hour:minute of docDate. Day, month, hour and minute are padded to two
                    ' digits, so day 3 becomes "03".
                    Dim modified As String = Principal.lblUser.Text.Trim & " a " & docDate.Day.ToString("D2") & "/" & docDate.Month.ToString("D2") & "/" & docDate.Year & " - " & docDate.Hour.ToString("D2") & ":" & docDate.Minute.ToString("D2")

                    ' This update overrides the values copied from the model. All stock fields
                    ' become 0, the product is active, moves stock and is not priority, and it
                    ' gets its own barcode, measures, weight, location and Modified text.
                    sqlQuery = "UPDATE Produtos SET" & vbNewLine
                    sqlQuery &= "    Existen_Dispon = 0" & vbNewLine
                    sqlQuery &= "    , Existen_Encom = 0" & vbNewLine
                    sqlQuery &= "    , Existen_Min = 0" & vbNewLine
                    sqlQuery &= "    , Move_Stock = 1" & vbNewLine
                    sqlQuery &= "    , Prioritario = 0" & vbNewLine
                    sqlQuery &= "    , Activo = 1" & vbNewLine
                    sqlQuery &= "    , CBarras = @BarCode" & vbNewLine
                    sqlQuery &= "    , Med_Y = @Height" & vbNewLine
                    sqlQuery &= "    , MED_X = @Width" & vbNewLine
                    sqlQuery &= "    , Peso = @Weight" & vbNewLine
                    sqlQuery &= "    , Armazem = @Warehouse" & vbNewLine
                    sqlQuery &= "    , Cavalete = @Easel" & vbNewLine
                    sqlQuery &= "    , Existencias = @Quantity" & vbNewLine
                    sqlQuery &= "    , Modificado = @Modified" & vbNewLine
                    sqlQuery &= "WHERE Cod_Auto = @ProductID"
                    Rs = False

                    dbParameters = New Dictionary(Of SqlParameter, Object)
                    dbParameters.Add(New SqlParameter("@BarCode", SqlDbType.VarChar, 50), barCode)
                    dbParameters.Add(New SqlParameter("@Height", SqlDbType.Float), strRegistro("Height"))
                    dbParameters.Add(New SqlParameter("@Width", SqlDbType.Float), strRegistro("Width"))
                    dbParameters.Add(New SqlParameter("@Weight", SqlDbType.Float), weight)
                    dbParameters.Add(New SqlParameter("@Warehouse", SqlDbType.VarChar, 50), warehouse)
                    dbParameters.Add(New SqlParameter("@Easel", SqlDbType.VarChar, 50), easel)
                    ' Quantity is a fixed 0 at precision 18, scale 3. Stock for the remnant is
                    ' added later through the Type 1 branch from the row's StockIn.
                    dbParameters.Add(New SqlParameter("@Quantity", SqlDbType.Decimal), 0)
                    dbParameters.Last.Key.Precision = 18
                    dbParameters.Last.Key.Scale = 3
                    dbParameters.Add(New SqlParameter("@Modified", SqlDbType.VarChar, 50), modified)
                    dbParameters.Add(New SqlParameter("@ProductID", SqlDbType.BigInt), newProductID)

                    Me._modelContext.ExecuteNonQuery(sqlQuery, dbParameters, Rs)
                    If Not Rs Then

                        Me._modelContext.LogException(Me._modelContext.LastException)

                        If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                        ex = New Exception("Erro ao Actualizar Artigo para Reintrodução de Stock!")
                        Return False

                    End If

                    ' The product is reloaded by its new id so the StockZero check and insert
                    ' below use the saved values.
                    Dim newProduct As New ProdutosTable(Me._modelContext, newProductID, Nothing)
                    If Not newProduct.Refresh() Then

                        Me._modelContext.LogException(Me._modelContext.LastException)

                        If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                        ex = New Exception("Erro ao obter retalho inserido em stock!")
                        Return False

                    End If

                    If IsNothing(newProduct.EntityId) Then

                        If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                        ex = New Exception("Erro ao obter retalho inserido em stock (ID)!")
                        Return False

                    End If

                    ' HasStockZero has three states: Nothing means the check failed, False means
                    ' no StockZero record exists yet, and True means one exists.
                    Dim hasRemnantStockZero As Boolean? = newProduct.HasStockZero
                    If IsNothing(hasRemnantStockZero) Then

                        If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                        ex = New Exception("Erro ao obter estado de stock inicial de produto para atualização de stock (" & modelProduct.EntityId2 & If(Not IsNothing(modelProduct.Med_X) And Not IsNothing(modelProduct.Med_Y), If(((modelProduct.Med_X > 0) And (modelProduct.Med_Y > 0)), "(" & modelProduct.Med_X & "x" & modelProduct.Med_Y & ")", ""), "") & ")!")
                        Return False

                    End If

                    If Not hasRemnantStockZero Then

                        ' Creates the initial-stock record with Stock 0, keyed by the product id
                        ' and code. Height comes from Med_Y and Width from Med_X, each at
                        ' precision 18, scale 3.
                        sqlQuery = "INSERT INTO StockZero (ID, Code, Height, Width, Stock, IsArchived, CreatedAt, CreatedBy) VALUES (@ID, @Code, @Height, @Width, 0, 0, GETDATE(), @CreatedBy)"
                        Rs = False

                        dbParameters = New Dictionary(Of SqlParameter, Object)
                        dbParameters.Add(New SqlParameter("@ID", SqlDbType.BigInt), newProduct.EntityId)
                        dbParameters.Add(New SqlParameter("@Code", SqlDbType.VarChar, 50), newProduct.EntityId2)
                        dbParameters.Add(New SqlParameter("@Height", SqlDbType.Decimal), newProduct.Med_Y)
                        dbParameters.Last.Key.Precision = 18
                        dbParameters.Last.Key.Scale = 3
                        dbParameters.Add(New SqlParameter("@Width", SqlDbType.Decimal), newProduct.Med_X)
                        dbParameters.Last.Key.Precision = 18
                        dbParameters.Last.Key.Scale = 3
                        dbParameters.Add(New SqlParameter("@CreatedBy", SqlDbType.VarChar, 32), Principal.lblUser.Text.Trim)

                        'Execute Non-Query
                        Me._modelContext.ExecuteNonQuery(sqlQuery, dbParameters, Rs)
                        If Not Rs Then

                            Me._modelContext.LogException(Me._modelContext.LastException)

                            If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                            ex = New Exception("Erro ao Gravar Existências Iniciais de Retalho!")
                            Return False

                        End If

                        ' The state is read again after the insert, and anything but True fails,
                        ' so the record is confirmed before the product is used.
                        hasRemnantStockZero = newProduct.HasStockZero
                        If IsNothing(hasRemnantStockZero) Then

                            If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                            ex = New Exception("Erro ao obter estado de stock inicial de retalho para atualização de stock (" & newProduct.EntityId2 & If(Not IsNothing(newProduct.Med_X) And Not IsNothing(newProduct.Med_Y), If(((newProduct.Med_X > 0) And (newProduct.Med_Y > 0)), "(" & newProduct.Med_X & "x" & newProduct.Med_Y & ")", ""), "") & ")!")
                            Return False

                        End If

                        If Not hasRemnantStockZero Then

                            If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                            ex = New Exception("Erro ao obter estado de stock inicial de produto para atualização de stock (" & newProduct.EntityId2 & If(Not IsNothing(newProduct.Med_X) And Not IsNothing(newProduct.Med_Y), If(((newProduct.Med_X > 0) And (newProduct.Med_Y > 0)), "(" & newProduct.Med_X & "x" & newProduct.Med_Y & ")", ""), "") & ")!")
                            Return False

                        End If

                    End If

                    ' The new id is written back into the in-memory DataRow, so the body line
                    ' below gets this ProductID and _data keeps it after the call.
                    strRegistro("ProductID") = newProductID

                End If

                ' Every row gets a body line, whatever its Type, linked to the header saved above.
                Dim newStockDetail As New StockBodyTable(Me._modelContext, Nothing, Nothing)
                With newStockDetail
                    .Init()
                    .StockHeaderID = newStockHeader.EntityId
                    ' Only a positive import ID links the line to its import record, and zero or
                    ' negative IDs leave the link empty. The comparison is late-bound on the cell
                    ' value.
                    If strRegistro("ID") > 0 Then
                        .StockDocImportID = strRegistro("ID")
                    Else
                        .StockDocImportID = Nothing
                    End If
                    .Type = strRegistro("Type")
                    .StockTypeID = strRegistro("StockTypeID")
                    ' Optional columns map both Nothing and DBNull to Nothing. Type, StockTypeID,
                    ' MeasurementUnitID, ProductType and ProductCode are copied without that
                    ' check.
                    If IsNothing(strRegistro("BatchID")) Or IsDBNull(strRegistro("BatchID")) Then
                        .BatchID = Nothing
                    Else
                        .BatchID = strRegistro("BatchID")
                    End If
                    If IsNothing(strRegistro("BatchLineID")) Or IsDBNull(strRegistro("BatchLineID")) Then
                        .BatchLineID = Nothing
                    Else
                        .BatchLineID = strRegistro("BatchLineID")
                    End If
                    If IsNothing(strRegistro("DocID")) Or IsDBNull(strRegistro("DocID")) Then
                        .DocID = Nothing
                    Else
                        .DocID = strRegistro("DocID")
                    End If
                    If IsNothing(strRegistro("DocLineID")) Or IsDBNull(strRegistro("DocLineID")) Then
                        .DocLineID = Nothing
                    Else
                        .DocLineID = strRegistro("DocLineID")
                    End If
                    If IsNothing(strRegistro("ProductID")) Or IsDBNull(strRegistro("ProductID")) Then
                        .ProductID = Nothing
                    Else
                        .ProductID = strRegistro("ProductID")
                    End If
                    .MeasurementUnitID = strRegistro("MeasurementUnitID")
                    .ProductType = strRegistro("ProductType")
                    .ProductCode = strRegistro("ProductCode")
                    If IsNothing(strRegistro("Height")) Or IsDBNull(strRegistro("Height")) Then
                        .Height = Nothing
                    Else
                        .Height = strRegistro("Height")
                    End If
                    If IsNothing(strRegistro("Width")) Or IsDBNull(strRegistro("Width")) Then
                        .Width = Nothing
                    Else
                        .Width = strRegistro("Width")
                    End If
                    If IsNothing(strRegistro("Produced")) Or IsDBNull(strRegistro("Produced")) Then
                        .Produced = Nothing
                    Else
                        .Produced = strRegistro("Produced")
                    End If
                    If IsNothing(strRegistro("Garbage")) Or IsDBNull(strRegistro("Garbage")) Then
                        .Garbage = Nothing
                    Else
                        .Garbage = strRegistro("Garbage")
                    End If
                    If IsNothing(strRegistro("StockIn")) Or IsDBNull(strRegistro("StockIn")) Then
                        .StockIn = Nothing
                    Else
                        .StockIn = If(IsDBNull(strRegistro("StockIn")), Nothing, strRegistro("StockIn"))
                    End If
                    If IsNothing(strRegistro("StockOut")) Or IsDBNull(strRegistro("StockOut")) Then
                        .StockOut = Nothing
                    Else
                        .StockOut = strRegistro("StockOut")
                    End If
                    If IsNothing(strRegistro("Comments")) Or IsDBNull(strRegistro("Comments")) Then
                        .Comments = Nothing
                    Else
                        .Comments = strRegistro("Comments")
                    End If
                    ' Lines are created active and not archived, with the same timestamp and user
                    ' as the header.
                    .IsArchived = 0
                    .IsActive = 1
                    .CreatedAt = docDate
                    .CreatedBy = Principal.lblUser.Text
                End With

                ' A failed line save rolls back (when owned) before the context exception is
                ' logged.
                If newStockDetail.Save = False Then

                    If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                    Me._modelContext.LogException(Me._modelContext.LastException)

                    ex = New Exception("Erro ao criar linha de nota de stock!")
                    Return False

                End If

                ' Stock quantities change only for Type -1 (StockOut) and Type 1 (StockIn). Other
                ' types only get the body line and the garbage step.
                If newStockDetail.Type = -1 Or newStockDetail.Type = 1 Then

                    ' Both the product id and code must be on the line. For a Type 1 row this is
                    ' the existing product or the remnant just created.
                    If IsNothing(newStockDetail.ProductID) Or IsNothing(newStockDetail.ProductCode) Then

                        If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                        ex = New Exception("Erro ao obter ID de produto para atualização de stock!")
                        Return False

                    End If

                    ' Loads the product through the saved line. Its Existencias is the value
                    ' checked and changed below.
                    Dim objProduto As ProdutosTable = newStockDetail.GetProduto
                    If IsNothing(objProduto) Then

                        If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                        ex = New Exception("Erro ao obter produto para atualização de stock!")
                        Return False

                    End If

                    If IsNothing(objProduto.EntityId) Then

                        If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                        ex = New Exception("Erro ao obter produto para atualização de stock (ID)!")
                        Return False

                    End If

                    '2019-01-24
                    'Existe um erro com Desperdício de Artefactos que conduz a que estes não obtenham stock!
                    'Esta separação encarrega-se de garantir que seja possível adicionar tal stock
                    Dim hasStockZero As Boolean? = objProduto.HasStockZero
                    ' Same three-state StockZero pattern as for remnants: Nothing fails, False
                    ' inserts a record, and the insert must then read back as True.
                    If IsNothing(hasStockZero) Then

                        If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                        ex = New Exception("Erro ao obter estado de stock inicial de produto para atualização de stock (" & objProduto.EntityId2 & If(Not IsNothing(objProduto.Med_X) And Not IsNothing(objProduto.Med_Y), If(((objProduto.Med_X > 0) And (objProduto.Med_Y > 0)), "(" & objProduto.Med_X & "x" & objProduto.Med_Y & ")", ""), "") & ")!")
                        Return False

                    End If

                    Dim insertZeroStockRecord As Boolean = Not CType(hasStockZero, Boolean)

                    If insertZeroStockRecord Then

                        ' sqlStep is reused here and overwrites the lock statement, which is no
                        ' longer needed because the lock pass has finished.
                        sqlStep = "INSERT INTO StockZero (ID, Code, Height, Width, Stock, IsArchived, CreatedAt, CreatedBy) VALUES (@ID, @Code, @Height, @Width, 0, 0, GETDATE(), @CreatedBy)"

                        success = False

                        dbParameters = New Dictionary(Of SqlParameter, Object)
                        dbParameters.Add(New SqlClient.SqlParameter("@ID", SqlDbType.BigInt), objProduto.EntityId)
                        dbParameters.Add(New SqlClient.SqlParameter("@Code", SqlDbType.VarChar, 50), objProduto.EntityId2)
                        dbParameters.Add(New SqlClient.SqlParameter("@Height", SqlDbType.Decimal), objProduto.Med_Y)
                        dbParameters.Last.Key.Precision = 18
                        dbParameters.Last.Key.Scale = 3
                        dbParameters.Add(New SqlClient.SqlParameter("@Width", SqlDbType.Decimal), objProduto.Med_X)
                        dbParameters.Last.Key.Precision = 18
                        dbParameters.Last.Key.Scale = 3
                        dbParameters.Add(New SqlClient.SqlParameter("@CreatedBy", SqlDbType.VarChar, 32), Principal.lblUser.Text.Trim)

                        'Execute Non-Query
                        Me._modelContext.ExecuteNonQuery(sqlStep, dbParameters, success)
                        If Not success Then

                            Me._modelContext.LogException(Me._modelContext.LastException)

                            If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                            ex = New Exception("Erro ao Gravar Existências Iniciais de Produto!")
                            Return False

                        End If

                        hasStockZero = objProduto.HasStockZero
                        If IsNothing(hasStockZero) Then

                            If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                            ex = New Exception("Erro ao obter estado de stock inicial de produto para atualização de stock (" & objProduto.EntityId2 & If(Not IsNothing(objProduto.Med_X) And Not IsNothing(objProduto.Med_Y), If(((objProduto.Med_X > 0) And (objProduto.Med_Y > 0)), "(" & objProduto.Med_X & "x" & objProduto.Med_Y & ")", ""), "") & ")!")
                            Return False

                        End If

                        If Not CType(hasStockZero, Boolean) Then

                            If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                            ex = New Exception("Erro ao obter estado de stock inicial de produto para atualização de stock (" & objProduto.EntityId2 & If(Not IsNothing(objProduto.Med_X) And Not IsNothing(objProduto.Med_Y), If(((objProduto.Med_X > 0) And (objProduto.Med_Y > 0)), "(" & objProduto.Med_X & "x" & objProduto.Med_Y & ")", ""), "") & ")!")
                            Return False

                        End If

                    End If

                    ' A negative initial-stock value is an error. Zero is accepted.
                    Dim initialStock As Decimal = objProduto.GetStockZero
                    If initialStock < 0 Then

                        If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                        ex = New Exception("Erro ao obter stock inicial de produto para atualização de stock (" & objProduto.EntityId2 & If(Not IsNothing(objProduto.Med_X) And Not IsNothing(objProduto.Med_Y), If(((objProduto.Med_X > 0) And (objProduto.Med_Y > 0)), "(" & objProduto.Med_X & "x" & objProduto.Med_Y & ")", ""), "") & ")!")
                        Return False

                    End If

                    ' Existencias must be numeric and not negative before any change, so stock
                    ' that is already negative blocks the import.
                    If Not IsNumeric(objProduto.Existencias) Then

                        If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                        ex = New Exception("Erro ao obter existências de produto para verificação de stock (" & objProduto.EntityId2 & ")!")
                        Return False

                    End If

                    If objProduto.Existencias < 0 Then

                        If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                        ex = New Exception("Erro ao obter número válido de existências de produto para verificação de stock (" & objProduto.EntityId2 & " {Existencias: " & objProduto.Existencias & "})!")
                        Return False

                    End If

                    ' updateProducts starts from the class flag. It is cleared for this line when
                    ' its document line has non-blank OFM_StockOut_IDs. For example, a value of "
                    ' " trims to empty and leaves the flag unchanged.
                    Dim updateProducts As Boolean = Me._updateProductsTable

                    If IsNumeric(newStockDetail.DocLineID) Then

                        Dim docLine As DocumentoLnTable = newStockDetail.GetDocumentLine

                        If IsNothing(docLine) Then

                            If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                            ex = New Exception("Erro ao obter linha de documento (" & newStockDetail.DocLineID & ")!")
                            Return False

                        End If

                        If Not IsNothing(docLine.OFM_StockOut_IDs) Then

                            If docLine.OFM_StockOut_IDs.Trim.Length > 0 Then updateProducts = False

                        End If

                    End If

                    Dim kitBom As String = String.Empty
                    ' CountProduct gives the product's stock count, with kitBom added to the error
                    ' message. A negative count fails only while updateProducts is True.
                    Dim kBStock As Decimal = newStockDetail.CountProduct(kitBom)
                    If kBStock < 0 And updateProducts Then

                        If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                        ex = New Exception("Erro ao obter contagem de stock de produto para verificação de stock (" & objProduto.EntityId2 & ")!" & vbNewLine & kitBom)
                        Return False

                    End If

                    ' updateProducts can only be True when _updateProductsTable is True, so this
                    ' condition is the same as Type -1 with updateProducts still set.
                    If newStockDetail.Type = -1 AndAlso (Me._updateProductsTable And updateProducts) Then

                        If Not IsNumeric(newStockDetail.StockOut) Then

                            If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                            ex = New Exception("Erro ao obter valor de saída de Stock(" & objProduto.EntityId2 & ")!")
                            Return False

                        End If

                        If newStockDetail.StockOut < 0 Then

                            If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                            ex = New Exception("Erro ao obter valor válido de saída de Stock (" & objProduto.EntityId2 & ")!")
                            Return False

                        End If

                        ' Here a negative count means not enough stock rather than a read error.
                        If kBStock < 0 Then

                            If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                            ex = New Exception("Não existe Stock suficiente para concluír a operação (" & objProduto.EntityId2 & ")!")
                            Return False

                        End If

                        'Não atrapalhar o Stock Inicial de Artigo Zero. O sistema não Zera exentricências de Artefactos para Artefacros
                        'Nem este sistema se encarrega de actualizar stock para Artefactos
                        'Existências com Movimentações de Stock para Produtos devido a importação externa (ficheiros XML) não são sistemáticos
                        objProduto.Existencias = objProduto.Existencias - newStockDetail.StockOut
                        If objProduto.Existencias < 0 Then

                            If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                            ex = New Exception("Não existe Stock suficiente para concluír a operação (" & objProduto.EntityId2 & ")!")
                            Return False

                        End If

                        ' Only the Existencias column is written, so other product fields loaded
                        ' earlier are not saved over.
                        If Not objProduto.Save(New String() {"Existencias"}) Then

                            If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                            ex = New Exception("Erro ao actualizar existências de produto (" & objProduto.EntityId2 & ")!")
                            Return False

                        End If

                    End If

                    ' Stock in depends only on the class flag and not on the document-line OFM
                    ' check. For example, Existencias 6 with StockIn 3 is saved as 9.
                    If newStockDetail.Type = 1 Then

                        If Not IsNumeric(newStockDetail.StockIn) Then

                            If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                            ex = New Exception("Erro ao obter valor de entrada de Stock(" & objProduto.EntityId2 & ")!")
                            Return False

                        End If

                        If newStockDetail.StockIn < 0 Then

                            If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                            ex = New Exception("Erro ao obter valor válido de entrada de Stock (" & objProduto.EntityId2 & ")!")
                            Return False

                        End If

                        If Me._updateProductsTable Then

                            'Não atrapalhar o Stock Inicial de Artigo Zero. O sistema não Zera exentricências de Artefactos para Artefacros
                            'Nem este sistema se encarrega de actualizar stock para Artefactos
                            'Existências com Movimentações de Stock para Produtos devido a importação externa (ficheiros XML) não são sistemáticos
                            objProduto.Existencias = objProduto.Existencias + newStockDetail.StockIn

                            If Not objProduto.Save(New String() {"Existencias"}) Then

                                If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                                ex = New Exception("Erro ao actualizar existências de produto (" & objProduto.EntityId2 & ")!")
                                Return False

                            End If

                        End If

                    End If

                    ' kBStock was taken after the line was saved and before Existencias changed.
                    ' While updateProducts is set, the adjusted Existencias must equal it. For
                    ' example, 9 against 9 passes, and 9 against 8 fails with both numbers in the
                    ' message.
                    If objProduto.Existencias <> kBStock AndAlso updateProducts Then

                        If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                        ex = New Exception("As Existências do Produto diferem da Contagem de Stock [" & objProduto.EntityId2 & If(Not IsNothing(objProduto.Med_Y) And Not IsNothing(objProduto.Med_X), If(((objProduto.Med_Y > 0) And (objProduto.Med_X > 0)), "{" & objProduto.Med_Y & "x" & objProduto.Med_X & "}", ""), "") & " (" & objProduto.Existencias & " | " & kBStock & ")]!")
                        Return False

                    End If

                End If 'If newStockDetail.Type = -1 Or newStockDetail.Type = 1 Then

                ' Waste handling runs for any line with a positive Garbage value, whether or not
                ' it is a stock in or out line.
                If IsNumeric(newStockDetail.Garbage) Then

                    If newStockDetail.Garbage > 0 Then

                        If IsNothing(newStockDetail.ProductCode) Then

                            If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                            ex = New Exception("Erro ao obter Código de produto para atualização de stock!")
                            Return False

                        End If

                        ' Checks first that the product code can be counted for garbage. The count
                        ' used for the update comes from the line itself below.
                        If ProdutosTable.CountProductGarbage(Me._modelContext, newStockDetail.ProductCode) < 0 Then

                            If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                            ex = New Exception("Erro ao obter contagem de Existências de de produto para verificação de stock (" & newStockDetail.ProductCode & ")!")
                            Return False

                        End If

                        Dim kBStockWaste As Decimal = newStockDetail.CountProductGarbage

                        If kBStockWaste < 0 Then

                            If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                            ex = New Exception("Erro ao obter contagem de stock de produto para verificação de stock (" & newStockDetail.ProductCode & ")! #b")
                            Return False

                        End If

                        ' The product's garbage count is replaced by the line's count, matched by
                        ' product code.
                        If Not ProdutosTable.UpdateProductGarbageCount(Me._modelContext, newStockDetail.ProductCode, kBStockWaste) Then

                            If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                            ex = New Exception("Erro ao actualizar quantidades de desperdício (" & newStockDetail.ProductCode & ")!")
                            Return False

                        End If

                    End If

                End If

            Next

        End If 'If Me._data.Rows.Count > 0 Then

        ' The batch is marked optimized, cut and in stock only after every row is posted. Only
        ' those three columns are saved.
        If Not IsNothing(Me._loteCb) Then

            Me._loteCb.Optz = 1
            Me._loteCb.Cortado = 1
            Me._loteCb.Stock = 1

            If Me._loteCb.Save(New String() {"Optz", "Cortado", "Stock"}) = False Then

                Me._modelContext.LogException(Me._modelContext.LastException)

                If Not leaveTransOpen Then Me._modelContext.RollbackTransaction()

                ex = New Exception("Erro ao Actualizar Lote (" & Me._loteCb.Cod_Lote & ")!")
                Return False

            End If

        End If

        ' Commits only a transaction this method began. A failed commit is rolled back, and when
        ' the caller owns the transaction, committing is left to the caller.
        If Not leaveTransOpen AndAlso Not Me._modelContext.CommitTransaction() Then
            Me._modelContext.RollbackTransaction()
            ex = New Exception("Erro ao submeter transação!")
            Return False
        End If

        ' Reached only after every row is locked and posted and any batch update is saved.
        Return True

    End Function

End Class
