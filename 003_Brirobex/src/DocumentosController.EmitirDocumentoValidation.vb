Imports BrirobexComponents

Partial Public Class DocumentosController

    ''' <summary>
    ''' Runs every check a sales or purchase document must pass before issue, in a fixed order. The
    ''' order is: company, header, load time, payment terms, down-payment process, entity,
    ''' simplified limits, lines, totals, clocks, numbering, atcud and hash. It stops at the first
    ''' failure after showing a message box for it. It returns -1 on failure and 1 only when
    ''' everything passes. One branch below returns 0, so callers must tell 0 apart from both.
    ''' </summary>
    Public Function EmitirDocumentoValidation(ByVal documentoCb As Model.DocumentoCbTable, _
                                              ByVal downPaymentHeader As Model.DownPaymentHeaderTable, _
                                              ByRef downPaymentBody As Model.DownPaymentBodyTable, _
                                              ByVal empresa As Model.EmpresaTable, _
                                              ByVal condPagamento As Model.CondPagamentoTable, _
                                              ByVal cliente As Model.ClientesTable, _
                                              ByVal fornecedor As Model.FornecedoresTable, _
                                              ByRef taxaIva As Decimal, _
                                              ByVal documentoLnList As Dictionary(Of String, Model.DocumentoLnTable), _
                                              ByVal documentoBList As Dictionary(Of String, Model.DocumentoBTable), _
                                              ByVal documentoWorkCb As Model.DocumentoWorkCbTable, _
                                              ByVal documentoWorkLnList As Dictionary(Of String, Model.DocumentoWorkLnTable), _
                                              ByVal documentoWorkLn2List As Dictionary(Of String, Model.DocumentoWorkLn2Table), _
                                              ByVal documentoWorkLn3List As Dictionary(Of String, Model.DocumentoWorkLn3Table), _
                                              ByVal downPaymentBodyList As Dictionary(Of String, Model.DownPaymentBodyTable),
                                              ByVal clientDate As DateTime, ByVal serverDate As DateTime, ByVal lastDataEmissao As DateTime, _
                                              ByVal code As String, ByVal codeNumber As Integer, ByVal atcud As String, ByVal previewMode As Boolean) As Integer
        ' result holds the failure code -1 for the whole method. Every early exit returns it
        ' unchanged, so a caller gets the same -1 whichever section rejected the document. It is
        ' set to 1 only in the innermost success branch at the end. The simplified-invoice prompt
        ' is the only exit that returns a literal other than result.
        Dim result As Integer = -1
        ' Both prices start at Decimal.MinusOne and are overwritten only inside the
        ' simplified-invoice branch, which covers types 13 and 24 with a "PT" company. For every
        ' other document they keep -1 and are never compared with the limits, so the -1 never
        ' triggers a calculation error outside that branch.
        Dim priceServices As Decimal = Decimal.MinusOne, priceProducts As Decimal = Decimal.MinusOne

        ' The company's country and HashControl must be present and non-blank before anything else
        ' is read.
        If IsNothing(empresa) Then
            ' Each MessageBox.Show here is modal, so the method blocks until the user closes the
            ' dialog and only then returns -1. The same show-then-return pattern repeats for every
            ' check below, so exactly one message is shown per call, for the first failing rule.
            MessageBox.Show("Erro ao carregar empresa!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf IsNothing(empresa.Country) Then
            ' Country is tested for null before the next branch calls Trim on it, because Trim on
            ' a null string would throw instead of showing a message. Every string field in this
            ' method is guarded the same way: null first, then blank after trimming.
            MessageBox.Show("Erro ao verificar país da empresa!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf empresa.Country.Trim().Length = 0 Then
            ' Trim before Length means a country made only of spaces counts as missing. The
            ' simplified-invoice test further down compares Country with "PT" as stored, without
            ' trimming.
            MessageBox.Show("Erro ao verificar país da empresa (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf IsNothing(empresa.HashControl) Then
            ' HashControl is only checked for presence and non-blank content here. Its value is
            ' not read again anywhere in this method.
            MessageBox.Show("Erro ao verificar hash de controlo da empresa!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf empresa.HashControl.Trim().Length = 0 Then
            MessageBox.Show("Erro: o hash de controlo da empresa tem que ser preenchido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf Not IsNothing(downPaymentHeader) Then
            If Not IsNothing(cliente.Percent_Retencao) AndAlso cliente.Percent_Retencao > 0D Then
                MessageBox.Show("Erro: os adiantamentos não permitem entidades com retenção!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            End If
        End If
        ' A separate If chain starts here, so the header checks run whenever the company chain did
        ' not return. The first failing header field decides the message, and later fields are not
        ' examined.
        If IsNothing(documentoCb) Then
            MessageBox.Show("Erro ao ler documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf IsNothing(documentoCb.Codigo) Then
            ' Codigo follows the null-then-blank pattern. A code made only of spaces is treated
            ' like an empty one.
            MessageBox.Show("Erro ao obter código de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf documentoCb.Codigo.Trim() = "" Then
            MessageBox.Show("Erro: o código do documento tem que ser preenchido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf IsNothing(documentoCb.Tipo_Doc) Then
            MessageBox.Show("Erro ao obter tipo de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf documentoCb.Emitir Then
            MessageBox.Show("O documento já se encontra emitido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf IsNothing(documentoCb.InvoiceStatus) Then
            MessageBox.Show("Erro ao obter invoice status do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf documentoCb.InvoiceStatus.Trim() <> "N" Then
            MessageBox.Show("Erro: o invoice status do documento tem que ser N!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf IsNothing(documentoCb.Serie) Then
            MessageBox.Show("Erro ao obter série do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf Not IsNothing(documentoCb.Hash) AndAlso documentoCb.Hash.Trim().Length > 4 Then
            MessageBox.Show("Erro: o hash do documento já se encontra definido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf IsNothing(documentoCb.SentAT) Then
            MessageBox.Show("Erro ao obter estado de comunicação do documento à AT!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf documentoCb.SentAT Then
            MessageBox.Show("Erro: o documento já foi comunicado à AT!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf Not IsNothing(documentoCb.ATDocCodeID) AndAlso documentoCb.ATDocCodeID <> "VAZIO" Then
            MessageBox.Show("Erro: o código de comunicação da AT para o documento já foi atribuido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf IsNothing(documentoCb.Valor_Base) Then
            MessageBox.Show("Erro ao obter valor base do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf CType(documentoCb.Valor_Base, Decimal) < 0D Then
            MessageBox.Show("Erro: o valor base do documento não pode ser inferior a zero!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf IsNothing(documentoCb.ValorTotal) Then
            MessageBox.Show("Erro ao obter valor total do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf CType(documentoCb.ValorTotal, Decimal) < 0D Then
            MessageBox.Show("Erro: o valor total do documento não pode ser inferior a zero!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf IsNothing(documentoCb.GrandTotal) Then
            MessageBox.Show("Erro ao obter grand total do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf CType(documentoCb.GrandTotal, Decimal) < 0D Then
            MessageBox.Show("Erro: o valor grand total do documento não pode ser inferior a zero!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf IsNothing(documentoCb.Total_Sem_Retencao) Then
            MessageBox.Show("Erro ao obter total sem retencao do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf CType(documentoCb.Total_Sem_Retencao, Decimal) < 0D Then
            MessageBox.Show("Erro: o valor total sem retencao do documento não pode ser inferior a zero!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf IsNothing(documentoCb.ValorIva) Then
            MessageBox.Show("Erro ao obter valor de IVA do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf CType(documentoCb.ValorIva, Decimal) < 0D Then
            MessageBox.Show("Erro: o valor de IVA do documento não pode ser inferior a zero!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf documentoCb.PercentDescontoPP < 0 Or documentoCb.PercentDescontoPP > 100 Then
            MessageBox.Show("Erro: a percentagem de desconto PP não está fora de um intervalo válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf documentoCb.ValorDescPP < 0 Or documentoCb.ValorDescPP > documentoCb.ValorTotal Then
            MessageBox.Show("Erro: o valor de desconto PP não pode ser superior ao valor total do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf documentoCb.PercentDescontoGlobal < 0 Or documentoCb.PercentDescontoGlobal > 100 Then
            MessageBox.Show("Erro: a percentagem de desconto global não está fora de um intervalo válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf documentoCb.PercentDescontoPP + documentoCb.PercentDescontoGlobal > 100 Then
            MessageBox.Show("Erro: a percentagem de desconto PP somada à percentagem de desconto global é superior a 100%!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf IsNothing(documentoCb.Cond_Pagamento) Then
            MessageBox.Show("Erro ao obter condições de pagamento do documento para a entidade!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf documentoCb.Cond_Pagamento.Trim() = "" Then
            MessageBox.Show("Erro: as condições de pagamento do documento para a entidade tem que ser preenchida!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf IsNothing(documentoCb.NIF) Then
            MessageBox.Show("Erro ao obter NIF da entidade!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf documentoCb.NIF.Trim() = "" Then
            MessageBox.Show("Erro: o NIF da entidade tem que estar preenchido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf IsNothing(documentoCb.Nome_Cliente) Or IsNothing(documentoCb.Nome) Then
            MessageBox.Show("Erro ao obter nome da entidade!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf documentoCb.Nome_Cliente.Trim() = "" Or documentoCb.Nome.Trim() = "" Then
            MessageBox.Show("Erro: o nome da entidade tem que estar preenchido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf IsNothing(documentoCb.Morada) Then
            MessageBox.Show("Erro ao obter morada da entidade!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf documentoCb.Morada.Trim() = "" Then
            MessageBox.Show("Erro: o morada da entidade tem que estar preenchido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf IsNothing(documentoCb.Localidade) Then
            MessageBox.Show("Erro ao obter localidade da entidade!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf documentoCb.Localidade.Trim() = "" Then
            MessageBox.Show("Erro: o localidade da entidade tem que estar preenchido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf IsNothing(documentoCb.Cod_Postal) Then
            MessageBox.Show("Erro ao obter código postal da entidade!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf documentoCb.Cod_Postal.Trim() = "" Then
            MessageBox.Show("Erro: o código postal da entidade tem que estar preenchido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf IsNothing(documentoCb.Cidade) Then
            MessageBox.Show("Erro ao obter cidade / concelho da entidade!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf documentoCb.Cidade.Trim() = "" Then
            MessageBox.Show("Erro: o concelho / cidade da entidade tem que estar preenchido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf IsNothing(documentoCb.Pais) Then
            MessageBox.Show("Erro ao obter país da entidade!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf documentoCb.Pais.Trim() = "" Then
            MessageBox.Show("Erro: o país da entidade tem que estar preenchido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf IsNothing(documentoCb.Hora_Carga) Then
            MessageBox.Show("Erro ao obter hora de carga do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf documentoCb.Hora_Carga.Trim() = "" Then
            MessageBox.Show("Erro: a hora de carga do documento tem que estar preenchida!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf documentoCb.Hora_Carga.IndexOf(":") = -1 Then
            MessageBox.Show("Erro: a hora de carga do documento é inválida (:)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        Else
            ' After trimming, Hora_Carga must be "H:M" with exactly one colon. "8:05" passes as
            ' 08:05, while "8:05:00" splits into three parts and fails. After conversion, hours
            ' must be 0–23 and minutes 0–59, so "24:00" fails.
            Dim tmp As String() = documentoCb.Hora_Carga.Trim().Split(CChar(":"))
            ' tmp1 and tmp2 hold the hour and minute text exactly as split, without trimming each
            ' part, so a space next to the colon stays inside the part.
            Dim tmp1 As String, tmp2 As String
            Dim tmp1Int As Integer, tmp2Int As Integer

            ' Count on the array equals its length. A value with no colon never gets here, and
            ' "8:05:00" gives three parts and fails.
            If tmp.Count <> 2 Then
                MessageBox.Show("Erro: a hora de carga do documento é inválida (a:b)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            End If

            ' Both indexes are in range here because the array has exactly two parts.
            tmp1 = tmp(0)
            tmp2 = tmp(1)

            ' IsNumeric only shows that the text can be read as a number. The two following
            ' branches narrow that to whole numbers written without separators.
            If Not IsNumeric(tmp1) Then
                MessageBox.Show("Erro: a hora de carga do documento é inválida (num:b)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf (tmp1.IndexOf(".") <> -1) Or (tmp1.IndexOf(",") <> -1) Then
                MessageBox.Show("Erro: a hora de carga do documento é inválida (int:b)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf tmp1.PadLeft(2, CType("0", Char)) <> Math.Floor(CType(tmp1, Decimal)).ToString.PadLeft(2, CType("0", Char)) Then
                MessageBox.Show("Erro: a hora de carga do documento é inválida (dec:b)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf Not IsNumeric(tmp2) Then
                MessageBox.Show("Erro: a hora de carga do documento é inválida (a:num)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf (tmp2.IndexOf(".") <> -1) Or (tmp2.IndexOf(",") <> -1) Then
                MessageBox.Show("Erro: a hora de carga do documento é inválida (a:int)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf tmp2.PadLeft(2, CType("0", Char)) <> Math.Floor(CType(tmp2, Decimal)).ToString.PadLeft(2, CType("0", Char)) Then
                MessageBox.Show("Erro: a hora de carga do documento é inválida (a:dec)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            Else
                ' CInt is reached only after the text has passed the numeric, separator and
                ' padding tests, so it converts a plain whole number.
                tmp1Int = CInt(tmp1)

                ' Or evaluates both sides. A negative hour such as "-1" passes the padded test,
                ' because "-1" equals Floor(-1) printed as "-1". Only this range check catches it.
                If tmp1Int < 0 Or tmp1Int > 23 Then
                    MessageBox.Show("Erro: a hora de carga do documento é inválida ([0,23]:b)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                End If

                ' The minute is converted only after the hour has passed its range check. An
                ' invalid hour with an invalid minute reports only the hour.
                tmp2Int = CInt(tmp2)

                If tmp2Int < 0 Or tmp2Int > 59 Then
                    MessageBox.Show("Erro: a hora de carga do documento é inválida (a:[0,59])!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                End If
            End If
        End If
        ' N_Linhas must be at least 1. Further down it must also equal the number of entries in
        ' documentoLnList.
        If IsNothing(documentoCb.N_Linhas) Then
            MessageBox.Show("Erro ao obter número de linhas do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf documentoCb.N_Linhas < 1 Then
            MessageBox.Show("Erro: o número de linhas do documento tem que maior que zero!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        End If

        ' condPagamento is the loaded payment-terms record. A null EntityId is reported as terms
        ' that do not exist.
        If IsNothing(condPagamento) Then
            MessageBox.Show("Erro ao obter condições de pagamento do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf IsNothing(condPagamento.EntityId) Then
            MessageBox.Show("Erro: condições de pagamento do documento não existentes!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf IsNothing(condPagamento.Prazo1) Then
            MessageBox.Show("Erro: prazo de condições de pagamento do documento desconhecido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf documentoCb.Tipo_Doc = 13 Or documentoCb.Tipo_Doc = 45 Then
            ' A null Pago is reported separately from a false one, which fails in the next branch.
            If IsNothing(condPagamento.Pago) Then
                MessageBox.Show("Erro ao verificar autopagamento de condição de pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf Not condPagamento.Pago Then
                MessageBox.Show("Erro: Tipo de Documento requer Condição de Pagamento com Autopagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            End If
        End If
        ' Down-payment validation runs only when a header is passed. With Nothing, every process
        ' check up to the entity check is skipped.
        If Not IsNothing(downPaymentHeader) Then
            ' In this chain every numeric identifier must be present and above zero. Every text
            ' must be present and non-blank after trimming. The first gap stops the method.
            If IsNothing(downPaymentHeader.Code) Then
                MessageBox.Show("Erro ao obter código de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf downPaymentHeader.Code <= 0 Then
                MessageBox.Show("Erro: o código de processo de adiantamento não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf IsNothing(downPaymentHeader.Name) Then
                MessageBox.Show("Erro ao obter nome de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf downPaymentHeader.Name.Trim().Length = 0 Then
                MessageBox.Show("Erro: o nome de processo de adiantamento não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf IsNothing(downPaymentHeader.Description) Then
                MessageBox.Show("Erro ao obter descrição de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf downPaymentHeader.Description.Trim().Length = 0 Then
                MessageBox.Show("Erro: a descrição de processo de adiantamento não é válida!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf IsNothing(downPaymentHeader.BeginDate) Then
                ' BeginDate and EndDate only need to be present. Their order and their relation to
                ' the current date are not checked here.
                MessageBox.Show("Erro ao obter data de início de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf IsNothing(downPaymentHeader.EndDate) Then
                MessageBox.Show("Erro ao obter data de fim de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf IsNothing(downPaymentHeader.CurrencyID) Then
                MessageBox.Show("Erro ao obter código de moeda de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf downPaymentHeader.CurrencyID.Trim().Length = 0 Then
                MessageBox.Show("Erro: o código de moeda de processo de adiantamento não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf IsNothing(downPaymentHeader.CurrencyName) Then
                MessageBox.Show("Erro ao obter nome de moeda de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf downPaymentHeader.CurrencyName.Trim().Length = 0 Then
                MessageBox.Show("Erro: o nome de moeda de processo de adiantamento não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf IsNothing(downPaymentHeader.SellerID) Then
                MessageBox.Show("Erro ao obter ID de vendedor de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf downPaymentHeader.SellerID <= 0 Then
                MessageBox.Show("Erro: o ID de vendedor de processo de adiantamento não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf IsNothing(downPaymentHeader.SellerCode) Then
                MessageBox.Show("Erro ao obter código de vendedor de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf downPaymentHeader.SellerCode.Trim().Length = 0 Then
                MessageBox.Show("Erro: o código de vendedor de processo de adiantamento não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf IsNothing(downPaymentHeader.SellerName) Then
                MessageBox.Show("Erro ao obter nome de vendedor de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf downPaymentHeader.SellerName.Trim().Length = 0 Then
                MessageBox.Show("Erro: o nome de vendedor de processo de adiantamento não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf IsNothing(downPaymentHeader.ZoneID) Then
                MessageBox.Show("Erro ao obter código de zona de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf downPaymentHeader.ZoneID <= 0 Then
                MessageBox.Show("Erro: o código de zona de processo de adiantamento não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf IsNothing(downPaymentHeader.ZoneName) Then
                MessageBox.Show("Erro ao obter nome de zona de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf downPaymentHeader.ZoneName.Trim().Length = 0 Then
                MessageBox.Show("Erro: o nome de zona de processo de adiantamento não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf IsNothing(downPaymentHeader.TaxID) Then
                MessageBox.Show("Erro ao obter ID de tipo de IVA de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf downPaymentHeader.TaxID.Trim().Length = 0 Then
                MessageBox.Show("Erro: o ID de tipo de IVA de processo de adiantamento não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf IsNothing(downPaymentHeader.TaxCode) Then
                MessageBox.Show("Erro ao obter código de tipo de IVA de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf downPaymentHeader.TaxCode.Trim().Length = 0 Then
                MessageBox.Show("Erro: o código de tipo de IVA de processo de adiantamento não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf IsNothing(downPaymentHeader.TaxName) Then
                MessageBox.Show("Erro ao obter nome de tipo de IVA de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf downPaymentHeader.TaxName.Trim().Length = 0 Then
                MessageBox.Show("Erro: o nome de tipo de IVA de processo de adiantamento não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf IsNothing(downPaymentHeader.CustomerID) Then
                MessageBox.Show("Erro ao obter ID de entidade de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf downPaymentHeader.CustomerID <= 0 Then
                MessageBox.Show("Erro: o ID de entidade de processo de adiantamento não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf IsNothing(downPaymentHeader.CustomerCode) Then
                MessageBox.Show("Erro ao obter código de entidade de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf downPaymentHeader.CustomerCode.Trim().Length = 0 Then
                MessageBox.Show("Erro: o código de entidade de processo de adiantamento não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf IsNothing(downPaymentHeader.CustomerName) Then
                MessageBox.Show("Erro ao obter nome de entidade de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf downPaymentHeader.CustomerName.Trim().Length = 0 Then
                MessageBox.Show("Erro: o nome de entidade de processo de adiantamento não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf IsNothing(downPaymentHeader.CustomerAddress) Then
                MessageBox.Show("Erro ao obter morada de entidade de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf downPaymentHeader.CustomerAddress.Trim().Length = 0 Then
                MessageBox.Show("Erro: o morada de entidade de processo de adiantamento não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf IsNothing(downPaymentHeader.CustomerCity) Then
                MessageBox.Show("Erro ao obter cidade de entidade de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf downPaymentHeader.CustomerCity.Trim().Length = 0 Then
                MessageBox.Show("Erro: o cidade de entidade de processo de adiantamento não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf IsNothing(downPaymentHeader.CustomerPostalCode) Then
                MessageBox.Show("Erro ao obter código postal de entidade de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf downPaymentHeader.CustomerPostalCode.Trim().Length = 0 Then
                MessageBox.Show("Erro: o código postal de entidade de processo de adiantamento não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf IsNothing(downPaymentHeader.CustomerRegion) Then
                MessageBox.Show("Erro ao obter região de entidade de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf downPaymentHeader.CustomerRegion.Trim().Length = 0 Then
                MessageBox.Show("Erro: a região de entidade de processo de adiantamento não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf IsNothing(downPaymentHeader.CustomerCountryID) Then
                MessageBox.Show("Erro ao obter país de entidade de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf downPaymentHeader.CustomerCountryID.Trim().Length = 0 Then
                MessageBox.Show("Erro: o país de entidade de processo de adiantamento não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf IsNothing(downPaymentHeader.CustomerCountryCode) Then
                MessageBox.Show("Erro ao obter código de país de entidade de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf downPaymentHeader.CustomerCountryCode.Trim().Length <> 2 Then
                MessageBox.Show("Erro: o código de país de entidade de processo de adiantamento não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            End If
            ' Type 31 is refused once the process has any invoice. Types 1 and 32 need at least
            ' one down-payment invoice. Their ValorTotal, ValorIva and GrandTotal3D must each be
            ' at least the matching process sum. For example, down payments of 500 make a final
            ' ValorTotal of 499.99 fail.
            If documentoCb.Tipo_Doc = 31 Then
                ' InvoiceCount is read directly from the header. Any value above zero refuses a
                ' new type 31 document.
                If downPaymentHeader.InvoiceCount > 0 Then
                    MessageBox.Show("Erro: Já foi emitida pelo menos uma fatura. Não podem ser emitidas novas faturas de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                End If
            ElseIf documentoCb.Tipo_Doc = 1 Or documentoCb.Tipo_Doc = 32 Then
                ' A final invoice of type 1 or 32 needs DownPaymentInvoiceNCount above zero. The
                ' three total comparisons that follow are reached only after that.
                If downPaymentHeader.DownPaymentInvoiceNCount = 0 Then
                    MessageBox.Show("Erro: Não existem faturas de adiantamento para emissão de fatura final!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf documentoCb.ValorTotal < downPaymentHeader.DownPaymentInvoiceAmount Then
                    MessageBox.Show("Erro: O valor da fatura final não pode ser inferior ao valor dos adiantamentos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf documentoCb.ValorIva < downPaymentHeader.DownPaymentInvoiceTaxAmount Then
                    MessageBox.Show("Erro: O valor de imposto de fatura final não pode ser inferior ao valor de imposto dos adiantamentos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf documentoCb.GrandTotal3D < downPaymentHeader.DownPaymentInvoiceTotal Then
                    MessageBox.Show("Erro: O total da fatura final não pode ser inferior ao total dos adiantamentos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                End If
            End If

            ' GetTax must return an existing tax type. A zero rate then requires a complete
            ' exemption: an ID above zero and a non-blank code and description.
            Dim tipoIva As Model.TiposIvaTable = downPaymentHeader.GetTax()

            ' GetTax must return an object, and its EntityId must be set. A null EntityId is
            ' reported as a tax type that was not found.
            If IsNothing(tipoIva) Then
                MessageBox.Show("Erro: Erro ao obter tipo de IVA!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf IsNothing(tipoIva.EntityId) Then
                MessageBox.Show("Erro: Erro ao obter tipo de IVA (não encontrado)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf IsNothing(tipoIva.Activo) Then
                MessageBox.Show("Erro: Erro ao obter Estado de Tipo de IVA!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf Not tipoIva.Activo And Not tipoIva.Taxa = 0 Then
                MessageBox.Show("Erro: Estado de Tipo de IVA inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf IsNothing(tipoIva.Taxa) Then
                MessageBox.Show("Erro: Erro ao obter taxa de IVA!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf tipoIva.Taxa < 0D Then
                MessageBox.Show("Erro: Taxa de IVA inválida!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf tipoIva.Taxa = 0D Then
                If IsNothing(downPaymentHeader.TaxExemptionID) Then
                    MessageBox.Show("Erro ao obter ID de regime de isenção de IVA de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf downPaymentHeader.TaxExemptionID <= 0 Then
                    MessageBox.Show("Erro: o ID de regime de isenção de IVA de processo de adiantamento não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf IsNothing(downPaymentHeader.TaxExemptionCode) Then
                    MessageBox.Show("Erro ao obter código de regime de isenção de IVA de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf downPaymentHeader.TaxExemptionCode.Trim().Length = 0 Then
                    MessageBox.Show("Erro: o código de regime de isenção de IVA de processo de adiantamento não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf IsNothing(downPaymentHeader.TaxExemptionDescription) Then
                    MessageBox.Show("Erro ao obter descrição de regime de isenção de IVA de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf downPaymentHeader.TaxExemptionDescription.Trim().Length = 0 Then
                    MessageBox.Show("Erro: a descrição de regime de isenção de IVA de processo de adiantamento não é válida!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                End If
            End If
            ' The process must have status "N", be active and not be deleted.
            If IsNothing(downPaymentHeader.Status) Then
                MessageBox.Show("Erro ao obter estado de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf downPaymentHeader.Status <> "N" Then
                MessageBox.Show("Erro: o estado do processo de adiantamento não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf IsNothing(downPaymentHeader.IsActive) Then
                MessageBox.Show("Erro ao obter estado de atividade de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf downPaymentHeader.IsActive = False Then
                MessageBox.Show("Erro: o estado do processo de adiantamento não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf IsNothing(downPaymentHeader.IsDeleted) Then
                MessageBox.Show("Erro ao obter estado de apagamento de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf downPaymentHeader.IsDeleted = True Then
                MessageBox.Show("Erro: o estado do apagamento do processo de adiantamento não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            End If
            ' For types 1 and 11, the process ID must appear in the "ID" column of the returned
            ' rows. Type 1 uses DownPaymentsAvailable, by entity and client code. Type 11 uses
            ' DownPaymentsAssociated, by entity. A null table fails, and an empty table fails
            ' because no row matches.
            If documentoCb.Tipo_Doc = 1 Or documentoCb.Tipo_Doc = 11 Then
                ' downPayments starts as Nothing, and each branch assigns it. The type 11 branch
                ' may return before its table is ever used.
                Dim downPayments As DataTable = Nothing
                Dim documentoAdiantamento As Model.DocumentoCbTable
                Dim docAdiantamento As String

                ' Type 1 asks for the processes still available for this entity and client code.
                ' EntityId is converted to Int64 for both lookups.
                If documentoCb.Tipo_Doc = 1 Then
                    downPayments = DownPaymentsAvailable(CType(documentoCb.EntityId, Int64), documentoCb.Cod_Cliente)
                ElseIf documentoCb.Tipo_Doc = 11 Then
                    downPayments = DownPaymentsAssociated(CType(documentoCb.EntityId, Int64))

                    ' CodFT holds the code of the origin invoice. It is checked for null and then
                    ' blank before the origin is loaded.
                    docAdiantamento = documentoCb.CodFT

                    If IsNothing(docAdiantamento) Then
                        MessageBox.Show("Erro ao obter fatura de origem!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    ElseIf docAdiantamento.Trim().Length = 0 Then
                        MessageBox.Show("Erro ao obter fatura de origem (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    End If
                    ' Type 11 also loads the origin document named by CodFT. Neither GrandTotal
                    ' nor GrandTotal3D may exceed the origin's, so 100.01 against 100.00 fails.
                    documentoAdiantamento = New Model.DocumentoCbTable(_modelContext, Nothing, documentoCb.CodFT)

                    ' Refresh loads the origin document. False means it could not be read, and the
                    ' totals comparison runs only after a successful load.
                    If Not documentoAdiantamento.Refresh() Then
                        MessageBox.Show("Erro ao ler fatura de origem!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    ElseIf documentoCb.GrandTotal > documentoAdiantamento.GrandTotal Or documentoCb.GrandTotal3D > documentoAdiantamento.GrandTotal3D Then
                        MessageBox.Show("O valor da Nota de Crédito não pode ser superior ao valor da Fatura de origem (processo de adiantamento)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    End If
                End If

                ' A null table is reported as a failed lookup. An empty table is a different case:
                ' it falls through to the loop and then fails as not associated.
                If IsNothing(downPayments) Then
                    MessageBox.Show("Erro ao obter processos de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                Else
                    Dim associado As Boolean = False

                    ' row("ID") is an Object, so = is a late-bound comparison with
                    ' downPaymentHeader.ID. The loop stops at the first match.
                    For Each row As DataRow In downPayments.Rows
                        If row("ID") = downPaymentHeader.ID Then
                            associado = True

                            Exit For
                        End If
                    Next
                    ' associado stays False when no row matches, including when the table has no
                    ' rows.
                    If Not associado Then
                        MessageBox.Show("Erro ao validar associação a processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    End If
                End If
            End If
            ' downPaymentBodyList holds the rows already recorded in the process. A null list
            ' fails for every document type.
            If IsNothing(downPaymentBodyList) Then
                MessageBox.Show("Erro ao obter corpo de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf (documentoCb.Tipo_Doc <> 31 AndAlso (downPaymentBodyList.Count = 0)) Then
                MessageBox.Show("Erro ao obter corpo de processo de adiantamento (sem linhas)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            Else
                ' Each body row is checked in full. The first faulty row stops the method, and
                ' later rows are not examined.
                For Each downPaymentB As Model.DownPaymentBodyTable In downPaymentBodyList.Values
                    If IsNothing(downPaymentB.HeaderID) Then
                        MessageBox.Show("Erro ao obter ID de cabeçalho de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    ElseIf downPaymentB.HeaderID <= 0 Then
                        MessageBox.Show("Erro: o ID de cabeçalho do processo de adiantamento não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    ElseIf IsNothing(downPaymentB.HeaderCode) Then
                        MessageBox.Show("Erro ao obter código de cabeçalho de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    ElseIf downPaymentB.HeaderCode <= 0 Then
                        MessageBox.Show("Erro: o código de cabeçalho do processo de adiantamento não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    ElseIf IsNothing(downPaymentB.Type) Then
                        MessageBox.Show("Erro ao tipo de documento de corpo de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    ElseIf downPaymentB.Type.Trim().Length = 0 Then
                        MessageBox.Show("Erro: o tipo de documento de corpo de processo de adiantamento não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    ElseIf downPaymentB.Type.Trim() <> "FTA" And downPaymentB.Type.Trim() <> "FT" And downPaymentB.Type.Trim() <> "NCA" And downPaymentB.Type.Trim() <> "NC" And downPaymentB.Type.Trim() <> "PC" Then
                        MessageBox.Show("Erro: o tipo de documento de corpo de processo de adiantamento não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    ElseIf downPaymentB.Type.Trim() <> "PC" Then
                        If IsNothing(downPaymentB.DocumentID) Then
                            MessageBox.Show("Erro ao obter ID de documento de corpo de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                            Return result
                        ElseIf downPaymentB.DocumentID <= 0 Then
                            MessageBox.Show("Erro: o ID de documento de corpo de processo de adiantamento não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                            Return result
                        End If
                    ElseIf downPaymentB.Type.Trim() = "PC" Then
                        If IsNothing(downPaymentB.PaymentID) Then
                            MessageBox.Show("Erro: o ID de pagamento de corpo de processo de adiantamento tem que ser nulo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                            Return result
                        ElseIf downPaymentB.PaymentID <= 0 Then
                            MessageBox.Show("Erro: o ID de documento de corpo de processo de adiantamento não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                            Return result
                        End If
                    End If
                    ' These checks apply to every row after the type-specific ones. Amount must be
                    ' above zero, so a zero amount fails. TaxAmount and Total may be zero but not
                    ' negative.
                    If IsNothing(downPaymentB.DocumentCode) Then
                        MessageBox.Show("Erro ao obter código de documento de corpo de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    ElseIf downPaymentB.DocumentCode.Trim().Length = 0 Then
                        MessageBox.Show("Erro: o código de documento de corpo de processo de adiantamento não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    ElseIf IsNothing(downPaymentB.Amount) Then
                        MessageBox.Show("Erro ao obter valor de documento de corpo de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    ElseIf downPaymentB.Amount <= 0 Then
                        MessageBox.Show("Erro: o valor de documento de corpo de processo de adiantamento não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    ElseIf IsNothing(downPaymentB.TaxAmount) Then
                        MessageBox.Show("Erro ao obter valor imposto de documento de corpo de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    ElseIf downPaymentB.TaxAmount < 0 Then
                        MessageBox.Show("Erro: o valor de imposto de documento de corpo de processo de adiantamento não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    ElseIf IsNothing(downPaymentB.Total) Then
                        MessageBox.Show("Erro ao obter total imposto de documento de corpo de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    ElseIf downPaymentB.Total < 0 Then
                        MessageBox.Show("Erro: o total de imposto de documento de corpo de processo de adiantamento não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    End If
                Next
            End If
        End If
        ' Which entity is checked depends on the list that contains Tipo_Doc. Client types need
        ' cliente, supplier types need fornecedor, and a type in neither list fails. The client
        ' list is tested first, so a type in both lists is checked as a client document.
        If Model.DocumentoCbTable.TipoDocumentosCliente.Contains(documentoCb.Tipo_Doc) Then
            ' Client types need a loaded cliente whose EntityId is set. fornecedor is not read on
            ' this path.
            If IsNothing(cliente) Then
                MessageBox.Show("Erro ao obter entidade!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf IsNothing(cliente.EntityId) Then
                MessageBox.Show("Erro: entidade não existente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            End If
        ElseIf Model.DocumentoCbTable.TipoDocumentosFornecedor.Contains(documentoCb.Tipo_Doc) Then
            ' Supplier types need a loaded fornecedor whose EntityId is set. cliente is not read
            ' on this path.
            If IsNothing(fornecedor) Then
                MessageBox.Show("Erro ao obter entidade!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf IsNothing(fornecedor.EntityId) Then
                MessageBox.Show("Erro: entidade não existente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            End If
        Else
            ' A Tipo_Doc that is in neither list ends the method here, before any line is read.
            MessageBox.Show("Erro ao obter entidade para o tipo de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        End If
        ' Simplified-invoice limits apply only to types 13 and 24, and only when the company
        ' country is exactly "PT". A negative result from GetServicosPrice or GetProdutosPrice is
        ' treated as a calculation failure. Both prices stay at -1 outside this branch.
        If (documentoCb.Tipo_Doc = 13 Or documentoCb.Tipo_Doc = 24) And empresa.Country = "PT" Then
            ' GetServicosPrice is called first. A negative result stops the method before
            ' GetProdutosPrice is called.
            priceServices = documentoCb.GetServicosPrice()
            If priceServices < 0D Then
                MessageBox.Show("Erro ao calcular preço dos serviços!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            End If
            priceProducts = documentoCb.GetProdutosPrice()
            If priceProducts < 0D Then
                MessageBox.Show("Erro ao calcular preço dos produtos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            ElseIf ((priceServices > 100D) Or (priceProducts > 1000D) Or documentoCb.Total_Sem_Retencao >= 1000D) And ((Not previewMode) And (StrComp(empresa.Country, "PT", CompareMethod.Text) = 0)) Then
                Return result
            ElseIf ((priceServices > 100D) Or (priceProducts > 1000D) Or documentoCb.Total_Sem_Retencao >= 1000D) And (StrComp(empresa.Country, "PT", CompareMethod.Text) = 0) Then
                ' In preview mode the user is asked whether to convert the document. Yes returns
                ' 0, the only way this method returns 0, and No returns -1. In both cases none of
                ' the later checks run.
                If MessageBox.Show("Tenha em atenção que as Facturas Simplificadas têm um limite máximo de 100€ para serviços e 1000€ para produtos!" & vbLf & vbCr & "Deseja transformar o documento em Factura Normal?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = System.Windows.Forms.DialogResult.Yes Then
                    Return 0
                Else
                    Return result
                End If
            End If
        End If
        ' documentoLnList must be loaded and hold exactly N_Linhas entries. With N_Linhas of 3 and
        ' two entries, the method fails before any line is read.
        If IsNothing(documentoLnList) Then
            MessageBox.Show("Erro ao ler corpo do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        ElseIf documentoCb.N_Linhas <> documentoLnList.Count Then
            MessageBox.Show("Erro: o número de linhas indicado para o documento é diferente do número de linhas real!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return result
        Else
            ' TotalValor and TotalImposto accumulate across all lines and are not reset for each
            ' line. They feed the header comparisons after the loop.
            Dim TotalValor As Decimal = 0D
            Dim TotalImposto As Decimal = 0D

            For Each docLn As Model.DocumentoLnTable In documentoLnList.Values
                ' Codigo and Linha must each be at least 1. TpProd, Cod_Prod and Descricao must be
                ' non-blank after trimming.
                If IsNothing(docLn.Codigo) Then
                    MessageBox.Show("Erro ao obter código de linha do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf docLn.Codigo < 1 Then
                    MessageBox.Show("Erro: o código de linha do documento tem que ser superior a zero!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf IsNothing(docLn.Linha) Then
                    MessageBox.Show("Erro ao obter número de linha do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf docLn.Linha < 1 Then
                    MessageBox.Show("Erro: o número de linha do documento tem que ser superior a zero!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf IsNothing(docLn.TpProd) Then
                    MessageBox.Show("Erro ao obter tipo de produto da linha do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf docLn.TpProd.Trim() = "" Then
                    MessageBox.Show("Erro: o tipo de produto da linha do documento tem que ser preenchido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf IsNothing(docLn.Cod_Prod) Then
                    MessageBox.Show("Erro ao obter código de produto da linha do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf docLn.Cod_Prod.Trim() = "" Then
                    MessageBox.Show("Erro: o código de produto da linha do documento tem que ser preenchido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf IsNothing(docLn.Descricao) Then
                    MessageBox.Show("Erro ao obter descrição de produto da linha do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf docLn.Descricao.Trim() = "" Then
                    MessageBox.Show("Erro: a descrição de produto da linha do documento tem que ser preenchido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf IsNothing(docLn.Quantidade) Then
                    MessageBox.Show("Erro ao obter quantidade de linha do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf docLn.Quantidade <= 0 Then
                    ' Quantidade must be above zero. This also keeps the divisor in the unit-price
                    ' check away from zero.
                    MessageBox.Show("Erro: a quantidade de linha do documento tem que ser superior a zero!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf IsNothing(docLn.MdCalc) Then
                    MessageBox.Show("Erro ao obter modo de cálculo de produto da linha do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf docLn.MdCalc.Trim() = "" Then
                    MessageBox.Show("Erro: o modo de cálculo de produto da linha do documento tem que ser preenchido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf IsNothing(docLn.Preco_Unit) Then
                    MessageBox.Show("Erro ao obter preço unitário de linha do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf docLn.Preco_Unit < 0D Then
                    MessageBox.Show("Erro: o preço unitário de linha do documento não pode ser inferior a zero!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf Math.Abs(CDec(docLn.Preco_Unit - If(docLn.Quantidade = 0D, 0D, (docLn.Descontos + docLn.Preco_Total) / docLn.Quantidade))) > 0.5 Then
                    MessageBox.Show("Erro: o preço unitário de linha não está correto. A linha terá que ser editada (" & docLn.Linha & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf IsNothing(docLn.PrecoBase) Then
                    MessageBox.Show("Erro ao obter preço base de linha do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf docLn.PrecoBase < 0D Then
                    MessageBox.Show("Erro: o preço base de linha do documento não pode ser inferior a zero!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf IsNothing(docLn.Preco_Total) Then
                    MessageBox.Show("Erro ao obter preço total de linha do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf docLn.Preco_Total < 0D Then
                    MessageBox.Show("Erro: o preço total de linha do documento não pode ser inferior a zero!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf IsNothing(docLn.Taxa_Iva) Then
                    MessageBox.Show("Erro ao obter taxa de IVA de linha do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf docLn.Taxa_Iva < 0D Then
                    MessageBox.Show("Erro: a taxa de IVA de linha do documento tem que ser superior a zero!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf docLn.Taxa_Iva > 100D Then
                    MessageBox.Show("Erro: a taxa de IVA de linha do documento tem que ser superior a 100!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf IsNothing(docLn.Valor_Iva) Then
                    MessageBox.Show("Erro ao obter valor de IVA de linha do do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf docLn.Valor_Iva < 0D Then
                    MessageBox.Show("Erro: o valor de IVA de linha do documento não pode ser inferior a zero!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf IsNothing(docLn.TaxCode) Or IsNothing(docLn.TaxCountryRegion) Then
                    MessageBox.Show("Erro ao obter tipo de IVA de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                End If
                ' The VAT type lookup runs only when the entity country text is exactly
                ' "Portugal". The company country elsewhere is tested against "PT". Any message
                ' set by GetTipoIva3 aborts, even if a type came back. The line's TaxCode and
                ' TaxCountryRegion must equal the type's Tipo and TaxCountryRegion.
                If documentoCb.Pais = "Portugal" Then
                    ' msg starts as String.Empty, so its Length can be read after the call even
                    ' when the lookup reports nothing.
                    Dim msg As String = String.Empty
                    Dim tipoIva As Model.TiposIvaTable = docLn.GetTipoIva3(msg)

                    If msg.Length > 0 Then
                        MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    ElseIf IsNothing(tipoIva) Then
                        MessageBox.Show("Erro ao ler tipo de IVA de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    ElseIf IsNothing(tipoIva.EntityId) Then
                        MessageBox.Show("Erro ao obter tipo de IVA de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    ElseIf docLn.TaxCode.Equals(tipoIva.Tipo) = False Then
                        MessageBox.Show("Document VAT Type Different From TipoIva Type", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    ElseIf docLn.TaxCountryRegion.Equals(tipoIva.TaxCountryRegion) = False Then
                        MessageBox.Show("Document VAT Type Region Different From TipoIva Type Region", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    End If
                    ' Not binds looser than =, so the second operand is Not (Taxa = 0). On client
                    ' documents, an inactive VAT type is accepted only when its rate is zero.
                    ' Supplier documents skip this check.
                    If Model.DocumentoCbTable.TipoDocumentosCliente.Contains(documentoCb.Tipo_Doc) Then
                        ' Activo is tested for null before the next branch uses it in a Boolean
                        ' expression.
                        If IsNothing(tipoIva.Activo) Then
                            MessageBox.Show("Erro: Erro ao obter Estado de Tipo de IVA!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                            Return result
                        ElseIf Not tipoIva.Activo And Not tipoIva.Taxa = 0D Then
                            MessageBox.Show("Erro: Estado de Tipo de IVA inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                            Return result
                        End If
                    End If
                End If
                ' RIsencao and RIsencaoCode must be non-null on every line, taxed or not.
                If IsNothing(docLn.RIsencao) Then
                    MessageBox.Show("Erro ao obter regime de isenção de linha do do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf IsNothing(docLn.RIsencaoCode) Then
                    MessageBox.Show("Erro ao obter código de regime de isenção de linha do do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf (docLn.Preco_Total > 0D) And (docLn.Valor_Iva = 0D) Then
                    If docLn.Taxa_Iva = 0D Then
                        If docLn.RIsencao.Trim() = "" Then
                            MessageBox.Show("Erro: o regime de isenção da linha do documento tem que ser preenchido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                            Return result
                        ElseIf (docLn.RIsencaoCode.Trim() = "") Or (docLn.RIsencaoCode.Trim() = "M17") Then
                            MessageBox.Show("Erro: o código de regime de isenção da linha do documento tem que ser preenchido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                            Return result
                        End If
                    End If
                End If
                ' GetIsencaoIva must return an object for every line. A null result fails even for
                ' a line whose code is "M17".
                Dim IvaIsencao As Model.IsencoesIvaTable = docLn.GetIsencaoIva()

                If (IsNothing(IvaIsencao)) Then
                    MessageBox.Show("Erro ao ler regime de isenção de IVA de linha de documento (" & documentoCb.EntityId2 & "#" & docLn.Linha & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf docLn.RIsencaoCode <> "M17" Then
                    If (IsNothing(IvaIsencao.EntityId)) Then
                        MessageBox.Show("Erro ao ler regime de isenção de IVA de linha de documento (não encontrado) (" & documentoCb.EntityId2 & "#" & docLn.Linha & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    End If
                    ' IsActive goes through CBool, and a false value stops the method for this
                    ' line.
                    If Not CBool(IvaIsencao.IsActive) Then
                        MessageBox.Show("Erro ao utilizar regime de isenção de IVA de linha de documento (Inativo) (" & documentoCb.EntityId2 & "#" & docLn.Linha & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    End If
                    ' DateDiff by hour counts clock-hour boundaries crossed, not elapsed time. The
                    ' exemption must have begun in an earlier clock hour than serverDate.
                    ' BeginDate 10:30 with serverDate 10:59 gives 0 and fails, while 11:01 gives 1
                    ' and passes. For expiry, an ExpirationDate in the same clock hour as
                    ' serverDate, or any later time, counts as expired. ExpirationDate 10:50 with
                    ' serverDate 10:05 gives 0 and fails.
                    If CLng(DateDiff(DateInterval.Hour, IvaIsencao.BeginDate, serverDate)) <= 0 Then
                        MessageBox.Show("Erro ao utilizar regime de isenção de IVA de linha de documento (ainda não se encontra em vigor) (" & documentoCb.EntityId2 & "#" & docLn.Linha & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    ElseIf CLng(DateDiff(DateInterval.Hour, IvaIsencao.ExpirationDate, serverDate)) >= 0 Then
                        MessageBox.Show("Erro ao utilizar regime de isenção de IVA de linha de documento (Expirado) (" & documentoCb.EntityId2 & "#" & docLn.Linha & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    End If
                End If

                ' Preco_Total is added before the discount checks below. If one of those checks
                ' fails, the method returns and the partial sum is discarded.
                TotalValor += docLn.Preco_Total
                ' Tax is recomputed from each line's Taxa_Iva and Preco_Total rather than summed
                ' from the lines' Valor_Iva. So the header ValorIva must match the rates applied
                ' to the line totals. For example, a rate of 23 on 12.35 adds 2.8405.
                TotalImposto += docLn.Taxa_Iva / 100 * docLn.Preco_Total
                ' Both sides go through CInt before comparing, and CInt rounds to the nearest
                ' whole number with halves going to even. For example, 9.6 becomes 10 and 10.5
                ' becomes 10. A negative Descontos fails before any rounding.
                If docLn.Descontos < 0D Or (CInt(docLn.Descontos) > CInt(docLn.Preco_Unit * docLn.Quantidade)) Then
                    MessageBox.Show("Erro: os descontos de linha não podem ser inferiores a zero ou superiores ao valor total [" & docLn.Linha & " => D:" & CInt(docLn.Descontos) & " | V:" & CInt(docLn.Preco_Unit * docLn.Quantidade) & "]!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf docLn.Desconto_1 < 0D Or docLn.Desconto_1 > 100D Then
                    MessageBox.Show("Erro: o desconto de linha #1 não pode ser superior ao valor total!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf docLn.Desconto_2 < 0D Or docLn.Desconto_2 > 100D Then
                    MessageBox.Show("Erro: o desconto de linha #2 não pode ser superior ao valor total!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf docLn.Desconto_3 < 0D Or docLn.Desconto_3 > 100D Then
                    MessageBox.Show("Erro: o desconto de linha #3 não pode ser superior ao valor total!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf (docLn.Desconto_1 + docLn.Desconto_2 + docLn.Desconto_3) > 100D Then
                    MessageBox.Show("Erro: a soma dos desconto de linha #1, #2 e #3 não pode ser superior ao valor total!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                End If
                ' On type 23, lines with TpProd "VD" or "VT" must carry a UniqueProductID of at
                ' least 1 and a non-blank UniqueProductCode. Contains matches exactly and
                ' case-sensitively against an untrimmed TpProd.
                If (documentoCb.Tipo_Doc = 23) AndAlso ({"VD", "VT"}.Contains(docLn.TpProd)) Then
                    ' Or evaluates both sides. A null in either field fails with the same message
                    ' as a zero ID or a blank code.
                    If (IsNothing(docLn.UniqueProductID)) Or (IsNothing(docLn.UniqueProductCode)) Then
                        MessageBox.Show("Erro: Encomendas de Vidros Duplos / Triplos Têm que ser tratadas como Artigo Único (" & docLn.Linha & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    ElseIf (docLn.UniqueProductID < 1) Or (docLn.UniqueProductCode.Trim.Length < 1) Then
                        MessageBox.Show("Erro: Encomendas de Vidros Duplos / Triplos Têm que ser tratadas como Artigo Único (" & docLn.Linha & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    End If
                End If
            Next

            ' The sums are rounded to three places here and to two places in the comparisons
            ' below, both away from zero. Two steps can differ from a single rounding: 2.8445
            ' becomes 2.845 here and then 2.85.
            TotalValor = Math.Round(TotalValor, 3, MidpointRounding.AwayFromZero)
            ' With the earlier example, a single tax of 2.8405 becomes 2.841 here.
            TotalImposto = Math.Round(TotalImposto, 3, MidpointRounding.AwayFromZero)
            ' documentoBList must be non-null. Its rows are checked next, and an empty list
            ' passes.
            If IsNothing(documentoBList) Then
                MessageBox.Show("Erro ao ler corpo do documento <B>!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return result
            Else
                ' Each row needs a description, a quantity, width and height of at least 1, and an
                ' Instalacao of exactly one character after trimming. An empty list passes.
                For Each docB As Model.DocumentoBTable In documentoBList.Values
                    If IsNothing(docB.Descricao) Then
                        MessageBox.Show("Erro ao obter descrição de linha do documento <B>!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    ElseIf docB.Descricao.Trim().Length < 1 Then
                        MessageBox.Show("Erro: a descrição de linha do documento <B> não pode ser vazia!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    ElseIf IsNothing(docB.Quantidade) Then
                        MessageBox.Show("Erro ao obter quantidade de linha do documento <B>!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    ElseIf docB.Quantidade < 1 Then
                        MessageBox.Show("Erro: a quantidade de linha do documento <B> tem que ser superior a zero!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    ElseIf IsNothing(docB.Largura) Then
                        MessageBox.Show("Erro ao obter largura de linha do documento <B>!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    ElseIf docB.Largura < 1 Then
                        MessageBox.Show("Erro: a largura de linha do documento <B> tem que ser superior a zero!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    ElseIf IsNothing(docB.Altura) Then
                        MessageBox.Show("Erro ao obter altura de linha do documento <B>!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    ElseIf docB.Altura < 1 Then
                        MessageBox.Show("Erro: a altura de linha do documento <B> tem que ser superior a zero!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    ElseIf IsNothing(docB.Instalacao) Then
                        MessageBox.Show("Erro ao obter instalação de linha do documento <B>!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    ElseIf docB.Instalacao.Trim().Length <> 1 Then
                        ' Trimming comes first, so " X " passes as one character, while "XY" and a
                        ' blank value fail.
                        MessageBox.Show("Erro: a instalação de linha do documento <B> tem que ter um caracter!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    End If
                Next
                ' Each header total may differ from the line-derived figure by at most 0.01.
                ' Total_Sem_Retencao is compared with the rounded sum of value and tax. For
                ' example, 36.00 + 8.28 requires 44.28 within ±0.01.
                If Math.Abs(CDec(documentoCb.ValorTotal - Math.Round(TotalValor, 2, MidpointRounding.AwayFromZero))) > 0.01 Then
                    MessageBox.Show("Erro: o total do documento (ValorTotal) não coincide com o total das linhas (PrecoTotal)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf Math.Abs(CDec(documentoCb.ValorIva - Math.Round(TotalImposto, 2, MidpointRounding.AwayFromZero))) > 0.01 Then
                    MessageBox.Show("Erro: o total de IVA do documento (ValorIva) não coincide com o total de IVA das linhas (ValorIva)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf Math.Abs(CDec(documentoCb.Total_Sem_Retencao - Math.Round(TotalValor + TotalImposto, 2, MidpointRounding.AwayFromZero))) > 0.01 Then
                    MessageBox.Show("Erro: o total do documento (Total_Sem_Retencao) não coincide com o total das linhas (PrecoTotal + ValorIva)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf IsNothing(documentoWorkCb) Then
                    MessageBox.Show("Erro ao obter cabeçalho de trabalhos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf IsNothing(documentoWorkLnList) Then
                    MessageBox.Show("Erro ao ler trabalhos do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf IsNothing(documentoWorkLn2List) Then
                    MessageBox.Show("Erro ao ler trabalhos (VD) do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf IsNothing(documentoWorkLn3List) Then
                    MessageBox.Show("Erro ao ler trabalhos (VT) do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf IsNothing(clientDate) Then
                    MessageBox.Show("Erro ao obter data do cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf IsNothing(serverDate) Then
                    MessageBox.Show("Erro ao obter data do servidor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                ElseIf IsNothing(lastDataEmissao) Then
                    MessageBox.Show("Erro ao obter data do último documento do servidor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return result
                Else
                    ' diffDate is positive when the server clock is ahead of the client's.
                    ' diffLastDoc is positive when the last issued document is dated after the
                    ' server's current time.
                    Dim diffDate As TimeSpan = serverDate - clientDate
                    Dim diffLastDoc As TimeSpan = lastDataEmissao - serverDate

                    ' The client and server clocks may differ by at most two minutes either way.
                    ' Server 10:03:00 against client 10:00:30 is 2.5 minutes and fails.
                    ' lastDataEmissao may equal serverDate but may not be later by even a second.
                    If Math.Abs(diffDate.TotalMinutes) > 2.0# Then
                        MessageBox.Show("Erro: a data do servidor e do posto não estão sincronizadas!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    ElseIf diffLastDoc.TotalSeconds > 0 Then
                        MessageBox.Show("Erro: a data do último documento no servidor é superior à data atual!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    ElseIf code Is Nothing Then
                        MessageBox.Show("Erro ao obter código definitivo para emissão do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    ElseIf code.Trim().Length = 0 Then
                        MessageBox.Show("Erro: o código definitivo para emissão do documento tem que ser preenchido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    ElseIf codeNumber < 1 Then
                        MessageBox.Show("Erro: o código numérico definitivo para emissão do documento tem que ser superior a zero!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    ElseIf documentoCb.CheckCodeNumberSequenceMin(code) = False Then
                        MessageBox.Show("Erro: o código definitivo para emissão do documento não passou na validação da sequencia (Min)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return result
                    End If
                    ' Only a real issue checks that code is unused and that it passes
                    ' CheckCodeNumberSequenceMax. Both checks are skipped when previewMode is
                    ' True.
                    If previewMode = False Then
                        If documentoCb.CheckIfCodeExists(code) Then
                            MessageBox.Show("Erro: o código definitivo para emissão do documento já existe!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                            Return result
                        ElseIf documentoCb.CheckCodeNumberSequenceMax(code) = False Then
                            MessageBox.Show("Erro: o código definitivo para emissão do documento não passou na validação da sequencia (Max)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                            Return result
                        End If
                    End If

                    ' The ATCUD rules apply only to types in TipoDocumentosEmissao. Other types go
                    ' straight to the hash step.
                    If Model.DocumentoCbTable.TipoDocumentosEmissao.Contains(documentoCb.Tipo_Doc) Then
                        ' And binds tighter than Or, so this reads as (local year past the cut-off
                        ' And server year past it) Or a non-blank atcud was supplied. Once both
                        ' clocks are past that year, an atcud is required. Before then, one is
                        ' still validated whenever it is given. A blank atcud before the cut-off
                        ' skips this whole block.
                        If Now.Year > 2022 And serverDate.Year > 2022 Or Not String.IsNullOrWhiteSpace(atcud) Then
                            ' A null atcud reaches this branch only when both clock years are past
                            ' the cut-off, because otherwise the condition needs a non-blank
                            ' atcud.
                            If IsNothing(atcud) Then
                                MessageBox.Show("A série de documento para emissão do documento não contém um código AT!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                                Return result
                            ElseIf atcud.Trim().Length < 10 Or atcud.Trim().Length > 46 Then
                                MessageBox.Show("A série de documento para emissão do documento não contém um código AT válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                                Return result
                            ElseIf atcud.IndexOf("-") < 8 Then
                                MessageBox.Show("A série de documento para emissão do documento não contém um código AT válido (-)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                                Return result
                            End If

                            ' Exactly one dash is allowed. "ABCD-1234-57" splits into three parts
                            ' and is rejected.
                            Dim atcudParts As String() = atcud.Split(CChar("-"))

                            ' A value with one dash gives two parts. The text before the dash is
                            ' not checked beyond the position test above.
                            If atcudParts.Length <> 2 Then
                                MessageBox.Show("A série de documento para emissão do documento não contém um código AT válido (-2)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                                Return result
                            End If

                            ' The part after the dash is held as Object so that IsNumeric can test
                            ' the text as it stands.
                            Dim atcudNumber As Object = atcudParts(1)

                            If Not IsNumeric(atcudNumber) Then
                                MessageBox.Show("A série de documento para emissão do documento não contém um código AT válido (não numérico)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                                Return result
                            End If

                            Dim atcudNumberValue As Integer = 0

                            ' IsNumeric alone accepts forms such as "1E3". Integer.TryParse
                            ' rejects those, and values beyond the Int32 range, so both tests are
                            ' needed. The number after the dash must also equal codeNumber. For
                            ' example, "ABCD1234-57" passes only when codeNumber is 57.
                            If Not Integer.TryParse(CStr(atcudNumber), atcudNumberValue) Or Not codeNumber.Equals(atcudNumberValue) Then
                                MessageBox.Show("A série de documento para emissão do documento não contém um código AT válido (atcudNumber)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                                Return result
                            End If
                        End If
                    End If

                    ' hash gets a value on both paths below. hashText starts empty.
                    Dim hash As String
                    Dim hashText As String = String.Empty

                    ' A hash is built and verified only for types in TipoDocumentosEmissao.
                    ' BuildDocumentHash2 fills hashText through its ByRef argument. After
                    ' trimming, the hash must be exactly 172 characters and the text at least 40
                    ' before VerifyHash runs.
                    If Model.DocumentoCbTable.TipoDocumentosEmissao.Contains(documentoCb.Tipo_Doc) Then
                        ' BuildDocumentHash2 receives serverDate and codeNumber, the same values
                        ' that the clock and numbering checks above have just validated.
                        hash = documentoCb.BuildDocumentHash2(serverDate, codeNumber, False, hashText)

                        ' Or evaluates both sides. Either null output fails before Trim is called
                        ' in the next branch.
                        If (IsNothing(hash)) Or (IsNothing(hashText)) Then
                            MessageBox.Show("Erro ao obter hash para emissão do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                            Return result
                        ElseIf (hash.Trim().Length <> 172) Or (hashText.Trim().Length < 40) Then
                            MessageBox.Show("Erro: o hash para emissão do documento não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                            Return result
                        ElseIf Not documentoCb.VerifyHash(hash, hashText) Then
                            MessageBox.Show("Erro: a assinatura do documento não é válida!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                            Return result
                        End If
                    Else
                        ' Types outside TipoDocumentosEmissao get the fixed value "1" and skip all
                        ' the hash checks.
                        hash = "1"
                    End If
                    ' result becomes 1 only after every check above has passed. Every earlier exit
                    ' returns -1 or 0.
                    result = 1
                End If
            End If
        End If

        ' Every path that reaches this line has passed through the assignment of 1 above, so this
        ' return always gives 1.
        Return result
    End Function

End Class
