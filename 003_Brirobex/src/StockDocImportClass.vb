' Loads the stock data for one source (a document by ID, a document by code, or a batch) and
' checks every data row before callers may read it. The constructor keeps at most one of the three
' identifiers, and Start tries them in the order document ID, document code, batch ID. For the
' chosen source, Start loads the source itself, tries the imported-data loader, and falls back to
' the second loader when the first reports nothing imported. All results except IsStateSuccess,
' BatchID, DocID and DocCode are gated on _isStateSuccess, so they read as Nothing or -1 until
' Start returns True.
Partial Public Class StockDocImportClass

#Region "Class Attributes"

    ''' <summary>
    ''' Set True only as the very last step of Start, after every load and row check has passed; a
    ''' failed Start leaves it False and keeps the results hidden.
    ''' </summary>
    Private _isStateSuccess As Boolean = False

    Private _modelContext As Model.ModelContext

    ''' <summary>
    ''' Filled by _getGlassWeightMultiplier at the start of Start, before any source is loaded.
    ''' </summary>
    Private _glassWeightMultiplier As Decimal

    ''' <summary>
    ''' Stays -1 unless the constructor accepted a batch ID with no document ID above 1 and no
    ''' document code.
    ''' </summary>
    Private _batchID As Long

    ''' <summary>
    ''' Starts as the constructor-accepted document ID or -1; _LoadDocument overwrites it with the
    ''' loaded header's EntityId, which is how a start by code obtains a numeric ID.
    ''' </summary>
    Private _docID As Long
    Private _docCode As String

    ''' <summary>
    ''' Taken from the constructor argument, which defaults to True.
    ''' </summary>
    Private _updateProductsTable As Boolean

    Private _documentoCb As Model.DocumentoCbTable
    ''' <summary>
    ''' Lines returned by the header's GetLines; _LoadDocument rejects a Nothing or empty result.
    ''' </summary>
    Private _documentoLns As Generic.Dictionary(Of String, Model.DocumentoLnTable)

    Private _loteCb As Model.LotesCbTable
    Private _loteLns As Generic.Dictionary(Of String, Model.LotesLnTable)

    ''' <summary>
    ''' StockDocImportTable rows for the current document, all sorted by ID ascending: every row,
    ''' then only IsLocked rows, then only rows with IsActive False. Start fails if any of the three
    ''' is still Nothing after loading.
    ''' </summary>
    Private _stockDocImportTableDic As Generic.Dictionary(Of String, Model.StockDocImportTable)
    Private _stockDocImportTableLockedDic As Generic.Dictionary(Of String, Model.StockDocImportTable)
    Private _stockDocImportTableDeletedDic As Generic.Dictionary(Of String, Model.StockDocImportTable)

    ''' <summary>
    ''' On the document path, every Tipo_Doc listed in _LoadDocument resolves to the NotaStock type;
    ''' any other value leaves this Nothing.
    ''' </summary>
    Private _tipoDocumento As Model.TiposDocumentosTable

    ''' <summary>
    ''' Rows are checked column by column in Start; when this is Nothing, the row checks are skipped
    ''' entirely.
    ''' </summary>
    Private _data As DataTable

    ''' <summary>
    ''' The totals and percentages below all start at -1 in the constructor, and the gated
    ''' properties also report -1 before success, so -1 marks a value that is not available yet.
    ''' </summary>
    Private _outPieces As Decimal
    Private _outArea As Decimal

    Private _inPieces As Decimal
    Private _inArea As Decimal

    Private _balancesArea As Decimal

    Private _producedPieces As Decimal
    Private _producedArea As Decimal

    Private _garbagePieces As Decimal
    Private _garbageArea As Decimal

    Private _outPercent As Decimal

    Private _inPercent As Decimal

    Private _producedPercent As Decimal

    Private _garbagePercent As Decimal

#End Region

