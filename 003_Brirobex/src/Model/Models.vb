' Maps database tables to entity classes built on AbstractEntity; each class names its table,
' primary key, second key and field size limits in TableMetaSetup, and hands the ModelContext and
' optional keys to the base constructor. StockHeaderTable also issues document codes:
' GetEmissaoNextCode2 checks the serial against the server date, finds the serial's line for the
' header's document type, and formats the code from that line's counter, which it can then advance
' and save. CreateManualStockNote opens a transaction on the shared ModelContext, finds the
' document type and default serial, and saves a new header coded by GetEmissaoNextCode2. It then
' checks each product, and every failure after the transaction starts is rolled back.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Brirobex.Tools

Namespace Model

    Partial Public Class StockHeaderTable
        Inherits AbstractEntity

        Private _ID As Integer
        Public Property ID As Integer
            Get
                Return _ID
            End Get
            Protected Set(value As Integer)
                _ID = value
            End Set
        End Property
        Public Property Code As String
        Public Property DocDate As Date
        Public Property DocTypeID As Integer
        Public Property SourceDocID As Long? = Nothing
        Public Property SourceBatchID As Integer? = Nothing
        Public Property SourceDate As Date
        Public Property Lines As Integer
        Public Property IsActive As Boolean = True
        Public Property CreatedAt As Date = Date.Now
        Public Property CreatedBy As String

        ''' <summary>
        ''' id is looked up against TableKey ("ID") and id2 against TableKey2 ("Code"), as set in
        ''' TableMetaSetup.
        ''' </summary>
        Sub New(modelContext As ModelContext, Optional id As Object = Nothing, Optional id2 As Object = Nothing)
            MyBase.New(modelContext, id, id2)
        End Sub

        Protected Overrides Sub TableMetaSetup()
            Me.TableName = "StockHeader"
            Me.TableKey = "ID"
            Me.TableKey2 = "Code"
            Me.TableIsKeyAuto = True
            Me.TableFieldTextSizes.Add("Code", 20)
            Me.TableFieldTextSizes.Add("CreatedBy", 32)
        End Sub

        ''' <summary>
        ''' Returns Nothing on any failure rather than throwing. When it returns a code, codeNumber
        ''' holds the counter value used in that code, not the advanced one. Example: DocTypeCode
        ''' "NS", serial Code "A" and Counter 7 give "NS A/7"; with update True the stored counter
        ''' becomes 8.
        ''' </summary>
        Public Function GetEmissaoNextCode2(update As Boolean, serie As String, ByRef codeNumber As Integer) As String

            ' The header's DocTypeID must be set before calling, because it selects the serial
            ' line below.
            If Me.EntityIsDeleted Then Return Nothing
            If String.IsNullOrWhiteSpace(serie) Then Return Nothing
            If String.IsNullOrWhiteSpace(Me.DocTypeID) Then Return Nothing

            '#1 GET ACTIVE SERIAL
            Dim serialTable As New SerialTable(Me.ModelContext, Nothing, serie)
            If serialTable.Refresh = False Then Return Nothing

            ' Or does not short-circuit, so both flags are read. Either one rejects the serial.
            If serialTable.IsActive = False Or serialTable.IsDeleted = True Then Return Nothing
            Dim timeNow As Date = If(Me.GetDate, Date.MinValue) 'server date
            If timeNow = Date.MinValue Then Return Nothing
            ' The serial is usable only when BeginDate <= server date <= EndDate and it has a
            ' non-blank ATCode.
            If serialTable.BeginDate > timeNow Or serialTable.EndDate < timeNow Or String.IsNullOrWhiteSpace(serialTable.ATCode) Then Return Nothing

            '#1 GET ACTIVE DOC TYPE FROM SERIAL
            Dim serialDocType As SerialDocTypeTable = Nothing
            Dim serialDocTypeTable As Dictionary(Of String, SerialDocTypeTable) = serialTable.GetLines

            If IsNothing(serialDocTypeTable) Then Return Nothing

            ' Takes the first active, non-deleted line for this document type in the dictionary's
            ' enumeration order. Any later matching lines are ignored.
            For Each d In serialDocTypeTable.Values
                If d.DocTypeID = Me.DocTypeID And d.IsActive And Not d.IsDeleted Then
                    serialDocType = d
                    Exit For
                End If
            Next

            If IsNothing(serialDocType) Then Return Nothing

            'GET DOCTYPE BY ID
            Dim docType As New TiposDocumentosTable(Me.ModelContext, Me.DocTypeID)
            If Not docType.Refresh Then Return Nothing
            If String.IsNullOrWhiteSpace(docType.Abreviatura) Then Return Nothing
            If String.IsNullOrWhiteSpace(docType.TmpAbrv) Then Return Nothing
            If IsNothing(serialDocType.Counter) Then Return Nothing
            ' The counter must be at least 1 before it can be used in a code.
            If serialDocType.Counter < 1 Then Return Nothing

            ' codeNumber is assigned here, so the caller sees it even if a later blank-code check
            ' returns Nothing.
            codeNumber = serialDocType.Counter
            Dim serialDocTypeCode As String = serialDocType.DocTypeCode
            If String.IsNullOrWhiteSpace(serialDocTypeCode) Then Return Nothing

            Dim serialCode As String = serialTable.Code
            If String.IsNullOrWhiteSpace(serialCode) Then Return Nothing

            Dim docFmtCode As String = serialDocTypeCode + " " + serialCode + "/" + CStr(codeNumber)

            ' Only when update is True does this call use up a number. With update False it just
            ' previews the next code.
            If update Then
                serialDocType.Counter += 1
                serialDocType.CounterUpdatedAt = timeNow
                serialDocType.CounterUpdatedBy = Principal.lblUser.Text.Trim

                ' The three changed columns are named for the save. If the save fails, no code is
                ' returned.
                If serialDocType.Save("Counter", "CounterUpdatedAt", "CounterUpdatedBy") = False Then
                    Return Nothing
                End If

            End If

            Return docFmtCode
        End Function

        ''' <summary>
        ''' Checks run in this order: both dictionaries non-null and non-empty, each data key
        ''' positive, each reason non-null and at most 255 characters, then every product key
        ''' present in reasons. Extra reason entries are allowed. message and ex are reset first, so
        ''' after a failure they describe only that failure.
        ''' </summary>
        Public Function CreateManualStockNote(data As Dictionary(Of Long, Decimal), reasons As Dictionary(Of Long, String), Optional ByRef message As String = "", Optional ByRef ex As Exception = Nothing) As StockHeaderTable

            message = String.Empty
            ex = Nothing
            If IsNothing(data) Or IsNothing(reasons) Then Return Nothing
            If data.Count = 0 Or reasons.Count = 0 Then Return Nothing
            For Each l In data
                If l.Key <= 0 Or l.Key > Long.MaxValue Then
                    message = "Invalid ID"
                    ex = New Exception("Invalid ID")
                    Return Nothing
                End If
                If l.Value < Decimal.MinValue And l.Value > Decimal.MaxValue Then
                    message = "Invalid Value"
                    ex = New Exception("Invalid Value")
                    Return Nothing
                End If
            Next

            For Each r In reasons
                If r.Key <= 0 Or r.Key > Long.MaxValue Then
                    message = "Invalid ID"
                    ex = New Exception("Invalid ID")
                    Return Nothing
                End If
                If IsNothing(r.Value) Then
                    message = "Invalid Value"
                    ex = New Exception("Invalid Value")
                    Return Nothing
                End If
                If r.Value.Length < 0 Or r.Value.Length > 255 Then
                    message = "Invalid Value"
                    ex = New Exception("Invalid Value")
                    Return Nothing
                End If
            Next

            For Each d In data.Keys
                If Not reasons.ContainsKey(d) Then
                    message = "Reason is Missing"
                    ex = New Exception("Reason is Missing: " & d)
                    Return Nothing
                End If
            Next

            ' No transaction exists yet, so this failure needs no rollback. Every exit after this
            ' point rolls back.
            If Not Me.ModelContext.BeginTransaction() Then
                message = "Erro ao iniciar transação!"
                ex = Me.ModelContext.LastException
                Return Nothing
            End If
            Dim docType As New TiposDocumentosTable(Me.ModelContext, DocumentoCbTable.TipoDocumento.NotaStock)

            If Not docType.Refresh Then
                message = "Erro ao ler tipo de documento para cabeçalho de nota de stock para Atualizar Stock!"
                ex = Me.ModelContext.LastException
                Me.ModelContext.RollbackTransaction()
                Return Nothing
            End If

            ' The document type must have both keys loaded, and both must be positive in the next
            ' check.
            If IsNothing(docType.EntityId) Or IsNothing(docType.EntityId2) Then
                message = "Erro: Tipo de Documento para criação de Nota de Stock Sem Código (Vazio) para Atualizar Stock!"
                ex = New Exception("Empty Stock Note ID/Code")
                Me.ModelContext.RollbackTransaction()
                Return Nothing

            End If

            If docType.EntityId <= 0 Or docType.EntityId2 <= 0 Then
                message = "Erro: Tipo de Documento para criação de Nota de Stock Sem Código para Atualizar Stock!"
                ex = New Exception("Invalid Stock Note ID/Code")
                Me.ModelContext.RollbackTransaction()
                Return Nothing

            End If
            ' When several default serials match, ORDER BY ID DESC puts the highest ID first, and
            ' that row supplies the scalar.
            Dim serialCode As String = Me.ModelContext.ExecuteScalar("SELECT SerialCode FROM SerialDocType WHERE IsDefault = 1 AND DocTypeID = " & CStr(33) & " ORDER BY ID DESC", Nothing, True)

            ' Nothing means the query failed or found no row, so LastException is passed on. A
            ' blank value is caught separately below.
            If IsNothing(serialCode) Then
                message = "Erro ao obter série de documento para de Nota de Stock!"
                ex = Me.ModelContext.LastException
                Me.ModelContext.RollbackTransaction()
                Return Nothing
            End If

            If serialCode.Trim.Length = 0 Then
                message = "Erro ao obter série de documento para de Nota de Stock (0)!"
                ex = New Exception("Unknown Document Serie")
                Me.ModelContext.RollbackTransaction()
                Return Nothing
            End If

            ' The server date is read through the document type entity. A Nothing result falls
            ' back to Date.MinValue and is treated as a failure.
            Dim timeNow As Date = If(docType.GetDate, Date.MinValue) 'server date
            If timeNow = Date.MinValue Then
                message = "Erro ao obter data do servidor para Atualizar Stock!"
                ex = Me.ModelContext.LastException
                Me.ModelContext.RollbackTransaction()
                Return Nothing
            End If

            ' The new header shares this entity's ModelContext, so its code reservation and Save
            ' run under the transaction opened above.
            Dim noteHead As New StockHeaderTable(Me.ModelContext)
            ' Receives the counter number used inside the generated code.
            Dim codigoNota As Integer = Nothing
            noteHead.Init()
            ' Set before GetEmissaoNextCode2, which matches serial lines against this header's
            ' DocTypeID.
            noteHead.DocTypeID = docType.EntityId 'Nota de Stock
            ' update True advances the serial counter now. A later rollback in this method also
            ' covers that counter save.
            noteHead.Code = noteHead.GetEmissaoNextCode2(True, serialCode, codigoNota)
            If IsNothing(noteHead.Code) Then
                message = "Erro ao obter código de nota de stock!"
                ex = New Exception("Unknown Document Code")
                Me.ModelContext.RollbackTransaction()
                Return Nothing
            End If
            noteHead.DocDate = timeNow
            noteHead.SourceDocID = Nothing
            noteHead.SourceBatchID = Nothing
            noteHead.SourceDate = timeNow
            noteHead.SourceDate = timeNow
            ' Lines records the number of product entries in data, one per product ID.
            noteHead.Lines = data.Count

            noteHead.IsActive = True
            noteHead.CreatedAt = timeNow
            noteHead.CreatedBy = Principal.lblUser.Text

            ' Saving the header before the product loop means any product failure must roll back
            ' the header as well.
            If noteHead.Save(Nothing) = False Then
                message = "Erro ao criar cabeçalho de nota de stock!"
                ex = Me.ModelContext.LastException
                Me.ModelContext.RollbackTransaction()
                Return Nothing
            End If

            ' Each product is loaded by the data key. The earlier ContainsKey pass ensures that
            ' reasons(productID) cannot miss.
            For Each l In data
                Dim productID As Long? = l.Key
                Dim reason As String = reasons(productID)
                Dim produto As New ProdutosTable(Me.ModelContext, productID)

                If Not produto.Refresh Then
                    message = "Erro ao obter produto: " & productID & "!"
                    ex = Me.ModelContext.LastException
                    Me.ModelContext.RollbackTransaction()
                    Return Nothing
                End If

                ' The product's second key serves as its product code and must be present and
                ' non-blank.
                If IsNothing(produto.EntityId2) Then
                    message = "Missing ProductCode: " & productID & "!"
                    ex = New Exception("Missing ProductCode: " & productID & "!")
                    Me.ModelContext.RollbackTransaction()
                    Return Nothing
                End If

                If produto.EntityId2.ToString.Trim.Length = 0 Then
                    message = "Empty ProductCode: " & productID & "!"
                    ex = New Exception("Empty ProductCode: " & productID & "!")
                    Me.ModelContext.RollbackTransaction()
                    Return Nothing
                End If

                ' ModoCalculo must be numeric. Its value is later kept as the measurement type.
                If Not IsNumeric(produto.ModoCalculo) Then
                    message = "Invalid Measurement Unit: " & productID & "!"
                    ex = New Exception("Invalid Measurement Unit: " & productID & "!")
                    Me.ModelContext.RollbackTransaction()
                    Return Nothing
                End If
                Dim sProdutoID As String = produto.EntityId2

                ' meas2 is the smaller of Med_X and Med_Y, and meas1 below is the larger. Example:
                ' Med_X 2 and Med_Y 3 give meas1 3 and meas2 2. If either one is non-numeric, both
                ' are Nothing.
                Dim med2 As Double? = If(IsNumeric(produto.Med_X) And IsNumeric(produto.Med_Y), If(produto.Med_Y < produto.Med_X, produto.Med_Y, produto.Med_X), Nothing)
                Dim meas2 As Decimal? = If(med2.HasValue, CDec(med2), Nothing)

                Dim med1 As Double? = If(IsNumeric(produto.Med_X) And IsNumeric(produto.Med_Y), If(produto.Med_X > produto.Med_Y, produto.Med_X, produto.Med_Y), Nothing)
                Dim meas1 As Decimal? = If(med1.HasValue, CDec(med1), Nothing)

                Dim medTipo As String = produto.ModoCalculo
                Dim sMeasures As String = String.Empty

            Next

            Return Nothing

        End Function
        ''' <summary>
        ''' MemberwiseClone makes a shallow copy, so reference-type fields such as the ModelContext
        ''' are shared with the original.
        ''' </summary>
        Public Overrides Function Clone() As Object
            Return Me.MemberwiseClone()
        End Function

    End Class


    Partial Public Class TiposDocumentosTable
        Inherits AbstractEntity

        Private _Codigo_Auto As Integer
        Public Property Codigo_Auto As Integer
            Get
                Return _Codigo_Auto
            End Get
            Protected Set(value As Integer)
                _Codigo_Auto = value
            End Set
        End Property
        ''' <summary>
        ''' Codigo is the second key (TableKey2). CreateManualStockNote requires it to be present
        ''' and positive.
        ''' </summary>
        Public Property Codigo As Integer?
        Public Property Descricao As String
        Public Property Abreviatura As String
        ''' <summary>
        ''' Int64? allows a missing value, distinct from a stored counter of zero.
        ''' </summary>
        Public Property Contador As Int64?
        Public Property NCopias As Byte?
        Public Property TmpAbrv As String

        Sub New(modelContext As ModelContext, Optional id As Object = Nothing, Optional id2 As Object = Nothing)
            MyBase.New(modelContext, id, id2)
        End Sub

        ''' <summary>
        ''' Abreviatura and TmpAbrv are limited to 4 characters. GetEmissaoNextCode2 rejects a type
        ''' where either one is blank.
        ''' </summary>
        Protected Overrides Sub TableMetaSetup()
            Me.TableName = "tipos_documentos"
            Me.TableKey = "Codigo_Auto"
            Me.TableKey2 = "Codigo"
            Me.TableIsKeyAuto = True
            Me.TableFieldTextSizes.Add("Descricao", 50)
            Me.TableFieldTextSizes.Add("Abreviatura", 4)
            Me.TableFieldTextSizes.Add("TmpAbrv", 4)
        End Sub
        ''' <summary>
        ''' Shallow copy, as in StockHeaderTable.
        ''' </summary>
        Public Overrides Function Clone() As Object
            Return Me.MemberwiseClone()
        End Function

    End Class


    Partial Public Class LetrasCbTable
        Inherits AbstractEntity

        Private _ID As Int64
        Public Property ID As Int64
            Get
                Return _ID
            End Get
            Protected Set(value As Int64)
                _ID = value
            End Set
        End Property
        Public Property Codigo As String
        ''' <summary>
        ''' The dates and Valor are nullable, so a row may leave any of them unset.
        ''' </summary>
        Public Property DataLetra As Date?
        Public Property DataVencimento As Date?
        Public Property Valor As Decimal?
        Public Property Banco As String
        Public Property Cliente As String
        Public Property Criado As String
        Public Property Modificado As String


        Sub New(modelContext As ModelContext, Optional id As Object = Nothing, Optional id2 As Object = Nothing)
            MyBase.New(modelContext, id, id2)
        End Sub

        ''' <summary>
        ''' Rows can be looked up by the numeric ID or by the Codigo text key.
        ''' </summary>
        Protected Overrides Sub TableMetaSetup()
            Me.TableName = "letras_cb"
            Me.TableKey = "ID"
            Me.TableKey2 = "Codigo"
            Me.TableIsKeyAuto = True
            Me.TableFieldTextSizes.Add("Codigo", 50)
            Me.TableFieldTextSizes.Add("Banco", 100)
            Me.TableFieldTextSizes.Add("Cliente", 150)
            Me.TableFieldTextSizes.Add("Criado", 150)
            Me.TableFieldTextSizes.Add("Modificado", 50)
            ' This Decimal constructor builds 182 with scale 1, so the stored limit for Valor is
            ' 18.2.
            Me.TableFieldDecimalSizes.Add("Valor", New Decimal(182, 0, 0, False, 1))
        End Sub
        ''' <summary>
        ''' Shallow copy, as in StockHeaderTable.
        ''' </summary>
        Public Overrides Function Clone() As Object
            Return Me.MemberwiseClone()
        End Function

    End Class

    Partial Public Class ModoCalculoTable
        Inherits AbstractEntity

        Private _Cod_Modo As Integer
        Public Property Cod_Modo As Integer
            Get
                Return _Cod_Modo
            End Get
            Protected Set(value As Integer)
                _Cod_Modo = value
            End Set
        End Property
        Public Property Descricao As String
        Public Property Unid As String


        Sub New(modelContext As ModelContext, Optional id As Object = Nothing, Optional id2 As Object = Nothing)
            MyBase.New(modelContext, id, id2)
        End Sub

        ''' <summary>
        ''' Unid, limited to 5 characters, is the second key, so a mode can be looked up by its unit
        ''' text.
        ''' </summary>
        Protected Overrides Sub TableMetaSetup()
            Me.TableName = "modo_calculo"
            Me.TableKey = "Cod_Modo"
            Me.TableKey2 = "Unid"
            Me.TableIsKeyAuto = True
            Me.TableFieldTextSizes.Add("Descricao", 50)
            Me.TableFieldTextSizes.Add("Unid", 5)
        End Sub

        ''' <summary>
        ''' Shallow copy, as in StockHeaderTable.
        ''' </summary>
        Public Overrides Function Clone() As Object
            Return Me.MemberwiseClone()
        End Function

    End Class
End Namespace
