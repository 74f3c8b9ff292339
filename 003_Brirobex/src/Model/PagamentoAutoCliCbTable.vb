Namespace Model

    ''' <summary>
    ''' A customer payment (receipt) header, stored in "pagamento_auto_cli_cb", keyed by Codigo_Auto
    ''' with the receipt code (Codigo) as the second key. Its lines are PagamentoAutoCliLnTable.
    ''' </summary>
    Public Class PagamentoAutoCliCbTable
        Inherits AbstractEntity

        ''' <summary>
        ''' Backing field for the primary key. The Protected setter lets only this class and types
        ''' derived from it assign Codigo_Auto; all other code can only read it.
        ''' </summary>
        Private _Codigo_Auto As Long

        Public Property Codigo_Auto As Long
            Get
                Return _Codigo_Auto
            End Get
            Protected Set(ByVal value As Long)
                _Codigo_Auto = value
            End Set
        End Property

        ''' <summary>
        ''' Payment code in the form "Type Serie/Number", e.g. "PGC A/7". GetNextCode2 builds it,
        ''' the sequence checks parse it through SplitCode, and GetLinkedDocuments matches it
        ''' against CodPagamento. It is limited to 20 characters below.
        ''' </summary>
        Public Property Codigo As String
        Public Property Data_Emissao As Date?
        Public Property Nome_Cliente As String
        Public Property Cheque As Boolean?
        Public Property Num_Cheque As String
        Public Property Banco As String
        Public Property Numerario As Boolean?
        Public Property Transferencia As Boolean?
        Public Property Num_Conta_Trf As String
        Public Property Letras As Boolean?
        Public Property OPrinted As Boolean?
        Public Property Valor_Pagamento As Decimal?
        Public Property Extenso As String
        Public Property Desconto As Decimal?
        Public Property GrandTotal As Decimal?
        Public Property Debito As Boolean?
        Public Property ENCCONTAS As Boolean?
        Public Property DescPercent As Boolean?
        Public Property DataCheque As Date?
        Public Property Cod_Cliente As String
        Public Property Credito As Decimal?
        Public Property Cod_Letra As String
        Public Property CreditoAnterior As Decimal?
        Public Property VAtribuido As Decimal?
        Public Property PgPConta As Boolean?
        Public Property ExportCont As Boolean?
        Public Property Documentos As String
        Public Property Criado As String
        Public Property Modificado As String
        Public Property NaoReconciliado As Decimal?
        Public Property Depositado As Boolean?
        Public Property ATCUD As String
        Public Property PaymentStatus As String
        Public Property PaymentStatusDate As Date?
        Public Property PaymentStatusReason As String
        Public Property PaymentStatusSource As String
        Public Property PaymentStatusSourceID As String
        Public Property Multibanco As Boolean?
        Public Property DownPaymentHeaderID As Integer?
        Public Property DownPaymentHeaderCode As Integer?
        Public Property DownPaymentBodyID As Long?

        ''' <summary>
        ''' The id and id2 values go unchanged to AbstractEntity. Both may be omitted to get an
        ''' empty entity, as the list methods here do when they build prototype instances for
        ''' EntityContext.
        ''' </summary>
        Public Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
            MyBase.New(modelContext, id, id2)
        End Sub

        ''' <summary>
        ''' Describes the table to AbstractEntity: its name, both keys and per-column limits. Text
        ''' sizes are character limits. Every decimal column shares the same 18.3D entry.
        ''' </summary>
        Protected Overrides Sub TableMetaSetup()
            TableName = "pagamento_auto_cli_cb"
            TableKey = "Codigo_Auto"
            TableKey2 = "Codigo"
            ' Only the primary key is flagged automatic. Codigo, the second key, is an ordinary
            ' property that callers fill themselves, for example from GetNextCode2.
            TableIsKeyAuto = True

            TableFieldTextSizes.Add("Codigo", 20)
            TableFieldTextSizes.Add("Nome_Cliente", 100)
            TableFieldTextSizes.Add("Num_Cheque", 50)
            TableFieldTextSizes.Add("Banco", 100)
            TableFieldTextSizes.Add("Num_Conta_Trf", 50)
            TableFieldTextSizes.Add("Extenso", 160)
            TableFieldTextSizes.Add("Cod_Cliente", 10)
            TableFieldTextSizes.Add("Cod_Letra", 100)
            TableFieldTextSizes.Add("Documentos", 1500)
            TableFieldTextSizes.Add("Criado", 100)
            TableFieldTextSizes.Add("Modificado", 100)
            TableFieldTextSizes.Add("ATCUD", 100)
            ' PaymentStatus and PaymentStatusSource hold a single character each.
            TableFieldTextSizes.Add("PaymentStatus", 1)
            TableFieldTextSizes.Add("PaymentStatusReason", 255)
            TableFieldTextSizes.Add("PaymentStatusSource", 1)
            TableFieldTextSizes.Add("PaymentStatusSourceID", 50)
            TableFieldDecimalSizes.Add("Valor_Pagamento", 18.3D)
            TableFieldDecimalSizes.Add("Desconto", 18.3D)
            TableFieldDecimalSizes.Add("GrandTotal", 18.3D)
            TableFieldDecimalSizes.Add("Credito", 18.3D)
            TableFieldDecimalSizes.Add("CreditoAnterior", 18.3D)
            TableFieldDecimalSizes.Add("VAtribuido", 18.3D)
            TableFieldDecimalSizes.Add("NaoReconciliado", 18.3D)
        End Sub

        ''' <summary>
        ''' The return documents (Tipo_Doc 28) that this payment created, linked by CodPagamento.
        ''' </summary>
        Public Function GetDevolucoesList() As Dictionary(Of String, DocumentoCbTable)
            Return Me.GetLinkedDocuments(28)
        End Function

        ''' <summary>
        ''' The settlements of those returns (Tipo_Doc 30), linked by CodPagamento.
        ''' </summary>
        Public Function GetLiquidacaoDevolucoesList() As Dictionary(Of String, DocumentoCbTable)
            Return Me.GetLinkedDocuments(30)
        End Function

        Private Function GetLinkedDocuments(ByVal tipoDoc As Integer) As Dictionary(Of String, DocumentoCbTable)
            ' Returns Nothing, not an empty dictionary, when the entity has no id, was never
            ' loaded from the database, or is deleted. Callers must test for Nothing. Or evaluates
            ' all three tests, which is harmless because they are plain reads.
            If IsNothing(Me.EntityId) Or IsNothing(Me.EntityLastDatabaseLoad) Or Me.EntityIsDeleted Then Return Nothing
            Dim myContext As New EntityContext(Of DocumentoCbTable)(Me.ModelContext, New DocumentoCbTable(Me.ModelContext))
            Dim criteria As New Dictionary(Of String, Object)
            ' These documents are matched by the text code Codigo, whereas GetLines matches by
            ' EntityId.
            criteria.Add("CodPagamento", Me.Codigo)
            criteria.Add("Tipo_Doc", tipoDoc)
            Dim sort As New Dictionary(Of String, String)
            sort.Add("Codigo_Auto", "ASC")
            Return myContext.List(criteria, sort)
        End Function

        ''' <summary>
        ''' ATCUD of the payment: the validation code of the series' receipt (PGC) line, "-", and the
        ''' number; Nothing while that line has no code.
        ''' </summary>
        Public Function BuildATCUD(ByVal serialCode As String, ByVal number As Integer) As String
            Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
            ' If(serialCode, "") turns a missing series code into an empty string, so the
            ' parameter never carries a null. The column width is 8 characters.
            parameters.Add(New SqlClient.SqlParameter("@SerialCode", SqlDbType.VarChar, 8), If(serialCode, ""))
            ' PGC is the same document type that GetNextCode2 looks up, so the ATCUD and the
            ' payment code come from the same series line.
            parameters.Add(New SqlClient.SqlParameter("@DocTypeCode", SqlDbType.VarChar, 4), "PGC")
            Dim validation As Object = Me.ModelContext.ExecuteScalar("SELECT ATCode FROM SerialDocType WHERE SerialCode = @SerialCode AND DocTypeCode = @DocTypeCode", parameters)
            ' This covers three cases: no matching row (Nothing), a row whose ATCode is NULL
            ' (DBNull), and a blank code. The blank test trims the value, but the code used below
            ' is not trimmed.
            If IsNothing(validation) OrElse IsDBNull(validation) OrElse validation.ToString.Trim = "" Then Return Nothing
            ' For example, ATCode "X" and number 7 give "X-7".
            Return validation.ToString & "-" & number.ToString
        End Function


        Public Function GetCliente() As ClientesTable
            If IsNothing(Me.EntityId) Or IsNothing(Me.EntityLastDatabaseLoad) Or Me.EntityIsDeleted Then Return Nothing
            ' A missing Cod_Cliente becomes "" so that the Trim call below cannot fail on Nothing.
            Dim clienteId As String = If(IsNothing(Me.Cod_Cliente), "", Me.Cod_Cliente)
            Dim myCliente As ClientesTable = New ClientesTable(Me.ModelContext, Nothing, clienteId)
            ' A blank client code returns a fresh, initialised, unsaved client rather than
            ' Nothing. The object built on the line above is discarded in that case.
            If clienteId.Trim = "" Then
                myCliente = New ClientesTable(Me.ModelContext, Nothing, Nothing)
                myCliente.Init()
                Return myCliente
            ElseIf myCliente.Refresh() = False Then
                Return Nothing
            End If
            Return myCliente
        End Function

        Public Function GetLines() As Dictionary(Of String, PagamentoAutoCliLnTable)
            If IsNothing(Me.EntityId) Or IsNothing(Me.EntityLastDatabaseLoad) Or Me.EntityIsDeleted Then Return Nothing
            Dim myContext As New EntityContext(Of PagamentoAutoCliLnTable)(Me.ModelContext, New PagamentoAutoCliLnTable(Me.ModelContext))
            Dim criteria As New Dictionary(Of String, Object)
            ' Lines hold this header's Codigo_Auto in their Codigo column.
            criteria.Add("Codigo", Me.EntityId)
            Return myContext.List(criteria)
        End Function

        Public Function GetImagensRecebimentosList() As Dictionary(Of String, ImagensRecebimentosTable)
            If IsNothing(Me.EntityId) Or IsNothing(Me.EntityLastDatabaseLoad) Or Me.EntityIsDeleted Then Return Nothing
            Dim myContext As New EntityContext(Of ImagensRecebimentosTable)(Me.ModelContext, New ImagensRecebimentosTable(Me.ModelContext))
            Dim criteria As New Dictionary(Of String, Object)
            criteria.Add("Id_Documento", Me.EntityId)
            Return myContext.List(criteria)
        End Function

        ''' <summary>
        ''' Next code of the payment in the given series: the series line of document type PGC
        ''' gives the type code and the counter, as "PGC A/7". The counter holds the next number to
        ''' issue; with update it is moved on and stored.
        ''' </summary>
        Public Function GetNextCode2(ByVal serial As SerialTable, ByVal update As Boolean, ByRef codeNumber As Integer) As String
            ' Every early exit returns Nothing and leaves codeNumber as the caller passed it. The
            ' exits are: no series, no lines, no active undeleted PGC line, or a counter below 1.
            If IsNothing(serial) Then Return Nothing
            Dim serialDocTypes As Dictionary(Of String, SerialDocTypeTable) = serial.GetLines
            If IsNothing(serialDocTypes) Then Return Nothing
            Dim serialDocType As SerialDocTypeTable = Nothing
            ' The first matching line in dictionary order wins if a series has several active PGC
            ' lines.
            For Each d In serialDocTypes.Values
                If d.DocTypeCode = "PGC" And d.IsActive And Not d.IsDeleted Then
                    serialDocType = d
                    Exit For
                End If
            Next
            If IsNothing(serialDocType) OrElse serialDocType.Counter < 1 Then Return Nothing
            ' codeNumber is set before the save. If Save fails, the method returns Nothing, but
            ' codeNumber and the in-memory Counter have already changed.
            codeNumber = serialDocType.Counter
            ' For example, Counter 7 and serial.Code "A" give "PGC A/7" and codeNumber 7. With
            ' update the stored Counter becomes 8. Without update the code is only previewed and
            ' nothing is written.
            Dim code As String = serialDocType.DocTypeCode & " " & serial.Code & "/" & CStr(codeNumber)
            If update Then
                serialDocType.Counter += 1
                serialDocType.CounterUpdatedAt = Me.GetDate
                serialDocType.CounterUpdatedBy = Principal.lblUser.Text.Trim
                ' Only the three named columns are written, so other pending changes on the series
                ' line stay unsaved.
                If serialDocType.Save("Counter", "CounterUpdatedAt", "CounterUpdatedBy") = False Then Return Nothing
            End If
            Return code
        End Function

        Public Function CheckIfCodeExists() As Boolean
            Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
            parameters.Add(New SqlClient.SqlParameter("@Codigo", SqlDbType.VarChar, 20), Me.Codigo)
            ' Counts every row with this code, including this entity's own row once it is saved.
            ' An already stored payment therefore reports True for itself.
            Dim found As Object = Me.ModelContext.ExecuteScalar("SELECT COUNT(*) FROM pagamento_auto_cli_cb WHERE Codigo = @Codigo", parameters)
            Return Not IsNothing(found) AndAlso Not IsDBNull(found) AndAlso CLng(found) > 0
        End Function

        ''' <summary>
        ''' The number of Codigo must be above the highest already used in its series (Min) and
        ''' exactly one above it (Max).
        ''' </summary>
        Public Function CheckCodeNumberSequenceMin() As Boolean
            ' CodeNumber returns 0 for a code SplitCode cannot parse, so such a code fails both
            ' checks.
            Dim number As Integer = Me.CodeNumber(Me.Codigo)
            Return number > 0 AndAlso number > Me.LastNumber()
        End Function

        Public Function CheckCodeNumberSequenceMax() As Boolean
            Dim number As Integer = Me.CodeNumber(Me.Codigo)
            ' For example, if the highest number used in the series is 7, Min accepts 8, 9 and
            ' above, while Max accepts only 8.
            Return number > 0 AndAlso number = Me.LastNumber() + 1
        End Function

        Private Function CodeNumber(ByVal code As String) As Integer
            ' SplitCode returns Nothing on failure. Otherwise it returns a dictionary that
            ' includes the Type, Serie and Number parts used here.
            Dim parts As Dictionary(Of String, Object) = DocumentoCbTable.SplitCode(code)
            If IsNothing(parts) Then Return 0
            Return CInt(parts("Number"))
        End Function

        Private Function LastNumber() As Integer
            Dim parts As Dictionary(Of String, Object) = DocumentoCbTable.SplitCode(Me.Codigo)
            If IsNothing(parts) Then Return 0
            Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
            ' A code of "PGC A/8" gives the pattern "PGC A/%", which matches every code of that
            ' type and series.
            parameters.Add(New SqlClient.SqlParameter("@Prefix", SqlDbType.VarChar, 50), parts("Type") & " " & parts("Serie") & "/%")
            ' The numbers are compared after parsing each code, not by a SQL MAX on the text. Text
            ' ordering would rank "PGC A/9" above "PGC A/10".
            Dim codes As DataTable = Me.ModelContext.ExecuteReader("SELECT Codigo FROM pagamento_auto_cli_cb WHERE Codigo LIKE @Prefix", parameters)
            Dim last As Integer = 0
            ' If the query returns Nothing, last stays 0, so the sequence checks treat the series
            ' as empty. Once this payment is saved, its own code is among the rows.
            If Not IsNothing(codes) Then
                For Each row As DataRow In codes.Rows
                    ' Codes that do not parse count as 0 and never raise the maximum.
                    last = Math.Max(last, Me.CodeNumber(row("Codigo").ToString))
                Next
            End If
            Return last
        End Function

        Public Function GetLastDataEmissao() As Date?
            Dim success As Boolean
            ' success reports whether the query ran. This lets a failed query (Nothing) be told
            ' apart from an empty table (Date.MinValue).
            Dim value As Object = Me.ModelContext.ExecuteScalar("SELECT MAX(Data_Emissao) FROM pagamento_auto_cli_cb", Nothing, success)
            If Not success Then Return Nothing
            ' No payment yet (MAX gives NULL): nothing was issued before, so any date follows.
            If IsNothing(value) OrElse IsDBNull(value) Then Return Date.MinValue
            Return CDate(value)
        End Function


        Public Overrides Function Clone() As Object
            ' The copy is shallow. Every field, including inherited ones, is copied, but any
            ' objects those fields reference are shared with the original.
            Return Me.MemberwiseClone()
        End Function

    End Class

End Namespace