#Region "Class Property"

    ''' <summary>
    ''' Not gated; callers can test this before reading any gated member.
    ''' </summary>
    Public ReadOnly Property IsStateSuccess As Boolean
        Get
            Return Me._isStateSuccess
        End Get
    End Property

    ''' <summary>
    ''' The same gate appears on every result property: before a successful Start it returns Nothing
    ''' for objects and -1 for numbers, never stale or half-loaded values.
    ''' </summary>
    Public ReadOnly Property ModelContext As Model.ModelContext
        Get
            Return If(Me._isStateSuccess, Me._modelContext, Nothing)
        End Get
    End Property

    ''' <summary>
    ''' The configured multiplier as it is, fractions included (2.5 gives 2.5). Before Start
    ''' succeeds this returns -1.
    ''' </summary>
    Public ReadOnly Property GlassWeightMultiplier As Decimal
        Get
            Return If(Me._isStateSuccess, Me._glassWeightMultiplier, -1)
        End Get
    End Property

    ''' <summary>
    ''' BatchID, DocID and DocCode are not gated and show the constructor's choice even before
    ''' Start, with -1 or Nothing for an identifier that was rejected.
    ''' </summary>
    Public ReadOnly Property BatchID As Long
        Get
            Return Me._batchID
        End Get
    End Property

    Public ReadOnly Property DocID As Long
        Get
            Return Me._docID
        End Get
    End Property
    Public ReadOnly Property DocCode As String
        Get
            Return Me._docCode
        End Get
    End Property

    Public ReadOnly Property DocumentoCb As Model.DocumentoCbTable
        Get
            Return If(Me._isStateSuccess, Me._documentoCb, Nothing)
        End Get
    End Property
    Public ReadOnly Property DocumentoLns As Generic.Dictionary(Of String, Model.DocumentoLnTable)
        Get
            Return If(Me._isStateSuccess, Me._documentoLns, Nothing)
        End Get
    End Property

    Public ReadOnly Property LoteCb As Model.LotesCbTable
        Get
            Return If(Me._isStateSuccess, Me._loteCb, Nothing)
        End Get
    End Property
    Public ReadOnly Property LoteLns As Generic.Dictionary(Of String, Model.LotesLnTable)
        Get
            Return If(Me._isStateSuccess, Me._loteLns, Nothing)
        End Get
    End Property

    Public ReadOnly Property StockDocImportTableDic As Generic.Dictionary(Of String, Model.StockDocImportTable)
        Get
            Return If(Me._isStateSuccess, Me._stockDocImportTableDic, Nothing)
        End Get
    End Property
    Public ReadOnly Property StockDocImportTableLockedDic As Generic.Dictionary(Of String, Model.StockDocImportTable)
        Get
            Return If(Me._isStateSuccess, Me._stockDocImportTableLockedDic, Nothing)
        End Get
    End Property
    Public ReadOnly Property StockDocImportTableDeletedDic As Generic.Dictionary(Of String, Model.StockDocImportTable)
        Get
            Return If(Me._isStateSuccess, Me._stockDocImportTableDeletedDic, Nothing)
        End Get
    End Property

    Public ReadOnly Property TipoDocumento As Model.TiposDocumentosTable
        Get
            Return If(Me._isStateSuccess, Me._tipoDocumento, Nothing)
        End Get
    End Property

    Public ReadOnly Property Data As DataTable
        Get
            Return If(Me._isStateSuccess, Me._data, Nothing)
        End Get
    End Property

    ''' <summary>
    ''' The numeric results cannot be told apart from an unset value when -1 is returned, so check
    ''' IsStateSuccess first.
    ''' </summary>
    Public ReadOnly Property OutPieces As Decimal
        Get
            Return If(Me._isStateSuccess, Me._outPieces, Decimal.MinusOne)
        End Get
    End Property
    Public ReadOnly Property OutArea As Decimal
        Get
            Return If(Me._isStateSuccess, Me._outArea, Decimal.MinusOne)
        End Get
    End Property

    Public ReadOnly Property InPieces As Decimal
        Get
            Return If(Me._isStateSuccess, Me._inPieces, Decimal.MinusOne)
        End Get
    End Property
    Public ReadOnly Property InArea As Decimal
        Get
            Return If(Me._isStateSuccess, Me._inArea, Decimal.MinusOne)
        End Get
    End Property

    Public ReadOnly Property BalancesArea As Decimal
        Get
            Return If(Me._isStateSuccess, Me._balancesArea, Decimal.MinusOne)
        End Get
    End Property

    Public ReadOnly Property ProducedPieces As Decimal
        Get
            Return If(Me._isStateSuccess, Me._producedPieces, Decimal.MinusOne)
        End Get
    End Property
    Public ReadOnly Property ProducedArea As Decimal
        Get
            Return If(Me._isStateSuccess, Me._producedArea, Decimal.MinusOne)
        End Get
    End Property

    Public ReadOnly Property GarbagePieces As Decimal
        Get
            Return If(Me._isStateSuccess, Me._garbagePieces, Decimal.MinusOne)
        End Get
    End Property
    Public ReadOnly Property GarbageArea As Decimal
        Get
            Return If(Me._isStateSuccess, Me._garbageArea, Decimal.MinusOne)
        End Get
    End Property

    Public ReadOnly Property OutPercent As Decimal
        Get
            Return If(Me._isStateSuccess, Me._outPercent, Decimal.MinusOne)
        End Get
    End Property

    Public ReadOnly Property InPercent As Decimal
        Get
            Return If(Me._isStateSuccess, Me._inPercent, Decimal.MinusOne)
        End Get
    End Property
    Public ReadOnly Property ProducedPercent As Decimal
        Get
            Return If(Me._isStateSuccess, Me._producedPercent, Decimal.MinusOne)
        End Get
    End Property
    Public ReadOnly Property GarbagePercent As Decimal
        Get
            Return If(Me._isStateSuccess, Me._garbagePercent, Decimal.MinusOne)
        End Get
    End Property

#End Region

#Region "Constructor / Destructor"

    ''' <summary>
    ''' Resolves the three optional identifiers so that at most one survives. For example, New(ctx,
    ''' docID:=42) keeps DocID 42, while New(ctx, batchID:=7, docID:=42) rejects both and leaves
    ''' Start with no identifier.
    ''' </summary>
    Public Sub New(modelContext As Model.ModelContext, Optional ByVal batchID As Integer = -1, Optional docID As Long = -1, Optional docCode As String = Nothing, Optional updateProductsTable As Boolean = True)

        Me._modelContext = modelContext

        ' In VB, comparing a String to Nothing with = is True for both Nothing and "", so an empty
        ' code does not block a batch or document ID.
        Me._batchID = If(batchID > 0 And docID <= 1 And docCode = Nothing, batchID, -1)

        Me._docID = If(docID > 0 And batchID < 1 And docCode = Nothing, docID, -1)
        ' Uses the already resolved Me._docID, so this line must stay after the document ID line;
        ' a code is kept only when no batch above 1 and no document ID above 1 was accepted.
        Me._docCode = If(Not IsNothing(docCode) And batchID <= 1 And Me._docID <= 1, docCode, Nothing)
        Me._updateProductsTable = updateProductsTable

        ' A blank or whitespace-only code becomes Nothing, so Start reports missing identifiers
        ' instead of searching for an empty code.
        If Not IsNothing(Me._docCode) AndAlso Me._docCode.Trim.Length = 0 Then
            Me._docCode = Nothing
        End If

        Me._documentoCb = Nothing
        Me._documentoLns = Nothing

        Me._loteCb = Nothing
        Me._loteLns = Nothing

        Me._stockDocImportTableDic = Nothing
        Me._stockDocImportTableLockedDic = Nothing
        Me._stockDocImportTableDeletedDic = Nothing

        Me._tipoDocumento = Nothing
        Me._data = Nothing

        ' -1 sentinels match what the gated properties return before success.
        Me._outPieces = -1
        Me._outArea = -1
        Me._inPieces = -1
        Me._inArea = -1
        Me._balancesArea = -1
        Me._producedPieces = -1
        Me._producedArea = -1
        Me._garbagePieces = -1
        Me._garbageArea = -1

        Me._outPercent = -1
        Me._inPercent = -1
        Me._producedPercent = -1
        Me._garbagePercent = -1

    End Sub

