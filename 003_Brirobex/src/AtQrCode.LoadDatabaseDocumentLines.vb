Partial Public Class AtQrCode

  ''' <summary>
  ''' Checks a document header and all its lines before the QR code is built. On success it returns
  ''' the dictionary from GetLines unchanged and leaves errorMessage untouched. On the first failed
  ''' check it sets errorMessage and returns Nothing, so callers must test the result for Nothing
  ''' rather than read errorMessage.
  ''' </summary>
  Private Function _loadDatabaseDocumentLines(ByVal documentoCb As Brirobex.Model.DocumentoCbTable, ByRef errorMessage As String) As Dictionary(Of String, Brirobex.Model.DocumentoLnTable)

    ' The header identity checks come first because everything below reads EntityId and Tipo_Doc.
    If (IsNothing(documentoCb)) Then

      ' Each failure sets errorMessage and returns Nothing at once, so the order of these checks
      ' decides which message a caller sees when several fields are wrong. A Nothing header stops
      ' here, before any of its members is read.
      errorMessage = "Empty Document"
      Return Nothing

    ElseIf (IsNothing(documentoCb.EntityId)) Then

      ' The ElseIf chain means EntityId.ToString() below runs only after this Nothing test has
      ' passed, so a missing id gives a message instead of an exception.
      errorMessage = "Empty Document ID"
      Return Nothing

    ElseIf (documentoCb.EntityId.ToString().Trim.Length = 0) Then

      ' Trim runs before Length, so an id made only of spaces, such as "   ", counts as empty and
      ' gets the same message as a missing one.
      errorMessage = "Empty Document ID"
      Return Nothing

    ElseIf (IsNothing(documentoCb.Tipo_Doc)) Then

      errorMessage = "Empty Document Type"
      Return Nothing

    ElseIf (documentoCb.Tipo_Doc <= 0) Then

      ' Only positive document types pass. Zero and negative values are rejected before Tipo_Doc
      ' is used for the TipoDocumentosPrecos lookups below.
      errorMessage = "Invalid Document Type"
      Return Nothing

    End If

    ' Amount checks run only for document types listed in TipoDocumentosPrecos. Other types get
    ' just the structural line checks, and they skip VAT, price and total validation.
    If (Brirobex.Model.DocumentoCbTable.TipoDocumentosPrecos.Contains(documentoCb.Tipo_Doc)) Then

      ' All header amounts are checked before GetLines is called, so a document with a bad header
      ' fails without its lines being loaded.
      If (IsNothing(documentoCb.ValorTotal)) Then

        errorMessage = "Empty Document Total Amount"
        Return Nothing

      ElseIf (Not IsNumeric(documentoCb.ValorTotal)) Then

        errorMessage = "Invalid Document Total Amount"
        Return Nothing

      ElseIf (documentoCb.ValorTotal < 0) Then

        errorMessage = "Invalid Document Total Amount (<0)"
        Return Nothing

      End If

      ' Each header amount must be present, numeric and not negative. Zero is allowed.
      If (IsNothing(documentoCb.Total_Sem_Retencao)) Then

        errorMessage = "Empty Document Total"
        Return Nothing

      ElseIf (Not IsNumeric(documentoCb.Total_Sem_Retencao)) Then

        errorMessage = "Invalid Document Total"
        Return Nothing

      ElseIf (documentoCb.Total_Sem_Retencao < 0) Then

        errorMessage = "Invalid Document Total (<0)"
        Return Nothing

      End If

      ' GrandTotal is read with .Value in the final comparison, and this presence check keeps that
      ' read from throwing.
      If (IsNothing(documentoCb.GrandTotal)) Then

        errorMessage = "Empty Document GrandTotal"
        Return Nothing

      ElseIf (Not IsNumeric(documentoCb.GrandTotal)) Then

        errorMessage = "Invalid Document GrandTotal"
        Return Nothing

      ElseIf (documentoCb.GrandTotal < 0) Then

        errorMessage = "Invalid Document GrandTotal (<0)"
        Return Nothing

      End If

      ' Valor_Base is read with .Value in the base-sum comparison at the end, so it must be
      ' present here.
      If (IsNothing(documentoCb.Valor_Base)) Then

        errorMessage = "Empty Document Base Amount"
        Return Nothing

      ElseIf (Not IsNumeric(documentoCb.Valor_Base)) Then

        errorMessage = "Invalid Document Base Amount"
        Return Nothing

      ElseIf (documentoCb.Valor_Base < 0) Then

        errorMessage = "Invalid Document Base Amount (<0)"
        Return Nothing

      End If

      If (IsNothing(documentoCb.ValorIva)) Then

        errorMessage = "Empty Document VAT Amount"
        Return Nothing

      ElseIf (Not IsNumeric(documentoCb.ValorIva)) Then

        errorMessage = "Invalid Document VAT Amount"
        Return Nothing

      ElseIf (documentoCb.ValorIva < 0) Then

        errorMessage = "Invalid Document VAT Amount (<0)"
        Return Nothing

      ElseIf (documentoCb.ValorIva > documentoCb.Valor_Base) Then

        ' VAT may equal the base but not exceed it. With a base of 100, a VAT of 100 passes and a
        ' VAT of 101 is rejected.
        errorMessage = "Invalid Document VAT Amount ( VAT > Base)"
        Return Nothing

      End If

      If (IsNothing(documentoCb.GrandTotal)) Then

        errorMessage = "Empty Document GrandTotal3D"
        Return Nothing

      ElseIf (Not IsNumeric(documentoCb.GrandTotal)) Then

        errorMessage = "Invalid Document GrandTotal3D"
        Return Nothing

      ElseIf (documentoCb.GrandTotal < 0) Then

        errorMessage = "Invalid Document GrandTotal3D (<0)"
        Return Nothing

      End If

      ' GrandTotal3D is only checked for presence, a numeric value and sign here. None of the sums
      ' below is compared with it.
      If (IsNothing(documentoCb.GrandTotal3D)) Then

        errorMessage = "Empty Document GrandTotal3D"
        Return Nothing

      ElseIf (Not IsNumeric(documentoCb.GrandTotal3D)) Then

        errorMessage = "Invalid Document GrandTotal3D"
        Return Nothing

      ElseIf (documentoCb.GrandTotal3D < 0) Then

        errorMessage = "Invalid Document GrandTotal3D (<0)"
        Return Nothing

      End If

    End If

    ' A Nothing result and an empty dictionary are reported separately, so the message shows
    ' whether loading failed or the document has no lines.
    Dim linhas As Dictionary(Of String, Brirobex.Model.DocumentoLnTable) = documentoCb.GetLines()
    ' On success the function returns this same dictionary, so the caller gets exactly the lines
    ' that were validated here.
    If (IsNothing(linhas)) Then

      errorMessage = "Empty Document Body (error)"
      Return Nothing

    ElseIf (linhas.Count = 0) Then

      errorMessage = "Empty Document Body (no lines)"
      Return Nothing

    End If

    ' These are base and VAT sums kept per VAT type, and after the loop they are added into
    ' linesBaseSum and linesVATSum. The ISE groups have no VAT sum, because exempt lines add only
    ' to the base.
    Dim linesBaseSumIse As Decimal = 0
    Dim linesBaseSumRed As Decimal = 0
    Dim linesVATSumRed As Decimal = 0
    Dim linesBaseSumInt As Decimal = 0
    Dim linesVATSumInt As Decimal = 0
    Dim linesBaseSumNor As Decimal = 0
    Dim linesVATSumNor As Decimal = 0
    Dim linesBaseSumIseAc As Decimal = 0
    Dim linesBaseSumRedAc As Decimal = 0
    Dim linesVATSumRedAc As Decimal = 0
    Dim linesBaseSumIntAc As Decimal = 0
    Dim linesVATSumIntAc As Decimal = 0
    Dim linesBaseSumNorAc As Decimal = 0
    Dim linesVATSumNorAc As Decimal = 0
    Dim linesBaseSumIseMa As Decimal = 0
    Dim linesBaseSumRedMa As Decimal = 0
    Dim linesVATSumRedMa As Decimal = 0
    Dim linesBaseSumIntMa As Decimal = 0
    Dim linesVATSumIntMa As Decimal = 0
    Dim linesBaseSumNorMa As Decimal = 0
    Dim linesVATSumNorMa As Decimal = 0
    ' Stays empty until the first priced line sets it.
    Dim taxCountryRegion As String = String.Empty

    ' Lines are checked in dictionary order, and the first bad line rejects the whole document.
    For Each linha As Brirobex.Model.DocumentoLnTable In linhas.Values

      ' A Nothing entry is tested first because every later check in this loop reads members of
      ' linha.
      If (IsNothing(linha)) Then

        errorMessage = "Empty Document Line"
        Return Nothing

      ElseIf (IsNothing(linha.EntityId)) Then

        errorMessage = "Empty Document Line ID"
        Return Nothing

      ElseIf (linha.EntityId.ToString().Trim.Length = 0) Then

        errorMessage = "Empty Document Line ID"
        Return Nothing

      ElseIf (IsNothing(linha.Linha)) Then

        ' Line number and quantity only need to be present and numeric. No range is checked, so a
        ' quantity of zero or below passes.
        errorMessage = "Empty Document Line Number"
        Return Nothing

      ElseIf (Not IsNumeric(linha.Linha)) Then

        errorMessage = "Invalid Document Line Number"
        Return Nothing

      ElseIf (IsNothing(linha.Quantidade)) Then

        errorMessage = "Empty Document Line Quantity"
        Return Nothing

      ElseIf (Not IsNumeric(linha.Quantidade)) Then

        errorMessage = "Invalid Document Line Quantity"
        Return Nothing

      ElseIf (IsNothing(linha.Descricao)) Then

        errorMessage = "Empty Document Line Description"
        Return Nothing

      ElseIf (linha.Descricao.ToString().Trim.Length = 0) Then

        errorMessage = "Empty Document Line Description"
        Return Nothing

      Else

        Dim descLincLenght As Integer = linha.Descricao.ToString().Trim.Length

      End If

      ' After trimming, the measure unit must be 1 to 20 characters long. " m2 " trims to 2
      ' characters and passes, while a 21-character unit is rejected.
      If (IsNothing(linha.UMedida)) Then

        errorMessage = "Empty Document Line Measure Unit"
        Return Nothing

      ElseIf (linha.UMedida.Trim.Length = 0) Then

        errorMessage = "Empty Document Line Measure Unit"
        Return Nothing

      ElseIf (linha.UMedida.Trim.Length > 20) Then

        errorMessage = "Document Line Measure Unit too large"
        Return Nothing

      End If

      ' The calc mode follows the same rule of 1 to 20 characters after trimming.
      If (IsNothing(linha.MdCalc)) Then

        errorMessage = "Empty Document Line Calc Mode"
        Return Nothing

      ElseIf (linha.MdCalc.Trim.Length = 0) Then

        errorMessage = "Empty Document Line Calc Mode"
        Return Nothing

      ElseIf (linha.MdCalc.Trim.Length > 20) Then

        errorMessage = "Document Line Calc Mode too large"
        Return Nothing

      End If

      ' TpProd must match one of the four codes exactly. Contains compares the untrimmed value
      ' with case-sensitive string equality, so "pc" or " PC" is rejected even though it passed
      ' the blank check.
      If (IsNothing(linha.TpProd)) Then

        errorMessage = "Empty Document Line Type"
        Return Nothing

      ElseIf (linha.TpProd.ToString().Trim.Length = 0) Then

        errorMessage = "Empty Document Line Type"
        Return Nothing

      ElseIf (Not {"PC", "VS", "VD", "VT"}.Contains(linha.TpProd)) Then

        errorMessage = "Invalid Document Line Type"
        Return Nothing

      ElseIf (IsNothing(linha.Cod_Prod)) Then

        ' The product code must be present before any lookup, and it is also placed in the
        ' product-id messages below to show which product failed.
        errorMessage = "Empty Document Line Product Code"
        Return Nothing

      ElseIf (linha.Cod_Prod.ToString().Trim.Length = 0) Then
        errorMessage = "Empty Document Line Product Code"
        Return Nothing

      End If

      ' The line's product must resolve and carry a non-blank id. The #1 message covers a Nothing
      ' id and #2 a blank one, and both include Cod_Prod.
      Dim produto As Brirobex.Model.ProdutosTable = linha.GetProduto(True, True)
      If (IsNothing(produto)) Then

        errorMessage = "Empty Document Product"
        Return Nothing

      ElseIf (IsNothing(produto.EntityId)) Then
        errorMessage = "Empty Document Product ID (#1 - " & linha.Cod_Prod & ")"

        Return Nothing

      ElseIf (produto.EntityId.ToString().Trim.Length = 0) Then
        errorMessage = "Empty Document Product ID (#2 - " & linha.Cod_Prod & ")"
        Return Nothing

      End If

      ' VD and VT lines reference a first box and a second product, and both must resolve to
      ' existing products. VT lines also need a second box and a third product, checked below.
      If (linha.TpProd = "VD" Or linha.TpProd = "VT") Then

        ' The box 1 code is checked for presence before GetProdutoCaixaDp is called, and the
        ' product it returns must then carry a non-blank id.
        If (IsNothing(linha.CaixaDp)) Then

          errorMessage = "Empty Document Line Product Box 1 Code"
          Return Nothing

        ElseIf (linha.CaixaDp.ToString().Trim.Length = 0) Then

          errorMessage = "Empty Document Line Product Box 1 Code"
          Return Nothing

        End If

        Dim produtoCxDp As Brirobex.Model.ProdutosTable = linha.GetProdutoCaixaDp()
        If (IsNothing(produtoCxDp)) Then

          errorMessage = "Empty Document Product Box 1"
          Return Nothing

        ElseIf (IsNothing(produtoCxDp.EntityId)) Then

          errorMessage = "Empty Document Product Box 1 ID"
          Return Nothing

        ElseIf (produtoCxDp.EntityId.ToString().Trim.Length = 0) Then

          errorMessage = "Empty Document Product Box 1 ID"
          Return Nothing

        End If

        ' Product 2 follows the same pattern: a non-blank code first, then a lookup through
        ' GetProduto2 that must return a product with an id.
        If (IsNothing(linha.Cod_Prod_Dp)) Then

          errorMessage = "Empty Document Line Product 2 Code"
          Return Nothing

        ElseIf (linha.Cod_Prod_Dp.ToString().Trim.Length = 0) Then

          errorMessage = "Empty Document Line Product 2 Code"
          Return Nothing

        End If

        Dim produtoDp As Brirobex.Model.ProdutosTable = linha.GetProduto2(True, True)
        If (IsNothing(produtoDp)) Then

          errorMessage = "Empty Document Product 2"
          Return Nothing

        ElseIf (IsNothing(produtoDp.EntityId)) Then

          ' This message identifies the line by its EntityId rather than by a product code.
          errorMessage = "Empty Document Product 2 ID [" & linha.EntityId & "]"
          Return Nothing

        ElseIf (produtoDp.EntityId.ToString().Trim.Length = 0) Then

          errorMessage = "Empty Document Product 2 ID [" & linha.EntityId & "]"
          Return Nothing

        End If

      End If

      ' VT lines pass through both blocks, the VD/VT block above and this one. A VT line therefore
      ' needs five resolved products: the main one, box 1, product 2, box 2 and product 3.
      If (linha.TpProd = "VT") Then

        If (IsNothing(linha.CaixaTrp)) Then

          errorMessage = "Empty Document Line Product Box 2 Code"
          Return Nothing

        ElseIf (linha.CaixaTrp.ToString().Trim.Length = 0) Then

          errorMessage = "Empty Document Line Product Box 2 Code"
          Return Nothing

        End If

        Dim produtoCxTrp As Brirobex.Model.ProdutosTable = linha.GetProdutoCaixaTrp()
        If (IsNothing(produtoCxTrp)) Then

          errorMessage = "Empty Document Product Box 2"
          Return Nothing

        ElseIf (IsNothing(produtoCxTrp.EntityId)) Then

          errorMessage = "Empty Document Product Box 2 ID"
          Return Nothing

        ElseIf (produtoCxTrp.EntityId.ToString().Trim.Length = 0) Then

          errorMessage = "Empty Document Product Box 2 ID"
          Return Nothing

        End If

        If (IsNothing(linha.Cod_Prod_Trp)) Then

          errorMessage = "Empty Document Line Product 3 Code"
          Return Nothing

        ElseIf (linha.Cod_Prod_Trp.ToString().Trim.Length = 0) Then

          errorMessage = "Empty Document Line Product 3 Code"
          Return Nothing

        End If

        Dim produtoTrp As Brirobex.Model.ProdutosTable = linha.GetProduto3(True, True)
        If (IsNothing(produtoTrp)) Then

          errorMessage = "Empty Document Product 3"
          Return Nothing

        ElseIf (IsNothing(produtoTrp.EntityId)) Then

          errorMessage = "Empty Document Product 3 ID"
          Return Nothing

        ElseIf (produtoTrp.EntityId.ToString().Trim.Length = 0) Then

          errorMessage = "Empty Document Product 3 ID"
          Return Nothing

        End If

      End If

      ' This is the same TipoDocumentosPrecos test as for the header. Lines of other document
      ' types skip everything below, so they add nothing to the sums and taxCountryRegion stays
      ' empty.
      If (Brirobex.Model.DocumentoCbTable.TipoDocumentosPrecos.Contains(documentoCb.Tipo_Doc)) Then

        ' The line rate must lie between 0 and 100 inclusive. A rate of 23 or 100 passes, while -1
        ' or 100.01 is rejected.
        If (IsNothing(linha.Taxa_Iva)) Then

          errorMessage = "Empty Document Line VAT Tax"
          Return Nothing

        ElseIf (Not IsNumeric(linha.Taxa_Iva)) Then

          errorMessage = "Invalid Document Line VAT Tax"
          Return Nothing

        ElseIf (linha.Taxa_Iva < 0 Or linha.Taxa_Iva > 100) Then

          errorMessage = "Invalid Document Line VAT Tax (0-100)"
          Return Nothing

        End If

        ' The message starts empty, so only text that GetTipoIva3 writes into it causes a
        ' rejection.
        Dim internalMessage As String = String.Empty
        ' GetTipoIva3 reports problems through internalMessage. That message is checked before the
        ' returned object, so it wins even when a VAT type comes back.
        Dim tipoIva As Brirobex.Model.TiposIvaTable = linha.GetTipoIva3(internalMessage)
        If (internalMessage.Trim.Length > 0) Then

          errorMessage = internalMessage
          Return Nothing

        ElseIf (IsNothing(tipoIva)) Then

          errorMessage = "Empty Document Line VAT Type"
          Return Nothing

        ElseIf (IsNothing(tipoIva.TaxCountryRegion)) Then

          errorMessage = "Empty Document Line VAT Type ID"
          Return Nothing

        ElseIf (IsNothing(tipoIva.EntityId) And (tipoIva.TaxCountryRegion = "PT" Or tipoIva.TaxCountryRegion = "PT-AC" Or tipoIva.TaxCountryRegion = "PT-MA")) Then

          errorMessage = "Empty Document Line VAT Type ID (PT, PT-AC, PT-MA)"
          Return Nothing

        ElseIf (IsNothing(tipoIva.Activo)) Then

          ' The VAT type must carry an Activo value and that value must be True, so an inactive
          ' type rejects the line.
          errorMessage = "Empty Document Line VAT Type State"
          Return Nothing

        ElseIf (tipoIva.Activo = False) Then

          errorMessage = "Document Line VAT Type State Inactive"
          Return Nothing

        ElseIf (IsNothing(tipoIva.Taxa)) Then

          ' The VAT type's own rate must lie in the same 0 to 100 range as the line's Taxa_Iva.
          errorMessage = "Empty VAT Type Tax"
          Return Nothing

        ElseIf (Not IsNumeric(tipoIva.Taxa)) Then

          errorMessage = "Invalid VAT Type Tax"
          Return Nothing

        ElseIf (tipoIva.Taxa < 0 Or tipoIva.Taxa > 100) Then

          errorMessage = "Invalid VAT Type Tax (0-100)"
          Return Nothing

        ElseIf (IsNothing(tipoIva.Tipo)) Then

          ' Tipo must be one of these five exact codes. It decides which sum group the line joins
          ' further down, and OUT joins none.
          errorMessage = "Empty VAT Type Type"
          Return Nothing

        ElseIf (tipoIva.Tipo.ToString().Trim.Length = 0) Then

          errorMessage = "Empty VAT Type Type"
          Return Nothing

        ElseIf (Not {"RED", "INT", "NOR", "ISE", "OUT"}.Contains(tipoIva.Tipo)) Then

          errorMessage = "Invalid VAT Type Type"
          Return Nothing

        ElseIf (IsNothing(tipoIva.TaxCountryRegion)) Then

          errorMessage = "Empty VAT Type Region"
          Return Nothing

        ElseIf (tipoIva.TaxCountryRegion.ToString().Trim.Length = 0) Then

          errorMessage = "Empty VAT Type Region"
          Return Nothing

        ElseIf (IsNothing(linha.TaxCode)) Then

          ' The line's TaxCode and TaxCountryRegion must be non-blank and then equal the VAT
          ' type's Tipo and region through Equals. The stored values are compared with no
          ' trimming.
          errorMessage = "Empty Document Line VAT Type Type"
          Return Nothing

        ElseIf (linha.TaxCode.ToString().Trim.Length = 0) Then

          errorMessage = "Empty Document Line VAT Type Type"
          Return Nothing

        ElseIf (IsNothing(linha.TaxCountryRegion)) Then

          errorMessage = "Empty Document VAT Type Region"
          Return Nothing

        ElseIf (linha.TaxCountryRegion.ToString().Trim.Length = 0) Then

          errorMessage = "Empty Document VAT Type Region"
          Return Nothing

        ElseIf (Not linha.TaxCode.Equals(tipoIva.Tipo)) Then

          errorMessage = "Document VAT Type Different From TipoIva Type"
          Return Nothing

        ElseIf (Not linha.TaxCountryRegion.Equals(tipoIva.TaxCountryRegion)) Then

          errorMessage = "Document VAT Type Region Different From TipoIva Type Region"
          Return Nothing

        End If

        ' A zero rate requires an exemption reason, an exemption code and a resolvable exemption
        ' record. The code M17 is rejected here the same way as an empty code.
        If (linha.Taxa_Iva = 0) Then

          ' The exemption branch is chosen by the line's Taxa_Iva, not by the VAT type's Taxa.
          ' After the text checks, GetIsencaoIva must also resolve, so a reason and code alone are
          ' not enough.
          If (IsNothing(linha.RIsencao)) Then

            errorMessage = "Empty VAT Exemption"
            Return Nothing

          ElseIf (linha.RIsencao.Trim.Length = 0) Then

            errorMessage = "Empty VAT Exemption"
            Return Nothing

          ElseIf (IsNothing(linha.RIsencaoCode)) Then

            errorMessage = "Empty VAT Exemption Code"
            Return Nothing

          ElseIf (linha.RIsencaoCode.Trim.Length = 0 Or linha.RIsencaoCode.Trim = "M17") Then

            errorMessage = "Empty VAT Exemption Code"
            Return Nothing

          ElseIf (IsNothing(linha.GetIsencaoIva())) Then

            errorMessage = "Empty VAT Exemption"
            Return Nothing

          End If

        End If

        ' Each line price must be present, numeric and not negative. Zero is allowed.
        If (IsNothing(linha.Preco_M2)) Then

          errorMessage = "Empty Square Meter Price"
          Return Nothing

        ElseIf (Not IsNumeric(linha.Preco_M2)) Then

          errorMessage = "Invalid Square Meter Price"
          Return Nothing

        ElseIf (linha.Preco_M2 < 0) Then

          errorMessage = "Invalid Square Meter Price (<0)"
          Return Nothing

        End If

        If (IsNothing(linha.Preco_Unit)) Then

          errorMessage = "Empty Unit Price"
          Return Nothing

        ElseIf (Not IsNumeric(linha.Preco_Unit)) Then

          errorMessage = "Invalid Unit Price"
          Return Nothing

        ElseIf (linha.Preco_Unit < 0) Then

          errorMessage = "Invalid Unit Price (<0)"
          Return Nothing

        End If

        If (IsNothing(linha.PrecoBase)) Then

          errorMessage = "Empty Base Price"
          Return Nothing

        ElseIf (Not IsNumeric(linha.PrecoBase)) Then

          errorMessage = "Invalid Base Price"
          Return Nothing

        ElseIf (linha.PrecoBase < 0) Then

          errorMessage = "Invalid Base Price (<0)"
          Return Nothing

        End If

        If (IsNothing(linha.Preco_Total)) Then

          errorMessage = "Empty Total Price"
          Return Nothing

        ElseIf (Not IsNumeric(linha.Preco_Total)) Then

          errorMessage = "Invalid Total Price"
          Return Nothing

        ElseIf (linha.Preco_Total < 0) Then

          errorMessage = "Invalid Total Price (<0)"
          Return Nothing

        End If

        ' Valor_Iva may equal Preco_Total but not exceed it. A total of 50 with a VAT of 60 is
        ' rejected.
        If (IsNothing(linha.Valor_Iva)) Then

          errorMessage = "Empty Vat Amount"
          Return Nothing

        ElseIf (Not IsNumeric(linha.Valor_Iva)) Then

          errorMessage = "Invalid Vat Amount"
          Return Nothing

        ElseIf (linha.Valor_Iva < 0) Then

          errorMessage = "Invalid Vat Amount (<0)"
          Return Nothing

        ElseIf (linha.Valor_Iva > linha.Preco_Total) Then

          errorMessage = "Invalid Vat Amount ( > Base Price)"
          Return Nothing

        End If

        ' The first priced line fixes the document's tax region. Every later line must carry the
        ' same region, and a mismatch stops validation.
        If (taxCountryRegion = String.Empty) Then

          ' The region copied here has already passed the blank check above, so every later line
          ' is compared with a non-empty value. For example, a first line in PT followed by a line
          ' in PT-MA is rejected at the second line.
          taxCountryRegion = tipoIva.TaxCountryRegion

        ElseIf (taxCountryRegion <> tipoIva.TaxCountryRegion) Then

          errorMessage = "Multiple TaxCountryRegion not Allowed"
          Return Nothing

        End If

        ' Expected line VAT is Preco_Total * Taxa_Iva / 100, so 200.00 at 23 gives 46.00. The
        ' stored Valor_Iva may differ from this by up to 1.0 in absolute terms. A gap of exactly
        ' 1.0 still passes.
        Dim linhaPrecoBaseDivided As Decimal = (linha.Preco_Total * (linha.Taxa_Iva / 100))
        ' Valor_Iva is read with .Value, which the presence check above allows. Continuing the
        ' 46.00 example, a stored 45.20 is 0.80 away and passes, while 44.90 is 1.10 away and is
        ' rejected.
        If (Math.Abs(linhaPrecoBaseDivided - linha.Valor_Iva.Value) > 1.0) Then

          errorMessage = "IVA Round Errors"
          Return Nothing

        End If

        ' The sums add this computed VAT, not the stored Valor_Iva. ISE lines add to the base
        ' only. OUT lines pass validation but land in neither sum, so they are not part of the
        ' header comparison below.
        If (tipoIva.Tipo = "ISE") Then

          ' Tipo has already been limited to five codes, so each line enters exactly one of these
          ' branches, or none when the code is OUT.
          linesBaseSumIse += linha.Preco_Total

        ElseIf (tipoIva.Tipo = "RED") Then

          linesBaseSumRed += linha.Preco_Total
          linesVATSumRed += linhaPrecoBaseDivided

        ElseIf (tipoIva.Tipo = "INT") Then

          linesBaseSumInt += linha.Preco_Total
          linesVATSumInt += linhaPrecoBaseDivided

        ElseIf (tipoIva.Tipo = "NOR") Then

          linesBaseSumNor += linha.Preco_Total
          linesVATSumNor += linhaPrecoBaseDivided

        End If

      End If

    Next

    ' GetLines was required to return at least one line, but the sums can still be zero. A
    ' document whose lines are all OUT passes only if its header base, VAT and grand total each
    ' round to within 1 of 0.
    If (Brirobex.Model.DocumentoCbTable.TipoDocumentosPrecos.Contains(documentoCb.Tipo_Doc)) Then

      ' Regional sums are added into one total, so the comparison below covers all tax regions
      ' together.
      Dim linesBaseSum As Decimal = linesBaseSumIse + linesBaseSumRed + _
                                    linesBaseSumInt + linesBaseSumNor + _
                                    linesBaseSumIseAc + linesBaseSumRedAc + _
                                    linesBaseSumIntAc + linesBaseSumNorAc + _
                                    linesBaseSumIseMa + linesBaseSumRedMa + _
                                    linesBaseSumIntMa + linesBaseSumNorMa

      Dim linesVATSum As Decimal = linesVATSumRed + linesVATSumInt + _
                                   linesVATSumNor + linesVATSumRedAc + _
                                   linesVATSumIntAc + linesVATSumNorAc + _
                                   linesVATSumRedMa + linesVATSumIntMa + _
                                   linesVATSumNorMa

      ' The line total is the line base plus the computed VAT. Two NOR lines of 100 at 23 give a
      ' base of 200, a VAT of 46 and a total of 246.
      Dim linesTotalSum As Decimal = linesBaseSum + linesVATSum


      ' Both sides are rounded to whole units, away from zero, before they are compared, and a gap
      ' of up to 1 is accepted. For example, lines of 100.49 round to 100 and a header of 101.50
      ' rounds to 102; the gap of 2 is rejected.
      If (Math.Abs(Math.Round(linesBaseSum, 0, MidpointRounding.AwayFromZero) - Math.Round(documentoCb.Valor_Base.Value, 0, MidpointRounding.AwayFromZero)) > 1) Then

        ' Only this message includes both compared values, which shows the size of the gap. The
        ' VAT and grand-total messages do not.
        errorMessage = "Invalid Base Amount Sum (linesBaseSum [" & linesBaseSum & "] <> Document Base Amount [" & documentoCb.Valor_Base & "])"
        Return Nothing

      End If

      ' The VAT sums are compared in the same way. A computed 46.40 rounds to 46 and a header of
      ' 47.50 rounds to 48, so the gap of 2 is rejected, while a header of 47.49 rounds to 47 and
      ' passes.
      If (Math.Abs(Math.Round(linesVATSum, 0, MidpointRounding.AwayFromZero) - Math.Round(documentoCb.ValorIva.Value, 0, MidpointRounding.AwayFromZero)) > 1) Then

        errorMessage = "Invalid VAT Amount Sum (linesVATSum <> Document VAT Amount)"
        Return Nothing

      End If

      ' The grand total is checked against line base plus computed VAT, not against the header's
      ' own Valor_Base and ValorIva.
      If (Math.Abs(Math.Round(linesTotalSum, 0, MidpointRounding.AwayFromZero) - Math.Round(documentoCb.GrandTotal.Value, 0, MidpointRounding.AwayFromZero)) > 1) Then

        ' The comparison reads GrandTotal. A line total of 246.00 against a GrandTotal of 245.60
        ' becomes 246 against 246 and passes.
        errorMessage = "Invalid GrandTotal Amount Sum (linesTotalSum <> Document GrandTotal3D Amount)"
        Return Nothing
      End If

    End If

    ' Reaching this line means every line passed its checks and, for priced document types, all
    ' three header comparisons stayed within 1.
    Return linhas

  End Function

End Class
