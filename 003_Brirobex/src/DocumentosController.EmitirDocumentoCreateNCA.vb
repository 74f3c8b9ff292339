Imports System.Data.SqlClient

Partial Public Class DocumentosController

#Region "PRIVATE FUNCTIONS"

#Region "Emitir Documento"

    ''' <summary>
    ''' Creates and issues one customer down-payment credit note of document type 32 for the invoice
    ''' documentoCb. It credits every issued, active FTA in downPaymentBodyList and adds reference
    ''' lines to the invoice. It returns True when the note is issued, or when an issued NCA already
    ''' exists. It returns False when any check or save fails. NCAFTACodes must not be Nothing on
    ''' entry, because it is trimmed before it is appended to.
    ''' </summary>
    Private Function _EmitirDocumentoCreateNCA(ByRef documentoCb As Model.DocumentoCbTable, ByRef documentoLnList As Generic.Dictionary(Of String, Model.DocumentoLnTable), ByRef downPaymentHeader As Model.DownPaymentHeaderTable, ByRef downPaymentBodyList As Generic.Dictionary(Of String, Model.DownPaymentBodyTable), ByRef serverDate As Date, ByRef NCACode As String, ByRef NCAFTACodes As String) As Boolean
        'verificar se e necessario criar uma nova NC Adiantamento
        If downPaymentHeader.DownPaymentCreditNoteNCount > 0 Then

            ' The early exit is reached only when the header reports at least one credit note. A
            ' header count of zero therefore always leads to a new NCA here, even if the body list
            ' already holds an NCA entry. Each body entry is tested with plain And, so all five
            ' conditions are evaluated for every entry, not only until the first false one.
            For Each item In downPaymentBodyList.Values

                If item.Type = "NCA" And item.Status = "N" And item.IsIssued = True And item.IsActive = True And item.IsDeleted = False Then
                    ' This success path changes no database record, and it leaves NCACode and
                    ' NCAFTACodes exactly as the caller passed them in. A caller that reads
                    ' NCACode after a True result must allow for it being unchanged.
                    Return True
                End If
            Next

        End If

        'buscar valor minimo de taxa de iva
        Dim tax = downPaymentHeader.GetTax
        ' No record has been saved by this method yet. A False from either tax check therefore
        ' leaves the database as it was, unlike the failures inside the creation block further
        ' down.
        If IsNothing(tax) Then Return False
        ' A tax object without an EntityId counts the same as no tax at all. Its Taxa is read
        ' below to decide whether an exemption is required and to set each line's rate.
        If IsNothing(tax.EntityId) Then Return False

        'buscar eventual isencao de iva
        Dim taxExemption As Model.IsencoesIvaTable = Nothing 'if tax.taxa>0 then is ok

        ' Only a rate of exactly zero enters this block. Any other value, including a negative
        ' one, leaves taxExemption as Nothing. Every line built below then gets the header tax
        ' rate with no exemption text or code.
        If tax.Taxa = 0 Then

            'taxa zero necessita de motivo (isencao de iva)
            taxExemption = downPaymentHeader.GetTaxExemption
            ' A zero rate with no loadable exemption stops the whole step. Without an exemption, a
            ' zero-rate line would be written with an empty exemption reason.
            If IsNothing(taxExemption) Then Return False
            ' As with the tax record, an exemption object whose EntityId is Nothing is treated as
            ' missing.
            If IsNothing(taxExemption.EntityId) Then Return False

            ' Only exemption id 8 without an EntityId2 is replaced, by the first invoice line
            ' whose exemption code is in the list below. This loop runs before the Try block, so
            ' an exception here reaches the caller instead of becoming False.
            If IsNothing(taxExemption.EntityId2) AndAlso taxExemption.EntityId = 8 Then 'Outros bens imóveis

                'get the tax exemption from one client line with a not empty tax exemption
                For Each item In documentoCb.GetLines.Values

                    ' GetIsencaoIva is read once per invoice line, and lines without an exemption
                    ' are skipped by the Nothing test below. Example: the first line has no
                    ' exemption and the second has EntityId2 "M40". The second line's exemption
                    ' then replaces the header one.
                    Dim itemTaxExemption = item.GetIsencaoIva

                    ' If no invoice line matches, the header exemption is kept unchanged.
                    If IsNothing(itemTaxExemption) = False AndAlso {"M30", "M31", "M32", "M33", "M40", "M41", "M42", "M43"}.Contains(itemTaxExemption.EntityId2) Then

                        ' Exit For keeps the first matching line. A later line with another listed
                        ' code cannot override it, so the line order returned by GetLines decides
                        ' the result when several lines match.
                        taxExemption = itemTaxExemption
                        Exit For

                    End If

                Next

            End If

        End If 'if tax.taxa=0 then

        'CREATE NCA

        Dim documentCreditNoteNCA As New Model.DocumentoCbTable(_modelContext, Nothing, Nothing)
        ' This instance is passed ByRef to EmitirDocumentoLoad and then saved as the NCA's
        ' down-payment record.
        Dim downPaymentBody As New Model.DownPaymentBodyTable(_modelContext, Nothing, Nothing)

        ' This value is never changed in this method. It is written into intNumero only for the
        ' first save of the header.
        Dim documentCreditNoteNCATempNumero As Integer = 0

        'no loading of the document, change the fields directly
        Try

            ' This variable is passed to GetTempNextCode2 together with the literal 32 and True,
            ' and this method does not read it again. Only the returned code string is used.
            Dim documentCreditNoteNCATempNextNumero As Integer = 0
            ' This is a temporary code only. The final code, number and ATCUD come from
            ' EmitirDocumentoLoad after all lines exist, which is why intNumero starts at 0 and
            ' ATCUD at Nothing.
            Dim documentCreditNoteNCATempCode As String = Model.DocumentoCbTable.GetTempNextCode2(_modelContext, 32, True, documentCreditNoteNCATempNextNumero)

            'try to find serial
            Dim serial As Model.SerialTable = Nothing
            ' The invoice's own series is the first candidate. The block below may replace it with
            ' the series of the first body entry's document, and the validation after that may
            ' clear it altogether.
            Dim serialCode = documentoCb.Serie

            'search downPaymentHeader type Faturas de Adiantamento (FTA) serie
            If downPaymentBodyList.Count > 0 Then

                ' Only the first dictionary entry is examined, whatever its Type, so the candidate
                ' series comes from that entry's document alone. The remaining entries do not
                ' affect which series is chosen.
                Dim downPaymentBodyFisrstAux = downPaymentBodyList.First
                Dim documentCreditNoteFTADocTemp = downPaymentBodyFisrstAux.Value.GetDocument
                ' Each nested guard keeps serialCode as the invoice's series when the first
                ' entry's document, its EntityId or its series is missing or blank.
                If IsNothing(documentCreditNoteFTADocTemp) = False Then

                    If IsNothing(documentCreditNoteFTADocTemp.EntityId) = False Then

                        If String.IsNullOrWhiteSpace(documentCreditNoteFTADocTemp.Serie) = False Then

                            ' This SerialTable instance is used only for the checks inside this
                            ' block. A new instance is built from serialCode after the block,
                            ' whichever series was chosen.
                            serial = New Model.SerialTable(_modelContext, Nothing, documentCreditNoteFTADocTemp.Serie)
                            ' When Refresh returns False, the FTA's series is not considered
                            ' further and serialCode stays as the invoice's series.
                            If serial.Refresh = True Then

                                ' The FTA's series is taken only if it is active, strictly within
                                ' its validity dates at serverDate, and has an ATCode. It also
                                ' needs a default, active doc-type 32 line. Otherwise serialCode
                                ' stays as the invoice's series.
                                If (serial.IsActive = True And serial.IsDeleted = False) AndAlso (serial.BeginDate < serverDate And serial.EndDate > serverDate And IsNothing(serial.ATCode) = False) Then

                                    ' When GetLines returns Nothing, the FTA's series is not
                                    ' taken, even though the series itself passed the active and
                                    ' date checks.
                                    Dim serialDocTypeDics = serial.GetLines
                                    If IsNothing(serialDocTypeDics) = False Then

                                        ' The loop does not stop at the first match. If several
                                        ' lines are default, active, undeleted and of doc-type 32,
                                        ' each one assigns the same series code, so the result is
                                        ' the same either way.
                                        For Each itemSerialDocType In serialDocTypeDics.Values

                                            If itemSerialDocType.IsDefault = True And itemSerialDocType.DocTypeID = 32 And itemSerialDocType.IsActive = True And itemSerialDocType.IsDeleted = False Then

                                                ' Only the code string changes here. The series
                                                ' chosen this way still has to pass the inclusive
                                                ' date check and the doc-type 32 line checks below,
                                                ' and it can still be cleared there.
                                                serialCode = documentCreditNoteFTADocTemp.Serie

                                            End If

                                        Next

                                    End If

                                End If

                            End If

                        End If

                    End If

                End If

            End If

            'if serial is not set or serial is obsolete
            serial = New Model.SerialTable(_modelContext, Nothing, serialCode)
            ' Whichever series was chosen is checked again here. Any failed check clears
            ' serialCode so that the database fallback below runs.
            If serial.Refresh = False Then

                ' Clearing serialCode here does not stop the method. It lets the database query
                ' below pick a default series instead.
                serialCode = Nothing

            Else 'if serial refresh = true 

                ' Both operands of Or are evaluated. A series that is inactive, deleted, or both
                ' is cleared the same way.
                If serial.IsActive = False Or serial.IsDeleted = True Then

                    serialCode = Nothing

                Else 'serial.IsActive = true ans serial.isdeleted = false

                    ' Here the series is accepted when BeginDate <= serverDate <= EndDate, with
                    ' both ends inclusive.
                    If serial.BeginDate > serverDate Or serial.EndDate < serverDate Or IsNothing(serial.ATCode) = True Then 'vigencia

                        ' Because both ends are inclusive, a serverDate equal to BeginDate passes
                        ' here, while the strict check on the FTA's series above would not have
                        ' taken that series. A missing ATCode fails this check regardless of the
                        ' dates.
                        serialCode = Nothing

                    Else 'dates and serial ATCode are valid

                        Dim serialDocTypeDics = serial.GetLines
                        ' A Nothing line dictionary clears the series. An empty dictionary does
                        ' not, because the loop below then finds no doc-type 32 line to reject.
                        If IsNothing(serialDocTypeDics) = True Then

                            serialCode = Nothing

                        Else

                            ' Any doc-type 32 line that is not default, active and undeleted
                            ' clears the series. If the series has no doc-type 32 lines at all, it
                            ' is kept.
                            For Each itemSerialDocType In serialDocTypeDics.Values

                                ' Lines for other document types are ignored, so only the doc-type
                                ' 32 entries can disqualify the series.
                                If itemSerialDocType.DocTypeID = 32 Then

                                    ' Example: a series with two doc-type 32 lines, one default
                                    ' and active and the other inactive, is cleared because the
                                    ' inactive line fails. A single non-default doc-type 32 line
                                    ' also clears it.
                                    If itemSerialDocType.IsDefault <> True Or itemSerialDocType.IsActive <> True Or itemSerialDocType.IsDeleted = True Then

                                        serialCode = Nothing

                                    End If

                                End If

                            Next

                        End If

                    End If

                End If

            End If

            'if serial is still not set, get the nca default serial
            If IsNothing(serialCode) = True Then

                ' As a fallback, this takes the newest valid series and doc-type row, ordered by
                ' highest ID first. GETDATE() is the database server's clock, not serverDate. If
                ' no row is found, serialCode stays Nothing.
                Dim sqlText As String = "SELECT TOP 1 s.Code FROM SerialDocType sdt " _
                                      + "LEFT OUTER JOIN Serial s ON sdt.SerialID = s.ID " _
                                      + "WHERE s.IsActive = 1 AND s.IsDeleted = 0 AND GETDATE() BETWEEN s.BeginDate AND s.EndDate AND LEN(s.ATCode) > 0 " _
                                      + "AND sdt.IsActive = 1 AND sdt.IsDeleted = 0 AND sdt.IsDefault = 1 AND LEN(sdt.ATCode) > 0 " _
                                      + "AND sdt.DocTypeID = @DocTypeID " _
                                      + "ORDER BY s.ID DESC, sdt.ID DESC"

                ' result is passed to ExecuteScalar and read afterwards as its success flag. It
                ' starts False, so the code below accepts a value only when the call reports
                ' success.
                Dim result As Boolean = False
                Dim dicParam As New Generic.Dictionary(Of SqlParameter, Object)
                ' The document type here comes from the NotaCreditoAdiantamentoCliente enumeration
                ' member, whereas Tipo_Doc on the header and the series line checks above use the
                ' literal 32.
                dicParam.Add(New SqlParameter("@DocTypeID", SqlDbType.Int), Model.DocumentoCbTable.TipoDocumento.NotaCreditoAdiantamentoCliente)
                ' TOP 1 with the ORDER BY returns at most one code. When no series qualifies, the
                ' value is empty and is rejected by the test below.
                Dim serialCodeTemp As String = _modelContext.ExecuteScalar(sqlText, dicParam, result)
                ' A failed query and an empty result are treated the same way, and both leave the
                ' series unset.
                If (result = True) AndAlso (String.IsNullOrEmpty(serialCodeTemp) = False) Then
                    serialCode = serialCodeTemp
                End If

            End If

            'create NCA
            With documentCreditNoteNCA

                ' Init is called before any field is set, so every assignment that follows
                ' overrides whatever default Init gives that field.
                .Init()

                .Tipo_Doc = 32
                ' Serie can still be Nothing here, when neither the checks nor the fallback query
                ' produced a series. The header is then saved with no series.
                .Serie = serialCode

                ' Codigo holds the temporary code until the issue step. Every reference written
                ' during creation, such as CodNTCA on the FTA, on its line and on the invoice,
                ' carries this temporary value.
                .Codigo = documentCreditNoteNCATempCode
                ' EntityId2 mirrors the temporary code at creation. After issue it is assigned the
                ' final code in memory.
                .EntityId2 = .Codigo
                .intNumero = documentCreditNoteNCATempNumero
                .ATCUD = Nothing

                .CodPagamento = Nothing
                ' Example: a temporary code "T1" gives the barcode "*O-T1*".
                .CBarras = "*O-" + .Codigo + "*"
                .CodDocFor = Nothing
                .CodRecibo = Nothing

                ' The customer, address, currency and salesperson fields are copied from the
                ' invoice, so the note is addressed exactly as the invoice it relates to.
                .Cod_Cliente = documentoCb.Cod_Cliente
                .Nome_Cliente = documentoCb.Nome_Cliente
                .Nome = documentoCb.Nome
                .Morada = documentoCb.Morada
                .Localidade = documentoCb.Localidade
                .Cod_Postal = documentoCb.Cod_Postal
                .Cidade = documentoCb.Cidade
                .Pais = documentoCb.Pais

                .NIF = documentoCb.NIF
                .Moeda = documentoCb.Moeda
                .MoedaSec = documentoCb.MoedaSec
                .Cambio = documentoCb.Cambio
                .Zona_Cliente = documentoCb.Zona_Cliente
                .Cod_Contacto = documentoCb.Cod_Contacto
                .Vendedor = documentoCb.Vendedor

                ' The construction code is taken from the down-payment header rather than from the
                ' invoice.
                .Cod_Obra = downPaymentHeader.ConstructionCode

                ' These header tax fields come from the invoice at creation. Taxa_Iva is
                ' overwritten after issue with the whole-number form of the rate that
                ' EmitirDocumentoLoad returns, while RIsencao keeps the invoice's value.
                .Taxa_Iva = documentoCb.Taxa_Iva
                .RIsencao = documentoCb.RIsencao

                .DataDocFor = Nothing
                ' Every date below starts as serverDate. All of them, and Hora_Carga, are replaced
                ' by the issue date from EmitirDocumentoLoad once loading and validation succeed.
                .Data_Pedido = serverDate
                .Data_Inicio = serverDate
                .DataEmissao = serverDate
                .Data_Conclusao = serverDate
                .Data_Carga = serverDate
                ' Hour and minute are padded to two digits. Example: 9 hours and 5 minutes give
                ' "09:05".
                .Hora_Carga = serverDate.Hour.ToString.PadLeft(2, "0") + ":" + serverDate.Minute.ToString.PadLeft(2, "0")
                .Data_Entrega = serverDate
                .DataVencimento = serverDate
                .DataPago = Nothing

                .Requisicao = documentoCb.Requisicao
                .Viatura = Nothing
                .Local_Carga = "N/ Instalações"
                .Local_Descarga = "V/ Instalações"
                .Observacoes = Nothing

                ' Quantity, area and weight totals start at zero, and this method does not
                ' recalculate them from the copied lines.
                .Area_Total = 0
                .Total_PC = 0
                .Peso_Total = 0
                .Total_VD = 0
                .AreaOptz = 0
                .Area_Total_Optz = 0
                .Peso_Total_Optz = 0
                .Total_ML = 0

                ' With discounts, retention and extra charges all zero, the total without
                ' retention below can simply equal GrandTotal.
                .PercentDescontoGlobal = 0
                .PercentDescontoPP = 0
                .Percent_Retencao = 0
                .CstTransp = 0
                .AgrvEnergetico = 0

                ' Only the part not yet credited is used. Example: 1000 invoiced minus 400 already
                ' credited gives 600 for base and total. Tax and grand total below are reduced the
                ' same way.
                .Valor_Base = downPaymentHeader.DownPaymentInvoiceAmount - downPaymentHeader.DownPaymentCreditNoteAmount
                .ValorTotal = downPaymentHeader.DownPaymentInvoiceAmount - downPaymentHeader.DownPaymentCreditNoteAmount
                .ValorDescPP = 0
                .Descontos = 0
                .ValorIva = downPaymentHeader.DownPaymentInvoiceTaxAmount - downPaymentHeader.DownPaymentCreditNoteTaxAmount
                .Valor_Retencao = 0
                .GrandTotal3D = downPaymentHeader.DownPaymentInvoiceTotal - downPaymentHeader.DownPaymentCreditNoteTotal
                ' GrandTotal3D keeps the unrounded total, and GrandTotal rounds it to 2 places,
                ' with midpoints going away from zero. Example: 738.457 becomes 738.46.
                .GrandTotal = Math.Round(CDec(.GrandTotal3D), 2, MidpointRounding.AwayFromZero)
                ' Retention is zero, so this is the same rounded figure as GrandTotal.
                .Total_Sem_Retencao = .GrandTotal

                .VPendente = 0

                .TipoDespesa = "Normal"
                .Referencia_MB = "000 000 000"
                .Cond_Pagamento = "Pronto Pagamento"

                ' Every export flag on the note starts False, and this method sets no export flag
                ' on the note afterwards. Later steps change export flags only on the FTA, its
                ' line and the invoice.
                .ExportCont = False
                .Export_XML = False
                .BLOQUEIA_EXPORTACOES = False
                .Export_EMP = False
                .Export_DEV = False
                .Export_ENC = False
                .Export_ORC = False
                .Export_OP = False
                .Export_OPM = False
                .Export_OPMT = False
                .Export_OPNC = False
                .Export_GT = False
                .Export_GTO = False
                .Export_GRM = False
                .Export_FT = False
                .Export_VND = False
                .Export_NTD = False
                .Export_NTC = False
                .Export_FTA = False
                .Export_NTCA = False 'to export latter this document
                .Export_NC = False
                .Export_FT_FC = False
                .Export_VND_FC = False
                .Export_GT_FC = False
                .Export_GTO_FC = False
                .Export_GRM_FC = False
                .Export_FR = False

                .CodEMP = Nothing
                .CodDEV = Nothing
                .CodENC = Nothing
                .CodOrc = Nothing
                .CodOP = Nothing
                .CodOPM = Nothing
                .CodOPMT = Nothing
                .CodOPNC = Nothing
                .CodGT = Nothing
                .CodGTO = Nothing
                .CodGRM = Nothing
                ' CodFT links the note back to the invoice being issued. The same invoice code is
                ' also written to CodFT on each copied line and on each credited FTA.
                .CodFT = documentoCb.Codigo

                .CodVND = Nothing
                .CodNTD = Nothing
                .CodNTC = Nothing
                ' CodFTA starts as Nothing, so the first append inside the loop adds no leading
                ' separator. Example: crediting F1 and then F2 gives "F1, F2", which is saved on
                ' the note after the loop.
                .CodFTA = Nothing
                .CodNTCA = Nothing
                .Cod_NC = Nothing
                .CodFT_FC = Nothing
                .CodVND_FC = Nothing
                .CodGT_FC = Nothing
                .CodGTO_FC = Nothing
                .CodGRM_FC = Nothing
                .CodFR = Nothing

                .Extenso = Nothing

                .DescontosGlobais = False
                .Desconto_PP = False
                .Mesmo_Destino = False
                .Optimizado = False
                .Executing = False
                ' The note is ready and settled, but Emitir stays False until the issue step sets
                ' it at 1052.
                .Pronto = True
                .Emitir = False
                .SentAT = False
                .OPrinted = False
                .Liquidado = True
                .Contencioso = False

                ' InvoiceStatus "N" is later copied into the down-payment record's Status. That
                ' field is one of the values the early-exit check at the top compares.
                .InvoiceStatus = "N"
                .EstOrcamento = Nothing
                .PagoPor = Nothing

                ' Hour and minute are padded but day, month and year are not, so the length of
                ' this text varies with the date. Criado and Modificado receive identical text.
                .Criado = _username + " : " + serverDate.Day.ToString + "/" + serverDate.Month.ToString + "/" + serverDate.Year.ToString + " - " + serverDate.Hour.ToString.PadLeft(2, "0") + ":" + serverDate.Minute.ToString.PadLeft(2, "0")
                .Modificado = _username + " : " + serverDate.Day.ToString + "/" + serverDate.Month.ToString + "/" + serverDate.Year.ToString + " - " + serverDate.Hour.ToString.PadLeft(2, "0") + ":" + serverDate.Minute.ToString.PadLeft(2, "0")

                ' All three hash fields start empty. They are filled only after loading gives the
                ' final number and issue date, because the hash is built from those values.
                .HashText = Nothing
                .Hash = Nothing
                .HashControl = Nothing
                .ATDocCodeID = "VAZIO"

                .InEdit = False
                .InEditUser = Nothing
                .InEditDev = Nothing
                .InEditDateTime = Nothing

                ' The header ID and code tie the note to its down-payment header.
                ' DownPaymentBodyID stays Nothing until the note's own down-payment record has
                ' been saved at the very end.
                .DownPaymentHeaderID = downPaymentHeader.ID
                .DownPaymentHeaderCode = downPaymentHeader.Code
                .DownPaymentBodyID = Nothing

                ' N_Linhas is 0 for the first save and is replaced after the loop by the number of
                ' copied FTA lines.
                .N_Linhas = 0

                ' The first save is needed to obtain Codigo_Auto, which every NCA line uses as its
                ' header key.
                If .Save(Nothing) = False Then Return False

            End With

            'create NCA lines
            Dim documentCreditNoteNCALnNumber As Integer = 0

            ' Each qualifying FTA produces one copied line on the note and one reference line on
            ' the invoice. When no entry qualifies, the loop adds nothing, and the note is still
            ' completed with no copied lines and then issued.
            For Each item In downPaymentBodyList.Values

                ' Only FTAs that are issued, active, undeleted and have status "N" are credited.
                ' An FTA that fails this test is skipped without error.
                If item.Type = "FTA" And item.Status = "N" And item.IsIssued = True And item.IsActive = True And item.IsDeleted = False Then

                    ' This builds a list of codes such as "A, B, C", with no leading separator for
                    ' the first code.
                    NCAFTACodes &= If(NCAFTACodes.Trim.Length = 0, "", ", ") + item.DocumentCode

                    'check down payment document
                    Dim documentCreditNoteFTADoc = item.GetDocument
                    ' Records saved earlier in this method, such as the note header and lines from
                    ' earlier FTAs, stay saved when it returns False here or at any later check.
                    If IsNothing(documentCreditNoteFTADoc) = True Then Return False
                    If IsNothing(documentCreditNoteFTADoc.EntityId) = True Then Return False
                    'get the correspondent line
                    Dim documentCreditNoteFTADocLines = documentCreditNoteFTADoc.GetLines
                    ' GetLines returning Nothing is treated as failure, separately from the
                    ' line-count test that follows.
                    If IsNothing(documentCreditNoteFTADocLines) = True Then Return False
                    ' Only a down-payment invoice with exactly one line can be credited. Zero
                    ' lines or several lines abort the whole step.
                    If documentCreditNoteFTADocLines.Count <> 1 Then Return False 'just one

                    'create line with edit of the first line
                    Dim documentCreditNoteNCALn As New Model.DocumentoLnTable(_modelContext, Nothing, Nothing)

                    ' Init runs before any field is set, so every value assigned below replaces
                    ' the default it gives.
                    documentCreditNoteNCALn.Init()

                    ' NCA lines are keyed by the note's Codigo_Auto. Linha counts from 1 for each
                    ' credited FTA.
                    documentCreditNoteNCALn.Codigo = documentCreditNoteNCA.Codigo_Auto
                    documentCreditNoteNCALn.LineOrder = 0
                    documentCreditNoteNCALn.Linha = documentCreditNoteNCALnNumber + 1

                    documentCreditNoteNCALn.CBarras = Nothing
                    ' Every copied field is read from the FTA's only line, which the count test
                    ' above ensures exists and is unique.
                    documentCreditNoteNCALn.CaixaDp = documentCreditNoteFTADocLines.First.Value.CaixaDp
                    documentCreditNoteNCALn.Cod_Prod_Dp = documentCreditNoteFTADocLines.First.Value.Cod_Prod_Dp
                    documentCreditNoteNCALn.CaixaTrp = documentCreditNoteFTADocLines.First.Value.CaixaTrp
                    documentCreditNoteNCALn.Cod_Prod_Trp = documentCreditNoteFTADocLines.First.Value.Cod_Prod_Trp
                    documentCreditNoteNCALn.CodigoExternoClienteCbId = documentCreditNoteFTADocLines.First.Value.CodigoExternoClienteCbId
                    documentCreditNoteNCALn.CodigoExternoClienteCbCode = documentCreditNoteFTADocLines.First.Value.CodigoExternoClienteCbCode
                    documentCreditNoteNCALn.GroupedExternalCodeHeaderId = documentCreditNoteFTADocLines.First.Value.GroupedExternalCodeHeaderId
                    documentCreditNoteNCALn.GroupedExternalCodeHeaderCode = documentCreditNoteFTADocLines.First.Value.GroupedExternalCodeHeaderCode
                    documentCreditNoteNCALn.GroupedExternalCodeHeaderQuantity = documentCreditNoteFTADocLines.First.Value.GroupedExternalCodeHeaderQuantity

                    documentCreditNoteNCALn.TpProd = documentCreditNoteFTADocLines.First.Value.TpProd
                    documentCreditNoteNCALn.Cod_Prod = documentCreditNoteFTADocLines.First.Value.Cod_Prod

                    ' The FTA's code is appended to the copied description so the credited invoice
                    ' is named on the line.
                    documentCreditNoteNCALn.Descricao = documentCreditNoteFTADocLines.First.Value.Descricao + " (" + documentCreditNoteFTADoc.Codigo + ")"
                    ' The FTA line's notes are copied unchanged and are not tagged with the FTA
                    ' code, unlike the description.
                    documentCreditNoteNCALn.Notas = documentCreditNoteFTADocLines.First.Value.Notas

                    documentCreditNoteNCALn.CodFornecedor = documentCreditNoteFTADocLines.First.Value.CodFornecedor

                    documentCreditNoteNCALn.CodWork = documentCreditNoteFTADocLines.First.Value.CodWork

                    documentCreditNoteNCALn.Cod_Lote = documentCreditNoteFTADocLines.First.Value.Cod_Lote
                    documentCreditNoteNCALn.Instalacao = documentCreditNoteFTADocLines.First.Value.Instalacao
                    documentCreditNoteNCALn.CtrCustos = documentCreditNoteFTADocLines.First.Value.CtrCustos
                    documentCreditNoteNCALn.Forma = documentCreditNoteFTADocLines.First.Value.Forma
                    documentCreditNoteNCALn.Orig_Retalhos = documentCreditNoteFTADocLines.First.Value.Orig_Retalhos

                    ' Quantity is copied as it stands. The header totals, by contrast, use only
                    ' the part not yet credited.
                    documentCreditNoteNCALn.Quantidade = documentCreditNoteFTADocLines.First.Value.Quantidade
                    documentCreditNoteNCALn.MdCalc = documentCreditNoteFTADocLines.First.Value.MdCalc
                    ' A missing or blank unit of measure becomes "UN".
                    If IsNothing(documentCreditNoteFTADocLines.First.Value.UMedida) Then
                        documentCreditNoteNCALn.UMedida = "UN"
                    Else
                        ' Example: a unit of three spaces trims to empty and becomes "UN". A value
                        ' such as " M2 " is kept with its spaces, because the untrimmed value is
                        ' the one copied.
                        If documentCreditNoteFTADocLines.First.Value.UMedida.Trim = "" Then
                            documentCreditNoteNCALn.UMedida = "UN"
                        Else
                            documentCreditNoteNCALn.UMedida = documentCreditNoteFTADocLines.First.Value.UMedida
                        End If
                    End If

                    ' Tax and exemption come from the header's tax, not from the FTA line.
                    ' RIsencao and RIsencaoCode are empty strings when there is no exemption.
                    documentCreditNoteNCALn.Taxa_Iva = tax.Taxa
                    documentCreditNoteNCALn.RIsencao = If(IsNothing(taxExemption), "", If(IsNothing(taxExemption.Mencao_Doc), "", taxExemption.Mencao_Doc))
                    documentCreditNoteNCALn.RIsencaoCode = If(IsNothing(taxExemption), "", If(IsNothing(taxExemption.Codigo), "", taxExemption.Codigo))

                    documentCreditNoteNCALn.Referencia = documentCreditNoteFTADocLines.First.Value.Referencia
                    documentCreditNoteNCALn.CPrdDesc = documentCreditNoteFTADocLines.First.Value.CPrdDesc
                    documentCreditNoteNCALn.QtCPrd = documentCreditNoteFTADocLines.First.Value.QtCPrd

                    documentCreditNoteNCALn.Quant_Seguranca = documentCreditNoteFTADocLines.First.Value.Quant_Seguranca
                    documentCreditNoteNCALn.QuantProduzir = documentCreditNoteFTADocLines.First.Value.QuantProduzir
                    documentCreditNoteNCALn.QuantProduzido = documentCreditNoteFTADocLines.First.Value.QuantProduzido
                    documentCreditNoteNCALn.QuantProduzir_2 = documentCreditNoteFTADocLines.First.Value.QuantProduzir_2
                    documentCreditNoteNCALn.QuantProduzido_2 = documentCreditNoteFTADocLines.First.Value.QuantProduzido_2
                    documentCreditNoteNCALn.QuantProduzir_3 = documentCreditNoteFTADocLines.First.Value.QuantProduzir_3
                    documentCreditNoteNCALn.QuantProduzido_3 = documentCreditNoteFTADocLines.First.Value.QuantProduzido_3
                    documentCreditNoteNCALn.Largura = documentCreditNoteFTADocLines.First.Value.Largura
                    documentCreditNoteNCALn.Altura = documentCreditNoteFTADocLines.First.Value.Altura
                    documentCreditNoteNCALn.LargOpti_1 = documentCreditNoteFTADocLines.First.Value.LargOpti_1
                    documentCreditNoteNCALn.LargOpti_2 = documentCreditNoteFTADocLines.First.Value.LargOpti_2
                    documentCreditNoteNCALn.LargOpti_3 = documentCreditNoteFTADocLines.First.Value.LargOpti_3
                    documentCreditNoteNCALn.AltOpti_1 = documentCreditNoteFTADocLines.First.Value.AltOpti_1
                    documentCreditNoteNCALn.AltOpti_2 = documentCreditNoteFTADocLines.First.Value.AltOpti_2
                    documentCreditNoteNCALn.AltOpti_3 = documentCreditNoteFTADocLines.First.Value.AltOpti_3
                    documentCreditNoteNCALn.Area = documentCreditNoteFTADocLines.First.Value.Area
                    documentCreditNoteNCALn.Area_Unit = documentCreditNoteFTADocLines.First.Value.Area_Unit
                    documentCreditNoteNCALn.Area_Unit_Optz = documentCreditNoteFTADocLines.First.Value.Area_Unit_Optz
                    documentCreditNoteNCALn.AreaOptz = documentCreditNoteFTADocLines.First.Value.AreaOptz
                    documentCreditNoteNCALn.Area_Total_Optz = documentCreditNoteFTADocLines.First.Value.Area_Total_Optz
                    documentCreditNoteNCALn.Peso_Unit = documentCreditNoteFTADocLines.First.Value.Peso_Unit
                    documentCreditNoteNCALn.Peso_Unit_Optz = documentCreditNoteFTADocLines.First.Value.Peso_Unit_Optz
                    documentCreditNoteNCALn.Peso_Total_Optz = documentCreditNoteFTADocLines.First.Value.Peso_Total_Optz
                    documentCreditNoteNCALn.Peso_TL = documentCreditNoteFTADocLines.First.Value.Peso_TL
                    documentCreditNoteNCALn.NPerfilAlt = documentCreditNoteFTADocLines.First.Value.NPerfilAlt
                    documentCreditNoteNCALn.NPerfilLarg = documentCreditNoteFTADocLines.First.Value.NPerfilLarg
                    documentCreditNoteNCALn.NArestasAlt = documentCreditNoteFTADocLines.First.Value.NArestasAlt
                    documentCreditNoteNCALn.NArestasLarg = documentCreditNoteFTADocLines.First.Value.NArestasLarg
                    documentCreditNoteNCALn.ArestaMM = documentCreditNoteFTADocLines.First.Value.ArestaMM
                    documentCreditNoteNCALn.ArestaMM_2 = documentCreditNoteFTADocLines.First.Value.ArestaMM_2
                    documentCreditNoteNCALn.ArestaMM_3 = documentCreditNoteFTADocLines.First.Value.ArestaMM_3
                    documentCreditNoteNCALn.Descontos = documentCreditNoteFTADocLines.First.Value.Descontos
                    documentCreditNoteNCALn.Desconto_1 = documentCreditNoteFTADocLines.First.Value.Desconto_1
                    documentCreditNoteNCALn.Desconto_2 = documentCreditNoteFTADocLines.First.Value.Desconto_2
                    documentCreditNoteNCALn.Desconto_3 = documentCreditNoteFTADocLines.First.Value.Desconto_3
                    ' Prices, tax value and the other amounts are copied unchanged from the FTA
                    ' line. Each copied line therefore carries that line's full amounts, not the
                    ' remainder used for the header's Valor_Base, ValorIva and GrandTotal3D.
                    documentCreditNoteNCALn.PrecoBase = documentCreditNoteFTADocLines.First.Value.PrecoBase
                    documentCreditNoteNCALn.Preco_M2 = documentCreditNoteFTADocLines.First.Value.Preco_M2
                    documentCreditNoteNCALn.Preco_Unit = documentCreditNoteFTADocLines.First.Value.Preco_Unit
                    documentCreditNoteNCALn.Preco_Total = documentCreditNoteFTADocLines.First.Value.Preco_Total
                    documentCreditNoteNCALn.Valor_Iva = documentCreditNoteFTADocLines.First.Value.Valor_Iva
                    documentCreditNoteNCALn.Valor1 = documentCreditNoteFTADocLines.First.Value.Valor1
                    documentCreditNoteNCALn.Valor2 = documentCreditNoteFTADocLines.First.Value.Valor2
                    documentCreditNoteNCALn.Valor3 = documentCreditNoteFTADocLines.First.Value.Valor3
                    documentCreditNoteNCALn.ValorCXDP = documentCreditNoteFTADocLines.First.Value.ValorCXDP
                    documentCreditNoteNCALn.ValorCXTP = documentCreditNoteFTADocLines.First.Value.ValorCXTP

                    ' Export flags on the copied line all start False. The FTA's own line, not
                    ' this copy, is the one flagged later in the loop.
                    documentCreditNoteNCALn.BLOQUEIA_EXPORTACOES = False
                    documentCreditNoteNCALn.Export_EMP = False
                    documentCreditNoteNCALn.Export_DEV = False
                    documentCreditNoteNCALn.Export_ENC = False
                    documentCreditNoteNCALn.Export_ORC = False
                    documentCreditNoteNCALn.Export_OP = False
                    documentCreditNoteNCALn.Export_OPM = False
                    documentCreditNoteNCALn.Export_OPMT = False
                    documentCreditNoteNCALn.Export_OPNC = False
                    documentCreditNoteNCALn.Export_GT = False
                    documentCreditNoteNCALn.Export_GTO = False
                    documentCreditNoteNCALn.Export_GRM = False
                    documentCreditNoteNCALn.Export_FT = False
                    documentCreditNoteNCALn.Export_VND = False
                    documentCreditNoteNCALn.Export_NTD = False
                    documentCreditNoteNCALn.Export_NTC = False
                    documentCreditNoteNCALn.Export_FTA = False
                    documentCreditNoteNCALn.Export_NTCA = False 'to export latter this document
                    documentCreditNoteNCALn.Export_NC = False
                    documentCreditNoteNCALn.Export_GT_FC = False
                    documentCreditNoteNCALn.Export_GTO_FC = False
                    documentCreditNoteNCALn.Export_GRM_FC = False
                    documentCreditNoteNCALn.Export_FT_FC = False
                    documentCreditNoteNCALn.Export_VND_FC = False
                    documentCreditNoteNCALn.Export_FR = False

                    documentCreditNoteNCALn.CodEMP = Nothing
                    documentCreditNoteNCALn.CodDEV = Nothing
                    documentCreditNoteNCALn.CodENC = Nothing
                    documentCreditNoteNCALn.CodORC = Nothing
                    documentCreditNoteNCALn.CodOP = Nothing
                    documentCreditNoteNCALn.CodOPM = Nothing
                    documentCreditNoteNCALn.CodOPMT = Nothing
                    documentCreditNoteNCALn.CodOPNC = Nothing
                    documentCreditNoteNCALn.CodGT = Nothing
                    documentCreditNoteNCALn.CodGTO = Nothing
                    documentCreditNoteNCALn.CodGRM = Nothing
                    ' CodFT points to the invoice and CodFTA to the credited FTA, so the copied
                    ' line is linked to both documents.
                    documentCreditNoteNCALn.CodFT = documentoCb.Codigo

                    documentCreditNoteNCALn.CodVND = Nothing
                    documentCreditNoteNCALn.CodNTD = Nothing
                    documentCreditNoteNCALn.CodNTC = Nothing
                    documentCreditNoteNCALn.CodFTA = documentCreditNoteFTADoc.Codigo
                    documentCreditNoteNCALn.CodNTCA = Nothing
                    documentCreditNoteNCALn.Cod_NC = Nothing
                    documentCreditNoteNCALn.CodGT_FC = Nothing
                    documentCreditNoteNCALn.CodGTO_FC = Nothing
                    documentCreditNoteNCALn.CodGRM_FC = Nothing
                    documentCreditNoteNCALn.CodFT_FC = Nothing
                    documentCreditNoteNCALn.CodVND_FC = Nothing
                    documentCreditNoteNCALn.CodFR = Nothing

                    ' Pricing and production flags are copied from the FTA line, whereas the
                    ' reference lines built below force PrecoManual to True and these other flags
                    ' to False.
                    documentCreditNoteNCALn.PrecoManual = documentCreditNoteFTADocLines.First.Value.PrecoManual

                    documentCreditNoteNCALn.ChMdCalc = documentCreditNoteFTADocLines.First.Value.ChMdCalc
                    documentCreditNoteNCALn.Agravamentos = documentCreditNoteFTADocLines.First.Value.Agravamentos
                    documentCreditNoteNCALn.VChapa = documentCreditNoteFTADocLines.First.Value.VChapa
                    documentCreditNoteNCALn.Decalado = documentCreditNoteFTADocLines.First.Value.Decalado
                    documentCreditNoteNCALn.Prioritario = documentCreditNoteFTADocLines.First.Value.Prioritario

                    documentCreditNoteNCALn.Optimizado = documentCreditNoteFTADocLines.First.Value.Optimizado
                    documentCreditNoteNCALn.Optimizado2 = documentCreditNoteFTADocLines.First.Value.Optimizado2
                    documentCreditNoteNCALn.Optimizado3 = documentCreditNoteFTADocLines.First.Value.Optimizado3

                    documentCreditNoteNCALn.Executing = False
                    ' The line is marked ready and not executing, matching the Pronto value on the
                    ' note header.
                    documentCreditNoteNCALn.Pronto = True

                    ' Each line is saved twice because its barcode and LineOrder are derived from
                    ' Codigo_Auto, which exists only after the first insert.
                    If documentCreditNoteNCALn.Save(Nothing) = False Then Return False

                    ' Example: a Codigo_Auto of 1234 gives the barcode "*L-1234*" and a LineOrder
                    ' of 1234.
                    documentCreditNoteNCALn.CBarras = "*L-" + CStr(documentCreditNoteNCALn.Codigo_Auto) + "*"
                    documentCreditNoteNCALn.LineOrder = documentCreditNoteNCALn.Codigo_Auto

                    ' This second save lists only the barcode and LineOrder, so the fields written
                    ' by the first insert are not rewritten.
                    If documentCreditNoteNCALn.Save({"CBarras", "LineOrder"}) = False Then Return False
                    ' This runs after both saves so that the line has its key and final exemption
                    ' fields.
                    If documentCreditNoteNCALn.UpdateRIsencao = False Then Return False

                    ' Setting the variable to Nothing only drops the local reference. The saved
                    ' line stays in the database.
                    documentCreditNoteNCALn = Nothing

                    ' This reference line belongs to the invoice, not to the NCA, because Codigo
                    ' is documentoCb.Codigo_Auto. It names the FTA being credited, and all of its
                    ' quantities and values are zero.
                    Dim documentCreditNoteNCALnRef As New Model.DocumentoLnTable(_modelContext, Nothing, Nothing)

                    documentCreditNoteNCALnRef.Init()

                    documentCreditNoteNCALnRef.Codigo = documentoCb.Codigo_Auto
                    documentCreditNoteNCALnRef.LineOrder = 0
                    ' The invoice's N_Linhas is not updated inside the loop, so these numbers
                    ' follow straight after its existing lines. Example: an invoice with 5 lines
                    ' gets 6 for the first FTA's reference line and 7 for the second.
                    documentCreditNoteNCALnRef.Linha = documentoCb.N_Linhas + documentCreditNoteNCALnNumber + 1

                    documentCreditNoteNCALnRef.CBarras = Nothing
                    documentCreditNoteNCALnRef.CaixaDp = Nothing
                    documentCreditNoteNCALnRef.Cod_Prod_Dp = Nothing
                    documentCreditNoteNCALnRef.CaixaTrp = Nothing
                    documentCreditNoteNCALnRef.Cod_Prod_Trp = Nothing
                    documentCreditNoteNCALnRef.CodigoExternoClienteCbId = Nothing
                    documentCreditNoteNCALnRef.CodigoExternoClienteCbCode = Nothing
                    documentCreditNoteNCALnRef.GroupedExternalCodeHeaderId = Nothing
                    documentCreditNoteNCALnRef.GroupedExternalCodeHeaderCode = Nothing
                    documentCreditNoteNCALnRef.GroupedExternalCodeHeaderQuantity = Nothing

                    ' TpProd "PC" with Cod_Prod "REFDOC" is the same pair used for the final
                    ' invoice line that refers to the note itself.
                    documentCreditNoteNCALnRef.TpProd = "PC"
                    documentCreditNoteNCALnRef.Cod_Prod = "REFDOC"

                    ' Example: an FTA with code "F1" gives the description "Ref/Doc. F1".
                    documentCreditNoteNCALnRef.Descricao = "Ref/Doc. " + documentCreditNoteFTADoc.Codigo
                    documentCreditNoteNCALnRef.Notas = Nothing

                    documentCreditNoteNCALnRef.CodFornecedor = Nothing

                    documentCreditNoteNCALnRef.CodWork = Nothing

                    documentCreditNoteNCALnRef.Cod_Lote = Nothing
                    documentCreditNoteNCALnRef.Instalacao = Nothing
                    documentCreditNoteNCALnRef.CtrCustos = Nothing
                    documentCreditNoteNCALnRef.Forma = Nothing
                    documentCreditNoteNCALnRef.Orig_Retalhos = Nothing

                    ' Quantity is 1 while every price, value and measurement below is zero, so the
                    ' reference line carries no amount.
                    documentCreditNoteNCALnRef.Quantidade = 1
                    documentCreditNoteNCALnRef.MdCalc = "2"
                    documentCreditNoteNCALnRef.UMedida = "UN"

                    ' The reference line takes the header tax and exemption, like the copied line.
                    ' The tax lookup below reads this line to fill TaxCountryRegion and TaxCode.
                    documentCreditNoteNCALnRef.Taxa_Iva = tax.Taxa
                    documentCreditNoteNCALnRef.RIsencao = If(IsNothing(taxExemption), "", If(IsNothing(taxExemption.Mencao_Doc), "", taxExemption.Mencao_Doc))
                    documentCreditNoteNCALnRef.RIsencaoCode = If(IsNothing(taxExemption), "", If(IsNothing(taxExemption.Codigo), "", taxExemption.Codigo))

                    documentCreditNoteNCALnRef.Referencia = Nothing
                    documentCreditNoteNCALnRef.CPrdDesc = Nothing
                    documentCreditNoteNCALnRef.QtCPrd = Nothing

                    documentCreditNoteNCALnRef.Quant_Seguranca = Nothing
                    documentCreditNoteNCALnRef.QuantProduzir = Nothing
                    documentCreditNoteNCALnRef.QuantProduzido = Nothing
                    documentCreditNoteNCALnRef.QuantProduzir_2 = Nothing
                    documentCreditNoteNCALnRef.QuantProduzido_2 = Nothing
                    documentCreditNoteNCALnRef.QuantProduzir_3 = Nothing
                    documentCreditNoteNCALnRef.QuantProduzido_3 = Nothing
                    documentCreditNoteNCALnRef.Largura = 0
                    documentCreditNoteNCALnRef.Altura = 0
                    documentCreditNoteNCALnRef.LargOpti_1 = 0
                    documentCreditNoteNCALnRef.LargOpti_2 = 0
                    documentCreditNoteNCALnRef.LargOpti_3 = 0
                    documentCreditNoteNCALnRef.AltOpti_1 = 0
                    documentCreditNoteNCALnRef.AltOpti_2 = 0
                    documentCreditNoteNCALnRef.AltOpti_3 = 0
                    documentCreditNoteNCALnRef.Area = 0
                    documentCreditNoteNCALnRef.Area_Unit = 0
                    documentCreditNoteNCALnRef.Area_Unit_Optz = 0
                    documentCreditNoteNCALnRef.AreaOptz = 0
                    documentCreditNoteNCALnRef.Area_Total_Optz = 0
                    documentCreditNoteNCALnRef.Peso_Unit = 0
                    documentCreditNoteNCALnRef.Peso_Unit_Optz = 0
                    documentCreditNoteNCALnRef.Peso_Total_Optz = 0
                    documentCreditNoteNCALnRef.Peso_TL = 0
                    documentCreditNoteNCALnRef.NPerfilAlt = 0
                    documentCreditNoteNCALnRef.NPerfilLarg = 0
                    documentCreditNoteNCALnRef.NArestasAlt = 0
                    documentCreditNoteNCALnRef.NArestasLarg = 0
                    documentCreditNoteNCALnRef.ArestaMM = 0
                    documentCreditNoteNCALnRef.ArestaMM_2 = 0
                    documentCreditNoteNCALnRef.ArestaMM_3 = 0
                    documentCreditNoteNCALnRef.Descontos = 0
                    documentCreditNoteNCALnRef.Desconto_1 = 0
                    documentCreditNoteNCALnRef.Desconto_2 = 0
                    documentCreditNoteNCALnRef.Desconto_3 = 0
                    documentCreditNoteNCALnRef.PrecoBase = 0
                    documentCreditNoteNCALnRef.Preco_M2 = 0
                    documentCreditNoteNCALnRef.Preco_Unit = 0
                    documentCreditNoteNCALnRef.Preco_Total = 0
                    documentCreditNoteNCALnRef.Valor_Iva = 0
                    documentCreditNoteNCALnRef.Valor1 = 0
                    documentCreditNoteNCALnRef.Valor2 = 0
                    documentCreditNoteNCALnRef.Valor3 = 0
                    documentCreditNoteNCALnRef.ValorCXDP = 0
                    documentCreditNoteNCALnRef.ValorCXTP = 0

                    documentCreditNoteNCALnRef.BLOQUEIA_EXPORTACOES = False
                    documentCreditNoteNCALnRef.Export_EMP = False
                    documentCreditNoteNCALnRef.Export_DEV = False
                    documentCreditNoteNCALnRef.Export_ENC = False
                    documentCreditNoteNCALnRef.Export_ORC = False
                    documentCreditNoteNCALnRef.Export_OP = False
                    documentCreditNoteNCALnRef.Export_OPM = False
                    documentCreditNoteNCALnRef.Export_OPMT = False
                    documentCreditNoteNCALnRef.Export_OPNC = False
                    documentCreditNoteNCALnRef.Export_GT = False
                    documentCreditNoteNCALnRef.Export_GTO = False
                    documentCreditNoteNCALnRef.Export_GRM = False
                    documentCreditNoteNCALnRef.Export_FT = False
                    documentCreditNoteNCALnRef.Export_VND = False
                    documentCreditNoteNCALnRef.Export_NTD = False
                    documentCreditNoteNCALnRef.Export_NTC = False
                    documentCreditNoteNCALnRef.Export_FTA = False
                    documentCreditNoteNCALnRef.Export_NTCA = False 'to export latter this document
                    documentCreditNoteNCALnRef.Export_NC = False
                    documentCreditNoteNCALnRef.Export_GT_FC = False
                    documentCreditNoteNCALnRef.Export_GTO_FC = False
                    documentCreditNoteNCALnRef.Export_GRM_FC = False
                    documentCreditNoteNCALnRef.Export_FT_FC = False
                    documentCreditNoteNCALnRef.Export_VND_FC = False
                    documentCreditNoteNCALnRef.Export_FR = False

                    documentCreditNoteNCALnRef.CodEMP = Nothing
                    documentCreditNoteNCALnRef.CodDEV = Nothing
                    documentCreditNoteNCALnRef.CodENC = Nothing
                    documentCreditNoteNCALnRef.CodORC = Nothing
                    documentCreditNoteNCALnRef.CodOP = Nothing
                    documentCreditNoteNCALnRef.CodOPM = Nothing
                    documentCreditNoteNCALnRef.CodOPMT = Nothing
                    documentCreditNoteNCALnRef.CodOPNC = Nothing
                    documentCreditNoteNCALnRef.CodGT = Nothing
                    documentCreditNoteNCALnRef.CodGTO = Nothing
                    documentCreditNoteNCALnRef.CodGRM = Nothing
                    ' CodFT stays Nothing because this line already belongs to the invoice. The
                    ' line links instead to the FTA through CodFTA and to the note through
                    ' CodNTCA.
                    documentCreditNoteNCALnRef.CodFT = Nothing

                    documentCreditNoteNCALnRef.CodVND = Nothing
                    documentCreditNoteNCALnRef.CodNTD = Nothing
                    documentCreditNoteNCALnRef.CodNTC = Nothing
                    documentCreditNoteNCALnRef.CodFTA = documentCreditNoteFTADoc.Codigo
                    ' At this point CodNTCA holds the note's temporary code, because the final
                    ' code is assigned only after issue.
                    documentCreditNoteNCALnRef.CodNTCA = documentCreditNoteNCA.Codigo
                    documentCreditNoteNCALnRef.Cod_NC = Nothing
                    documentCreditNoteNCALnRef.CodGT_FC = Nothing
                    documentCreditNoteNCALnRef.CodGTO_FC = Nothing
                    documentCreditNoteNCALnRef.CodGRM_FC = Nothing
                    documentCreditNoteNCALnRef.CodFT_FC = Nothing
                    documentCreditNoteNCALnRef.CodVND_FC = Nothing
                    documentCreditNoteNCALnRef.CodFR = Nothing

                    documentCreditNoteNCALnRef.PrecoManual = True

                    documentCreditNoteNCALnRef.ChMdCalc = False
                    documentCreditNoteNCALnRef.Agravamentos = False
                    documentCreditNoteNCALnRef.VChapa = False
                    documentCreditNoteNCALnRef.Decalado = False
                    documentCreditNoteNCALnRef.Prioritario = False

                    documentCreditNoteNCALnRef.Optimizado = False
                    documentCreditNoteNCALnRef.Optimizado2 = False
                    documentCreditNoteNCALnRef.Optimizado3 = False

                    documentCreditNoteNCALnRef.Executing = False
                    documentCreditNoteNCALnRef.Pronto = True

                    ' The reference line goes through the same save sequence as the copied line:
                    ' insert, then barcode and LineOrder, then UpdateRIsencao. A fourth save
                    ' writes the tax fields.
                    If documentCreditNoteNCALnRef.Save(Nothing) = False Then Return False

                    documentCreditNoteNCALnRef.CBarras = "*L-" + CStr(documentCreditNoteNCALnRef.Codigo_Auto) + "*"
                    documentCreditNoteNCALnRef.LineOrder = documentCreditNoteNCALnRef.Codigo_Auto

                    If documentCreditNoteNCALnRef.Save({"CBarras", "LineOrder"}) = False Then Return False
                    If documentCreditNoteNCALnRef.UpdateRIsencao = False Then Return False

                    'get tax taxcoutnryregion
                    Dim NCALnRefTaxCode As String = String.Empty
                    ' A non-empty code returned by GetTipoIva3 is treated as failure, just like a
                    ' missing tax record.
                    Dim taxNCALnRef = documentCreditNoteNCALnRef.GetTipoIva3(NCALnRefTaxCode)
                    If NCALnRefTaxCode.Length > 0 Then Return False
                    If IsNothing(taxNCALnRef) Then Return False

                    'update tax
                    documentCreditNoteNCALnRef.TaxCountryRegion = taxNCALnRef.TaxCountryRegion
                    documentCreditNoteNCALnRef.TaxCode = taxNCALnRef.Tipo
                    If Not documentCreditNoteNCALnRef.Save({"TaxCountryRegion", "TaxCode"}) Then Return False

                    documentCreditNoteNCALnRef = Nothing

                    ' The counter rises only after both lines for this FTA are saved, so it counts
                    ' fully processed FTAs. It feeds the Linha of the next copied line, the next
                    ' reference line and the final invoice line.
                    documentCreditNoteNCALnNumber += 1

                    'update documentCreditNoteNCA lookup field
                    documentCreditNoteNCA.CodFTA &= If(IsNothing(documentCreditNoteNCA.CodFTA), "", ", ") + documentCreditNoteFTADoc.Codigo

                    'update documentCreditNoteFTADoc
                    documentCreditNoteFTADoc.Export_NTCA = True
                    ' This stores the NCA's temporary code as well. The final code is only
                    ' assigned after EmitirDocumentoLoad.
                    documentCreditNoteFTADoc.CodNTCA = documentCreditNoteNCA.Codigo
                    ' On the FTA, both the NCA and the FT export flags are set True, and both
                    ' codes point to this note and this invoice.
                    documentCreditNoteFTADoc.Export_FT = True
                    documentCreditNoteFTADoc.CodFT = documentoCb.Codigo
                    ' Only the listed columns are written, so other fields already changed on the
                    ' FTA in memory are not saved by this call.
                    If documentCreditNoteFTADoc.Save({"Export_NTCA", "CodNTCA", "Export_FT", "CodFT"}) = False Then Return False
                    'update documentCreditNoteFTADocLines
                    documentCreditNoteFTADocLines.First.Value.Export_NTCA = True
                    ' The FTA's single line receives the same four values as its header, including
                    ' the note's temporary code.
                    documentCreditNoteFTADocLines.First.Value.CodNTCA = documentCreditNoteNCA.Codigo
                    documentCreditNoteFTADocLines.First.Value.Export_FT = True
                    documentCreditNoteFTADocLines.First.Value.CodFT = documentoCb.Codigo
                    If documentCreditNoteFTADocLines.First.Value.Save({"Export_NTCA", "CodNTCA", "Export_FT", "CodFT"}) = False Then Return False

                    'update CmdTP FTA
                    documentoCb.Export_NTCA = False
                    ' Each pass writes the same note code to CodNTCA on the invoice. Both export
                    ' flags on the invoice are cleared here rather than set.
                    documentoCb.CodNTCA = documentCreditNoteNCA.Codigo
                    ' CodFTA on the invoice is appended to, not replaced. Example: an invoice
                    ' already holding "F0" becomes "F0, F1" after crediting F1.
                    documentoCb.Export_FTA = False
                    documentoCb.CodFTA &= If(IsNothing(documentoCb.CodFTA), "", ", ") + documentCreditNoteFTADoc.Codigo
                    If documentoCb.Save({"Export_NTCA", "CodNTCA", "Export_FTA", "CodFTA"}) = False Then Return False

                    'export NCA to update DownPaymentBody for NCA
                    If SaveDocumentExport(_modelContext, item.DocumentCode, documentCreditNoteNCA.Codigo, CStr(documentCreditNoteFTADocLines.First.Value.EntityId)) = False Then Return False
                    'export FT to update DownPaymentBody for FTA
                    If SaveDocumentExport(_modelContext, item.DocumentCode, documentoCb.Codigo, CStr(documentCreditNoteFTADocLines.First.Value.EntityId)) = False Then Return False

                End If

            Next 'for each downPaymentBody type FTA

            'update documentoCb.VPending
            documentoCb.VPendente = Math.Round((documentoCb.GrandTotal3D - documentCreditNoteNCA.GrandTotal3D).Value, 2, MidpointRounding.AwayFromZero)
            ' Liquidado is only ever set to True here, never back to False.
            If documentoCb.VPendente = 0 Then
                ' Example: an invoice GrandTotal3D of 1000.004 and a note total of 1000.000 leave
                ' 0.004, which rounds to 0.00, so Liquidado becomes True. A difference of 0.005
                ' rounds away from zero to 0.01 and leaves Liquidado unchanged.
                documentoCb.Liquidado = True
            End If

            ' Only VPendente and Liquidado are written. If either GrandTotal3D had been missing,
            ' the .Value above would already have thrown into the Catch below.
            If documentoCb.Save({"VPendente", "Liquidado"}) = False Then Return False

            'create Document Body
            Dim documentoLn As New Model.DocumentoLnTable(_modelContext, Nothing, Nothing)

            ' This last invoice line refers to the note itself, after the reference lines for each
            ' credited FTA.
            documentoLn.Init()

            documentoLn.Codigo = documentoCb.Codigo_Auto
            documentoLn.LineOrder = 0
            documentoLn.Linha = documentoCb.N_Linhas + documentCreditNoteNCALnNumber + 1

            documentoLn.CBarras = Nothing
            documentoLn.CaixaDp = Nothing
            documentoLn.Cod_Prod_Dp = Nothing
            documentoLn.CaixaTrp = Nothing
            documentoLn.Cod_Prod_Trp = Nothing
            documentoLn.CodigoExternoClienteCbId = Nothing
            documentoLn.CodigoExternoClienteCbCode = Nothing
            documentoLn.GroupedExternalCodeHeaderId = Nothing
            documentoLn.GroupedExternalCodeHeaderCode = Nothing
            documentoLn.GroupedExternalCodeHeaderQuantity = Nothing

            documentoLn.TpProd = "PC"
            documentoLn.Cod_Prod = "REFDOC"

            ' The description holds the temporary note code for now. After issue it is rewritten
            ' with the final code by editing the last value of documentoLnList.
            documentoLn.Descricao = "Ref/Doc. " + documentCreditNoteNCA.Codigo
            documentoLn.Notas = Nothing

            documentoLn.CodFornecedor = Nothing

            documentoLn.CodWork = Nothing

            documentoLn.Cod_Lote = Nothing
            documentoLn.Instalacao = Nothing
            documentoLn.CtrCustos = Nothing
            documentoLn.Forma = Nothing
            documentoLn.Orig_Retalhos = Nothing

            documentoLn.Quantidade = 1
            documentoLn.MdCalc = "2"
            documentoLn.UMedida = "UN"

            documentoLn.Taxa_Iva = tax.Taxa
            documentoLn.RIsencao = If(IsNothing(taxExemption), "", If(IsNothing(taxExemption.Mencao_Doc), "", taxExemption.Mencao_Doc))
            documentoLn.RIsencaoCode = If(IsNothing(taxExemption), "", If(IsNothing(taxExemption.Codigo), "", taxExemption.Codigo))

            documentoLn.Referencia = Nothing
            documentoLn.CPrdDesc = Nothing
            documentoLn.QtCPrd = Nothing

            documentoLn.Quant_Seguranca = Nothing
            documentoLn.QuantProduzir = Nothing
            documentoLn.QuantProduzido = Nothing
            documentoLn.QuantProduzir_2 = Nothing
            documentoLn.QuantProduzido_2 = Nothing
            documentoLn.QuantProduzir_3 = Nothing
            documentoLn.QuantProduzido_3 = Nothing
            documentoLn.Largura = 0
            documentoLn.Altura = 0
            documentoLn.LargOpti_1 = 0
            documentoLn.LargOpti_2 = 0
            documentoLn.LargOpti_3 = 0
            documentoLn.AltOpti_1 = 0
            documentoLn.AltOpti_2 = 0
            documentoLn.AltOpti_3 = 0
            documentoLn.Area = 0
            documentoLn.Area_Unit = 0
            documentoLn.Area_Unit_Optz = 0
            documentoLn.AreaOptz = 0
            documentoLn.Area_Total_Optz = 0
            documentoLn.Peso_Unit = 0
            documentoLn.Peso_Unit_Optz = 0
            documentoLn.Peso_Total_Optz = 0
            documentoLn.Peso_TL = 0
            documentoLn.NPerfilAlt = 0
            documentoLn.NPerfilLarg = 0
            documentoLn.NArestasAlt = 0
            documentoLn.NArestasLarg = 0
            documentoLn.ArestaMM = 0
            documentoLn.ArestaMM_2 = 0
            documentoLn.ArestaMM_3 = 0
            documentoLn.Descontos = 0
            documentoLn.Desconto_1 = 0
            documentoLn.Desconto_2 = 0
            documentoLn.Desconto_3 = 0
            documentoLn.PrecoBase = 0
            documentoLn.Preco_M2 = 0
            documentoLn.Preco_Unit = 0
            documentoLn.Preco_Total = 0
            documentoLn.Valor_Iva = 0
            documentoLn.Valor1 = 0
            documentoLn.Valor2 = 0
            documentoLn.Valor3 = 0
            documentoLn.ValorCXDP = 0
            documentoLn.ValorCXTP = 0

            documentoLn.BLOQUEIA_EXPORTACOES = False
            documentoLn.Export_EMP = False
            documentoLn.Export_DEV = False
            documentoLn.Export_ENC = False
            documentoLn.Export_ORC = False
            documentoLn.Export_OP = False
            documentoLn.Export_OPM = False
            documentoLn.Export_OPMT = False
            documentoLn.Export_OPNC = False
            documentoLn.Export_GT = False
            documentoLn.Export_GTO = False
            documentoLn.Export_GRM = False
            documentoLn.Export_FT = False
            documentoLn.Export_VND = False
            documentoLn.Export_NTD = False
            documentoLn.Export_NTC = False
            documentoLn.Export_FTA = False
            documentoLn.Export_NTCA = False
            documentoLn.Export_NC = False
            documentoLn.Export_GT_FC = False
            documentoLn.Export_GTO_FC = False
            documentoLn.Export_GRM_FC = False
            documentoLn.Export_FT_FC = False
            documentoLn.Export_VND_FC = False
            documentoLn.Export_FR = False

            documentoLn.CodEMP = Nothing
            documentoLn.CodDEV = Nothing
            documentoLn.CodENC = Nothing
            documentoLn.CodORC = Nothing
            documentoLn.CodOP = Nothing
            documentoLn.CodOPM = Nothing
            documentoLn.CodOPMT = Nothing
            documentoLn.CodOPNC = Nothing
            documentoLn.CodGT = Nothing
            documentoLn.CodGTO = Nothing
            documentoLn.CodGRM = Nothing
            documentoLn.CodFT = Nothing

            documentoLn.CodVND = Nothing
            documentoLn.CodNTD = Nothing
            documentoLn.CodNTC = Nothing
            documentoLn.CodFTA = Nothing
            ' Like the other links written during creation, CodNTCA here holds the temporary note
            ' code.
            documentoLn.CodNTCA = documentCreditNoteNCA.Codigo
            documentoLn.Cod_NC = Nothing
            documentoLn.CodGT_FC = Nothing
            documentoLn.CodGTO_FC = Nothing
            documentoLn.CodGRM_FC = Nothing
            documentoLn.CodFT_FC = Nothing
            documentoLn.CodVND_FC = Nothing
            documentoLn.CodFR = Nothing

            documentoLn.PrecoManual = True

            documentoLn.ChMdCalc = False
            documentoLn.Agravamentos = False
            documentoLn.VChapa = False
            documentoLn.Decalado = False
            documentoLn.Prioritario = False

            documentoLn.Optimizado = False
            documentoLn.Optimizado2 = False
            documentoLn.Optimizado3 = False

            documentoLn.Executing = False
            documentoLn.Pronto = True

            ' This line follows the same save order as the reference lines, and the tax fields are
            ' written last.
            If documentoLn.Save(Nothing) = False Then Return False

            documentoLn.CBarras = "*L-" + CStr(documentoLn.Codigo_Auto) + "*"
            documentoLn.LineOrder = documentoLn.Codigo_Auto

            If documentoLn.Save({"CBarras", "LineOrder"}) = False Then Return False
            If documentoLn.UpdateRIsencao = False Then Return False

            'get tax taxcountryregion
            Dim nctaxcode As String = String.Empty
            ' As with the reference lines, a non-empty code returned through nctaxcode counts as
            ' failure even when a tax record comes back.
            Dim taxnc = documentoLn.GetTipoIva3(nctaxcode)
            If nctaxcode.Length > 0 Then Return False
            If IsNothing(taxnc) Then Return False

            'update tax
            documentoLn.TaxCountryRegion = taxnc.TaxCountryRegion
            documentoLn.TaxCode = taxnc.Tipo
            If Not documentoLn.Save({"TaxCountryRegion", "TaxCode"}) Then Return False

            documentoLn = Nothing

            'update documentCreditNoteNCA.N_Linhas
            documentCreditNoteNCA.N_Linhas = documentCreditNoteNCALnNumber
            ' N_Linhas on the NCA counts only the copied FTA lines, one per credited FTA.
            If documentCreditNoteNCA.Save({"CodFTA", "N_Linhas"}) = False Then Return False

            'update documentoCb.N_Lnhas
            documentoCb.N_Linhas += documentCreditNoteNCALnNumber + 1 'plus doc line
            ' The invoice gains one line per credited FTA plus this final line. Example: 5
            ' existing lines and two FTAs give 5 + 2 + 1 = 8, which matches the Linha given to the
            ' final line.
            If documentoCb.Save({"N_Linhas"}) = False Then Return False

            'update local documentoLnList
            documentoLnList = documentoCb.GetLines
            ' The caller's dictionary is replaced through ByRef with the invoice's freshly loaded
            ' lines. The description update after issue edits Values.Last of this dictionary.
            If IsNothing(documentoLnList) Then Return False

        Catch ex As Exception

            ' Any exception during creation becomes False. Nothing already written in this method
            ' is undone.
            Return False

        End Try

        ' These locals receive the outputs of EmitirDocumentoLoad and are then passed on, in the
        ' same order, to EmitirDocumentoValidation.
        Dim documentoCbAux As Model.DownPaymentHeaderTable = Nothing
        Dim downPaymentBodyListAux As Generic.Dictionary(Of String, Model.DownPaymentBodyTable) = Nothing
        Dim condPagamento As Model.CondPagamentoTable = Nothing
        Dim taxaIva As Decimal = 0D
        Dim documentoLnDic As New Generic.Dictionary(Of String, Model.DocumentoLnTable)
        Dim documentoBDic As Generic.Dictionary(Of String, Model.DocumentoBTable) = Nothing
        Dim documentWorkCb As Model.DocumentoWorkCbTable = Nothing
        Dim documentoWorkDic As New Generic.Dictionary(Of String, Model.DocumentoWorkLnTable)
        Dim documentoWorkDic2 As New Generic.Dictionary(Of String, Model.DocumentoWorkLn2Table)
        Dim documentoWorkDic3 As New Generic.Dictionary(Of String, Model.DocumentoWorkLn3Table)
        Dim documentoEmissaoStartTime As Date = Date.MinValue
        Dim documentoEmissaoEndTime As Date = Date.MinValue
        Dim documentoDataEmissao As Date = Date.MinValue
        Dim entidadeEmitente As Model.EmpresaTable = Nothing
        Dim entidadeCliente As Model.ClientesTable = Nothing
        Dim entidadeFornecedor As Model.FornecedoresTable = Nothing

        Dim documentoNewJsonCode As String = String.Empty
        Dim documentoNewJsonNumero As Integer = 0
        Dim atCUD As String = Nothing

        Try

            ' This loads the saved NCA with the issue flag False. It fills downPaymentBody, the
            ' issuing entity, the tax rate, the issue date, and the final code, number and ATCUD
            ' that are used below.
            If EmitirDocumentoLoad(documentCreditNoteNCA.Codigo_Auto, CLng(downPaymentHeader.EntityId), documentCreditNoteNCA, documentoCbAux, downPaymentBody, entidadeEmitente, condPagamento, entidadeCliente, entidadeFornecedor, taxaIva, documentoLnDic, documentoBDic, documentWorkCb, _
                                   documentoWorkDic, documentoWorkDic2, documentoWorkDic3, downPaymentBodyListAux, documentoEmissaoEndTime, documentoDataEmissao, documentoEmissaoStartTime, documentoNewJsonCode, documentoNewJsonNumero, atCUD, False) = False Then Return False

            ' A validation result of -1 is the only value treated as failure here.
            If EmitirDocumentoValidation(documentCreditNoteNCA, documentoCbAux, downPaymentBody, entidadeEmitente, condPagamento, entidadeCliente, entidadeFornecedor, taxaIva, documentoLnDic, documentoBDic, documentWorkCb, _
                                         documentoWorkDic, documentoWorkDic2, documentoWorkDic3, downPaymentBodyListAux, documentoEmissaoEndTime, documentoDataEmissao, documentoEmissaoStartTime, documentoNewJsonCode, documentoNewJsonNumero, atCUD, False) = -1 Then Return False

        Catch ex As Exception

            ' An exception in loading or validation is reported as False, the same as a failed
            ' check. The note then stays saved with its temporary code and Emitir set to False.
            Return False

        End Try

        'New code to End Doc
        documentCreditNoteNCA.UpdateDocumentsTempCode(documentCreditNoteNCA.Codigo, documentoNewJsonCode)

        ' The barcode is rebuilt with the final code, in the same "*O-" form used at creation.
        documentCreditNoteNCA.Codigo = documentoNewJsonCode
        ' UpdateDocumentsTempCode is called while Codigo still holds the temporary code, so it
        ' must come before this reassignment. Its return value is not used.
        documentCreditNoteNCA.intNumero = documentoNewJsonNumero
        documentCreditNoteNCA.CBarras = "*O-" + documentoNewJsonCode + "*"
        documentCreditNoteNCA.ATCUD = atCUD

        ' Normal Document
        documentCreditNoteNCA.Data_Pedido = documentoDataEmissao
        ' Every date that was set from serverDate at creation is replaced with the issue date from
        ' loading. Hora_Carga is rebuilt from that date in the same two-digit hour and minute
        ' form.
        documentCreditNoteNCA.Data_Inicio = documentoDataEmissao
        documentCreditNoteNCA.DataEmissao = documentoDataEmissao
        documentCreditNoteNCA.Data_Conclusao = documentoDataEmissao
        documentCreditNoteNCA.Data_Carga = documentoDataEmissao
        documentCreditNoteNCA.Hora_Carga = documentoDataEmissao.Hour.ToString.PadLeft(2, "0") + ":" + documentoDataEmissao.Minute.ToString.PadLeft(2, "0")
        documentCreditNoteNCA.Data_Entrega = documentoDataEmissao
        documentCreditNoteNCA.DataVencimento = documentoDataEmissao

        ' The rate is stored as a whole number. Example: a taxaIva of 23.5 is saved as "23".
        documentCreditNoteNCA.Taxa_Iva = "0"
        ' Math.Truncate drops the fraction toward zero. Example: a taxaIva of 0 gives "0", and 6
        ' gives "6".
        If IsNumeric(taxaIva) Then
            documentCreditNoteNCA.Taxa_Iva = Convert.ToInt32(Math.Truncate(taxaIva)).ToString
        End If

        ' Emitir becomes True only here, after loading and validation succeeded and the final
        ' code, number and ATCUD were assigned.
        documentCreditNoteNCA.Emitir = True

        documentCreditNoteNCA.HashText = String.Empty
        ' The hash is built from the issue date and the final number, so it must come after those
        ' are set. HashText is filled through the argument.
        documentCreditNoteNCA.Hash = documentCreditNoteNCA.BuildDocumentHash2(documentoDataEmissao, documentoNewJsonNumero, True, documentCreditNoteNCA.HashText)

        ' When the hash is "1", HashControl is left empty and VerifyHash is skipped at 1064.
        If documentCreditNoteNCA.Hash = "1" Then
            documentCreditNoteNCA.HashControl = Nothing
        Else
            ' This runs outside any Try, so it needs entidadeEmitente from loading. An exception
            ' here reaches the caller instead of becoming False.
            documentCreditNoteNCA.HashControl = entidadeEmitente.HashControl
        End If

        ' A Nothing hash stops the issue before any of the issued fields are saved.
        If IsNothing(documentCreditNoteNCA.Hash) = True Then Return False
        ' When HashControl is set, the new hash must also pass VerifyHash before the save below.
        If IsNothing(documentCreditNoteNCA.HashControl) = False AndAlso documentCreditNoteNCA.VerifyHash(Nothing, Nothing) = False Then Return False

        ' The issue fields are saved together in one call, and only after the hash has been
        ' checked.
        If documentCreditNoteNCA.Save({"Codigo", "intNumero", "CBarras", "Data_Pedido", "Data_Inicio", "DataEmissao", "Data_Conclusao", "Data_Carga", "Hora_Carga", "Data_Entrega", "DataVencimento", "Taxa_Iva", "Emitir", _
                                       "HashControl", "Hash", "HashText", "ATCUD"}) = False Then Return False

        ' Copying to the final document happens only after the issued fields are saved.
        If _EmitirDocumentoCopyToDocFinal(documentCreditNoteNCA, serverDate) = False Then Return False

        'update documenLnAux.Descricao
        documentoLnList.Values.Last.Descricao = "Ref/Doc. " + documentCreditNoteNCA.Codigo
        ' Only Descricao is saved. The line's CodNTCA keeps the temporary code written at
        ' creation.
        If documentoLnList.Values.Last.Save({"Descricao"}) = False Then Return False

        'export NCA
        Dim documentExport = New Model.DocumentExportTable(_modelContext, Nothing, Nothing)
        ' A fresh export record is initialised for each call, and DocumentIssue then receives the
        ' issued note and the current user name.
        documentExport.Init()
        ' Export of the issued note uses the final code.
        If documentExport.DocumentIssue(documentCreditNoteNCA, _username) = False Then Return False

        ' This is set in memory only, and no later Save call lists EntityId2.
        documentCreditNoteNCA.EntityId2 = documentCreditNoteNCA.Codigo

        'update downPaymentBody
        downPaymentBody.Init()
        ' Init runs on the instance that EmitirDocumentoLoad received, before every field is set
        ' for the new NCA record, so values loaded into it are replaced here.
        downPaymentBody.HeaderID = downPaymentHeader.ID
        downPaymentBody.HeaderCode = downPaymentHeader.Code
        ' Type "NCA" together with status "N", IsIssued and IsActive is exactly what the
        ' early-exit check compares. A later call for this header then returns True at once,
        ' provided the header's credit-note count is above zero.
        downPaymentBody.Type = "NCA"
        ' DocumentID is the note's Codigo_Auto and DocumentCode its final code, so the record
        ' points at the issued note rather than the temporary code.
        downPaymentBody.DocumentID = documentCreditNoteNCA.Codigo_Auto
        downPaymentBody.PaymentID = Nothing
        downPaymentBody.SourceDocumentID = Nothing
        downPaymentBody.SourceDocumentCode = Nothing
        downPaymentBody.DocumentCode = documentCreditNoteNCA.Codigo
        ' The amounts recorded are the NCA's own totals, so the header's credited sums grow by the
        ' value of this note.
        downPaymentBody.TaxAmount = documentCreditNoteNCA.ValorIva.Value
        ' These .Value reads run outside any Try, so a missing total throws to the caller rather
        ' than returning False.
        downPaymentBody.Amount = documentCreditNoteNCA.ValorTotal.Value
        downPaymentBody.Total = documentCreditNoteNCA.GrandTotal3D.Value
        downPaymentBody.IsIssued = True
        downPaymentBody.IssueDate = documentCreditNoteNCA.DataEmissao.Value
        downPaymentBody.Comments = documentCreditNoteNCA.Observacoes
        downPaymentBody.Status = documentCreditNoteNCA.InvoiceStatus
        downPaymentBody.IsActive = True
        downPaymentBody.IsDeleted = False
        ' CreatedAt uses serverDate, while IssueDate above holds the issue date from loading. The
        ' two can therefore differ.
        downPaymentBody.CreatedAt = serverDate
        downPaymentBody.CreatedBy = _username
        downPaymentBody.UpdatedAt = Nothing
        downPaymentBody.UpdatedBy = Nothing
        downPaymentBody.DeletedAt = Nothing
        downPaymentBody.DeletedBy = Nothing

        ' The record needs its own ID before the NCA can point back to it.
        If downPaymentBody.Save(Nothing) = False Then Return False

        documentCreditNoteNCA.DownPaymentBodyID = downPaymentBody.ID
        If documentCreditNoteNCA.Save({"DownPaymentBodyID"}) = False Then Return False

        downPaymentBody = Nothing

        'return NCACode
        NCACode = documentCreditNoteNCA.Codigo

        ' Both the ATCUD checks and the QR code are skipped when the note's type is not in
        ' TipoDocumentosEmissao.
        If Model.DocumentoCbTable.TipoDocumentosEmissao.Contains(documentCreditNoteNCA.Tipo_Doc.Value) Then

            ' ATCUD is required once both the local clock and serverDate are past the year in this
            ' condition, or whenever one is present. It must be 10 to 46 characters after trimming
            ' and have a '-' at index 8 or later. It must split into exactly two parts, and the
            ' second part must be an integer equal to the assigned number. Example: "XXXXXXXX-42"
            ' passes when the number is 42.
            If (Now.Year > 2022 And serverDate.Year > 2022) Or (Not String.IsNullOrWhiteSpace(documentCreditNoteNCA.ATCUD)) Then

                If IsNothing(documentCreditNoteNCA.ATCUD) Then Return False
                If documentCreditNoteNCA.ATCUD.Trim.Length < 10 Or documentCreditNoteNCA.ATCUD.Trim.Length > 46 Then Return False
                ' IndexOf finds the first dash only. Example: "ABC-DEFGH-12" fails here because
                ' its first dash is at index 3, even though another dash comes later.
                If documentCreditNoteNCA.ATCUD.IndexOf("-") < 8 Then Return False

                Dim atCUDSplit As String() = documentCreditNoteNCA.ATCUD.Split("-"c)
                ' Example: "ABCDEFGH-1-2" splits into three parts and fails, so exactly one dash
                ' is allowed in total.
                If atCUDSplit.Length <> 2 Then Return False

                Dim atCUDSplitCAT As Object = atCUDSplit(1)
                ' IsNumeric accepts forms that Integer.TryParse rejects. Example: "4.2" passes
                ' here but fails TryParse below.
                If Not IsNumeric(atCUDSplitCAT) Then Return False

                Dim atCUDSplitNUMBER As Integer = 0
                ' Or is not short-circuit, so Equals is evaluated even when TryParse fails,
                ' comparing the number with 0. Example: "042" parses to 42 and passes when the
                ' number is 42.
                If Not Integer.TryParse(CStr(atCUDSplitCAT), atCUDSplitNUMBER) Or Not documentoNewJsonNumero.Equals(atCUDSplitNUMBER) Then Return False

            End If

        End If

        'create ATQRCODE for NCA

        If Model.DocumentoCbTable.TipoDocumentosEmissao.Contains(documentCreditNoteNCA.Tipo_Doc.Value) Then

            ' The QR code is built without a payment record. Any error message from it, or a
            ' failed save, returns False after the note is already issued.
            Dim pagamentoAuto As Model.PagamentoAutoCliCbTable = Nothing
            Dim AtQrCodeAux = New AtQrCode(documentCreditNoteNCA, pagamentoAuto)

            If AtQrCodeAux.ErrorMessage.Length > 0 Then Return False
            ' The QR text and bytes are written to the database only when the constructor reported
            ' no error message.
            If AtQrCodeAux.SaveMessageTextAndBytesToDatabase = False Then Return False

        End If

        ' True here means the note is issued, its down-payment record is saved and linked, NCACode
        ' holds the final code and NCAFTACodes lists every credited FTA.
        Return True

    End Function

#End Region

#End Region

End Class
