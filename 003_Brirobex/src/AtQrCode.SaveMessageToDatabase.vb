' Stores a generated QR code message (text and bytes) in the ImageDocQRCode table, resets and
' configures the object's QR and validation settings, and checks and loads the database entities
' that feed the message. _loadAndValidateDatabase accepts exactly one source entity, either a
' document or a customer payment. It validates that entity and resolves its model context. It then
' loads the company, VAT types, customer or supplier, country and lines, and copies them into the
' shared fields only after every step succeeds. SaveMessageTextAndBytesToDatabase reads those
' fields (_documentoCb, _pagamentoAutoCliCb, _modelContext) together with _isValid and _isManual.
' initializeData clears all of that state, and _config fills in the fixed technical, separator and
' validation tables.
Imports System.Xml.Serialization
Imports System.Data.SqlClient
Imports Brirobex.IO
Imports QRCoder
Imports System.Drawing.Imaging


Partial Public Class AtQrCode

#Region "Privates"

#End Region ' Privates

#Region "Methods"

    ''' <summary>
    ''' Works as an upsert keyed by a prefixed entity id: it counts existing rows, inserts when
    ''' there are none, updates when there is one, and refuses when there are several. Every failure
    ''' returns False with _errorMessage set, and True is returned only after the write reports
    ''' success. Example: a document with EntityId 42 gives id "DOC.42"; a payment with EntityId 7
    ''' gives "REC.7".
    ''' </summary>
    Public Function SaveMessageTextAndBytesToDatabase() As Boolean

        ' The guards run before any message is built or the database is touched, so an invalid or
        ' manually entered object never produces a query.
        If Not _isValid Then
            _errorMessage = "Validation Failed!"
            Return False
        End If

        If _isManual Then
            _errorMessage = "Manual Data Cannot Be Saved To Database!"
            Return False
        End If

        ' The text and the bytes are obtained separately, and either one being empty stops the
        ' save before the existence check runs.
        Dim messageText As String = GetMessageText()

        If String.Empty.Equals(messageText) Then
            _errorMessage = "Empty Message Text!"
            Return False
        End If

        Dim messageBytes As Byte() = GetMessageBytes()

        If messageBytes.Length = 0 Then
            _errorMessage = "Empty Message Bytes!"
            Return False
        End If

        Dim success As Boolean = False
        Dim sql As String = String.Empty
        Dim parameters As Dictionary(Of SqlParameter, Object) = Nothing
        Dim count As Integer? = Nothing
        Dim id As String = String.Empty

        ' The document takes priority over the payment. The same id string is used for the count
        ' query and for the write, so an UPDATE hits exactly the row that was counted.
        If Not IsNothing(_documentoCb) Then
            id = "DOC." & _documentoCb.EntityId.ToString()
        Else
            id = "REC." & _pagamentoAutoCliCb.EntityId.ToString()
        End If

        sql = "SELECT COUNT(*) FROM ImageDocQRCode WHERE ID = @ID"

        parameters = New Dictionary(Of SqlParameter, Object)
        parameters.Add(New SqlParameter("@ID", SqlDbType.VarChar, 20), id)

        ' The scalar result is converted with DirectCast, so it must come back as a boxed Integer
        ' or Nothing. The outcome of the call is reported through the ByRef success flag rather
        ' than by an exception.
        count = DirectCast(_modelContext.ExecuteScalar(sql, parameters, success), Integer?)

        If Not success Or IsNothing(count) Then
            _errorMessage = "Error Checking for QRCode in Database!"
            Return False
        End If

        ' Several rows with the same ID are treated as an inconsistent table, and nothing is
        ' written rather than guessing which row to update.
        If count > 1 Then
            _errorMessage = "QRCode already exists in Database (> 1)!"
            Return False
        End If

        ' When the row exists, only the message and image columns are replaced; DocumentID,
        ' CustomerPaymentID and Code keep the values from the first insert.
        If count = 1 Then
            sql = "UPDATE ImageDocQRCode SET QRCodeMessage = @QRCodeMessage, QRCodeImage = @QRCodeImage WHERE ID = @ID"
        Else
            sql = "INSERT INTO ImageDocQRCode (ID, DocumentID, CustomerPaymentID, Code, QRCodeMessage, QRCodeImage) VALUES (@ID, @DocumentID, @CustomerPaymentID, @Code, @QRCodeMessage, @QRCodeImage)"
        End If

        ' A fresh parameter set is built for the write, and the same set serves both statements,
        ' although the UPDATE text references only @ID, @QRCodeMessage and @QRCodeImage.
        parameters = New Dictionary(Of SqlParameter, Object)
        parameters.Add(New SqlParameter("@ID", SqlDbType.VarChar, 20), id)

        ' Exactly one of DocumentID and CustomerPaymentID receives a value and the other receives
        ' DBNull.Value, matching the "DOC." or "REC." prefix chosen for the id.
        If Not IsNothing(_documentoCb) Then
            parameters.Add(New SqlParameter("@DocumentID", SqlDbType.BigInt), _documentoCb.EntityId)
            parameters.Add(New SqlParameter("@CustomerPaymentID", SqlDbType.BigInt), DBNull.Value)
            parameters.Add(New SqlParameter("@Code", SqlDbType.VarChar, 20), _documentoCb.Codigo)
        ElseIf Not IsNothing(_pagamentoAutoCliCb) Then
            parameters.Add(New SqlParameter("@DocumentID", SqlDbType.BigInt), DBNull.Value)
            parameters.Add(New SqlParameter("@CustomerPaymentID", SqlDbType.BigInt), _pagamentoAutoCliCb.EntityId)
            parameters.Add(New SqlParameter("@Code", SqlDbType.VarChar, 20), _pagamentoAutoCliCb.Codigo)
        End If

        parameters.Add(New SqlParameter("@QRCodeMessage", SqlDbType.VarChar, 1024), messageText)
        ' The byte array is bound as SqlDbType.Image, and the message text as VarChar.
        parameters.Add(New SqlParameter("@QRCodeImage", SqlDbType.Image, 4096), messageBytes)

        ' The return value is not used; success alone decides the outcome.
        _modelContext.ExecuteNonQuery(sql, parameters, success)

        If Not success Then
            _errorMessage = "Error Saving QRCode in Database!"
            Return False
        End If

        Return True

    End Function


    ''' <summary>
    ''' Returns the object to an empty state: not valid, no error, all 40 data fields set to
    ''' String.Empty, configuration and validation tables cleared, and every loaded entity and the
    ''' model context dropped. As a result, nothing from a previously processed entity can leak into
    ''' the next message.
    ''' </summary>
    Private Sub initializeData()

        _isValid = False
        _errorMessage = String.Empty

        ' The fields fall into groups: A–H, three parallel blocks I1–I8, J1–J8 and K1–K8, then
        ' L–S. _config gives the three blocks the same shape, with x1 sized 5 and x2–x8 typed
        ' Decimal and sized 16.
        With _data

            .A = String.Empty
            .B = String.Empty
            .C = String.Empty
            .D = String.Empty
            .E = String.Empty
            .F = String.Empty
            .G = String.Empty
            .H = String.Empty

            .I1 = String.Empty
            .I2 = String.Empty
            .I3 = String.Empty
            .I4 = String.Empty
            .I5 = String.Empty
            .I6 = String.Empty
            .I7 = String.Empty
            .I8 = String.Empty

            .J1 = String.Empty
            .J2 = String.Empty
            .J3 = String.Empty
            .J4 = String.Empty
            .J5 = String.Empty
            .J6 = String.Empty
            .J7 = String.Empty
            .J8 = String.Empty

            .K1 = String.Empty
            .K2 = String.Empty
            .K3 = String.Empty
            .K4 = String.Empty
            .K5 = String.Empty
            .K6 = String.Empty
            .K7 = String.Empty
            .K8 = String.Empty

            .L = String.Empty
            .M = String.Empty
            .N = String.Empty
            .O = String.Empty
            .P = String.Empty
            .Q = String.Empty
            .R = String.Empty
            .S = String.Empty

        End With

        ' These zero and Nothing values hold only until _config assigns the real settings.
        With _techConfig

            .ECC = Nothing
            .Type = Nothing
            .Size = 0
            .Version = 0
            .WDimension = 0
            .HDimension = 0
            .Margin = 0

        End With

        With _dataConfig

            .DataSeparator = Nothing
            .FieldSeparator = Nothing

        End With

        With _dataValidation

            .DataRequired = Nothing
            .DataTypes = Nothing
            .DataSizes = Nothing

        End With

        '
        ' ATENÇÂO: OS READ-ONLY USER STATES SÂO GARANTIDOS PELA METHOD: LoadAndValidateDatabase
        '

        _modelContext = Nothing

        ' With these cleared, SaveMessageTextAndBytesToDatabase has no entity to build an id from
        ' until _loadAndValidateDatabase assigns them again.
        _documentoCb = Nothing
        _documentoLns = Nothing

        _pagamentoAutoCliCb = Nothing
        _pagamentoAutoCliLns = Nothing

        _empresa = Nothing
        _tiposIvaDic = Nothing

        _cliente = Nothing
        _fornecedor = Nothing
        _pais = Nothing

    End Sub


    ''' <summary>
    ''' Fills the technical, separator and validation settings with fixed values; nothing here
    ''' depends on the loaded entity.
    ''' </summary>
    Private Sub _config()

        With _techConfig

            .ECC = "M"
            .Type = "Byte"
            .Size = 2
            .Version = 9
            .WDimension = 30
            .HDimension = 30
            .Margin = 0.25

        End With

        With _dataConfig

            .DataSeparator = ":"
            .FieldSeparator = "*"

        End With

        With _dataValidation

            ' Thirteen keys are mandatory: A–H, I1, N, O, Q and R. Every other key may stay empty.
            .DataRequired = _
                New String() _
                { _
                    "A", "B", "C", "D", "E", "F", "G", "H", _
                    "I1", "N", "O", "Q", "R" _
                }

            ' Twenty-seven keys carry a type. F is DateTime, and I2–I8, J2–J8, K2–K8 and L–P are
            ' Decimal. A–E, G, H, I1, J1, K1, Q, R and S have no type entry.
            .DataTypes = _
                New Dictionary(Of String, Type)() From _
                { _
                    {"F", GetType(DateTime)}, _
                    {"I2", GetType(Decimal)}, _
                    {"I3", GetType(Decimal)}, _
                    {"I4", GetType(Decimal)}, _
                    {"I5", GetType(Decimal)}, _
                    {"I6", GetType(Decimal)}, _
                    {"I7", GetType(Decimal)}, _
                    {"I8", GetType(Decimal)}, _
                    {"J2", GetType(Decimal)}, _
                    {"J3", GetType(Decimal)}, _
                    {"J4", GetType(Decimal)}, _
                    {"J5", GetType(Decimal)}, _
                    {"J6", GetType(Decimal)}, _
                    {"J7", GetType(Decimal)}, _
                    {"J8", GetType(Decimal)}, _
                    {"K2", GetType(Decimal)}, _
                    {"K3", GetType(Decimal)}, _
                    {"K4", GetType(Decimal)}, _
                    {"K5", GetType(Decimal)}, _
                    {"K6", GetType(Decimal)}, _
                    {"K7", GetType(Decimal)}, _
                    {"K8", GetType(Decimal)}, _
                    {"L", GetType(Decimal)}, _
                    {"M", GetType(Decimal)}, _
                    {"N", GetType(Decimal)}, _
                    {"O", GetType(Decimal)}, _
                    {"P", GetType(Decimal)} _
                }

            ' Each of the 40 keys reset in initializeData has a size here, stored as Decimal. For
            ' example, A is 9, G is 60, H is 70, I1 is 5, I2 is 16 and S is 65.
            .DataSizes = _
                New Dictionary(Of String, Decimal) From _
                { _
                    {"A", 9}, _
                    {"B", 30}, _
                    {"C", 12}, _
                    {"D", 2}, _
                    {"E", 1}, _
                    {"F", 8}, _
                    {"G", 60}, _
                    {"H", 70}, _
                    {"I1", 5}, _
                    {"I2", 16}, _
                    {"I3", 16}, _
                    {"I4", 16}, _
                    {"I5", 16}, _
                    {"I6", 16}, _
                    {"I7", 16}, _
                    {"I8", 16}, _
                    {"J1", 5}, _
                    {"J2", 16}, _
                    {"J3", 16}, _
                    {"J4", 16}, _
                    {"J5", 16}, _
                    {"J6", 16}, _
                    {"J7", 16}, _
                    {"J8", 16}, _
                    {"K1", 5}, _
                    {"K2", 16}, _
                    {"K3", 16}, _
                    {"K4", 16}, _
                    {"K5", 16}, _
                    {"K6", 16}, _
                    {"K7", 16}, _
                    {"K8", 16}, _
                    {"L", 16}, _
                    {"M", 16}, _
                    {"N", 16}, _
                    {"O", 16}, _
                    {"P", 16}, _
                    {"Q", 4}, _
                    {"R", 4}, _
                    {"S", 65} _
                }

        End With

    End Sub


    ''' <summary>
    ''' Returns the ModelContext of the supplied entity, preferring the document when both are
    ''' given. It returns Nothing and sets errorMessage when neither entity is supplied or when the
    ''' chosen entity has no context.
    ''' </summary>
    Private Function _loadModelContext _
    ( _
        ByRef documentoCb As Model.DocumentoCbTable, _
        ByRef pagamentoAutoCliCb As Model.PagamentoAutoCliCbTable, _
        ByRef errorMessage As String _
    ) As Model.ModelContext

        If IsNothing(documentoCb) And IsNothing(pagamentoAutoCliCb) Then
            errorMessage = "Empty Entity (ModelContext)"
            Return Nothing
        End If

        ' The If() operator evaluates only the selected branch. When documentoCb is Nothing, the
        ' check above has already ensured pagamentoAutoCliCb is not Nothing, so reading its
        ' ModelContext is reached only for a real object.
        If If(IsNothing(documentoCb), IsNothing(pagamentoAutoCliCb.ModelContext), IsNothing(documentoCb.ModelContext)) Then
            errorMessage = "Empty Model Context (DocumentoCbTable / PagamentoAutoCliCb)"
            Return Nothing
        End If

        If IsNothing(documentoCb) Then
            Return pagamentoAutoCliCb.ModelContext
        End If

        Return documentoCb.ModelContext

    End Function

    '
    ' CALLS:
    '
    '         validateDocumentoCb
    '    validatePagamentoAutoCliCb
    '
    '   LoadModelContext
    '
    '   LoadDatabaseEmpresa
    '   .
    '   LoadDatabaseTiposIva
    '   .
    '
    '   LoadDatabaseCliente
    '   .
    '   LoadDatabaseFornecedor
    '
    '   LoadDatabasePais
    '
    '   LoadDatabaseDocumentLines
    '   .
    '   LoadDatabasePagamentoAutoCliLines
    '
    Private Function _loadAndValidateDatabase _
    ( _
        ByRef documentoCb As Model.DocumentoCbTable, _
        ByRef pagamentoAutoCliCb As Model.PagamentoAutoCliCbTable, _
        ByRef errorMessage As String _
    ) As Boolean

        ' Clearing errorMessage first matters because every later step treats a non-empty
        ' errorMessage as failure, even when that step returned a non-Nothing value.
        errorMessage = String.Empty

        If IsNothing(documentoCb) And IsNothing(pagamentoAutoCliCb) Then
            _errorMessage = "No entity!"
            Return False
        End If

        ' Combined with the previous check, this means exactly one of the two entities must be
        ' supplied.
        If Not IsNothing(documentoCb) And Not IsNothing(pagamentoAutoCliCb) Then
            _errorMessage = "Only one entity allowed!"
            Return False
        End If

        If Not IsNothing(documentoCb) AndAlso Not _
               _validateDocumentoCb(documentoCb, errorMessage) Then
            Return False
        End If

        If Not IsNothing(pagamentoAutoCliCb) AndAlso Not _
               _validatePagamentoAutoCliCb(pagamentoAutoCliCb, errorMessage) Then
            Return False
        End If

        ' The context resolved here is passed to the company, VAT type and country loaders.
        Dim modelContext = _loadModelContext(documentoCb, pagamentoAutoCliCb, errorMessage)

        If IsNothing(modelContext) Or errorMessage <> String.Empty Then
            Return False
        End If

        ' The company and VAT type steps each fail either on a Nothing result or on a message set
        ' by the loader.
        Dim empresa As Model.EmpresaTable = _loadDatabaseEmpresa(modelContext, errorMessage)

        If IsNothing(empresa) Or errorMessage <> String.Empty Then
            Return False
        End If

        Dim tiposIvaDic As Dictionary(Of String, Model.TiposIvaTable) = _loadIipoIvas(modelContext, errorMessage)

        If IsNothing(tiposIvaDic) Or errorMessage <> String.Empty Then
            Return False
        End If

        ' The customer and supplier lookups may each legitimately return Nothing, so only
        ' errorMessage marks a failure. The check below then requires at least one of them to have
        ' been found.
        Dim cliente As Model.ClientesTable = _loadDatabaseCliente(documentoCb, pagamentoAutoCliCb, errorMessage)

        If errorMessage <> String.Empty Then
            Return False
        End If

        Dim fornecedor As Model.FornecedoresTable = _loadDatabaseFornecedor(documentoCb, pagamentoAutoCliCb, errorMessage)

        If errorMessage <> String.Empty Then
            Return False
        End If

        If IsNothing(cliente) And IsNothing(fornecedor) Then
            errorMessage = "Unknown Document Entity"
            Return False
        End If

        ' The country is resolved from the customer when there is one, otherwise from the
        ' supplier.
        Dim pais As Model.PaisesTable = _loadDatabasePais(modelContext, If(Not IsNothing(cliente), cliente, fornecedor), errorMessage)

        If IsNothing(pais) Or errorMessage <> String.Empty Then
            Return False
        End If
        '
        ' Document Lines
        ' --------------
        Dim documentoLns As Dictionary(Of String, Model.DocumentoLnTable) = Nothing

        ' Lines are loaded only for the entity that was supplied, and a Nothing dictionary stops
        ' the whole load.
        If Not IsNothing(documentoCb) Then

            documentoLns = _loadDatabaseDocumentLines(documentoCb, errorMessage)

            If IsNothing(documentoLns) Then
                Return False
            End If

        End If
        '
        ' PagamentoAutoCliLns Lines
        ' -------------------------
        Dim pagamentoAutoCliLns As Dictionary(Of String, Model.PagamentoAutoCliLnTable) = Nothing

        If Not IsNothing(pagamentoAutoCliCb) Then

            pagamentoAutoCliLns = _loadDatabasePagamentoAutoCliLines(pagamentoAutoCliCb, errorMessage)

            If IsNothing(pagamentoAutoCliLns) Then
                Return False
            End If

        End If

        If IsNothing(documentoLns) And IsNothing(pagamentoAutoCliLns) Then
            errorMessage = "Entity without lines!"
            Return False
        End If

        ' The fields are assigned only here, after every validation and load has passed. A failure
        ' part way through therefore leaves the object's previous state intact instead of
        ' half-updated.
        _documentoCb = documentoCb
        _pagamentoAutoCliCb = pagamentoAutoCliCb
        _modelContext = modelContext

        _empresa = empresa
        _tiposIvaDic = tiposIvaDic

        _cliente = cliente
        _fornecedor = fornecedor

        _pais = pais

        _documentoLns = documentoLns
        _pagamentoAutoCliLns = pagamentoAutoCliLns

        Return True

    End Function


    ''' <summary>
    ''' Runs sequential checks on the document header, and the first failing check sets errorMessage
    ''' and returns False. Besides presence checks, it enforces a known document type, non-negative
    ''' amounts, VAT not above base, status "N" or "A", an issued flag, a 172-character hash and at
    ''' least one line.
    ''' </summary>
    Private Function _validateDocumentoCb _
    ( _
        ByVal documentoCb As Model.DocumentoCbTable, _
        ByRef errorMessage As String _
    ) As Boolean

        If IsNothing(documentoCb) Then
            errorMessage = "Empty Document"
            Return False
        End If

        ' GetDate must yield a value; a Nothing date fails as an unknown server date.
        If Not documentoCb.GetDate().HasValue Then
            errorMessage = "Unknown Server Date"
            Return False
        End If

        If IsNothing(documentoCb.EntityId) Then
            errorMessage = "Empty Document ID"
            Return False
        End If

        If documentoCb.EntityId.ToString().Trim().Length = 0 Then
            errorMessage = "Empty Document ID"
            Return False
        End If

        If IsNothing(documentoCb.Codigo) Then
            errorMessage = "Empty Document Code"
            Return False
        End If

        If documentoCb.Codigo.ToString.Trim().Length = 0 Then
            errorMessage = "Empty Document Code"
            Return False
        End If

        If IsNothing(documentoCb.Tipo_Doc) Then
            errorMessage = "Empty Document Type"
            Return False
        End If

        If documentoCb.Tipo_Doc.ToString.Trim.Length() = 0 Then
            errorMessage = "Empty Document Type"
            Return False
        End If

        ' The type must appear in either the customer or the supplier type list. Both kinds then
        ' go through the same Cod_Cliente checks.
        If Not Model.DocumentoCbTable.TipoDocumentosCliente.Contains(documentoCb.Tipo_Doc.Value) And _
           Not Model.DocumentoCbTable.TipoDocumentosFornecedor.Contains(documentoCb.Tipo_Doc.Value) Then

            errorMessage = "Unknown Document Type"
            Return False

        End If

        If IsNothing(documentoCb.Cod_Cliente) Then
            errorMessage = "Empty Document Supplier Code"
            Return False
        End If

        If documentoCb.Cod_Cliente.ToString.Trim.Length() = 0 Then
            errorMessage = "Empty Document Supplier Code"
            Return False
        End If

        If IsNothing(documentoCb.ValorTotal) Then
            errorMessage = "Empty Document Total Amount"
            Return False
        End If

        ' Each amount passes the same three steps: present, IsNumeric, and not negative. Example:
        ' -0.01 fails with "(<0)", while 0 passes.
        If Not IsNumeric(documentoCb.ValorTotal) Then
            errorMessage = "Invalid Document Total Amount"
            Return False
        End If

        If documentoCb.ValorTotal < 0 Then
            errorMessage = "Invalid Document Total Amount (<0)"
            Return False
        End If

        If IsNothing(documentoCb.Total_Sem_Retencao) Then
            errorMessage = "Empty Document Total"
            Return False
        End If

        If Not IsNumeric(documentoCb.Total_Sem_Retencao) Then
            errorMessage = "Invalid Document Total"
            Return False
        End If

        If documentoCb.Total_Sem_Retencao < 0 Then
            errorMessage = "Invalid Document Total (<0)"
            Return False
        End If

        If IsNothing(documentoCb.GrandTotal) Then
            errorMessage = "Empty Document GrandTotal"
            Return False
        End If

        If Not IsNumeric(documentoCb.GrandTotal) Then
            errorMessage = "Invalid Document GrandTotal"
            Return False
        End If

        If documentoCb.GrandTotal < 0 Then
            errorMessage = "Invalid Document GrandTotal (<0)"
            Return False
        End If

        If IsNothing(documentoCb.Valor_Base) Then
            errorMessage = "Empty Document Base Amount"
            Return False
        End If

        If Not IsNumeric(documentoCb.Valor_Base) Then
            errorMessage = "Invalid Document Base Amount"
            Return False
        End If

        If documentoCb.Valor_Base < 0 Then
            errorMessage = "Invalid Document Base Amount (<0)"
            Return False
        End If

        If IsNothing(documentoCb.ValorIva) Then
            errorMessage = "Empty Document VAT Amount"
            Return False
        End If

        If Not IsNumeric(documentoCb.ValorIva) Then
            errorMessage = "Invalid Document VAT Amount"
            Return False
        End If

        If documentoCb.ValorIva < 0 Then
            errorMessage = "Invalid Document VAT Amount (<0)"
            Return False
        End If

        ' Example: with base 100, VAT 23 passes and VAT 120 fails. A zero base therefore requires
        ' zero VAT.
        If documentoCb.ValorIva > documentoCb.Valor_Base Then
            errorMessage = "Invalid Document VAT Amount ( VAT > Base)"
            Return False
        End If

        If IsNothing(documentoCb.GrandTotal3D) Then
            errorMessage = "Empty Document GrandTotal3D"
            Return False
        End If

        If Not IsNumeric(documentoCb.GrandTotal3D) Then
            errorMessage = "Invalid Document GrandTotal3D"
            Return False
        End If

        If documentoCb.GrandTotal3D < 0 Then
            errorMessage = "Invalid Document GrandTotal3D (<0)"
            Return False
        End If

        If IsNothing(documentoCb.InvoiceStatus) Then
            errorMessage = "Empty Document Status"
            Return False
        End If

        If documentoCb.InvoiceStatus.Trim().Length = 0 Then
            errorMessage = "Empty Document Status"
            Return False
        End If

        ' The comparison is exact and case-sensitive on the untrimmed value, so "n" or " N" fails
        ' here even though the trim check above passed.
        If Not {"N", "A"}.Contains(documentoCb.InvoiceStatus) Then
            errorMessage = "InvalidDocument Status"
            Return False
        End If

        If IsNothing(documentoCb.Emitir) Then
            errorMessage = "Empty Document Issue Status"
            Return False
        End If

        ' Emitir must be True, so a document that is present but not marked for issue is rejected.
        If Not documentoCb.Emitir Then
            errorMessage = "Document Not Issued"
            Return False
        End If

        If IsNothing(documentoCb.Hash) Then
            errorMessage = "Empty Document Hash"
            Return False
        End If

        If documentoCb.Hash.Trim().Length = 0 Then
            errorMessage = "Empty Document Hash"
            Return False
        End If

        ' Surrounding whitespace is ignored, but the trimmed hash must be exactly 172 characters;
        ' 171 or 173 both fail.
        If documentoCb.Hash.Trim().Length <> 172 Then
            errorMessage = "Invalid Document Hash"
            Return False
        End If

        ' These lines serve only this emptiness check; _loadAndValidateDatabase loads the lines
        ' separately through _loadDatabaseDocumentLines.
        Dim documentLns As Dictionary(Of String, Model.DocumentoLnTable) = documentoCb.GetLines()

        If IsNothing(documentLns) Then
            errorMessage = "Empty Document Body (error)"
            Return False
        End If

        If documentLns.Count = 0 Then
            errorMessage = "Empty Document Body (no lines)"
            Return False
        End If

        Return True

    End Function


#End Region ' Methods

End Class
