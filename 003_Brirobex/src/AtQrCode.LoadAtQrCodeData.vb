' Builds one AtQrCodeData record for the current document or customer payment, fills its lettered
' fields from the class's loaded header, line, company, party and country state, and then checks
' it before publishing it. When _documentoCb is set it is used and _pagamentoAutoCliCb is ignored;
' the payment path runs only when no document is loaded. Line amounts are summed into four tax
' buckets, formatted as two-decimal strings with a dot separator, and cross-checked against the
' header totals. Every field is then validated against the size and required-field rules in
' _dataValidation. Only a fully passing record is stored in _data, with _isValid set to True.
Imports Brirobex.Model

Partial Public Class AtQrCode

    ''' <summary>
    ''' Returns False with errorMessage set at the first failing check, leaving _data and _isValid
    ''' unassigned by this call. On success it returns True and does not touch errorMessage.
    ''' </summary>
    Private Function _loadAtQrCodeData(ByRef errorMessage As String) As Boolean

        Dim data As New AtQrCodeData

        ' Running totals per bucket: S1 takes "ISE" lines, S2 "RED", S3 "INT" and S4 every other
        ' TaxCode. T1 holds the summed line base and Iva the summed VAT.
        Dim valueS1_T1 As Decimal = 0
        Dim valueS2_T1 As Decimal = 0
        Dim valueS2_Iva As Decimal = 0
        Dim valueS3_T1 As Decimal = 0
        Dim valueS3_Iva As Decimal = 0
        Dim valueS4_T1 As Decimal = 0
        Dim valueS4_Iva As Decimal = 0
        Dim valueS2_IsencaoIva As Decimal = 0
        Dim valueS3_IsencaoIva As Decimal = 0
        Dim valueS1_SujeitoIva As Decimal = 0
        Dim valueS4_IsencaoIva As Decimal = 0
        Dim valueS2_SujeitoIva As Decimal = 0
        Dim IRS_RET As Decimal = 0
        Dim valueS3_SujeitoIva As Decimal = 0
        Dim IRC_RET As Decimal = 0
        Dim IRS_RET_L1 As Decimal = 0
        Dim valueS4_SujeitoIva As Decimal = 0
        Dim CA_RET As Decimal = 0
        Dim IRS_RET_Iva As Decimal = 0
        Dim IS_RET As Decimal = 0
        Dim IS_RET_Iva As Decimal = 0

        ' Null text values become String.Empty so later length checks and concatenations do not
        ' meet Nothing.
        data.A = If(IsNothing(_empresa.TaxRegistrationNumber), String.Empty, _empresa.TaxRegistrationNumber)

        ' A customer takes precedence over a supplier; with neither loaded, B is left untouched
        ' here.
        If Not IsNothing(_cliente) Then
            data.B = If(IsNothing(_cliente.NIF), String.Empty, _cliente.NIF)

        ElseIf Not IsNothing(_fornecedor) Then
            data.B = If(IsNothing(_fornecedor.NIF), String.Empty, _fornecedor.NIF)

        End If

        data.C = If(IsNothing(_pais.Abrv), String.Empty, _pais.Abrv)

        If Not IsNothing(_documentoCb) Then
            ' Several internal document types share one two-letter code, for example 1 and 31 both
            ' give "FT". Any type not listed gives an empty D, which the required-field check can
            ' then reject.
            Select Case _documentoCb.Tipo_Doc
                Case 1
                    data.D = "FT"
                Case 31
                    data.D = "FT"
                Case 13
                    data.D = "FS"
                Case 10
                    data.D = "ND"
                Case 11
                    data.D = "NC"
                Case 32
                    data.D = "NC"
                Case 7 'devolução de Clientes
                    data.D = "GR"
                Case 8
                    data.D = "GT"
                Case 20
                    data.D = "GD"
                Case 19
                    data.D = "GD"
                Case 15
                    data.D = "GA"
                Case 12        'Orçamentos de Cliente
                    data.D = "OR"
                Case 3        'Encomendas de Cliente
                    data.D = "NE"
                Case 4        'Encomendas de Cliente
                    data.D = "NE"
                Case 9
                    data.D = "FO"
                Case 45
                    data.D = "FR"
                Case Else
                    data.D = String.Empty
            End Select

        ElseIf Not IsNothing(_pagamentoAutoCliCb) Then
            data.D = "RG"

        End If


        ' F is formatted as yyyyMMdd, so an issue date of 5 March gives a value like "…0305". An
        ' empty or blank ATCUD becomes "0" rather than empty, so H is never blank.
        If Not IsNothing(_documentoCb) Then
            data.E = If(IsNothing(_documentoCb.InvoiceStatus), String.Empty, _documentoCb.InvoiceStatus)
            data.F = If(IsNothing(_documentoCb.DataEmissao), String.Empty, _documentoCb.DataEmissao.Value.ToString("yyyyMMdd"))
            data.G = If(IsNothing(_documentoCb.Codigo), String.Empty, _documentoCb.Codigo)
            data.H = If(String.IsNullOrWhiteSpace(_documentoCb.ATCUD), "0", _documentoCb.ATCUD)

        ElseIf Not IsNothing(_pagamentoAutoCliCb) Then
            data.E = If(IsNothing(_pagamentoAutoCliCb.PaymentStatus), String.Empty, _pagamentoAutoCliCb.PaymentStatus)
            data.F = If(IsNothing(_pagamentoAutoCliCb.Data_Emissao), String.Empty, _pagamentoAutoCliCb.Data_Emissao.Value.ToString("yyyyMMdd"))
            data.G = If(IsNothing(_pagamentoAutoCliCb.Codigo), String.Empty, _pagamentoAutoCliCb.Codigo)
            data.H = If(String.IsNullOrWhiteSpace(_pagamentoAutoCliCb.ATCUD), "0", _pagamentoAutoCliCb.ATCUD)

        End If


        Dim TaxCountryRegionList As New List(Of String)

        ' Each flag records that at least one line fell into its bucket, which lets a bucket that
        ' nets to zero still be printed as "0" later.
        Dim valueS1Exists As Object = False
        Dim valueS2Exists As Object = False
        Dim valueS3Exists As Object = False
        Dim valueS4Exists As Object = False
        If Not IsNothing(_documentoCb) Then
            ' Only document types in TipoDocumentosPrecos contribute lines; for other types the
            ' list stays empty and the amount fields are set to fixed values further down.
            If DocumentoCbTable.TipoDocumentosPrecos.Contains(_documentoCb.Tipo_Doc) Then
                For Each documentoLin As DocumentoLnTable In _documentoLns.Values
                    'TaxCountryRegionList 
                    TaxCountryRegionList.Add(documentoLin.TaxCountryRegion)

                    'Calculo Iva Totais
                    Dim IvaTax As Decimal = (documentoLin.Preco_Total * (documentoLin.Taxa_Iva / 100))

                    ' The VAT recomputed from price and rate must agree with the stored line VAT
                    ' within one unit. For example, Preco_Total 100 at Taxa_Iva 23 gives 23.00, so
                    ' a stored Valor_Iva of 24.50 differs by 1.50 and aborts the whole load.
                    If Math.Abs(IvaTax - documentoLin.Valor_Iva.Value) > 1.0 Then
                        errorMessage = "IVA Round Errors"
                        Return False
                    End If

                    '       TaxCode "ISE", "RED", "INT", "NOR"
                    If documentoLin.TaxCode = "ISE" Then
                        ' ISE lines contribute only to the base total; no VAT is added for this
                        ' bucket.
                        valueS1_T1 += documentoLin.Preco_Total
                        valueS1Exists = True
                    ElseIf documentoLin.TaxCode = "RED" Then
                        valueS2_T1 += documentoLin.Preco_Total
                        valueS2_Iva += IvaTax
                        valueS2Exists = True
                    ElseIf documentoLin.TaxCode = "INT" Then
                        valueS3_T1 += documentoLin.Preco_Total
                        valueS3_Iva += IvaTax
                        valueS3Exists = True
                    Else
                        valueS4_T1 += documentoLin.Preco_Total
                        valueS4_Iva += IvaTax
                        valueS4Exists = True
                    End If
                Next
            End If
        ElseIf Not IsNothing(_pagamentoAutoCliCb) Then
            ' Payment lines already carry per-bucket amounts in QRCode_I2 to QRCode_I8. A bucket
            ' counts only when its base is non-zero, and its VAT is added only together with that
            ' base.
            For Each paymentLinha As PagamentoAutoCliLnTable In _pagamentoAutoCliLns.Values
                'TaxCountryRegionList 
                TaxCountryRegionList.Add(paymentLinha.QRCode_I1)

                'Calculo Iva Totais

                If paymentLinha.QRCode_I2 <> 0 Then
                    valueS1_T1 += paymentLinha.QRCode_I2
                    valueS1Exists = True
                End If
                If paymentLinha.QRCode_I3 <> 0 Then
                    valueS2_T1 += paymentLinha.QRCode_I3
                    valueS2_Iva += paymentLinha.QRCode_I4
                    valueS2Exists = True
                End If
                If paymentLinha.QRCode_I5 <> 0 Then
                    valueS3_T1 += paymentLinha.QRCode_I5
                    valueS3_Iva += paymentLinha.QRCode_I6
                    valueS3Exists = True
                End If
                If paymentLinha.QRCode_I7 <> 0 Then
                    valueS4_T1 += paymentLinha.QRCode_I7
                    valueS4_Iva += paymentLinha.QRCode_I8
                    valueS4Exists = True
                End If
            Next

        End If

        ' The Or evaluates both sides, so the document type is read through the If, which yields 0
        ' when no document is loaded.
        If (Not IsNothing(_pagamentoAutoCliCb)) Or (DocumentoCbTable.TipoDocumentosPrecos.Contains(If(IsNothing(_documentoCb), 0, _documentoCb.Tipo_Doc))) Then
            If TaxCountryRegionList.Count > 0 Then
                ' Only the first region collected is used, in the order the lines were enumerated;
                ' later lines with other regions do not change I1.
                data.I1 = TaxCountryRegionList.FirstOrDefault
            Else
                data.I1 = String.Empty
                errorMessage = "Missing or too many Main Tax Country Region"
                Return False
            End If

            ' A bucket is left empty only when all three hold: its sum is zero, I1 is empty or
            ' "0", and no line used that bucket. With I1 holding any other value, every I2 to I8
            ' is filled, even as "0". Rounding is away from zero, so 12.345 becomes 12.35. The
            ' comma replacement keeps the dot separator under cultures that format decimals with a
            ' comma.
            If valueS1_T1 = 0 And (data.I1 = String.Empty Or data.I1 = "0") And Not valueS1Exists Then
                data.I2 = String.Empty
            Else
                data.I2 = Math.Round(valueS1_T1, 2, MidpointRounding.AwayFromZero).ToString.Replace(",", ".")
            End If
            If valueS2_T1 = 0 And (data.I1 = String.Empty Or data.I1 = "0") And Not valueS2Exists Then
                data.I3 = String.Empty
            Else
                data.I3 = Math.Round(valueS2_T1, 2, MidpointRounding.AwayFromZero).ToString.Replace(",", ".")
            End If
            If valueS2_Iva = 0 And (data.I1 = String.Empty Or data.I1 = "0") And Not valueS2Exists Then
                data.I4 = String.Empty
            Else
                data.I4 = Math.Round(valueS2_Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(",", ".")
            End If
            If valueS3_T1 = 0 And (data.I1 = String.Empty Or data.I1 = "0") And Not valueS3Exists Then
                data.I5 = String.Empty
            Else
                data.I5 = Math.Round(valueS3_T1, 2, MidpointRounding.AwayFromZero).ToString.Replace(",", ".")
            End If
            If valueS3_Iva = 0 And (data.I1 = String.Empty Or data.I1 = "0") And Not valueS3Exists Then
                data.I6 = String.Empty
            Else
                data.I6 = Math.Round(valueS3_Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(",", ".")
            End If
            If valueS4_T1 = 0 And (data.I1 = String.Empty Or data.I1 = "0") And Not valueS4Exists Then
                data.I7 = String.Empty
            Else
                data.I7 = Math.Round(valueS4_T1, 2, MidpointRounding.AwayFromZero).ToString.Replace(",", ".")
            End If
            If valueS4_Iva = 0 And (data.I1 = String.Empty Or data.I1 = "0") And Not valueS4Exists Then
                data.I8 = String.Empty
            Else
                data.I8 = Math.Round(valueS4_Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(",", ".")
            End If
        Else
            ' Documents outside the priced types get the fixed I1 of "0" and no bucket amounts.
            data.I1 = "0"
            data.I2 = String.Empty
            data.I3 = String.Empty
            data.I4 = String.Empty
            data.I5 = String.Empty
            data.I6 = String.Empty
            data.I7 = String.Empty
            data.I8 = String.Empty

        End If


        data.J1 = String.Empty
        data.J2 = String.Empty
        data.J3 = String.Empty
        data.J4 = String.Empty
        data.J5 = String.Empty
        data.J6 = String.Empty
        data.J7 = String.Empty
        data.J8 = String.Empty

        data.K1 = String.Empty
        data.K2 = String.Empty
        data.K3 = String.Empty
        data.K4 = String.Empty
        data.K5 = String.Empty
        data.K6 = String.Empty
        data.K7 = String.Empty
        data.K8 = String.Empty


        data.L = String.Empty
        data.M = String.Empty

        If Not IsNothing(_documentoCb) Then
            If DocumentoCbTable.TipoDocumentosPrecos.Contains(_documentoCb.Tipo_Doc) Then
                ' P stays empty when the withholding is null or exactly zero, so it only appears
                ' when there is an actual amount.
                data.N = If(Not (IsNothing(_documentoCb.ValorIva)), Math.Round(_documentoCb.ValorIva.Value, 2, MidpointRounding.AwayFromZero).ToString.Replace(",", "."), String.Empty)
                data.O = If(Not (IsNothing(_documentoCb.Total_Sem_Retencao)), Math.Round(_documentoCb.Total_Sem_Retencao.Value, 2, MidpointRounding.AwayFromZero).ToString.Replace(",", "."), String.Empty)
                data.P = If(Not (IsNothing(_documentoCb.Valor_Retencao)), If(_documentoCb.Valor_Retencao <> 0, Math.Round(_documentoCb.Valor_Retencao.Value, 2, MidpointRounding.AwayFromZero).ToString.Replace(",", "."), String.Empty), String.Empty)
            Else
                ' Non-priced document types report zero VAT and total as literal "0.00" strings.
                data.N = "0.00"
                data.O = "0.00"
                data.P = String.Empty
            End If

            ' Q takes the characters at indexes 0, 10, 20 and 30 of Hash, so Hash must be at least
            ' 31 characters long. Payments use "0" instead.
            data.Q = _documentoCb.Hash.Substring(0, 1) + _documentoCb.Hash.Substring(10, 1) + _documentoCb.Hash.Substring(20, 1) + _documentoCb.Hash.Substring(30, 1)

        ElseIf Not IsNothing(_pagamentoAutoCliCb) Then
            ' For payments, N is not read from the header; it is the sum of the three VAT buckets
            ' gathered from the lines.
            data.N = Math.Round((valueS2_Iva + valueS3_Iva + valueS4_Iva), 2, MidpointRounding.AwayFromZero).ToString.Replace(",", ".")
            data.O = If(Not (IsNothing(_pagamentoAutoCliCb.GrandTotal)), Math.Round(_pagamentoAutoCliCb.GrandTotal.Value, 2, MidpointRounding.AwayFromZero).ToString.Replace(",", "."), String.Empty)
            data.P = String.Empty
            data.Q = "0"
        End If


        data.R = "666"
        data.S = String.Empty

        '    Conferir de totais
        Dim linesBaseSum As Decimal = valueS1_T1 + valueS2_T1 + valueS3_T1 + valueS4_T1 + valueS2_IsencaoIva + valueS3_IsencaoIva + valueS4_IsencaoIva + IRS_RET + IRC_RET + IRS_RET_L1 + CA_RET + IS_RET
        Dim linesVATSum As Decimal = valueS2_Iva + valueS3_Iva + valueS4_Iva + valueS1_SujeitoIva + valueS2_SujeitoIva + valueS3_SujeitoIva + valueS4_SujeitoIva + IRS_RET_Iva + IS_RET_Iva
        Dim linesTotalSum As Decimal = linesBaseSum + linesVATSum

        ' Totals are compared after rounding both sides to whole units, with a difference of up to
        ' 1 allowed. For example, a line base of 100.4 rounds to 100 and a header Valor_Base of
        ' 101.6 rounds to 102; the difference of 2 fails. The line sums also include the retention
        ' and exemption variables, which stay at zero in this method.
        If Not IsNothing(_documentoCb) Then
            If DocumentoCbTable.TipoDocumentosPrecos.Contains(_documentoCb.Tipo_Doc) Then

                If Math.Abs(Math.Round(linesBaseSum, 0, MidpointRounding.AwayFromZero) - (Math.Round(_documentoCb.Valor_Base.Value, 0, MidpointRounding.AwayFromZero))) > 1 Then
                    errorMessage = "Invalid Base Amount Sum (linesBaseSum [" & linesBaseSum & "] <> Document Base Amount [" & _documentoCb.Valor_Base & "])"
                    Return False
                End If

                ' A missing header ValorIva fails this check outright instead of being treated as
                ' zero.
                If IsNothing(_documentoCb.ValorIva) OrElse Math.Abs(Math.Round(linesVATSum, 0, MidpointRounding.AwayFromZero) - (Math.Round(_documentoCb.ValorIva.Value, 0, MidpointRounding.AwayFromZero))) > 1 Then
                    errorMessage = "Invalid VAT Amount Sum (linesVATSum <> Document VAT Amount)"
                    Return False
                End If

                If Math.Abs(Math.Round(linesTotalSum, 0, MidpointRounding.AwayFromZero) - (Math.Round(_documentoCb.GrandTotal.Value, 0, MidpointRounding.AwayFromZero))) > 1 Then
                    errorMessage = "Invalid GrandTotal Amount Sum (linesTotalSum <> Document GrandTotal3D Amount)"
                    Return False
                End If

            End If

        ElseIf Not IsNothing(_pagamentoAutoCliCb) Then
            ' For payments, the current credit is added and the previous credit subtracted before
            ' the line total is compared with GrandTotal.
            If Math.Abs(Math.Round(linesTotalSum + _pagamentoAutoCliCb.Credito.Value - _pagamentoAutoCliCb.CreditoAnterior.Value, 0, MidpointRounding.AwayFromZero) - (Math.Round(_pagamentoAutoCliCb.GrandTotal.Value, 0, MidpointRounding.AwayFromZero))) > 1 Then
                errorMessage = "Invalid GrandTotal Amount Sum (linesTotalSum <> Document GrandTotal3D Amount)"
                Return False
            End If

        End If

        ' DataSizes maps a property name to its maximum length. CallByName reads that property
        ' late-bound from data, so a name with no matching property throws and is reported as an
        ' error. Lengths are measured after trimming, and a null value passes this check.
        For Each dataValue In _dataValidation.DataSizes
            Dim result As String = Nothing
            Try
                result = CallByName(data, dataValue.Key, CallType.Get)
            Catch ex As Exception
                errorMessage = "Error checking for data size (" + dataValue.Key + ")"
                Return False
            End Try
            If Not IsNothing(result) Then
                If result.Trim.Length > dataValue.Value Then
                    errorMessage = "data size too long (" + dataValue.Key + ")"
                    Return False
                End If
            End If
        Next

        ' Required fields must be non-null and non-blank after trimming. A name with no matching
        ' property on data is reported as an error rather than skipped.
        For Each fieldName As String In _dataValidation.DataRequired
            Dim result As String = Nothing
            Try
                result = CallByName(data, fieldName, CallType.Get)
            Catch ex As Exception
                errorMessage = "Error checking for data missing (" + fieldName + ")"
                Return False
            End Try
            If IsNothing(result) Then
                errorMessage = "data missing (" + fieldName + ")"
                Return False
            End If
            If result.Trim.Length = 0 Then
                errorMessage = "Required data missing (" + fieldName + ")"
                Return False
            End If
        Next

        ' These assignments happen only here, after every check has passed, so a failed load never
        ' replaces a previously stored record.
        _data = data
        _isValid = True

        Return True

    End Function


End Class