#End Region

#Region "Public Methods"

    ''' <summary>
    ''' Returns True only when a source was loaded, the three import lists exist, and every data row
    ''' passed its checks. On failure the reason comes back through ex, though some failures return
    ''' False with ex left Nothing, so callers must test the return value.
    ''' </summary>
    Public Function Start(Optional ByRef ex As Exception = Nothing) As Boolean

        Start = False

        ' Cleared first so that an exception passed in by the caller is not mistaken for a loader
        ' failure in the IsNothing(ex) checks below.
        ex = Nothing

        If Not Me._modelContext.Open Then
            ex = New Exception("Erro Inesperado ao aceder a base de dados!")
            Start = False
            Exit Function
        End If

        ' Runs before any source branch, so the multiplier is set even when loading later fails.
        Me._getGlassWeightMultiplier()

        ' Branch order gives the document ID priority over the code and the batch, although the
        ' constructor already keeps at most one of them.
        If Me._docID > 0 Then

            If Not Me._LoadDocument(id:=Me._docID, code:=Nothing, ex:=ex) Then
                Start = False
                Exit Function
            End If

            ' The Boolean and ex carry separate meanings: ex set means failure, while False with
            ' ex Nothing means nothing was imported and the second loader should build the data.
            Dim imported As Boolean = Me._LoadImportedDocumentData(Me._docID, ex)

            If Not IsNothing(ex) Then
                Start = False
                Exit Function
            End If

            If Not imported Then

                Call Me._LoadDocumentData(Me._docID, ex)

                If Not IsNothing(ex) Then
                    Start = False
                    Exit Function
                End If
            End If

            ' These three guards catch a loader that returned without leaving the lists in place;
            ' Start then fails without setting ex.
            If IsNothing(Me._stockDocImportTableDic) Then
                Start = False
                Exit Function
            End If

            If IsNothing(Me._stockDocImportTableLockedDic) Then
                Start = False
                Exit Function
            End If

            If IsNothing(Me._stockDocImportTableDeletedDic) Then
                Start = False
                Exit Function
            End If

        ElseIf Not IsNothing(Me._docCode) Then

            ' Passing id 0 makes _LoadDocument look up the header by code, and because it stores
            ' the found EntityId in _docID, the next call already uses the resolved numeric ID.
            If Not Me._LoadDocument(id:=0, code:=Me._docCode, ex:=ex) Then
                Start = False
                Exit Function
            End If

            Dim imported As Boolean = Me._LoadImportedDocumentData(Me._docID, ex)

            If Not IsNothing(ex) Then
                Start = False
                Exit Function
            End If

            If Not imported Then

                Call Me._LoadDocumentData(Me._docID, ex)

                If Not IsNothing(ex) Then
                    Start = False
                    Exit Function
                End If
            End If

            If IsNothing(Me._stockDocImportTableDic) Then
                Start = False
                Exit Function
            End If

            If IsNothing(Me._stockDocImportTableLockedDic) Then
                Start = False
                Exit Function
            End If

            If IsNothing(Me._stockDocImportTableDeletedDic) Then
                Start = False
                Exit Function
            End If

        ElseIf Me._batchID > 0 Then

            ' The batch path follows the same order as the document paths: load the batch, try the
            ' imported data, and fall back only when nothing was imported.
            If Not Me._LoadBatch(Me._batchID, ex) Then
                Start = False
                Exit Function
            End If

            Dim imported As Boolean = Me._LoadImportedBatchData(Me._batchID, ex)

            If Not IsNothing(ex) Then
                Start = False
                Exit Function
            End If

            If Not imported Then

                Call Me._LoadBatchData(Me._batchID, ex)

                If Not IsNothing(ex) Then
                    Start = False
                    Exit Function
                End If
            End If

            If IsNothing(Me._stockDocImportTableDic) Then
                Start = False
                Exit Function
            End If

            If IsNothing(Me._stockDocImportTableLockedDic) Then
                Start = False
                Exit Function
            End If

            If IsNothing(Me._stockDocImportTableDeletedDic) Then
                Start = False
                Exit Function
            End If

        Else
            ' Reached when the constructor rejected every identifier, for example when both a
            ' batch ID and a document ID were given.
            ex = New Exception("Sem identificadores para importação de Stock!")
            Start = False
            Exit Function
        End If

        ' Checks the required columns of each row in turn and stops at the first row that fails,
        ' so the error names only that row's product.
        If Not IsNothing(Me._data) Then
            For Each dataRow As DataRow In Me._data.Rows

                ' Fails only when both IDs are non-numeric; a row needs just one of BatchID or
                ' DocID.
                If Not IsNumeric(dataRow.Item("BatchID")) And Not IsNumeric(dataRow.Item("DocID")) Then
                    ex = New Exception("Importação de Stock sem ID de Lote / Documento!")
                    Start = False
                    Exit Function
                End If

                ' Nothing and DBNull count as empty, and a code that is only spaces is rejected as
                ' well.
                If (If(IsNothing(dataRow.Item("ProductCode")) OrElse IsDBNull(dataRow.Item("ProductCode")), String.Empty, dataRow.Item("ProductCode")).Trim = String.Empty) Then
                    ex = New Exception("Importação de Stock sem Código de Produto!")
                    Start = False
                    Exit Function
                End If

                If Not IsNumeric(dataRow.Item("Type")) Then
                    ' The product code goes into the message so the bad row can be found; the Type
                    ' value itself is only checked to be numeric here.
                    ex = New Exception("Importação de Stock sem Tipo (-1,0,1) [" & dataRow.Item("ProductCode") & "]!")
                    Start = False
                    Exit Function
                End If

                'OP_GLASS added to keep Stock by Glass Type
                If (If(IsNothing(dataRow.Item("StockTypeID")) OrElse IsDBNull(dataRow.Item("StockTypeID")), String.Empty, dataRow.Item("StockTypeID")).Trim = String.Empty) Then
                    ex = New Exception("Importação de Stock sem Tipo de Stock [" & dataRow.Item("ProductCode") & "]!")
                    Start = False
                    Exit Function
                End If

                If Not IsNumeric(dataRow.Item("MeasurementUnitID")) Then
                    ex = New Exception("Importação de Stock sem Modo de Cálculo definido [" & dataRow.Item("ProductCode") & "]!")
                    Start = False
                    Exit Function
                End If

                'OP_GLASS added to keep Product Type
                If (If(IsNothing(dataRow.Item("ProductType")) OrElse IsDBNull(dataRow.Item("ProductType")), String.Empty, dataRow.Item("ProductType")).Trim = String.Empty) Then
                    ex = New Exception("Importação de Stock sem Tipo de Produto [" & dataRow.Item("ProductCode") & "]!")
                    Start = False
                    Exit Function
                End If

            Next

        End If

        ' Opening the gate is the last step, so every earlier Exit Function leaves all results
        ' hidden.
        Me._isStateSuccess = True
        Start = True

    End Function


#End Region

#Region "Private Methods"

    ''' <summary>
    ''' A positive id takes precedence over code, and the code is trimmed before lookup. On success,
    ''' this method fills the header, lines, the three import lists, the document type and _docID,
    ''' in that order.
    ''' </summary>
    Private Function _LoadDocument(Optional ByVal id As Long = -1, Optional ByVal code As String = "", Optional ByRef ex As Exception = Nothing) As Boolean

        ex = Nothing

        If id > 0 Then
            Me._documentoCb = New Model.DocumentoCbTable(Me._modelContext, id, Nothing)
        ElseIf code.Trim.Length > 0 Then
            Me._documentoCb = New Model.DocumentoCbTable(Me._modelContext, Nothing, code.Trim)
        Else
            ex = New Exception("Documento sem Identificadores!")
            Return False
        End If

        ' Refresh loads the header from the database; a False result stops the load before the
        ' lines are read.
        If Not Me._documentoCb.Refresh Then
            ex = New Exception("Erro ao carregar documento!")
            Return False
        End If

        Me._documentoLns = Me._documentoCb.GetLines

        If IsNothing(Me._documentoLns) Then
            ex = New Exception("Erro ao ler corpo de documento!")
            Return False
        End If

        ' A header with no lines is rejected, so the later stages always have at least one line to
        ' work with.
        If Me._documentoLns.Count = 0 Then
            ex = New Exception("O documento não tem corpo (linhas)!")
            Return False
        End If

        ' One entity context serves all three queries, each filtered on the loaded header's
        ' EntityId rather than on the id argument, so the lookup by code gets the same filter.
        Dim entityCtx As New Model.EntityContext(Of Model.StockDocImportTable)(Me._modelContext, New Model.StockDocImportTable(Me._modelContext, Nothing, Nothing))

        Dim conditions As New Generic.Dictionary(Of String, Object)
        conditions.Add("DocID", CObj(Me._documentoCb.EntityId))

        ' The same ascending ID sort is reused for the locked and deleted queries.
        Dim sorts As New Generic.Dictionary(Of String, String)
        sorts.Add("ID", "ASC")
        Dim stockDocImportTableDic As Generic.Dictionary(Of String, Model.StockDocImportTable) = entityCtx.List(conditions, sorts, Nothing)

        conditions = New Generic.Dictionary(Of String, Object)
        conditions.Add("DocID", CObj(Me._documentoCb.EntityId))
        conditions.Add("IsLocked", True)

        Dim stockDocImportTableLockedDic As Generic.Dictionary(Of String, Model.StockDocImportTable) = entityCtx.List(conditions, sorts, Nothing)

        conditions = New Generic.Dictionary(Of String, Object)
        conditions.Add("DocID", CObj(Me._documentoCb.EntityId))
        conditions.Add("IsActive", False)

        Dim stockDocImportTableDeletedDic As Generic.Dictionary(Of String, Model.StockDocImportTable) = entityCtx.List(conditions, sorts, Nothing)

        If IsNothing(stockDocImportTableDic) Then
            ex = New Exception("Erro ao ler tabela de importação de documentos!")
            Return False
        End If

        If IsNothing(stockDocImportTableLockedDic) Then
            ex = New Exception("Erro ao ler tabela de importação de documentos (locked)!")
            Return False
        End If

        If IsNothing(stockDocImportTableDeletedDic) Then
            ex = New Exception("Erro ao ler tabela de importação de documentos (deleted)!")
            Return False
        End If

        ' Every listed group loads the same NotaStock type; only the error message differs between
        ' groups. A Tipo_Doc not listed leaves _tipoDocumento unchanged and does not fail the
        ' load.
        Select Case Me._documentoCb.Tipo_Doc
            Case Model.DocumentoCbTable.TipoDoc.FT, Model.DocumentoCbTable.TipoDoc.NSD, Model.DocumentoCbTable.TipoDoc.NJF, Model.DocumentoCbTable.TipoDoc.NJD, Model.DocumentoCbTable.TipoDoc.NJM, Model.DocumentoCbTable.TipoDoc.NJU
                Me._tipoDocumento = New Model.TiposDocumentosTable(Me._modelContext, Model.DocumentoCbTable.TipoDocumento.NotaStock, Nothing)
                If Not Me._tipoDocumento.Refresh Then
                    ex = New Exception("Erro ao carregar Tipo de Documento NSP!")
                    Return False
                End If

            Case Model.DocumentoCbTable.TipoDoc.NSP
                Me._tipoDocumento = New Model.TiposDocumentosTable(Me._modelContext, Model.DocumentoCbTable.TipoDocumento.NotaStock, Nothing)
                If Not Me._tipoDocumento.Refresh Then
                    ex = New Exception("Erro ao carregar Tipo de Documento NSD!")
                    Return False
                End If

            Case Model.DocumentoCbTable.TipoDoc.NSF, Model.DocumentoCbTable.TipoDoc.NSM, Model.DocumentoCbTable.TipoDoc.NSU, Model.DocumentoCbTable.TipoDoc.NSO
                Me._tipoDocumento = New Model.TiposDocumentosTable(Me._modelContext, Model.DocumentoCbTable.TipoDocumento.NotaStock, Nothing)
                If Not Me._tipoDocumento.Refresh Then
                    ex = New Exception("Erro ao carregar Tipo de Documento NSE!")
                    Return False
                End If

            Case Model.DocumentoCbTable.TipoDoc.GR, Model.DocumentoCbTable.TipoDoc.GRD
                Me._tipoDocumento = New Model.TiposDocumentosTable(Me._modelContext, Model.DocumentoCbTable.TipoDocumento.NotaStock, Nothing)
                If Not Me._tipoDocumento.Refresh Then
                    ex = New Exception("Erro ao carregar Tipo de Documento NSS!")
                    Return False
                End If

        End Select

        ' The lists are stored only after all three reads and the type load succeed, so a failure
        ' here leaves the fields as they were before the call.
        Me._stockDocImportTableDic = stockDocImportTableDic
        Me._stockDocImportTableLockedDic = stockDocImportTableLockedDic
        Me._stockDocImportTableDeletedDic = stockDocImportTableDeletedDic

        ' Done last so that Start's code path can pass the resolved ID on to the data loaders.
        Me._docID = CLng(Me._documentoCb.EntityId)

        Return True

    End Function

#End Region


End Class
