Imports System.Data.SqlClient
Imports ADODB
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar.SuperGrid.Style
Imports Brirobex.BaseDados
Imports Brirobex.Controllers.ProcessosAdiantamentoController
Imports Brirobex.Controllers.PatrimonioController
Imports Brirobex.Helpers
Imports Brirobex.Licensing
Imports Brirobex.Model
Imports Brirobex.Model.Helpers
Imports BrirobexComponents
Imports Application = System.Windows.Forms.Application
Imports DevComponents.DotNetBar.SuperGrid
Imports System.Collections.Specialized

Partial Public Class DocumentosController

    ''' <summary>
    ''' Issues the document documentoCbId inside one transaction. It first requires a readable
    ''' server date, an unexpired licence and a workstation clock in sync with the server and
    ''' internet time. On success it returns the document's final code. On a handled failure it
    ''' shows a message and returns Nothing, after rolling back when a transaction is open.
    ''' fs2ftConversion is reset to False and set True only when the document is converted by
    ''' FS2FT instead.
    ''' </summary>
    Public Function EmitirDocumento(documentoCbId As Long, downPaymentHeaderId As Integer, ByRef fs2ftConversion As Boolean, Optional creditNoteStockBodyList As OrderedDictionary = Nothing, Optional docStockSeparate As Boolean = False, Optional iDocID As Long? = Nothing) As String

        ' These locals are passed to EmitirDocumentoLoad and EmitirDocumentoValidation on both
        ' passes, so both passes work on the same variables. The steps after the second pass read
        ' documentoCB, empresa, condPagamento, taxaIVA, docLines, newDocumentoCbId, atcudNumber
        ' and atcud through them. Whatever the in-transaction load and validation leave in these
        ' variables is what the rest of the method writes.
        Dim empresa As EmpresaTable = Nothing
        Dim condPagamento As CondPagamentoTable = Nothing
        Dim cliente As ClientesTable = Nothing
        Dim fornecedor As FornecedoresTable = Nothing
        Dim docWorkCB As DocumentoWorkCbTable = Nothing
        Dim documentoCB As DocumentoCbTable = Nothing
        Dim downPaymentHeaderTable As DownPaymentHeaderTable = Nothing
        Dim downPaymentBodyTable As DownPaymentBodyTable = Nothing
        Dim downPaymentBodyTableDict As Dictionary(Of String, DownPaymentBodyTable) = Nothing
        ' docLines starts as an empty dictionary and is handed to the load. Its values are the
        ' lines that are saved, checked for stock-out records and checked against production stock
        ' further down.
        Dim docLines As New Dictionary(Of String, DocumentoLnTable)
        Dim docBodies As Dictionary(Of String, DocumentoBTable) = Nothing
        Dim docWorkLines As New Dictionary(Of String, DocumentoWorkLnTable)
        Dim docWorkLines2 As New Dictionary(Of String, DocumentoWorkLn2Table)
        Dim docWorkLines3 As New Dictionary(Of String, DocumentoWorkLn3Table)
        ' rv holds the validation outcome. It starts at -1, the value both passes treat as abort,
        ' so it never carries a success meaning before EmitirDocumentoValidation sets it.
        Dim rv As Integer = -1
        Dim atcudNumber As Integer = 0
        Dim atcud As String = Nothing
        Dim newDocumentoCbId As String = Nothing
        Dim dataVencimento As DateTime = Nothing
        Dim dataEmissao As DateTime = Nothing
        Dim serverDateTime As DateTime = Nothing
        Dim taxaIVA As Decimal = 0
        Dim Serie As String = String.Empty
        ' fs2ftConversion is cleared before the first check that can return. A caller that reuses
        ' its variable therefore never sees a True from an earlier call, even when this call fails
        ' on the server date or the licence.
        fs2ftConversion = False
        ' creditNoteCodes and nCodes stay empty unless _EmitirDocumentoCreateNCA fills them inside
        ' the transaction. When they stay empty, the observations step for the advance credit note
        ' is skipped, because that step requires a non-blank creditNoteCodes.
        Dim creditNoteCodes As String = String.Empty
        Dim nCodes As String = String.Empty

        ' ************ OBTER HORA DO SERVER  E VERIFICAR **********************
        Dim serverDateValue As DateTime? = _modelContext.GetDate
        ' GetDate gives a nullable value, and Nothing means the server date could not be read.
        ' This check comes before the licence and clock checks because all of them compare against
        ' this value.
        If IsNothing(serverDateValue) Then
            MessageBox.Show("Erro ao obter data do servidor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return Nothing
        End If
        ' From here on serverDateTime is the single time source. It drives the licence expiry, the
        ' clock comparison, Data_Carga, Data_Conclusao, DataEmissao, the hash, the down payment
        ' calls and the ATCUD year test, so every date written by this call agrees.
        serverDateTime = serverDateValue.Value
        ' ********************************************************************


        ' *************** VERIFICAR VALIDADE LICENCA *************************

        Dim config As ConfiguracoesTable = LoadConfiguracao()

        ' Without the configuration row the licence date cannot be read, so issuing stops before
        ' any database change. No transaction is open yet, so there is nothing to roll back.
        If IsNothing(config) Then
            MessageBox.Show("Erro ao carregar configuração!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return Nothing
        End If

        ' config.dtv holds the encoded licence end date. A blank value stops issuing here, before
        ' SimpleCrypt is ever called on it.
        If String.IsNullOrWhiteSpace(config.dtv) Then
            MessageBox.Show("Erro ao verificar validade da licença de utilização!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return Nothing
        End If

        ' The decoded value must be exactly 10 characters. Day is at 0-1, month at 3-4 and
        ' year at 6-9; characters 2 and 5 are not checked. The parts are rebuilt as
        ' year-month-day before parsing.
        Dim decodedDtv As String = SimpleCrypt(config.dtv)

        If decodedDtv.Length <> 6 + 4 Then
            MessageBox.Show("Erro ao verificar validade da licença de utilização (formato inválido)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return Nothing
        End If

        ' The length check above keeps all three Substring calls inside the string, so none of
        ' them can throw an out-of-range exception.
        Dim y As String = decodedDtv.Substring(6, 4)
        Dim m As String = decodedDtv.Substring(3, 2)
        Dim d As String = decodedDtv.Substring(0, 2)

        ' Or does not short-circuit, so all three parts are tested every time; that is harmless
        ' because IsNumeric has no side effects. IsNumeric also accepts forms such as a leading
        ' sign, so it is only a first filter, and TryParse below decides whether the parts form a
        ' real date.
        If Not IsNumeric(y) _
            Or Not IsNumeric(m) _
            Or Not IsNumeric(d) Then
            MessageBox.Show("Erro ao verificar validade da licença de utilização (formato inválido)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return Nothing
        End If

        Dim dtv As DateTime = Nothing

        ' The rebuilt text puts the year first in yyyy-MM-dd order. A day or month out of range,
        ' such as month 13 or day 31 in a 30-day month, makes TryParse fail, and issuing stops
        ' with the format message.
        If Not DateTime.TryParse(y & "-" & m & "-" & d, dtv) Then
            MessageBox.Show("Erro ao verificar validade da licença de utilização (formato inválido)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return Nothing
        End If

        If IsNothing(serverDateTime) Then
            MessageBox.Show("Erro ao verificar validade da licença de utilização (serverDate)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return Nothing
        End If

        ' DateDiff in days counts whole elapsed days from midnight of the end date, so the
        ' licence stays valid through all of its last day and expires from the next.
        If DateDiff(DateInterval.Day, dtv, serverDateTime) > 0 Then
            ' For example, take an end date of day D. A server time late on day D gives a
            ' difference of 0, and issuing goes on. Any time on day D+1 gives 1 and shows this
            ' message.
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End If

        ' ******************************************************

        ' ************ OBTER HORA ATUAL DA INTERNET E COMPARAR COM HORA LOCAL ******
        If IsNothing(serverDateTime) Then
            MessageBox.Show("Erro ao obter hora do servidor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End If

        ' The workstation clock must be within 60 seconds of the database server, in either
        ' direction.
        If Math.Abs(DateAndTime.DateDiff(DateInterval.Second, DateTime.Now, serverDateTime)) > 60 Then
            MessageBox.Show("A Hora Local e a Hora do Servidor apresentam uma diferença superior a 60 segundos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End If

        ' A new time checker is created on each call. FilterServers must succeed before
        ' IsLocalAndInternetDateTimeSync is asked, and both report their problems through the
        ' checker's Exception property, which is read for the messages below.
        Dim brirobexInternetTime As New BrirobexInternetServices.BrirobexInternetTime()

        ' The internet time servers must be filtered successfully before the sync check. Any
        ' exception they recorded is appended to the message.
        If Not brirobexInternetTime.FilterServers() Then
            Dim msgErro As String = "Erro ao verificar servidores para sincronização de Data e Hora com a Internet!"
            If Not IsNothing(brirobexInternetTime.Exception) Then
                msgErro &= " (" & brirobexInternetTime.Exception.Message & ")."
            End If
            MessageBox.Show(msgErro, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Return Nothing
        End If
        ' A failed sync check is told apart by Exception. When it is set, the check itself failed
        ' and its message is shown. When it is not set, the clocks were compared and found too far
        ' apart.
        If Not brirobexInternetTime.IsLocalAndInternetDateTimeSync() Then
            If Not IsNothing(brirobexInternetTime.Exception) Then
                MessageBox.Show("Erro ao verificar a Hora da Internet! (" & brirobexInternetTime.Exception.Message & ").", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                MessageBox.Show("A Hora do Posto e a Hora da Internet apresentam uma diferença superior a 30 segundos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
            Return Nothing
        End If
        ' ******************************************************************************

        Dim functionReturnValue As String = Nothing
        ' Load and validation first run outside any transaction as a dry pass (last argument
        ' True). rv = -1 aborts. rv = 0 converts the document with FS2FT and returns the new
        ' code without issuing it. Any other value continues.
        Try
            ' ******************************************************************************
            If Not EmitirDocumentoLoad(documentoCbId, downPaymentHeaderId, documentoCB, downPaymentHeaderTable, downPaymentBodyTable, empresa, condPagamento, cliente, fornecedor, taxaIVA, docLines, docBodies, docWorkCB, docWorkLines, docWorkLines2, docWorkLines3, downPaymentBodyTableDict, dataVencimento, serverDateTime,
                        dataEmissao, newDocumentoCbId, atcudNumber, atcud, True) Then Return Nothing
            ' The first validation pass runs on data loaded in dry-run mode before any
            ' transaction, so an abort here leaves the database untouched and needs no rollback.
            rv = EmitirDocumentoValidation(documentoCB, downPaymentHeaderTable, downPaymentBodyTable, empresa, condPagamento, cliente, fornecedor, taxaIVA, docLines, docBodies, docWorkCB, docWorkLines, docWorkLines2, docWorkLines3, downPaymentBodyTableDict, dataVencimento, serverDateTime,
                        dataEmissao, newDocumentoCbId, atcudNumber, atcud, True)
            ' rv = -1 on the dry pass returns Nothing without any message from this method.
            If rv = -1 Then Return Nothing
            If rv = 0 Then
                ' FS2FT is given the original documentoCbId, and its result becomes this call's
                ' return value. It runs only after the dry pass and outside the transaction opened
                ' below, so none of the normal issue steps run on this route.
                newDocumentoCbId = FS2FT(documentoCbId)
                If IsNothing(newDocumentoCbId) Then Return Nothing
                fs2ftConversion = True
                Return newDocumentoCbId
            End If
        Catch ex As Exception
            MessageBox.Show("Erro Inesperado ao carregar / validar dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return Nothing
        End Try
        ' ******************************************************************************
        If Not _modelContext.BeginTransaction() Then
            MessageBox.Show("Erro ao iniciar transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return Nothing
        End If
        Try
            ' ******************************************************************************
            If Not EmitirDocumentoLoad(documentoCbId, downPaymentHeaderId, documentoCB, downPaymentHeaderTable, downPaymentBodyTable, empresa, condPagamento, cliente, fornecedor, taxaIVA, docLines, docBodies, docWorkCB, docWorkLines, docWorkLines2, docWorkLines3, downPaymentBodyTableDict, dataVencimento, serverDateTime,
                        dataEmissao, newDocumentoCbId, atcudNumber, atcud, False) Then
                _modelContext.RollbackTransaction()
                Return Nothing
            End If
            ' For type 1 with a down payment process, the advance-payment credit note is
            ' created before the second validation. creditNoteCodes and nCodes filled here are
            ' used after the header is saved, to write the observations.
            If downPaymentHeaderId > 0 AndAlso ((documentoCB.Tipo_Doc = 1)) Then
                ' A failure here rolls back before the second validation runs, so no advance
                ' credit note is kept without the invoice that produced it.
                If Not _EmitirDocumentoCreateNCA(documentoCB, docLines, downPaymentHeaderTable, downPaymentBodyTableDict, serverDateTime, creditNoteCodes, nCodes) Then
                    _modelContext.RollbackTransaction()
                    MessageBox.Show("Erro ao criar Nota de Crédito de Adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return Nothing
                End If
            End If
            ' Inside the transaction only rv >= 1 proceeds. The FS2FT outcome (0) can
            ' therefore only be taken on the first pass.
            rv = EmitirDocumentoValidation(documentoCB, downPaymentHeaderTable, downPaymentBodyTable, empresa, condPagamento, cliente, fornecedor, taxaIVA, docLines, docBodies, docWorkCB, docWorkLines, docWorkLines2, docWorkLines3, downPaymentBodyTableDict, dataVencimento, serverDateTime,
                        dataEmissao, newDocumentoCbId, atcudNumber, atcud, False)
            If rv < 1 Then
                _modelContext.RollbackTransaction()
                Return Nothing
            End If
        Catch ex As Exception
            _modelContext.RollbackTransaction()
            MessageBox.Show("Erro Inesperado, na transação, ao carregar / validar dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return Nothing
        End Try
        ' ******************************************************************************
        If Not _EmitirDocumentoUpdateWorks(newDocumentoCbId, docWorkCB, docWorkLines, docWorkLines2, docWorkLines3) Then
            _modelContext.RollbackTransaction()
            MessageBox.Show("Erro ao atualizar trabalhos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return Nothing
        End If
        Try
            ' ******************************************************************************
            ' criar / guardar

            For Each documentoLn As DocumentoLnTable In docLines.Values
                ' Types 3, 4, 5 and 6 stay not ready, so no stock process runs on their lines;
                ' every other type is marked ready. The header uses the same set below, and
                ' the stock source walk treats these types as origin documents.
                If documentoCB.Tipo_Doc = 3 _
                Or documentoCB.Tipo_Doc = 4 _
                Or documentoCB.Tipo_Doc = 6 _
                Or documentoCB.Tipo_Doc = 5 Then


                    ' NÃO EXECUTAR NENHUM PROCESSO DE ESTOQUE!!!!!!
                    documentoLn.Executing = False
                    documentoLn.Pronto = False

                Else
                    documentoLn.Executing = False
                    documentoLn.Pronto = True
                End If

                ' A missing or blank unit of measure is stored as "UN".
                If IsNothing(documentoLn.UMedida) Then
                    documentoLn.UMedida = "UN"
                Else
                    If documentoLn.UMedida.Trim = "" Then
                        documentoLn.UMedida = "UN"
                    End If
                End If

                ' Limpeza de variavéis que não podem ter valores em Documentos Clientes NÂO registados
                documentoLn.QuantProduzido_2 = 0
                documentoLn.QuantProduzido_3 = 0

                ' VD and VT lines need a second quantity to produce, and only VT needs a
                ' third. For example, QuantProduzir 5 gives 5/5 for VT, 5/0 for VD and 0/0
                ' otherwise. The produced counterparts always start at 0.
                If documentoLn.TpProd = "VD" Or documentoLn.TpProd = "VT" Then
                    documentoLn.QuantProduzir_2 = documentoLn.QuantProduzir
                Else
                    documentoLn.QuantProduzir_2 = 0
                End If

                If documentoLn.TpProd = "VT" Then
                    documentoLn.QuantProduzir_3 = documentoLn.QuantProduzir
                Else
                    documentoLn.QuantProduzir_3 = 0
                End If

                ' Only the listed columns are written, so the line's other fields are left as
                ' loaded.
                If documentoLn.Save({"UMedida", "Executing", "Pronto", "QuantProduzido_2", "QuantProduzido_3", "QuantProduzir_2", "QuantProduzir_3"}) = False Then
                    _modelContext.RollbackTransaction()
                    MessageBox.Show("Erro ao gravar linha do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return Nothing
                End If

                ' The exemption regime is updated only after the line's own save succeeded, one
                ' line at a time. Either failure stops the loop and rolls back.
                If Not documentoLn.UpdateRIsencao Then
                    _modelContext.RollbackTransaction()
                    MessageBox.Show("Erro ao atualizar regime de isenção de IVA da linha do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return Nothing
                End If
            Next

            ' The provisional code must be passed on before Codigo is overwritten, and kept in
            ' TempCode. Once the next lines run, the old code is no longer available.
            documentoCB.UpdateDocumentsTempCode(documentoCB.Codigo, newDocumentoCbId)
            documentoCB.TempCode = documentoCB.Codigo

            ' Codigo, intNumero and ATCUD take the final values produced by the in-transaction
            ' load and validation. They stay only in memory until the header save below. The ATCUD
            ' test near the end compares atcudNumber, the source of intNumero, with the number
            ' written inside ATCUD.
            documentoCB.Codigo = newDocumentoCbId
            documentoCB.intNumero = atcudNumber
            documentoCB.ATCUD = atcud
            ' The barcode text is "*O-" followed by the final code and "*".
            documentoCB.CBarras = "*O-" & newDocumentoCbId & "*"

            ' The header's ready state uses the same four types as the lines above. A document and
            ' its lines issued here therefore always get the same Executing and Pronto values.
            If documentoCB.Tipo_Doc = 3 _
            Or documentoCB.Tipo_Doc = 4 _
            Or documentoCB.Tipo_Doc = 6 _
            Or documentoCB.Tipo_Doc = 5 Then
                documentoCB.Executing = False
                documentoCB.Pronto = False
            Else
                documentoCB.Executing = False
                documentoCB.Pronto = True
            End If

            ' The load date is never earlier than the server time. An empty or past value
            ' becomes the server time, and a future value is kept.
            documentoCB.Data_Carga = If(IsNothing(documentoCB.Data_Carga), serverDateTime, If(documentoCB.Data_Carga < serverDateTime, serverDateTime, documentoCB.Data_Carga))
            ' Unlike Data_Carga, Data_Conclusao keeps any value already set, even one in the past.
            ' Only an empty value becomes the server time.
            documentoCB.Data_Conclusao = If(Not IsNothing(documentoCB.Data_Conclusao), documentoCB.Data_Conclusao, serverDateTime)

            ' The tax rate is stored as a whole-number string with the decimals truncated. For
            ' example, 23.5 becomes "23".
            documentoCB.Taxa_Iva = "0"
            If IsNumeric(taxaIVA) Then
                documentoCB.Taxa_Iva = Convert.ToInt32(Math.Truncate(taxaIVA)).ToString
            End If
            ' DataEmissao is always overwritten with the server time. It must be set before the
            ' due date, because the due-date calculation for non-supplier types and the same-day
            ' comparison below both read it.
            documentoCB.DataEmissao = serverDateTime

            If Not IsNothing(condPagamento) Then
                ' The due date is Prazo1 days after the supplier document date for supplier
                ' types, and after the emission date otherwise. For example, Prazo1 30 gives
                ' emission day plus 30. With no payment condition, the document is due at the
                ' server time.
                documentoCB.DataVencimento = DateAdd(DateInterval.Day, CDbl(condPagamento.Prazo1), CDate(If(DocumentoCbTable.TipoDocumentosFornecedor.Contains(documentoCB.Tipo_Doc), documentoCB.DataDocFor, documentoCB.DataEmissao)))
            Else
                documentoCB.DataVencimento = serverDateTime
            End If

            ' Types 13 and 45 are due immediately. The amount in words is written only for
            ' companies whose country is "Portugal" or "PT", in proper case with " E " lowered
            ' to " e ". Other countries leave it empty.
            If documentoCB.Tipo_Doc = 13 _
            Or documentoCB.Tipo_Doc = 45 Then

                documentoCB.DataVencimento = serverDateTime

                documentoCB.Extenso = Nothing
                Dim campo As String = empresa.Country
                Select Case campo
                    Case "Portugal", "PT"
                        documentoCB.Extenso = StrConv(NumeroToEuro.NumberToEuro(documentoCB.GrandTotal), VbStrConv.ProperCase).Replace(" E ", " e ")
                End Select
            End If

            If DocumentoCbTable.TipoDocumentosCliente.Contains(documentoCB.Tipo_Doc) Then
                ' Only the date parts are compared, so a due date on the same day as emission
                ' is accepted. Both values are set above, so .Value is never read on an empty
                ' date here.
                If (New DateTime(documentoCB.DataVencimento.Value.Year, documentoCB.DataVencimento.Value.Month, documentoCB.DataVencimento.Value.Day) < New DateTime(documentoCB.DataEmissao.Value.Year, documentoCB.DataEmissao.Value.Month, documentoCB.DataEmissao.Value.Day)) Then
                    _modelContext.RollbackTransaction()
                    MessageBox.Show("Erro: A data de vencimento não pode ser inferior à data de emissão!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return Nothing
                End If
            End If

            Dim minutes As String = serverDateTime.Minute.ToString()
            If minutes.Length = 1 Then minutes = "0" & minutes
            ' Emitir is set before the hash is built and is one of the saved header columns. For
            ' types outside TipoDocumentosEmissao, the Hash, HashText and HashControl columns are
            ' still in the save list and are written with the values the header already holds.
            documentoCB.Emitir = True
            If DocumentoCbTable.TipoDocumentosEmissao.Contains(documentoCB.Tipo_Doc) Then
                ' HashText is emptied before the hash is built, so no text from an earlier attempt
                ' is handed to BuildDocumentHash2.
                documentoCB.HashText = String.Empty
                ' The signature is built from the server time and the series number before the
                ' header is saved, because Hash, HashText and HashControl are among the saved
                ' columns. A hash of "1" stores no HashControl. Otherwise the company's
                ' HashControl is copied and the signature must verify before saving.
                documentoCB.Hash = documentoCB.BuildDocumentHash2(serverDateTime, atcudNumber, True, documentoCB.HashText)
                documentoCB.HashControl = If(documentoCB.Hash = "1", Nothing, empresa.HashControl)
                If IsNothing(documentoCB.Hash) Then
                    _modelContext.RollbackTransaction()
                    MessageBox.Show("Erro ao criar assinatura do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return Nothing
                End If
                If Not IsNothing(documentoCB.HashControl) AndAlso Not documentoCB.VerifyHash(Nothing, Nothing) Then
                    _modelContext.RollbackTransaction()
                    MessageBox.Show("Erro: a assinatura do documento não é válida!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return Nothing
                End If
            End If

            ' The header save writes only the listed columns, including the final code, dates,
            ' signature fields and state flags.
            If documentoCB.Save({"Codigo", "intNumero", "CBarras", "Data_Conclusao", "Data_Carga", "DataVencimento", "DataEmissao", "Emitir", "Taxa_Iva", "HashControl", "Hash", "HashText", "Executing", "Pronto", "Serie", "TempCode", "ATCUD", "Extenso"}) = False Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao gravar cabeçalho do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return Nothing
            End If

            If DocumentoCbTable.TipoDocumentosEmissao.Contains(documentoCB.Tipo_Doc) Then
                ' The copy to the final document happens after the header is saved with its
                ' final code, signature and series number.
                If Not _EmitirDocumentoCopyToDocFinal(documentoCB, serverDateTime) Then
                    _modelContext.RollbackTransaction()
                    MessageBox.Show("Erro ao copiar para documento final!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return Nothing
                End If
            End If

            ' ******************************************************************************
            ' REGISTAR MOVIMENTOS NA TABELA DE EXPORTAÇÃO DO DOCUMENTO FINAL
            Dim documentExportTable As New DocumentExportTable(_modelContext, Nothing, Nothing)
            documentExportTable.Init()
            If Not documentExportTable.DocumentIssue(documentoCB, _username) Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao atualizar tabela de exportações!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return Nothing
            End If

            ' EntityId2 takes the final code only in memory. It is not in the header's saved
            ' column list, so it matters only to code that reads documentoCB later in this method,
            ' such as the down payment calls that receive it.
            documentoCB.EntityId2 = documentoCB.Codigo

            ' This branch runs only when a process id was given. Types 1 and 11 create a new
            ' process body, and type 31 attaches the document to a body that already exists. Any
            ' other type goes straight to the statistics update at the end of the branch.
            If downPaymentHeaderId > 0 Then
                If (documentoCB.Tipo_Doc = 1 _
                Or documentoCB.Tipo_Doc = 11) Then
                    If Not _EmitirDocumentoCreateDownPaymentBody(documentoCB, downPaymentHeaderTable, serverDateTime) Then
                        _modelContext.RollbackTransaction()
                        MessageBox.Show("Erro ao criar corpo de adiantamento (FT/NC)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return Nothing
                    End If
                    If (documentoCB.Tipo_Doc = 1) Then
                        ' Observations are written only when creditNoteCodes is non-blank and
                        ' contains no "#". A ", " in nCodes means several advance invoices, so
                        ' the plural wording is used.
                        If Not IsNothing(creditNoteCodes) AndAlso creditNoteCodes.Trim.Length > 0 AndAlso creditNoteCodes.Trim.IndexOf("#") = -1 Then
                            ' The credit note is opened by the trimmed creditNoteCodes and must be
                            ' read back with Refresh before its observations change. A code that
                            ' cannot be read rolls back the whole issue, including the invoice
                            ' header already saved.
                            Dim documentoCreditNote As New DocumentoCbTable(_modelContext, Nothing, creditNoteCodes.Trim)
                            If Not documentoCreditNote.Refresh Then
                                _modelContext.RollbackTransaction()
                                MessageBox.Show("Erro ao ler nota de crédito de adiantamento para escrita de observações!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Return Nothing
                            End If
                            ' For example, nCodes "A1" gives the singular sentence, while "A1, A2"
                            ' contains ", " and gives the plural sentence listing both. The
                            ' invoice code written is the final Codigo set above, not the
                            ' provisional one.
                            If nCodes.IndexOf(", ") = -1 Then
                                documentoCreditNote.Observacoes = "Nota de Crédito de Adiantamento gerada na emissão da Fatura " & documentoCB.Codigo & ", com referência ao adiantamento representado na Fatura de Adiantamento " & nCodes & "."
                            Else
                                documentoCreditNote.Observacoes = "Nota de Crédito de Adiantamento gerada na emissão da Fatura " & documentoCB.Codigo & ", com referência aos adiantamentos representados nas Faturas de Adiantamento: " & nCodes & "."
                            End If
                            If documentoCreditNote.Save({"Observacoes"}) = False Then
                                _modelContext.RollbackTransaction()
                                MessageBox.Show("Erro ao gravar nota de crédito de adiantamento para escrita de observações!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Return Nothing
                            End If

                            ' The process body is found through the credit note's own
                            ' DownPaymentBodyID, so it is the body linked to the note that Refresh
                            ' just read.
                            Dim downPaymentBody = New DownPaymentBodyTable(_modelContext, documentoCreditNote.DownPaymentBodyID, Nothing)
                            If Not downPaymentBody.Refresh Then
                                _modelContext.RollbackTransaction()
                                MessageBox.Show("Erro ao ler corpo de nota de crédito de adiantamento para escrita de observações!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Return Nothing
                            End If

                            ' The down payment body's comments mirror the credit note's
                            ' observations, so both show the same text.
                            downPaymentBody.Comments = documentoCreditNote.Observacoes
                            If downPaymentBody.Save({"Comments"}) = False Then
                                _modelContext.RollbackTransaction()
                                MessageBox.Show("Erro ao atualizar observações de nota de crédito de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Return Nothing
                            End If

                            ' ATUALIZA INFORMAÇÃO DE EXPORTAÇÃO NA NOTA DE CRÉDITO E SEUS DERIVADOS
                            If Not EmitirDocumentoNCAUpdateDocFinalExportInfo(documentoCB, documentoCreditNote) Then
                                _modelContext.RollbackTransaction()
                                MessageBox.Show("Erro atualizar informação de exportação nos documentos finais (adiantamento)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Return Nothing
                            End If
                        End If
                    ElseIf (documentoCB.Tipo_Doc = 11) Then
                        ' For type 11 the chain runs from this document to its origin invoice
                        ' through CodFT, then from that invoice to its advance credit note through
                        ' CodNTCA. Each code must be non-blank and each document readable. The
                        ' invoice and credit note lookups show the same messages, so the text
                        ' alone does not tell which one failed.
                        Dim FT As String = documentoCB.CodFT
                        If IsNothing(FT) Then
                            _modelContext.RollbackTransaction()
                            MessageBox.Show("Erro ao obter fatura de origem!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Return Nothing
                        End If
                        If FT.Trim.Length = 0 Then
                            _modelContext.RollbackTransaction()
                            MessageBox.Show("Erro ao obter fatura de origem (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Return Nothing
                        End If
                        Dim documentoCBFT As New DocumentoCbTable(_modelContext, Nothing, FT)
                        If Not documentoCBFT.Refresh Then
                            _modelContext.RollbackTransaction()
                            MessageBox.Show("Erro ao ler fatura de origem!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Return Nothing
                        End If
                        Dim NTCA As String = documentoCBFT.CodNTCA
                        If IsNothing(NTCA) Then
                            _modelContext.RollbackTransaction()
                            MessageBox.Show("Erro ao obter fatura de origem!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Return Nothing
                        End If
                        If NTCA.Trim.Length = 0 Then
                            _modelContext.RollbackTransaction()
                            MessageBox.Show("Erro ao obter fatura de origem (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Return Nothing
                        End If
                        Dim documentoCBNTCA As New DocumentoCbTable(_modelContext, Nothing, NTCA)
                        If Not documentoCBNTCA.Refresh Then
                            _modelContext.RollbackTransaction()
                            MessageBox.Show("Erro ao ler fatura de origem!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Return Nothing
                        End If
                        ' This runs only when this document's total exceeds what remains on
                        ' the invoice after its advance credit note. The expression reduces to
                        ' this document's GrandTotal3D rounded to 2 places. For example,
                        ' invoice 100, credit note 30 and this document 80: 80 > 70, so
                        ' VPendente becomes 80.00 and the invoice is no longer settled.
                        If documentoCB.GrandTotal3D > (documentoCBFT.GrandTotal3D - documentoCBNTCA.GrandTotal3D) Then
                            documentoCBFT.VPendente = Math.Round(CDec((documentoCBFT.GrandTotal3D - documentoCBNTCA.GrandTotal3D + documentoCB.GrandTotal3D) - (documentoCBFT.GrandTotal3D - documentoCBNTCA.GrandTotal3D)), 2, MidpointRounding.AwayFromZero)
                            ' Liquidado is only ever cleared here, never set to True. When
                            ' VPendente is not positive, it is saved with the value already
                            ' loaded.
                            If documentoCBFT.VPendente > 0 Then
                                documentoCBFT.Liquidado = False
                            End If
                            If documentoCBFT.Save({"VPendente", "Liquidado"}) = False Then
                                _modelContext.RollbackTransaction()
                                MessageBox.Show("Erro ao gravar valor pendente da fatura de origem!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Return Nothing
                            End If
                        End If
                    End If
                ElseIf (documentoCB.Tipo_Doc = 31) Then
                    ' For type 31 the body comes from this document's DownPaymentBodyID. It is
                    ' read first, then the process header is refreshed, so the status, activity
                    ' and credit note checks below read the header again inside the transaction.
                    Dim docBody As New DownPaymentBodyTable(_modelContext, documentoCB.DownPaymentBodyID, Nothing)
                    If Not docBody.Refresh Then
                        _modelContext.RollbackTransaction()
                        MessageBox.Show("Erro ao ler corpo de processo de adiantamento (FTA)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return Nothing
                    End If

                    If Not downPaymentHeaderTable.Refresh Then
                        _modelContext.RollbackTransaction()
                        MessageBox.Show("Erro ao atualizar Processo de Adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return Nothing
                    End If

                    ' Advance invoices can only be attached to a process that is not cancelled
                    ' ("A"), is still active and has no advance credit note yet. ncnc = -1
                    ' means the count could not be read.
                    If downPaymentHeaderTable.Status = "A" Then
                        _modelContext.RollbackTransaction()
                        MessageBox.Show("Erro: O processo encontra-se anulado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return Nothing
                    End If

                    If Not downPaymentHeaderTable.IsActive Then
                        _modelContext.RollbackTransaction()
                        MessageBox.Show("Erro: O processo encontra-se fechado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return Nothing
                    End If

                    Dim ncnc As Integer = downPaymentHeaderTable.GetDownPaymentCreditNoteNCount()

                    If ncnc = -1 Then
                        _modelContext.RollbackTransaction()
                        MessageBox.Show("Erro ao verificar existência de Notas de Crédito de Adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return Nothing
                    End If

                    If ncnc > 0 Then
                        _modelContext.RollbackTransaction()
                        MessageBox.Show("Não é possível adicionar Faturas de Adiantamento, pois já existe uma Nota de Crédito de Adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return Nothing
                    End If

                    ' The existing process body is tied to this document only after all checks
                    ' pass.
                    docBody.DocumentCode = documentoCB.Codigo
                    docBody.IsIssued = True
                    ' IssueDate copies DataEmissao, which was set to the server time above, so the
                    ' process body and the document carry the same issue date.
                    docBody.IssueDate = documentoCB.DataEmissao

                    If docBody.Save({"DocumentCode", "IsIssued", "IssueDate"}) = False Then
                        _modelContext.RollbackTransaction()
                        MessageBox.Show("Erro ao atualizar corpo de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return Nothing
                    End If
                End If

                ' The process statistics are recalculated for every document type whenever a
                ' down payment process is given, after the body changes above.
                If Not DownPaymentStatisticsUpdate(downPaymentHeaderTable) Then
                    _modelContext.RollbackTransaction()
                    MessageBox.Show("Erro ao atualizar estatistica de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return Nothing
                End If
            End If

            ' This check runs after the header, export and down payment changes. A type 4 line
            ' without linked stock-out records therefore undoes all of them.
            If documentoCB.Tipo_Doc = 4 Then
                For Each documentoLn As DocumentoLnTable In docLines.Values
                    ' Type 4 VS lines that are not VChapa must already reference the stock-out
                    ' records they consume.
                    If Not documentoLn.VChapa And documentoLn.TpProd = "VS" Then
                        ' A null OFM_StockOut_IDs and one made only of spaces both count as empty.
                        If If(IsNothing(documentoLn.OFM_StockOut_IDs), String.Empty, documentoLn.OFM_StockOut_IDs.Trim()) = String.Empty Then
                            _modelContext.RollbackTransaction()
                            MessageBox.Show("Erro: A linha " & documentoLn.Linha & " não tem retalhos associados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Return Nothing
                        End If
                    End If
                Next
            End If

            ' Only these six types check stock against the production origin. All six also appear
            ' in the stock transport list below, so for them this check runs before the stock
            ' import.
            Dim transportableDocTypes() As Integer = {1, 7, 8, 9, 13, 45}

            If transportableDocTypes.Contains(documentoCB.Tipo_Doc) Then
                For Each documentoLn As DocumentoLnTable In docLines.Values
                    ' VChapa and "PC" lines are skipped. A null VChapa counts as False, so
                    ' such a line is checked unless it is "PC".
                    If Not (documentoLn.VChapa Or documentoLn.TpProd = "PC").GetValueOrDefault() Then
                        Dim documentoLnProdutoVS As ProdutosTable = Nothing
                        Dim documentoLnProdutoVD As ProdutosTable = Nothing
                        Dim documentoLnProdutoVT As ProdutosTable = Nothing
                        Dim doStockMoveVS As Boolean = False '(quant / área edição (normal))
                        Dim doStockMoveVD As Boolean = False '(quant / área design)
                        Dim doStockMoveVT As Boolean = False '(quant / área texto)
                        ' stockDocumentoLn ends as the line whose quantity and produced stock are
                        ' compared. It is either this line itself or the origin line found by the
                        ' walk below.
                        Dim stockDocumentoLn As DocumentoLnTable = Nothing

                        ' VS, VD and VT lines all need their first product. VD and VT also
                        ' need the second, and VT the third. Each must exist and have a
                        ' non-empty EntityId.
                        If documentoLn.TpProd = "VS" Or documentoLn.TpProd = "VD" Or documentoLn.TpProd = "VT" Then
                            ' GetProduto, GetProduto2 and GetProduto3 load the line's first,
                            ' second and third products. A missing product, or one whose EntityId
                            ' is null or blank, rolls back with a message naming the line.
                            documentoLnProdutoVS = documentoLn.GetProduto(True, True)
                            If IsNothing(documentoLnProdutoVS) Then
                                _modelContext.RollbackTransaction()
                                MessageBox.Show("Erro ao obter produto para verificação de operações de Stock na Linha " & documentoLn.Linha & "!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Return Nothing
                            End If
                            If IsNothing(documentoLnProdutoVS.EntityId) Then
                                _modelContext.RollbackTransaction()
                                MessageBox.Show("Erro ao obter produto (não encontrado) " &
                                "para verificação de operações de Stock na Linha " & documentoLn.Linha & "!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Return Nothing
                            End If
                            If documentoLnProdutoVS.EntityId.ToString.Trim.Length = 0 Then
                                _modelContext.RollbackTransaction()
                                MessageBox.Show("Erro ao obter produto (ID Vazio) " &
                                "para verificação de operações de Stock na Linha " & documentoLn.Linha & "!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Return Nothing
                            End If
                        End If

                        If documentoLn.TpProd = "VD" Or documentoLn.TpProd = "VT" Then
                            documentoLnProdutoVD = documentoLn.GetProduto2(True, True)
                            If IsNothing(documentoLnProdutoVD) Then
                                _modelContext.RollbackTransaction()
                                MessageBox.Show("Erro ao obter produto para verificação de operações de Stock na Linha " & documentoLn.Linha & "!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Return Nothing
                            End If
                            If IsNothing(documentoLnProdutoVD.EntityId) Then
                                _modelContext.RollbackTransaction()
                                MessageBox.Show("Erro ao obter produto (não encontrado) " &
                                "para verificação de operações de Stock na Linha " & documentoLn.Linha & "!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Return Nothing
                            End If
                            If documentoLnProdutoVD.EntityId.ToString.Trim.Length = 0 Then
                                _modelContext.RollbackTransaction()
                                MessageBox.Show("Erro ao obter produto (ID Vazio) " &
                                "para verificação de operações de Stock na Linha " & documentoLn.Linha & "!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Return Nothing
                            End If
                        End If

                        If documentoLn.TpProd = "VT" Then
                            documentoLnProdutoVT = documentoLn.GetProduto3(True, True)
                            If IsNothing(documentoLnProdutoVT) Then
                                _modelContext.RollbackTransaction()
                                MessageBox.Show("Erro ao obter produto para verificação de operações de Stock na Linha " & documentoLn.Linha & "!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Return Nothing
                            End If
                            If IsNothing(documentoLnProdutoVT.EntityId) Then
                                _modelContext.RollbackTransaction()
                                MessageBox.Show("Erro ao obter produto (não encontrado) " &
                                "para verificação de operações de Stock na Linha " & documentoLn.Linha & "!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Return Nothing
                            End If
                            If documentoLnProdutoVT.EntityId.ToString.Trim.Length = 0 Then
                                _modelContext.RollbackTransaction()
                                MessageBox.Show("Erro ao obter produto (ID Vazio) " &
                                "para verificação de operações de Stock na Linha " & documentoLn.Linha & "!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Return Nothing
                            End If
                        End If

                        ' A flag is set only for a product that was loaded above and has
                        ' Move_Stock. A line with any other TpProd loads no products, so all three
                        ' flags stay False and the stock check is skipped.
                        If Not IsNothing(documentoLnProdutoVS) Then
                            If documentoLnProdutoVS.Move_Stock Then
                                doStockMoveVS = True
                            End If
                        End If

                        If Not IsNothing(documentoLnProdutoVD) Then
                            If documentoLnProdutoVD.Move_Stock Then
                                doStockMoveVD = True
                            End If
                        End If

                        If Not IsNothing(documentoLnProdutoVT) Then
                            If documentoLnProdutoVT.Move_Stock Then
                                doStockMoveVT = True
                            End If
                        End If

                        ' The produced stock is looked up only when at least one of the line's
                        ' products moves stock.
                        If doStockMoveVS Or doStockMoveVD Or doStockMoveVT Then
                            ' A new export table instance is used for the origin walk. Each
                            ' DocumentLineSource result is tested for Nothing, and in that case
                            ' the context's last exception is logged before the rollback.
                            Dim documentExportTable2 As New DocumentExportTable(_modelContext, Nothing, Nothing)
                            documentExportTable2.Init()
                            ' The line's origin is followed back up to three levels until a
                            ' line whose document is type 3, 4, 5 or 6 is found. At the third
                            ' level only 3, 5 or 6 are accepted. When the first lookup has no
                            ' EntityId, the line itself is used as the stock line.
                            Dim stockDocumentoLn2 As DocumentoLnTable = documentExportTable2.DocumentLineSource(documentoLn, True)
                            If IsNothing(stockDocumentoLn2) Then
                                _modelContext.LogException(_modelContext.LastException)
                                _modelContext.RollbackTransaction()
                                MessageBox.Show("Erro ao obter origem de linha para verificação de stock (Linha: " & documentoLn.Linha & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Return Nothing
                            End If

                            Dim quant As Decimal
                            Dim exportedPieces As Decimal
                            Dim exportedPiecesVD As Decimal
                            Dim exportedPiecesVT As Decimal
                            Dim maxPieces As Decimal
                            Dim quant1 As Boolean
                            Dim exportedPieces2 As Object
                            Dim exportedPiecesSQLText As String
                            Dim exportedPiecesSQLValueParams As Dictionary(Of SqlParameter, Object)

                            If IsNothing(stockDocumentoLn2.EntityId) Then
                                stockDocumentoLn = documentoLn
                            Else
                                Dim stockDBDocumentoLn As DocumentoCbTable = stockDocumentoLn2.GetDocumentoCb()
                                If IsNothing(stockDBDocumentoLn) Then
                                    _modelContext.LogException(_modelContext.LastException)
                                    _modelContext.RollbackTransaction()
                                    MessageBox.Show("Erro ao obter documento de origem de linha para verificação de stock (Linha: " & documentoLn.Linha & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Return Nothing
                                End If
                                If IsNothing(stockDBDocumentoLn.EntityId) Then
                                    _modelContext.RollbackTransaction()
                                    MessageBox.Show("Erro ao obter documento de origem de linha (ID Vazio) para verificação de stock (Linha: " & documentoLn.Linha & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Return Nothing
                                End If
                                If Not IsNumeric(stockDBDocumentoLn.Tipo_Doc) Then
                                    _modelContext.RollbackTransaction()
                                    MessageBox.Show("Erro ao obter Tipo de documento de origem de linha para verificação de stock (Linha: " & documentoLn.Linha & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Return Nothing
                                End If
                                Dim documentTypes() As Integer = {3, 4, 5, 6}
                                If documentTypes.Contains(stockDBDocumentoLn.Tipo_Doc) Then
                                    stockDocumentoLn = stockDocumentoLn2
                                Else
                                    ' Later lookups pass False instead of the True used for the
                                    ' first one. Unlike the first lookup, they also require the
                                    ' line found to have an EntityId, or the issue rolls back.
                                    stockDocumentoLn2 = documentExportTable2.DocumentLineSource(stockDocumentoLn2, False)
                                    If IsNothing(stockDocumentoLn2) Then
                                        _modelContext.LogException(_modelContext.LastException)
                                        _modelContext.RollbackTransaction()
                                        MessageBox.Show("Erro ao obter origem de linha para verificação de stock (Linha: " & documentoLn.Linha & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        Return Nothing
                                    End If
                                    If IsNothing(stockDocumentoLn2.EntityId) Then
                                        _modelContext.RollbackTransaction()
                                        MessageBox.Show("Erro ao obter origem de linha (ID Vazio) para verificação de stock (Linha: " & documentoLn.Linha & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        Return Nothing
                                    End If
                                    stockDBDocumentoLn = stockDocumentoLn2.GetDocumentoCb()
                                    If IsNothing(stockDBDocumentoLn) Then
                                        _modelContext.LogException(_modelContext.LastException)
                                        _modelContext.RollbackTransaction()
                                        MessageBox.Show("Erro ao obter documento de origem de linha para verificação de stock (Linha: " & documentoLn.Linha & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        Return Nothing
                                    End If
                                    If IsNothing(stockDBDocumentoLn.EntityId) Then
                                        _modelContext.RollbackTransaction()
                                        MessageBox.Show("Erro ao obter documento de origem de linha (ID Vazio) para verificação de stock (Linha: " & documentoLn.Linha & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        Return Nothing
                                    End If
                                    If Not IsNumeric(stockDBDocumentoLn.Tipo_Doc) Then
                                        _modelContext.RollbackTransaction()
                                        MessageBox.Show("Erro ao obter Tipo de documento de origem de linha para verificação de stock (Linha: " & documentoLn.Linha & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        Return Nothing
                                    End If
                                    Dim documentTypes2() As Integer = {3, 4, 5, 6}
                                    If documentTypes2.Contains(stockDBDocumentoLn.Tipo_Doc) Then
                                        stockDocumentoLn = stockDocumentoLn2
                                    Else
                                        stockDocumentoLn2 = documentExportTable2.DocumentLineSource(stockDocumentoLn2, False)
                                        If IsNothing(stockDocumentoLn2) Then
                                            _modelContext.LogException(_modelContext.LastException)
                                            _modelContext.RollbackTransaction()
                                            MessageBox.Show("Erro ao obter origem de linha para verificação de stock (Linha: " & documentoLn.Linha & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                            Return Nothing
                                        End If
                                        If IsNothing(stockDocumentoLn2.EntityId) Then
                                            _modelContext.RollbackTransaction()
                                            MessageBox.Show("Erro ao obter origem de linha (ID Vazio) para verificação de stock (Linha: " & documentoLn.Linha & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                            Return Nothing
                                        End If
                                        stockDBDocumentoLn = stockDocumentoLn2.GetDocumentoCb()
                                        If IsNothing(stockDBDocumentoLn) Then
                                            _modelContext.LogException(_modelContext.LastException)
                                            _modelContext.RollbackTransaction()
                                            MessageBox.Show("Erro ao obter documento de origem de linha para verificação de stock (Linha: " & documentoLn.Linha & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                            Return Nothing
                                        End If
                                        If IsNothing(stockDBDocumentoLn.EntityId) Then
                                            _modelContext.RollbackTransaction()
                                            MessageBox.Show("Erro ao obter documento de origem de linha (ID Vazio) para verificação de stock (Linha: " & documentoLn.Linha & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                            Return Nothing
                                        End If
                                        If Not IsNumeric(stockDBDocumentoLn.Tipo_Doc) Then
                                            _modelContext.RollbackTransaction()
                                            MessageBox.Show("Erro ao obter Tipo de documento de origem de linha para verificação de stock (Linha: " & documentoLn.Linha & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                            Return Nothing
                                        End If
                                        Dim documentTypes3() As Integer = {3, 5, 6}
                                        If Not documentTypes3.Contains(stockDBDocumentoLn.Tipo_Doc) Then
                                            _modelContext.RollbackTransaction()
                                            MessageBox.Show("Erro ao obter Ordem de Produção de linha para verificação de stock (Linha: " & documentoLn.Linha & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                            Return Nothing
                                        End If
                                        stockDocumentoLn = stockDocumentoLn2
                                    End If
                                End If
                            End If

                            ' quant is the origin line's quantity, not this line's, unless the
                            ' walk fell back to this line. The counters start at -1, which marks a
                            ' count that was not queried.
                            quant = stockDocumentoLn.Quantidade
                            exportedPieces = -1
                            exportedPiecesVD = -1
                            exportedPiecesVT = -1
                            maxPieces = -1
                            quant1 = False
                            exportedPieces2 = Nothing
                            exportedPiecesSQLText = String.Empty
                            exportedPiecesSQLValueParams = Nothing

                            If doStockMoveVS Then
                                ' The total is the produced quantity in active, non-archived
                                ' StockBody rows for the stock line and product. With no rows,
                                ' SUM gives NULL, which is not numeric and becomes 0.
                                exportedPiecesSQLText = "SELECT SUM(Produced) FROM StockBody WHERE IsActive = 1 AND IsArchived = 0 AND DocLineID = @DocLineID AND ProductCode = @ProductCode"
                                exportedPiecesSQLValueParams = New Dictionary(Of SqlParameter, Object)
                                exportedPiecesSQLValueParams.Add(New SqlParameter("@DocLineID", SqlDbType.BigInt), stockDocumentoLn.EntityId)
                                exportedPiecesSQLValueParams.Add(New SqlParameter("@ProductCode", SqlDbType.VarChar, 30), documentoLnProdutoVS.Codigo)
                                ' ExecuteScalar reports success through quant1, separately from
                                ' the value it returns. This tells a query error apart from an
                                ' empty result: an error rolls back, while an empty SUM just
                                ' becomes 0.
                                exportedPieces2 = _modelContext.ExecuteScalar(exportedPiecesSQLText, exportedPiecesSQLValueParams, quant1)
                                If quant1 = False Then
                                    _modelContext.LogException(_modelContext.LastException)
                                    _modelContext.RollbackTransaction()
                                    MessageBox.Show("Erro ao obter ID de Tabela de Exportações para verificação de operações de Stock na Linha " & documentoLn.Linha & "!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Return Nothing
                                End If
                                If Not IsNumeric(exportedPieces2) Then
                                    exportedPieces2 = 0
                                End If
                                exportedPieces = CDec(exportedPieces2)
                            End If

                            ' The VD query and the VT query below repeat the VS query with the
                            ' second and third product codes. Each uses a fresh parameter
                            ' dictionary against the same stock line.
                            If doStockMoveVD Then
                                exportedPiecesSQLText = "SELECT SUM(Produced) FROM StockBody WHERE IsActive = 1 AND IsArchived = 0 AND DocLineID = @DocLineID AND ProductCode = @ProductCode"
                                exportedPiecesSQLValueParams = New Dictionary(Of SqlParameter, Object)
                                exportedPiecesSQLValueParams.Add(New SqlParameter("@DocLineID", SqlDbType.BigInt), stockDocumentoLn.EntityId)
                                exportedPiecesSQLValueParams.Add(New SqlParameter("@ProductCode", SqlDbType.VarChar, 30), documentoLnProdutoVD.Codigo)
                                exportedPieces2 = _modelContext.ExecuteScalar(exportedPiecesSQLText, exportedPiecesSQLValueParams, quant1)
                                If quant1 = False Then
                                    _modelContext.LogException(_modelContext.LastException)
                                    _modelContext.RollbackTransaction()
                                    MessageBox.Show("Erro ao obter ID de Tabela de Exportações para verificação de operações de Stock na Linha " & documentoLn.Linha & "!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Return Nothing
                                End If
                                If Not IsNumeric(exportedPieces2) Then
                                    exportedPieces2 = 0
                                End If
                                exportedPiecesVD = CDec(exportedPieces2)
                            End If

                            If doStockMoveVT Then
                                exportedPiecesSQLText = "SELECT SUM(Produced) FROM StockBody WHERE IsActive = 1 AND IsArchived = 0 AND DocLineID = @DocLineID AND ProductCode = @ProductCode"
                                exportedPiecesSQLValueParams = New Dictionary(Of SqlParameter, Object)
                                exportedPiecesSQLValueParams.Add(New SqlParameter("@DocLineID", SqlDbType.BigInt), stockDocumentoLn.EntityId)
                                exportedPiecesSQLValueParams.Add(New SqlParameter("@ProductCode", SqlDbType.VarChar, 30), documentoLnProdutoVT.Codigo)
                                exportedPieces2 = _modelContext.ExecuteScalar(exportedPiecesSQLText, exportedPiecesSQLValueParams, quant1)
                                If quant1 = False Then
                                    _modelContext.LogException(_modelContext.LastException)
                                    _modelContext.RollbackTransaction()
                                    MessageBox.Show("Erro ao obter ID de Tabela de Exportações para verificação de operações de Stock na Linha " & documentoLn.Linha & "!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Return Nothing
                                End If
                                If Not IsNumeric(exportedPieces2) Then
                                    exportedPieces2 = 0
                                End If
                                exportedPiecesVT = CDec(exportedPieces2)
                            End If

                            ' Sums are queried per product code, so products that share a code
                            ' all get the same total. The total is then split between them.
                            ' VS=VD=VT with a sum of 9 gives 3 each. VS=VD≠VT with a sum of 8
                            ' gives 4 for VS and VD. Int floors the result, so 7/2 gives 3.
                            ' The placeholders "-1", "-2" and "-3" differ, so a missing
                            ' product never compares equal to another.
                            If If(IsNothing(documentoLnProdutoVS), "-1", documentoLnProdutoVS.Codigo) = If(IsNothing(documentoLnProdutoVD), "-2", documentoLnProdutoVD.Codigo) And
                                If(IsNothing(documentoLnProdutoVD), "-2", documentoLnProdutoVD.Codigo) = If(IsNothing(documentoLnProdutoVT), "-3", documentoLnProdutoVT.Codigo) Then
                                exportedPieces = Int(exportedPieces / 3)
                                exportedPiecesVD = exportedPieces
                                exportedPiecesVT = exportedPieces
                            ElseIf If(IsNothing(documentoLnProdutoVS), "-1", documentoLnProdutoVS.Codigo) = If(IsNothing(documentoLnProdutoVD), "-2", documentoLnProdutoVD.Codigo) And
                                If(IsNothing(documentoLnProdutoVS), "-1", documentoLnProdutoVS.Codigo) <> If(IsNothing(documentoLnProdutoVT), "-3", documentoLnProdutoVT.Codigo) Then
                                exportedPieces = Int(exportedPieces / 2)
                                exportedPiecesVD = exportedPieces
                            ElseIf If(IsNothing(documentoLnProdutoVS), "-1", documentoLnProdutoVS.Codigo) = If(IsNothing(documentoLnProdutoVT), "-3", documentoLnProdutoVT.Codigo) And
                                If(IsNothing(documentoLnProdutoVS), "-1", documentoLnProdutoVS.Codigo) <> If(IsNothing(documentoLnProdutoVD), "-2", documentoLnProdutoVD.Codigo) Then
                                ' When only VS and VT share a code, their shared total is halved
                                ' and VD keeps its own total. For example, a sum of 6 gives 3 for
                                ' VS and VT.
                                exportedPieces = Int(exportedPieces / 2)
                                exportedPiecesVT = exportedPieces
                            ElseIf If(IsNothing(documentoLnProdutoVD), "-2", documentoLnProdutoVD.Codigo) = If(IsNothing(documentoLnProdutoVT), "-3", documentoLnProdutoVT.Codigo) And
                                If(IsNothing(documentoLnProdutoVD), "-2", documentoLnProdutoVD.Codigo) <> If(IsNothing(documentoLnProdutoVS), "-1", documentoLnProdutoVS.Codigo) Then
                                ' When only VD and VT share a code, their shared total is halved
                                ' and VS keeps its own. For example, a sum of 10 gives 5 for both
                                ' VD and VT.
                                exportedPiecesVD = Int(exportedPiecesVD / 2)
                                exportedPiecesVT = exportedPiecesVD
                            End If

                            ' maxPieces starts at the VS count, or 0 when that count is 0 or
                            ' was not queried (-1). It can only fall to a queried VD/VT count,
                            ' so it ends as the smallest count and never exceeds the VS count.
                            ' For example, VS 6, VD 4 and VT 5 give 4.
                            maxPieces = 0
                            If exportedPieces > 0 Then
                                maxPieces = exportedPieces
                            End If

                            If exportedPiecesVD > -1 And exportedPiecesVD < maxPieces Then
                                maxPieces = exportedPiecesVD
                            End If

                            If exportedPiecesVT > -1 And exportedPiecesVT < maxPieces Then
                                maxPieces = exportedPiecesVT
                            End If

                            ' The source line's quantity must be at least this line's
                            ' quantity. The message reports the source quantity against
                            ' maxPieces plus this line's quantity.
                            If quant < documentoLn.Quantidade Then
                                _modelContext.RollbackTransaction()
                                MessageBox.Show("Erro: O Stock a transportar/faturar excede a quantidade da Ordem de Produção Original - Linha " & documentoLn.Linha & " - (" & quant & "/" & (maxPieces + documentoLn.Quantidade) & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Return Nothing
                            End If

                            ' The source line is marked ready only when its quantity equals
                            ' the pieces produced. For example, quantity 10 with maxPieces 10
                            ' is marked; quantity 10 with maxPieces 8 is left as it was.
                            If quant = maxPieces Then
                                stockDocumentoLn.Executing = False
                                stockDocumentoLn.Pronto = True
                                ' Only Executing and Pronto are written on the origin line, so
                                ' marking it ready changes nothing else on that line.
                                If stockDocumentoLn.Save({"Executing", "Pronto"}) = False Then
                                    _modelContext.LogException(_modelContext.LastException)
                                    _modelContext.RollbackTransaction()
                                    MessageBox.Show("Erro ao atualizar estado da Linha " & documentoLn.Linha & " - (" & maxPieces & "/" & documentoLn.Quantidade & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Return Nothing
                                End If
                            End If
                        End If
                    End If
                Next
            End If


            ' Transportar para Stock
            Dim transportToStockTypes() As Integer = {1, 7, 8, 9, 13, 14, 16, 18, 20, 22, 24, 45}

            ' The stock import runs Start, then the state check, SaveData and LockData, in
            ' that order. Any failure rolls back. When no exception is returned, no message is
            ' shown.
            If transportToStockTypes.Contains(documentoCB.Tipo_Doc) Then
                Dim importer As New StockDocImportClass(_modelContext, -1, CLng(documentoCB.EntityId), Nothing, True)
                ' ex is shared by Start, SaveData and LockData. Each call may set it, and its
                ' message is shown only when it was set.
                Dim ex As Exception = Nothing
                If Not importer.Start(ex) Then
                    _modelContext.RollbackTransaction()
                    If Not IsNothing(ex) Then
                        MessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    Return Nothing
                End If
                ' IsStateSuccess is checked separately after Start returns True. A failed state
                ' stops here, before SaveData, with a fixed message.
                If Not importer.IsStateSuccess Then
                    _modelContext.RollbackTransaction()
                    MessageBox.Show("Erro ao inicializar classe de Importação de Documentos para Stock", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return Nothing
                End If
                If Not importer.SaveData(ex) Then
                    _modelContext.RollbackTransaction()
                    If Not IsNothing(ex) Then
                        MessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    Return Nothing
                End If
                If Not importer.LockData(ex) Then
                    _modelContext.RollbackTransaction()
                    If Not IsNothing(ex) Then
                        MessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    Return Nothing
                End If
            End If

            If DocumentoCbTable.TipoDocumentosEmissao.Contains(documentoCB.Tipo_Doc) Then
                Dim atQrCode As AtQrCode
                Dim pagamentoAutoCliCb As PagamentoAutoCliCbTable = Nothing
                ' The tax authority QR code is built from the issued header with no automatic
                ' payment record. A non-empty ErrorMessage aborts before anything is stored.
                atQrCode = New AtQrCode(documentoCB, pagamentoAutoCliCb)
                If atQrCode.ErrorMessage.Length > 0 Then
                    _modelContext.RollbackTransaction()
                    MessageBox.Show("Erro na Criação de QRCode: " & atQrCode.ErrorMessage, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return Nothing
                End If

                ' The QR text and bytes are stored only after the code was built without error. On
                ' a failed save the message reuses ErrorMessage, which was empty at the check just
                ' above unless the save set it.
                If Not atQrCode.SaveMessageTextAndBytesToDatabase() Then
                    _modelContext.RollbackTransaction()
                    MessageBox.Show("Erro na Criação de QRCode: " & atQrCode.ErrorMessage, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return Nothing
                End If
            End If

            If DocumentoCbTable.TipoDocumentosEmissao.Contains(documentoCB.Tipo_Doc) Then
                ' rightNow is the workstation clock, which was found within 60 seconds of the
                ' server earlier. Both years therefore agree except right at a year change.
                Dim rightNow As DateTime = Now
                ' The series code is checked when both the workstation and server years are
                ' after 2022, or whenever it is not blank. Its trimmed length must be 10 to
                ' 46, and its "-" must be at index 8 or later. It must split into exactly two
                ' parts, and the part after "-" must be an integer equal to atcudNumber. For
                ' example, "ABCDEFGH-5" with atcudNumber 5 passes.
                If (rightNow.Year > 2022 And serverDateTime.Year > 2022) Or Not String.IsNullOrWhiteSpace(documentoCB.ATCUD) Then
                    ' On this path a null ATCUD fails here. A blank but non-null one goes on to
                    ' the length test, where a trimmed length of 0 is below 10 and is rejected.
                    If IsNothing(documentoCB.ATCUD) Then
                        _modelContext.RollbackTransaction()
                        MessageBox.Show("A série de documento para emissão do documento não contém um código AT!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return Nothing
                    End If
                    If (documentoCB.ATCUD.Trim.Length < 10 Or documentoCB.ATCUD.Trim.Length > 46) Then
                        _modelContext.RollbackTransaction()
                        MessageBox.Show("A série de documento para emissão do documento não contém um código AT válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return Nothing
                    End If
                    ' IndexOf works on the untrimmed code, so leading spaces count toward the
                    ' index-8 minimum. A code with no "-" gives -1 and is rejected.
                    If (documentoCB.ATCUD.IndexOf("-") < 8) Then
                        _modelContext.RollbackTransaction()
                        MessageBox.Show("A série de documento para emissão do documento não contém um código AT válido (-)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return Nothing
                    End If
                    ' Splitting on "-" must give exactly two parts. For example, "ABCDEFGH-5-1"
                    ' splits into three parts and is rejected.
                    Dim split() = documentoCB.ATCUD.Split("-")
                    If (split.Length <> 2) Then
                        _modelContext.RollbackTransaction()
                        MessageBox.Show("A série de documento para emissão do documento não contém um código AT válido (-2)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return Nothing
                    End If
                    Dim atcudNumber2 As Object = split(1)
                    If Not IsNumeric(atcudNumber2) Then
                        _modelContext.RollbackTransaction()
                        MessageBox.Show("A série de documento para emissão do documento não contém um código AT válido (não numérico)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return Nothing
                    End If
                    Dim atcudNumber3 As Integer = 0
                    ' Or evaluates both sides, so atcudNumber3 is compared even when TryParse
                    ' fails; it is then 0, and the first test already rejects. A leading zero is
                    ' accepted, so "ABCDEFGH-05" with atcudNumber 5 passes, while "ABCDEFGH-6"
                    ' does not.
                    If Not Integer.TryParse(CStr(atcudNumber2), atcudNumber3) Or Not atcudNumber.Equals(atcudNumber3) Then
                        _modelContext.RollbackTransaction()
                        MessageBox.Show("A série de documento para emissão do documento não contém um código AT válido (atcudNumber)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return Nothing
                    End If
                End If
            End If

        Catch ex As Exception
            ' Any exception rolls back and logs both the context's last recorded exception and
            ' the caught one.
            _modelContext.RollbackTransaction()

            _modelContext.LogException(_modelContext.LastException)
            _modelContext.LogException(ex)

            MessageBox.Show("Erro Inesperado, na transação, ao gravar dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return Nothing
        End Try
        ' ******************************************************************************
        If _modelContext.CommitTransaction Then
            functionReturnValue = documentoCB.Codigo
        Else
            _modelContext.RollbackTransaction()
            MessageBox.Show("Erro ao submeter transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

        ' Nothing here means the commit failed, since every earlier failure has already returned.
        Return functionReturnValue

    End Function

End Class
