Partial Public Class AtQrCode

    ''' <summary>
    ''' Validates a payment header, then every document its lines settle, with each document's
    ''' lines, products and VAT types. The first failed check sets errorMessage and returns Nothing,
    ''' so at most one message is reported. On success errorMessage is left as it was and the
    ''' payment's own line dictionary is returned.
    ''' </summary>
    Private Function _loadDatabasePagamentoAutoCliLines(ByVal pagamentoAutoClicb As Model.PagamentoAutoCliCbTable, ByRef errorMessage As String) As Dictionary(Of String, Model.PagamentoAutoCliLnTable)

        ' The header amounts must be present and numeric, but their sign is not checked here.
        ' Nothing is tested before IsNumeric in each pair, so later comparisons never see Nothing.
        If pagamentoAutoClicb Is Nothing Then
            ' Each check here sets errorMessage and returns Nothing at once, so the caller can
            ' only learn of the first problem found. It must test the result for Nothing before
            ' using it.
            errorMessage = "Empty Document"
            Return Nothing
        ElseIf pagamentoAutoClicb.EntityId Is Nothing Then
            ' The ElseIf chain stops at the first branch that matches. EntityId is therefore known
            ' to be present before the next branch calls ToString on it.
            errorMessage = "Empty Document ID"
            Return Nothing
        ElseIf pagamentoAutoClicb.EntityId.ToString.Trim.Length = 0 Then
            ' A whitespace-only ID, such as three spaces, trims to length 0 and gets the same
            ' message as a missing ID.
            errorMessage = "Empty Document ID"
            Return Nothing
        ElseIf pagamentoAutoClicb.Valor_Pagamento Is Nothing Then
            ' Valor_Pagamento is only required to be present and numeric. Its value does not enter
            ' any sum in this method.
            errorMessage = "Empty Document Total Amount"
            Return Nothing
        ElseIf Not IsNumeric(pagamentoAutoClicb.Valor_Pagamento) Then
            ' IsNumeric returns True for any value Visual Basic can evaluate as a number, so a
            ' numeric string passes as well as a number.
            errorMessage = "Invalid Document Total Amount"
            Return Nothing
        ElseIf pagamentoAutoClicb.VAtribuido Is Nothing Then
            ' VAtribuido is held to the same two rules as the other header amounts: present, then
            ' numeric.
            errorMessage = "Empty Document Assigned value"
            Return Nothing
        ElseIf Not IsNumeric(pagamentoAutoClicb.VAtribuido) Then
            errorMessage = "Invalid Document Assigned value"
            Return Nothing
        ElseIf pagamentoAutoClicb.GrandTotal Is Nothing Then
            ' GrandTotal is the last header amount checked. Once this chain is passed, all three
            ' header amounts are present and numeric.
            errorMessage = "Empty Document GrandTotal"
            Return Nothing
        ElseIf Not IsNumeric(pagamentoAutoClicb.GrandTotal) Then
            errorMessage = "Invalid Document GrandTotal"
            Return Nothing
        End If

        ' Get Lines
        Dim pagamentolns As Dictionary(Of String, Model.PagamentoAutoCliLnTable) = pagamentoAutoClicb.GetLines
        ' If There are no Lines stop
        If pagamentolns Is Nothing Then
            ' GetLines can fail in two ways, and the messages tell them apart. Nothing gets the
            ' "(error)" suffix, and an empty dictionary gets "(no lines)".
            errorMessage = "Empty Payment Body (error)"
            Return Nothing
        ElseIf pagamentolns.Count = 0 Then
            ' A payment with zero lines is refused here, so the loop below always runs at least
            ' once for a returned dictionary.
            errorMessage = "Empty Payment Body (no lines)"
            Return Nothing
        End If

        ' Each payment line settles one document. All sums are declared inside this loop, so every
        ' document is checked only against its own prorated share.
        For Each paymentoAutoCliln As Model.PagamentoAutoCliLnTable In pagamentolns.Values

            ' Totais das linhas da Prestacao.
            Dim i2Sum As Decimal = 0
            ' The i sums follow the QR field numbering. i2 holds the ISE base, and i3/i4, i5/i6
            ' and i7/i8 hold base and VAT for RED, INT and NOR lines. Each sum holds the amounts
            ' prorated to this payment line.
            Dim i3Sum As Decimal = 0
            Dim i4Sum As Decimal = 0
            Dim i5Sum As Decimal = 0
            Dim i6Sum As Decimal = 0
            Dim i7Sum As Decimal = 0
            Dim i8Sum As Decimal = 0
            ' The j and k sums enter the same base and VAT totals after the line loop as the i
            ' sums. They start at zero for each settled document.
            Dim j2Sum As Decimal = 0
            Dim j3Sum As Decimal = 0
            Dim j4Sum As Decimal = 0
            Dim j5Sum As Decimal = 0
            Dim j6Sum As Decimal = 0
            Dim j7Sum As Decimal = 0
            Dim j8Sum As Decimal = 0
            Dim k2Sum As Decimal = 0
            Dim k3Sum As Decimal = 0
            Dim k4Sum As Decimal = 0
            Dim k5Sum As Decimal = 0
            Dim k6Sum As Decimal = 0
            Dim k7Sum As Decimal = 0
            Dim k8Sum As Decimal = 0

            ' Entity CB
            Dim documentoCb As Model.DocumentoCbTable = paymentoAutoCliln.GetDocumentoCb

            ' A missing document fails the whole payment, not just this payment line. No later
            ' line is examined.
            If documentoCb Is Nothing Then
                errorMessage = "Error loading Document from Payment"
                Return Nothing
            End If

            ' Only the settled document's ID is checked for presence, in the same two steps as the
            ' header: Nothing first, then blank.
            If documentoCb.EntityId Is Nothing Then
                errorMessage = "Empty Document ID from Payment"
                Return Nothing
            End If

            ' ToString is safe here because the previous check already returned on Nothing.
            If documentoCb.EntityId.ToString.Trim.Length = 0 Then
                errorMessage = "Empty Document ID from Payment"
                Return Nothing
            End If

            ' documentoCb must have a code...
            If documentoCb.Codigo Is Nothing Then
                ' Codigo is required, but its format and length are not checked here.
                errorMessage = "Empty Document Code from Payment"
                Return Nothing
            End If

            ' A code of spaces only counts as empty.
            If documentoCb.Codigo.ToString.Trim.Length = 0 Then
                errorMessage = "Empty Document Code from Payment"
                Return Nothing
            End If

            ' Tipo_Doc must be present before the list lookups below use it.
            If documentoCb.Tipo_Doc Is Nothing Then
                errorMessage = "Empty Document Type from Payment"
                Return Nothing
            End If

            ' Converting the type to text and trimming refuses a value whose text form is blank.
            If documentoCb.Tipo_Doc.ToString.Trim.Length = 0 Then
                errorMessage = "Empty Document Type from Payment"
                Return Nothing
            End If

            ' The document type must belong to either the client list or the supplier list.
            If Not Model.DocumentoCbTable.TipoDocumentosCliente.Contains(documentoCb.Tipo_Doc) And Not Model.DocumentoCbTable.TipoDocumentosFornecedor.Contains(documentoCb.Tipo_Doc) Then
                ' A type found in neither list is refused. Any type in either list passes, whether
                ' or not it later counts as price-bearing.
                errorMessage = "Unknown Document Type from Payment"
                Return Nothing
            End If

            ' documentoCb must have a client(code)...
            If documentoCb.Cod_Cliente Is Nothing Then
                ' Cod_Cliente is required even for a type from the supplier list. Its value is not
                ' matched against any entity here.
                errorMessage = "Empty Document Entity Code from Payment"
                Return Nothing
            End If

            ' A whitespace-only entity code is treated as missing.
            If documentoCb.Cod_Cliente.ToString.Trim.Length = 0 Then
                errorMessage = "Empty Document Entity Code from Payment"
                Return Nothing
            End If

            ' documentoCb must have a total...
            If documentoCb.ValorTotal Is Nothing Then
                ' ValorTotal must pass three steps in order: present, numeric, not negative.
                errorMessage = "Empty Document Total Amount from Payment"
                Return Nothing
            End If

            ' The Nothing check above runs first, so IsNumeric never receives Nothing here.
            If Not IsNumeric(documentoCb.ValorTotal) Then
                errorMessage = "Invalid Document Total Amount from Payment"
                Return Nothing
            End If

            ' Zero totals are accepted. Only negative totals are refused, here and in the checks
            ' that follow.
            If documentoCb.ValorTotal < 0 Then
                ' For example, -0.01 fails and 0 passes.
                errorMessage = "Invalid Document Total Amount (<0) from Payment"
                Return Nothing
            End If

            ' documentoCb must have a Total_Sem_Retencao...
            If documentoCb.Total_Sem_Retencao Is Nothing Then
                ' Total_Sem_Retencao goes through the same three steps as ValorTotal.
                errorMessage = "Empty Document Total from Payment"
                Return Nothing
            End If

            ' A non-numeric value is reported before any comparison with zero is tried.
            If Not IsNumeric(documentoCb.Total_Sem_Retencao) Then
                errorMessage = "Invalid Document Total from Payment"
                Return Nothing
            End If

            ' A retention-free total of 0 is accepted.
            If documentoCb.Total_Sem_Retencao < 0 Then
                errorMessage = "Invalid Document Total (<0) from Payment"
                Return Nothing
            End If

            ' documentoCb must have a grandTotal...
            If documentoCb.GrandTotal Is Nothing Then
                ' GrandTotal is later prorated and compared with the line totals, so it must be
                ' present here.
                errorMessage = "Empty Document GrandTotal from Payment"
                Return Nothing
            End If

            ' The numeric check comes before the sign check below.
            If Not IsNumeric(documentoCb.GrandTotal) Then
                errorMessage = "Invalid Document GrandTotal from Payment"
                Return Nothing
            End If

            ' A negative GrandTotal is refused, and zero passes.
            If documentoCb.GrandTotal < 0 Then
                errorMessage = "Invalid Document GrandTotal (<0) from Payment"
                Return Nothing
            End If

            ' documentoCb must have a valor_base  ...
            If documentoCb.Valor_Base Is Nothing Then
                ' Valor_Base is the figure the prorated base sum is compared with after the line
                ' loop.
                errorMessage = "Empty Document Base Amount from Payment"
                Return Nothing
            End If

            ' A non-numeric base is refused before the sign comparison below.
            If Not IsNumeric(documentoCb.Valor_Base) Then
                errorMessage = "Invalid Document Base Amount from Payment"
                Return Nothing
            End If

            ' A base of 0 passes. The VAT check below then allows only a VAT of 0 as well.
            If documentoCb.Valor_Base < 0 Then
                errorMessage = "Invalid Document Base Amount (<0) from Payment"
                Return Nothing
            End If

            ' documentoCb must have a ValorIva...
            If documentoCb.ValorIva Is Nothing Then
                ' ValorIva is prorated after the loop and compared with the summed line VAT.
                errorMessage = "Empty Document VAT Amount from Payment"
                Return Nothing
            End If

            ' The Nothing check above runs first, so IsNumeric always receives a value.
            If Not IsNumeric(documentoCb.ValorIva) Then
                errorMessage = "Invalid Document VAT Amount from Payment"
                Return Nothing
            End If

            ' A VAT of 0 is allowed, for example on a fully exempt document.
            If documentoCb.ValorIva < 0 Then
                errorMessage = "Invalid Document VAT Amount (<0) from Payment"
                Return Nothing
            End If

            ' The document's VAT may equal its base but never exceed it.
            If documentoCb.ValorIva > documentoCb.Valor_Base Then
                ' For example, a base of 100 with a VAT of 100 passes, and a VAT of 100.01 fails.
                errorMessage = "Invalid Document VAT Amount ( VAT > Base) from Payment"
                Return Nothing
            End If

            ' This message names GrandTotal3D, the same label the GrandTotal comparison after the
            ' line loop uses.
            If documentoCb.GrandTotal Is Nothing Then
                errorMessage = "Empty Document GrandTotal3D from Payment"
                Return Nothing
            End If

            If Not IsNumeric(documentoCb.GrandTotal) Then
                errorMessage = "Invalid Document GrandTotal3D from Payment"
                Return Nothing
            End If

            If documentoCb.GrandTotal < 0 Then
                errorMessage = "Invalid Document GrandTotal3D (<0) from Payment"
                Return Nothing
            End If

            ' documentoCb must have a status...
            If documentoCb.InvoiceStatus Is Nothing Then
                ' InvoiceStatus must be present before Trim is called on it below.
                errorMessage = "Empty Document Status from Payment"
                Return Nothing
            End If

            ' A status of spaces only is reported as empty, before the exact match below.
            If documentoCb.InvoiceStatus.Trim.Length = 0 Then
                errorMessage = "Empty Document Status from Payment"
                Return Nothing
            End If

            ' Status must be exactly "N" or "A". The blank check above trims, but this match does
            ' not, so padded or lowercase values fail here.
            If Not {"N", "A"}.Contains(documentoCb.InvoiceStatus) Then
                ' For example, "N" and "A" pass, but "n" and " N" fail.
                errorMessage = "InvalidDocument Status from Payment"
                Return Nothing
            End If

            ' documentoCb must have an emission status...
            If documentoCb.Emitir Is Nothing Then
                ' Emitir must be present before its truth value is tested below.
                errorMessage = "Empty Document Issue Status from Payment"
                Return Nothing
            End If

            ' Only issued documents may be settled for the QR code. Emitir must be present and
            ' True.
            If Not (documentoCb.Emitir) Then
                ' A present but False Emitir ends the whole payment here.
                errorMessage = "Document Not Issued from Payment"
                Return Nothing
            End If

            ' Get Lines
            Dim documentoLns As Dictionary(Of String, Model.DocumentoLnTable) = documentoCb.GetLines
            ' If There are no Lines stop
            If documentoLns Is Nothing Then
                ' As with the payment lines, GetLines returning Nothing gets "(error)" and an
                ' empty dictionary gets "(no lines)".
                errorMessage = "Empty Document Body (error) from Payment"
                Return Nothing
            ElseIf documentoLns.Count = 0 Then
                ' A settled document with no lines is refused, so each document contributes at
                ' least one line to the checks.
                errorMessage = "Empty Document Body (no lines) from Payment"
                Return Nothing
            End If

            ' This starts empty for every document and is filled by the first priced line.
            Dim taxCountryRegion As String = String.Empty

            ' Every line is checked in full before its amounts are added. A single bad line
            ' rejects the whole payment, even if earlier lines were valid.
            For Each documentoLn As Model.DocumentoLnTable In documentoLns.Values

                ' A Nothing entry in the line dictionary is refused before any of its fields are
                ' read.
                If documentoLn Is Nothing Then
                    errorMessage = "Empty Document Line"
                    Return Nothing
                ElseIf documentoLn.EntityId Is Nothing Then
                    ' The line ID is checked like the document ID: Nothing first, then blank after
                    ' trimming.
                    errorMessage = "Empty Document Line ID"
                    Return Nothing
                ElseIf documentoLn.EntityId.ToString.Trim.Length = 0 Then
                    errorMessage = "Empty Document Line ID"
                    Return Nothing
                ElseIf documentoLn.Linha Is Nothing Then
                    ' Linha must be present and numeric. No range or uniqueness among lines is
                    ' checked.
                    errorMessage = "Empty Document Line Number"
                    Return Nothing
                ElseIf Not IsNumeric(documentoLn.Linha) Then
                    errorMessage = "Invalid Document Line Number"
                    Return Nothing
                ElseIf documentoLn.Quantidade Is Nothing Then
                    ' Quantidade is only checked for presence and numeric form. It does not enter
                    ' the prorated sums.
                    errorMessage = "Empty Document Line Quantity"
                    Return Nothing
                ElseIf Not IsNumeric(documentoLn.Quantidade) Then
                    errorMessage = "Invalid Document Line Quantity"
                    Return Nothing
                ElseIf documentoLn.Descricao Is Nothing Then
                    ' Descricao is converted to text and trimmed, so a description of spaces only
                    ' is refused.
                    errorMessage = "Empty Document Line Description"
                    Return Nothing
                ElseIf documentoLn.Descricao.ToString.Trim.Length = 0 Then
                    errorMessage = "Empty Document Line Description"
                    Return Nothing
                ElseIf documentoLn.UMedida Is Nothing Then
                    ' UMedida is trimmed before each length test, so leading and trailing spaces
                    ' never count.
                    errorMessage = "Empty Document Line Measure Unit"
                    Return Nothing
                ElseIf documentoLn.UMedida.Trim.Length = 0 Then
                    errorMessage = "Empty Document Line Measure Unit"
                    Return Nothing
                ElseIf documentoLn.UMedida.Trim.Length > 20 Then
                    ' The trimmed limit is inclusive. A unit of 20 characters passes, and one of
                    ' 21 fails.
                    errorMessage = "Document Line Measure Unit too large"
                    Return Nothing
                ElseIf documentoLn.MdCalc Is Nothing Then
                    ' MdCalc follows the same three rules as UMedida: present, not blank, at most
                    ' 20 trimmed characters.
                    errorMessage = "Empty Document Line Calc Mode"
                    Return Nothing
                ElseIf documentoLn.MdCalc.Trim.Length = 0 Then
                    errorMessage = "Empty Document Line Calc Mode"
                    Return Nothing
                ElseIf documentoLn.MdCalc.Trim.Length > 20 Then
                    ' For example, a calc mode of 21 characters after trimming fails.
                    errorMessage = "Document Line Calc Mode too large"
                    Return Nothing
                ElseIf documentoLn.TpProd Is Nothing Then
                    ' TpProd must be present and non-blank. Its value is not checked against a
                    ' list.
                    errorMessage = "Empty Document Line Type"
                    Return Nothing
                ElseIf documentoLn.TpProd.ToString.Trim.Length = 0 Then
                    errorMessage = "Empty Document Line Type"
                    Return Nothing
                ElseIf documentoLn.Cod_Prod Is Nothing Then
                    ' Cod_Prod must be non-blank, because it is used to look up the product.
                    errorMessage = "Empty Document Line Product Code"
                    Return Nothing
                ElseIf documentoLn.Cod_Prod.ToString.Trim.Length = 0 Then
                    errorMessage = "Empty Document Line Product Code"
                    Return Nothing
                Else


                    ' Entity Product
                    Dim produto As Model.ProdutosTable = documentoLn.GetProduto(True, False)

                    ' Verificar se produto foi encontrado ?
                    If produto Is Nothing Then
                        ' A line whose product cannot be loaded stops the whole payment.
                        errorMessage = "Empty Document Product"
                        Return Nothing
                    End If

                    ' The product code is included in the message so the failing line can be
                    ' found.
                    If produto.EntityId Is Nothing Then
                        ' The literal markers #3 and #4 tell apart the Nothing case and the
                        ' blank-ID case in the message.
                        errorMessage = "Empty Document Product ID (#3 - " & documentoLn.Cod_Prod & ")"
                        Return Nothing
                    End If

                    If produto.EntityId.ToString.Trim.Length = 0 Then
                        ' Here the ID is present but blank after trimming.
                        errorMessage = "Empty Document Product ID (#4 - " & documentoLn.Cod_Prod & ")"
                        Return Nothing
                    End If

                    ' Price and VAT checks and the per-rate sums apply only to document types in
                    ' TipoDocumentosPrecos. Lines of other types need only a resolvable product.
                    ' The totals comparison after the loop is skipped for them as well.
                    If Model.DocumentoCbTable.TipoDocumentosPrecos.Contains(documentoCb.Tipo_Doc) Then

                        ' The line VAT rate must be present before any range test.
                        If documentoLn.Taxa_Iva Is Nothing Then
                            errorMessage = "Empty Document Line VAT Tax"
                            Return Nothing
                        ElseIf Not IsNumeric(documentoLn.Taxa_Iva) Then
                            ' A non-numeric rate is refused before it is compared with 0 and 100.
                            errorMessage = "Invalid Document Line VAT Tax"
                            Return Nothing
                        ElseIf documentoLn.Taxa_Iva < 0 Or documentoLn.Taxa_Iva > 100 Then
                            ' The range is inclusive. Rates of 0 and 100 pass, and -1 or 100.5
                            ' fail.
                            errorMessage = "Invalid Document Line VAT Tax (0-100)"
                            Return Nothing
                        End If

                        ' Tipo de IVA
                        Dim errorMsg As String = String.Empty
                        ' GetTipoIva3 reports problems through errorMsg. A non-empty message is
                        ' returned as is, even if a VAT type also came back.
                        Dim tipoIva As Model.TiposIvaTable = documentoLn.GetTipoIva3(errorMsg)
                        ' errorMsg starts as String.Empty, so Trim has a value to work on when
                        ' GetTipoIva3 leaves it unchanged.
                        If errorMsg.Trim.Length > 0 Then
                            errorMessage = errorMsg
                            Return Nothing
                        ElseIf tipoIva Is Nothing Then
                            ' A missing VAT type with no message from GetTipoIva3 gets this
                            ' generic message.
                            errorMessage = "Empty Document Line VAT Type"
                            Return Nothing
                        ElseIf tipoIva.TaxCountryRegion Is Nothing Then
                            ' The region must be present before the region comparisons in the next
                            ' branch.
                            errorMessage = "Empty Document Line VAT Type ID"
                            Return Nothing
                        ElseIf tipoIva.EntityId Is Nothing And (tipoIva.TaxCountryRegion = "PT" Or tipoIva.TaxCountryRegion = "PT-AC" Or tipoIva.TaxCountryRegion = "PT-MA") Then
                            ' A missing EntityId is refused only for the regions PT, PT-AC and
                            ' PT-MA. VAT types for any other region may lack one.
                            errorMessage = "Empty Document Line VAT Type ID (PT, PT-AC, PT-MA)"
                            Return Nothing
                        ElseIf tipoIva.Activo Is Nothing Then
                            ' Activo must be present before it is tested as a Boolean below.
                            errorMessage = "Empty Document Line VAT Type State"
                            Return Nothing
                        ElseIf Not (tipoIva.Activo) Then
                            ' An inactive VAT type is refused even when all its other fields are
                            ' valid.
                            errorMessage = "Document Line VAT Type State Inactive"
                            Return Nothing
                        ElseIf IsNothing(tipoIva.Taxa) Then
                            ' The rate of the VAT type goes through the same presence, numeric and
                            ' range steps as the line rate.
                            errorMessage = "Empty VAT Type Tax"
                            Return Nothing
                        ElseIf Not IsNumeric(tipoIva.Taxa) Then
                            ' A non-numeric rate is refused before the range test.
                            errorMessage = "Invalid VAT Type Tax"
                            Return Nothing
                        ElseIf tipoIva.Taxa < 0 Or tipoIva.Taxa > 100 Then
                            ' The VAT type rate uses the same inclusive 0 to 100 range as the line
                            ' rate.
                            errorMessage = "Invalid VAT Type Tax (0-100)"
                            Return Nothing
                        ElseIf tipoIva.Tipo Is Nothing Then
                            ' Tipo is converted to text and trimmed, so a type of spaces only is
                            ' refused.
                            errorMessage = "Empty VAT Type Type"
                            Return Nothing
                        ElseIf tipoIva.Tipo.ToString.Trim.Length = 0 Then
                            ' An empty type is reported before the list match below.
                            errorMessage = "Empty VAT Type Type"
                            Return Nothing
                        ElseIf Not {"RED", "INT", "NOR", "ISE", "OUT"}.Contains(tipoIva.Tipo) Then
                            ' The match is exact and case-sensitive, so "nor" or "NOR " fails.
                            errorMessage = "Invalid VAT Type Type"
                            Return Nothing
                        ElseIf tipoIva.TaxCountryRegion Is Nothing Then
                            ' A blank region on the VAT type is refused in the next branch.
                            errorMessage = "Empty VAT Type Region"
                            Return Nothing
                        ElseIf tipoIva.TaxCountryRegion.ToString.Trim.Length = 0 Then
                            ' Whitespace-only regions count as empty.
                            errorMessage = "Empty VAT Type Region"
                            Return Nothing
                        ElseIf documentoLn.TaxCode Is Nothing Then
                            ' The line's own TaxCode must be present before it is compared with
                            ' the VAT type's Tipo.
                            errorMessage = "Empty Document Line VAT Type Type"
                            Return Nothing
                        ElseIf documentoLn.TaxCode.ToString.Trim.Length = 0 Then
                            ' A blank TaxCode is refused before the comparison.
                            errorMessage = "Empty Document Line VAT Type Type"
                            Return Nothing
                        ElseIf documentoLn.TaxCountryRegion Is Nothing Then

                            ' The line's region must be present before it is compared with the VAT
                            ' type's region.
                            errorMessage = "Empty Document VAT Type Region"
                            Return Nothing
                        ElseIf documentoLn.TaxCountryRegion.ToString.Trim.Length = 0 Then
                            ' A whitespace-only line region is refused.
                            errorMessage = "Empty Document VAT Type Region"
                            Return Nothing
                        ElseIf Not documentoLn.TaxCode.Equals(tipoIva.Tipo) Then

                            ' Equals does no trimming or case folding. For example, a line TaxCode
                            ' "NOR " against Tipo "NOR" fails.
                            errorMessage = "Document VAT Type Different From TipoIva Type"
                            Return Nothing
                        ElseIf Not documentoLn.TaxCountryRegion.Equals(tipoIva.TaxCountryRegion) Then
                            ' The line region must match the VAT type's region exactly. For
                            ' example, "PT-AC" against "PT" fails.
                            errorMessage = "Document VAT Type Region Different From TipoIva Type Region"
                            Return Nothing
                        ElseIf documentoLn.Taxa_Iva = 0 Then
                            ' Must have isenttion reason
                            If documentoLn.RIsencao Is Nothing Then
                                ' An exemption reason is demanded only when the line rate is
                                ' exactly 0. Any nonzero rate skips these checks.
                                errorMessage = "Empty VAT Exemption"
                                Return Nothing
                            ElseIf documentoLn.RIsencao.Trim.Length = 0 Then
                                ' A reason of spaces only counts as missing.
                                errorMessage = "Empty VAT Exemption"
                                Return Nothing
                            ElseIf documentoLn.RIsencaoCode Is Nothing Then
                                ' The exemption code must be present before it is trimmed in the
                                ' next branch.
                                errorMessage = "Empty VAT Exemption Code"
                                Return Nothing
                                ' Se codigo de isencao igual a M17 e e isento ou nao
                            ElseIf documentoLn.RIsencaoCode.Trim.Length = 0 Or documentoLn.RIsencaoCode.Trim = "M17" Then
                                ' A blank code and the code M17 get the same message.
                                errorMessage = "Empty VAT Exemption Code"
                                Return Nothing
                                ' Entity Isencao IVA 
                            ElseIf documentoLn.GetIsencaoIva Is Nothing Then
                                ' The exemption must also resolve through GetIsencaoIva. The
                                ' reason text alone is not enough.
                                errorMessage = "Empty VAT Exemption"
                                Return Nothing
                            End If
                        End If

                        If documentoLn.Preco_M2 Is Nothing Then

                            ' The price fields follow the same rule throughout: present, numeric
                            ' and not negative. They are checked in this order, and the first
                            ' failure is returned.
                            errorMessage = "Empty Square Meter Price"
                            ' A missing square meter price stops the whole payment.
                            Return Nothing
                        ElseIf Not IsNumeric(documentoLn.Preco_M2) Then
                            errorMessage = "Invalid Square Meter Price"
                            ' A non-numeric price is refused before the sign test.
                            Return Nothing
                        ElseIf documentoLn.Preco_M2 < 0 Then

                            ' Zero prices are allowed. Only negative ones fail.
                            errorMessage = "Invalid Square Meter Price (<0)"
                            Return Nothing
                        ElseIf documentoLn.Preco_Unit Is Nothing Then

                            ' The unit price is checked only after the square meter price has
                            ' passed.
                            errorMessage = "Empty Unit Price"
                            Return Nothing
                        ElseIf Not IsNumeric(documentoLn.Preco_Unit) Then

                            ' A non-numeric unit price is refused before the sign test.
                            errorMessage = "Invalid Unit Price"
                            Return Nothing
                        ElseIf documentoLn.Preco_Unit < 0 Then

                            ' A unit price of 0 passes.
                            errorMessage = "Invalid Unit Price (<0)"
                            Return Nothing
                        ElseIf documentoLn.PrecoBase Is Nothing Then

                            ' The base price must be present, even though the sums use
                            ' Preco_Total.
                            errorMessage = "Empty Base Price"
                            Return Nothing
                        ElseIf Not IsNumeric(documentoLn.PrecoBase) Then

                            ' A non-numeric base price is refused before the sign test.
                            errorMessage = "Invalid Base Price"
                            Return Nothing
                        ElseIf documentoLn.PrecoBase < 0 Then

                            ' A base price of 0 passes.
                            errorMessage = "Invalid Base Price (<0)"
                            Return Nothing
                        ElseIf documentoLn.Preco_Total Is Nothing Then

                            ' Preco_Total is the line amount that is prorated into the base sums.
                            errorMessage = "Empty Total Price"
                            Return Nothing
                        ElseIf Not IsNumeric(documentoLn.Preco_Total) Then

                            ' A non-numeric total is refused before the sign test.
                            errorMessage = "Invalid Total Price"
                            Return Nothing
                        ElseIf documentoLn.Preco_Total < 0 Then

                            ' A total of 0 passes, and the line then adds nothing to the sums.
                            errorMessage = "Invalid Total Price (<0)"
                            Return Nothing
                        ElseIf documentoLn.Valor_Iva Is Nothing Then

                            ' Valor_Iva is the line amount that is prorated into the VAT sums.
                            errorMessage = "Empty Vat Amount"
                            Return Nothing
                        ElseIf Not IsNumeric(documentoLn.Valor_Iva) Then

                            ' A non-numeric VAT amount is refused before any comparison.
                            errorMessage = "Invalid Vat Amount"
                            Return Nothing
                        ElseIf documentoLn.Valor_Iva < 0 Then

                            ' A VAT amount of 0 passes.
                            errorMessage = "Invalid Vat Amount (<0)"
                            Return Nothing
                        ElseIf documentoLn.Valor_Iva > documentoLn.Preco_Total Then

                            ' The line VAT is compared with Preco_Total. It may equal that total
                            ' but not exceed it, so 50 against 50 passes and 50.01 fails.
                            errorMessage = "Invalid Vat Amount ( > Base Price)"
                            Return Nothing
                        Else

                            ' The first priced line sets the region for the whole document, and
                            ' every later priced line must carry the same one. The variable is
                            ' declared inside the payment-line loop, so each settled document
                            ' starts with no region.
                            If taxCountryRegion = String.Empty Then
                                ' String.Empty marks a region not yet set, so the first priced
                                ' line always fills it.
                                taxCountryRegion = tipoIva.TaxCountryRegion
                            ElseIf Not taxCountryRegion = tipoIva.TaxCountryRegion Then
                                ' For example, a first line in PT followed by a line in PT-MA
                                ' fails.
                                errorMessage = "Multiple TaxCountryRegion not Allowed"
                                Return Nothing
                            End If


                            If paymentoAutoCliln.Valor_Recibo = 0 Then
                                ' Valor_Recibo is the divisor of every proration below, so zero is
                                ' refused before any division. The check runs once for each priced
                                ' line that reaches this point.
                                errorMessage = "Invalid Payment Receipt Amount (=0)"
                                Return Nothing
                            End If

                            ' factor is 1 for each line, so each prorated amount is added
                            ' unchanged, with its own sign.
                            Dim factor As Integer = 1
                            ' ISE lines add only their prorated base, to i2Sum. RED, INT and NOR
                            ' lines add base and VAT to the pairs i3/i4, i5/i6 and i7/i8. An OUT
                            ' line passes the checks above but adds to none of the sums.
                            If tipoIva.Tipo = "ISE" Then

                                ' Each line amount is prorated to the share this payment line
                                ' settles, as Preco_Total * VPago / Valor_Recibo. For example, 100
                                ' * 40 / 200 = 20. Multiplying before dividing keeps the full
                                ' Decimal precision of the product.
                                i2Sum = i2Sum + factor * ((documentoLn.Preco_Total * paymentoAutoCliln.VPago) / paymentoAutoCliln.Valor_Recibo)

                            ElseIf tipoIva.Tipo = "RED" Then

                                ' For example, a RED line with Preco_Total 100, VPago 50 and
                                ' Valor_Recibo 200 adds 25 to i3Sum.
                                i3Sum = i3Sum + factor * ((documentoLn.Preco_Total * paymentoAutoCliln.VPago) / paymentoAutoCliln.Valor_Recibo)

                                ' With a VAT of 23 and the same payment split, 23 * 50 / 200 =
                                ' 5.75 is added to i4Sum.
                                i4Sum = i4Sum + factor * ((documentoLn.Valor_Iva * paymentoAutoCliln.VPago) / paymentoAutoCliln.Valor_Recibo)


                            ElseIf tipoIva.Tipo = "INT" Then

                                ' INT lines prorate their base into i5Sum in the same way as RED
                                ' lines.
                                i5Sum = i5Sum + factor * ((documentoLn.Preco_Total * paymentoAutoCliln.VPago) / paymentoAutoCliln.Valor_Recibo)

                                ' The INT line VAT goes to i6Sum, prorated the same way.
                                i6Sum = i6Sum + factor * ((documentoLn.Valor_Iva * paymentoAutoCliln.VPago) / paymentoAutoCliln.Valor_Recibo)


                            ElseIf tipoIva.Tipo = "NOR" Then

                                ' NOR lines prorate their base into i7Sum.
                                i7Sum = i7Sum + factor * ((documentoLn.Preco_Total * paymentoAutoCliln.VPago) / paymentoAutoCliln.Valor_Recibo)

                                ' The NOR line VAT goes to i8Sum.
                                i8Sum = i8Sum + factor * ((documentoLn.Valor_Iva * paymentoAutoCliln.VPago) / paymentoAutoCliln.Valor_Recibo)


                            End If

                        End If

                    End If

                End If

            Next


            ' TipoDocumentosPrecos
            If Model.DocumentoCbTable.TipoDocumentosPrecos.Contains(documentoCb.Tipo_Doc) Then

                ' Lines sum
                Dim linesTotalSum1 As Decimal = i2Sum + i3Sum + i5Sum + i7Sum + j2Sum + j3Sum + j5Sum + j7Sum + k2Sum + k3Sum + k5Sum + k7Sum
                ' The VAT total takes the even-numbered sums, and the base total above takes the
                ' ISE sum and the odd-numbered sums.
                Dim linesVATSum1 As Decimal = i4Sum + i6Sum + i8Sum + j4Sum + j6Sum + j8Sum + k4Sum + k6Sum + k8Sum
                ' Base plus VAT of the lines is the figure matched against the prorated GrandTotal
                ' below, with the same whole-unit tolerance.
                Dim linesTotalSum2 As Decimal = linesTotalSum1 + linesVATSum1

                ' Verify if Doc total is equal to Lines total +- 1
                If Math.Abs(Math.Round(linesTotalSum1, 0, MidpointRounding.AwayFromZero) - Math.Round(CDec(documentoCb.Valor_Base * paymentoAutoCliln.VPago / paymentoAutoCliln.Valor_Recibo), 0, MidpointRounding.AwayFromZero)) > 1 Then

                    ' The document base is prorated as Valor_Base * VPago / Valor_Recibo before
                    ' rounding. For example, 200 * 50 / 100 = 100, so line bases of 99.4, rounded
                    ' to 99, pass. The message shows the full document base, not the prorated one.
                    errorMessage = "Invalid Base Amount Sum (linesBaseSum [" & linesTotalSum1 & "] <> Document Base Amount [" & documentoCb.Valor_Base & "])"

                    Return Nothing
                End If

                If Math.Abs(Math.Round(linesVATSum1, 0, MidpointRounding.AwayFromZero) - Math.Round(CDec(documentoCb.ValorIva * paymentoAutoCliln.VPago / paymentoAutoCliln.Valor_Recibo), 0, MidpointRounding.AwayFromZero)) > 1 Then

                    ' The document VAT is prorated the same way. For example, 46 * 50 / 100 = 23
                    ' accepts line VAT that rounds to anything from 22 to 24.
                    errorMessage = "Invalid VAT Amount Sum (linesVATSum <> Document VAT Amount)"

                    Return Nothing
                End If

                If Math.Abs(Math.Round(linesTotalSum2, 0, MidpointRounding.AwayFromZero) - Math.Round(CDec(documentoCb.GrandTotal * paymentoAutoCliln.VPago / paymentoAutoCliln.Valor_Recibo), 0, MidpointRounding.AwayFromZero)) > 1 Then

                    ' Here the prorated GrandTotal is matched against base plus VAT of the lines,
                    ' with the same tolerance of 1.
                    errorMessage = "Invalid GrandTotal Amount Sum (linesTotalSum <> Document GrandTotal3D Amount)"

                    Return Nothing
                End If

                ' Todos os valores a 3 decimais.
                If Not IsNothing(paymentoAutoCliln.QRCode_I2) AndAlso Math.Round(i2Sum, 3, MidpointRounding.AwayFromZero) <> Math.Round(paymentoAutoCliln.QRCode_I2.Value, 3, MidpointRounding.AwayFromZero) Then
                    ' The stored QR amount is optional, but when it is present both sides must
                    ' agree exactly at 3 decimals. For example, 20.0004 and 20.0 both give 20.000
                    ' and pass, while 20.0006 gives 20.001 and fails.
                    errorMessage = "Invalid QRCode_I2 Amount Sum (i2Sum <> QRCode_I2 Amount)"
                    Return Nothing
                End If

                If Not IsNothing(paymentoAutoCliln.QRCode_I3) AndAlso Math.Round(i3Sum, 3, MidpointRounding.AwayFromZero) <> Math.Round(paymentoAutoCliln.QRCode_I3.Value, 3, MidpointRounding.AwayFromZero) Then
                    ' The stored RED base is compared with i3Sum at 3 decimals.
                    errorMessage = "Invalid QRCode_I3 Amount Sum (i3Sum <> QRCode_I3 Amount)"
                    Return Nothing
                End If

                If Not IsNothing(paymentoAutoCliln.QRCode_I4) AndAlso Math.Round(i4Sum, 3, MidpointRounding.AwayFromZero) <> Math.Round(paymentoAutoCliln.QRCode_I4.Value, 3, MidpointRounding.AwayFromZero) Then
                    ' The stored RED VAT is compared with i4Sum at 3 decimals.
                    errorMessage = "Invalid QRCode_I4 Amount Sum (i4Sum <> QRCode_I4 Amount)"
                    Return Nothing
                End If

                If Not IsNothing(paymentoAutoCliln.QRCode_I5) AndAlso Math.Round(i5Sum, 3, MidpointRounding.AwayFromZero) <> Math.Round(paymentoAutoCliln.QRCode_I5.Value, 3, MidpointRounding.AwayFromZero) Then
                    ' The stored INT base is compared with i5Sum at 3 decimals.
                    errorMessage = "Invalid QRCode_I5 Amount Sum (i5Sum <> QRCode_I5 Amount)"
                    Return Nothing
                End If

                If Not IsNothing(paymentoAutoCliln.QRCode_I6) AndAlso Math.Round(i6Sum, 3, MidpointRounding.AwayFromZero) <> Math.Round(paymentoAutoCliln.QRCode_I6.Value, 3, MidpointRounding.AwayFromZero) Then
                    ' The stored INT VAT is compared with i6Sum at 3 decimals.
                    errorMessage = "Invalid QRCode_I6 Amount Sum (i6Sum <> QRCode_I6 Amount)"
                    Return Nothing
                End If

                If Not IsNothing(paymentoAutoCliln.QRCode_I7) AndAlso Math.Round(i7Sum, 3, MidpointRounding.AwayFromZero) <> Math.Round(paymentoAutoCliln.QRCode_I7.Value, 3, MidpointRounding.AwayFromZero) Then
                    ' The stored NOR base is compared with i7Sum at 3 decimals.
                    errorMessage = "Invalid QRCode_I7 Amount Sum (i7Sum <> QRCode_I7 Amount)"
                    Return Nothing
                End If

                If Not IsNothing(paymentoAutoCliln.QRCode_I8) AndAlso Math.Round(i8Sum, 3, MidpointRounding.AwayFromZero) <> Math.Round(paymentoAutoCliln.QRCode_I8.Value, 3, MidpointRounding.AwayFromZero) Then
                    ' The stored NOR VAT is compared with i8Sum. This is the last check before the
                    ' next payment line is processed.
                    errorMessage = "Invalid QRCode_I8 Amount Sum (i8Sum <> QRCode_I8 Amount)"
                    Return Nothing
                End If

            End If

        Next

        ' The dictionary returned is the one GetLines produced for the payment header.
        Return pagamentolns
    End Function

End Class
