' Part of the Documentos form: these routines fill one document line's discount, VAT, unit price
' and total text boxes from a product price, up to three percentage discounts and a VAT rate. The
' variants differ in what the price is multiplied by (QuantidadeTextBox or Peso_TLTextBox),
' whether an extra ValorTR amount is added, and whether results are rounded to 2 or 3 decimals.
' Each routine reads DescontosGlobaisCheckBox; when it is ticked, the line discounts are replaced
' by zero. The quantity and weight text boxes must already hold numbers that CDbl can read before
' any routine runs, because every result is derived from them. Verifica_Descontos_Totais reads a
' DESCONTOSTOTAIS flag from the CONFIGURACOES table.
Imports System.Data.SqlClient


Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rotina caso o produto seja vendido por PESO S/ AGREGADOS
    ''' Actualizado a 05-09-2016
    ''' </summary>
    Private Sub PC_Preco_PESO_S_AGR(ByVal Desc_1 As Double, ByVal Desc_2 As Double, ByVal Desc_3 As Double, ByVal TaxaIva As Double, _
                                    ByVal PrecoProd As Double)

        ' DecPrecoTotalLinha keeps the undiscounted line amount and is used only to derive the
        ' unit price. DecSubtotal holds the unit price after the discounts, and DecPrecoFinalLinha
        ' holds the rounded discounted line total.
        Dim DecTaxaIva As Double = 0, DecSubtotal As Double = 0, DecPrecoFinalLinha As Double = 0, DecPrecoTotalLinha As Double = 0

        ' Undiscounted price times quantity. Dividing it by the same quantity later gives back
        ' PrecoProd, which is shown as the unit price.
        DecPrecoTotalLinha = PrecoProd * CDbl(QuantidadeTextBox.Text)

        ' Only this branch applies Desc_1..Desc_3. The Else branch writes the same boxes from the
        ' plain price with a zero discount.
        If Not DescontosGlobaisCheckBox.Checked = True Then
            '1
            If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                ' DescontosTextBox1 serves as the running total of the per-unit discount. Each
                ' step writes it with ToString and reads it back with CDbl, so the text must stay
                ' in a format the current culture parses.
                DescontosTextBox1.Text = (PrecoProd * Desc_1 / 100).ToString
                DecSubtotal = PrecoProd - (PrecoProd * Desc_1 / 100)

                ' The second discount is taken from the already reduced subtotal, not from
                ' PrecoProd.
                DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (DecSubtotal * Desc_2 / 100)).ToString
                DecSubtotal = DecSubtotal - (DecSubtotal * Desc_2 / 100)

                DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (DecSubtotal * Desc_3 / 100)).ToString
                ' After the last step the decimal point becomes a comma. Cases 2, 3, 6 and 7 skip
                ' this Replace and leave ToString's own format.
                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                DecSubtotal = DecSubtotal - (DecSubtotal * Desc_3 / 100)

            End If

            '2
            If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                DescontosTextBox1.Text = (PrecoProd * Desc_1 / 100).ToString
                DecSubtotal = PrecoProd - (PrecoProd * Desc_1 / 100)

                DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (DecSubtotal * Desc_2 / 100)).ToString
                DecSubtotal = DecSubtotal - (DecSubtotal * Desc_2 / 100)

            End If

            '3
            If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                DescontosTextBox1.Text = (PrecoProd * Desc_1 / 100).ToString
                DecSubtotal = PrecoProd - (PrecoProd * Desc_1 / 100)

            End If

            '4
            If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                DescontosTextBox1.Text = (PrecoProd * Desc_1 / 100).ToString
                DecSubtotal = PrecoProd - (PrecoProd * Desc_1 / 100)

                DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (DecSubtotal * Desc_3 / 100)).ToString
                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                DecSubtotal = DecSubtotal - (DecSubtotal * Desc_3 / 100)
            End If

            '5
            If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                DescontosTextBox1.Text = (PrecoProd * Desc_2 / 100).ToString
                DecSubtotal = PrecoProd - (PrecoProd * Desc_2 / 100)

                DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (DecSubtotal * Desc_3 / 100)).ToString
                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                DecSubtotal = DecSubtotal - (DecSubtotal * Desc_3 / 100)
            End If

            '6
            If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                DescontosTextBox1.Text = (PrecoProd * Desc_2 / 100).ToString
                DecSubtotal = PrecoProd - (PrecoProd * Desc_2 / 100)
            End If

            '7
            If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                DescontosTextBox1.Text = (PrecoProd * Desc_3 / 100).ToString
                DecSubtotal = PrecoProd - (PrecoProd * Desc_3 / 100)
            End If

            '8
            If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                ' With no discounts, the unit subtotal is the full price and the discount text is
                ' reset to "0".
                DecSubtotal = PrecoProd
                DescontosTextBox1.Text = "0"
            End If

            '9
            DecPrecoFinalLinha = Math.Round(DecSubtotal * CDbl(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero)

            '10 - CÁLCULO DO IVA
            DecTaxaIva = (DecPrecoFinalLinha * TaxaIva) / 100
            ' VAT is charged on the rounded discounted line total and then rounded itself. With a
            ' line of 25.14 and a rate of 23, the VAT is 5.7822 and is shown as "5,78". The unit
            ' price written next is DecPrecoTotalLinha divided by quantity, so it shows the price
            ' before discounts.
            Valor_IvaTextBox.Text = Math.Round(DecTaxaIva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
            ' FIM DESCONTOS ------------------------------------------------------------------------------------------------------------
            Preco_UnitTextBox.Text = CStr(Math.Round(DecPrecoTotalLinha / CDbl(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero))
            ' The line total is written with a comma separator. The following step multiplies the
            ' per-unit discount by quantity without rounding, so 1.621 × 3 appears as "4,863"
            ' while the total shows 25.14 (8.379 × 3 = 25.137).
            Preco_TotalTextBox.Text = Math.Round(DecPrecoFinalLinha, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")

            ' TRANSFORMAR VALOR DE PRECO POR UNIDADE EM PRECO TOTAL //
            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) * CDbl(QuantidadeTextBox.Text)).ToString.Replace(".", ",")

        Else ' SE OS DESCONTOS TOTAIS ESTIVEREM ACTIVOS FAÇO ISTO...
            ' Global discounts are active, so this line carries no discount of its own.
            DescontosTextBox1.Text = "0"
            ' The line total is the plain price times quantity, rounded to 2 decimals, and VAT is
            ' computed on that figure.
            DecPrecoFinalLinha = Math.Round(PrecoProd * CDbl(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero)
            DecTaxaIva = (DecPrecoFinalLinha * TaxaIva) / 100
            Valor_IvaTextBox.Text = Math.Round(DecTaxaIva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
            ' The unit price here is also PrecoProd recovered from DecPrecoTotalLinha. A quantity
            ' of zero gives a non-finite Double rather than an exception.
            Preco_UnitTextBox.Text = CStr(Math.Round(DecPrecoTotalLinha / CDbl(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero))
            Preco_TotalTextBox.Text = Math.Round(DecPrecoFinalLinha, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
        End If
    End Sub
    ''' <summary>
    ''' Rotina caso o produto seja vendido por UNID
    ''' Actualizado a 05-09-2016
    ''' </summary>
    Private Sub PC_Preco_UNID_S_AGR(ByVal Desc_1 As Double, ByVal Desc_2 As Double, ByVal Desc_3 As Double, ByVal TaxaIva As Double, _
                               ByVal PrecoProd As Double)

        ' Line discounts are dropped when DescontosGlobaisCheckBox is ticked.
        ' Every amount is rounded to 3 decimals instead of 2.
        Dim DecTaxaIva As Double = 0, DecSubtotal As Double = 0, DecPrecoFinalLinha As Double = 0, DecPrecoTotalLinha As Double = 0

        ' DecPrecoFinalLinha starts as the undiscounted line total. Step 9 overwrites it, so its
        ' only lasting use is the copy taken on the next line.
        DecPrecoFinalLinha = PrecoProd * CDbl(QuantidadeTextBox.Text)
        ' The copy keeps the undiscounted amount for the unit price shown at the end.
        DecPrecoTotalLinha = DecPrecoFinalLinha

        '1
        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
            ' The eight discount cases run whatever the checkbox state, using the same cascading
            ' arithmetic as PC_Preco_PESO_S_AGR. The checkbox test below then overrides their
            ' results.
            DescontosTextBox1.Text = (PrecoProd * Desc_1 / 100).ToString
            DecSubtotal = PrecoProd - (PrecoProd * Desc_1 / 100)

            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (DecSubtotal * Desc_2 / 100)).ToString
            DecSubtotal = DecSubtotal - (DecSubtotal * Desc_2 / 100)

            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (DecSubtotal * Desc_3 / 100)).ToString
            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
            DecSubtotal = DecSubtotal - (DecSubtotal * Desc_3 / 100)

        End If

        '2
        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
            DescontosTextBox1.Text = (PrecoProd * Desc_1 / 100).ToString
            DecSubtotal = PrecoProd - (PrecoProd * Desc_1 / 100)

            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (DecSubtotal * Desc_2 / 100)).ToString
            DecSubtotal = DecSubtotal - (DecSubtotal * Desc_2 / 100)

        End If

        '3
        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
            DescontosTextBox1.Text = (PrecoProd * Desc_1 / 100).ToString
            DecSubtotal = PrecoProd - (PrecoProd * Desc_1 / 100)

        End If

        '4
        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
            DescontosTextBox1.Text = (PrecoProd * Desc_1 / 100).ToString
            DecSubtotal = PrecoProd - (PrecoProd * Desc_1 / 100)

            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (DecSubtotal * Desc_3 / 100)).ToString
            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
            DecSubtotal = DecSubtotal - (DecSubtotal * Desc_3 / 100)
        End If

        '5
        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
            DescontosTextBox1.Text = (PrecoProd * Desc_2 / 100).ToString
            DecSubtotal = PrecoProd - (PrecoProd * Desc_2 / 100)

            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (DecSubtotal * Desc_3 / 100)).ToString
            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
            DecSubtotal = DecSubtotal - (DecSubtotal * Desc_3 / 100)
        End If

        '6
        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
            DescontosTextBox1.Text = (PrecoProd * Desc_2 / 100).ToString
            DecSubtotal = PrecoProd - (PrecoProd * Desc_2 / 100)
        End If

        '7
        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
            DescontosTextBox1.Text = (PrecoProd * Desc_3 / 100).ToString
            DecSubtotal = PrecoProd - (PrecoProd * Desc_3 / 100)
        End If

        '8
        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
            ' With no discounts, the subtotal is the full unit price.
            DecSubtotal = PrecoProd
            DescontosTextBox1.Text = "0"
        End If

        ' SE OS DESCONTOS TOTAIS ESTIVEREM ACTIVOS FAÇO ISTO...
        If DescontosGlobaisCheckBox.Checked = True Then
            ' Because this test comes after the cases, it discards any discount they computed. It
            ' resets the subtotal to PrecoProd and the discount text to "0", which the final
            ' quantity scaling keeps at 0.
            DecSubtotal = PrecoProd
            DescontosTextBox1.Text = "0"
        End If

        '9
        DecPrecoFinalLinha = Math.Round(DecSubtotal * CDbl(QuantidadeTextBox.Text), 3, MidpointRounding.AwayFromZero)

        '10 - CÁLCULO DO IVA
        DecTaxaIva = (DecPrecoFinalLinha * TaxaIva) / 100
        ' The VAT uses the 3-decimal line total. For example, 3 units at 1.2345 give 3.7035; at a
        ' rate of 23, the VAT of 0.851805 is shown as "0,852".
        Valor_IvaTextBox.Text = Math.Round(DecTaxaIva, 3, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
        ' FIM DESCONTOS ------------------------------------------------------------------------------------------------------------
        Preco_UnitTextBox.Text = CStr(Math.Round(DecPrecoTotalLinha / CDbl(QuantidadeTextBox.Text), 3, MidpointRounding.AwayFromZero))
        ' The discount text is then scaled from a per-unit amount to a line amount by multiplying
        ' by quantity.
        Preco_TotalTextBox.Text = Math.Round(DecPrecoFinalLinha, 3, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")

        ' TRANSFORMAR VALOR DE PRECO POR UNIDADE EM PRECO TOTAL //
        DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) * CDbl(QuantidadeTextBox.Text)).ToString.Replace(".", ",")
    End Sub
    ''' <summary>
    ''' Rotina caso o produto seja vendido por ML
    ''' Actualizado a 05-09-2016
    ''' </summary>
    Private Sub PC_Preco_ML_S_AGR(ByVal Desc_1 As Double, ByVal Desc_2 As Double, ByVal Desc_3 As Double, ByVal TaxaIva As Double, _
                               ByVal PrecoProd As Double)

        ' Same steps, rounding and checkbox handling as PC_Preco_PESO_S_AGR, with
        ' QuantidadeTextBox as the multiplier and discounts computed per unit.
        Dim DecTaxaIva As Double = 0, DecSubtotal As Double = 0, DecPrecoFinalLinha As Double = 0, DecPrecoTotalLinha As Double = 0

        ' Undiscounted price times quantity, kept only to derive the unit price.
        DecPrecoTotalLinha = PrecoProd * CDbl(QuantidadeTextBox.Text)

        ' Line discounts are computed only when global discounts are off.
        If Not DescontosGlobaisCheckBox.Checked = True Then
            '1
            If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                ' Cascade example: price 4 with 25% and 10% gives 1.00 off, leaving 3.00, then
                ' 0.30 off, leaving 2.70 per unit.
                DescontosTextBox1.Text = (PrecoProd * Desc_1 / 100).ToString
                DecSubtotal = PrecoProd - (PrecoProd * Desc_1 / 100)

                DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (DecSubtotal * Desc_2 / 100)).ToString
                DecSubtotal = DecSubtotal - (DecSubtotal * Desc_2 / 100)

                DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (DecSubtotal * Desc_3 / 100)).ToString
                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                DecSubtotal = DecSubtotal - (DecSubtotal * Desc_3 / 100)

            End If

            '2
            If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                DescontosTextBox1.Text = (PrecoProd * Desc_1 / 100).ToString
                DecSubtotal = PrecoProd - (PrecoProd * Desc_1 / 100)

                DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (DecSubtotal * Desc_2 / 100)).ToString
                DecSubtotal = DecSubtotal - (DecSubtotal * Desc_2 / 100)

            End If

            '3
            If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                DescontosTextBox1.Text = (PrecoProd * Desc_1 / 100).ToString
                DecSubtotal = PrecoProd - (PrecoProd * Desc_1 / 100)

            End If

            '4
            If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                DescontosTextBox1.Text = (PrecoProd * Desc_1 / 100).ToString
                DecSubtotal = PrecoProd - (PrecoProd * Desc_1 / 100)

                DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (DecSubtotal * Desc_3 / 100)).ToString
                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                DecSubtotal = DecSubtotal - (DecSubtotal * Desc_3 / 100)
            End If

            '5
            If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                DescontosTextBox1.Text = (PrecoProd * Desc_2 / 100).ToString
                DecSubtotal = PrecoProd - (PrecoProd * Desc_2 / 100)

                DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (DecSubtotal * Desc_3 / 100)).ToString
                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                DecSubtotal = DecSubtotal - (DecSubtotal * Desc_3 / 100)
            End If

            '6
            If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                DescontosTextBox1.Text = (PrecoProd * Desc_2 / 100).ToString
                DecSubtotal = PrecoProd - (PrecoProd * Desc_2 / 100)
            End If

            '7
            If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                DescontosTextBox1.Text = (PrecoProd * Desc_3 / 100).ToString
                DecSubtotal = PrecoProd - (PrecoProd * Desc_3 / 100)
            End If

            '8
            If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                ' No discounts, so the unit subtotal equals the price.
                DecSubtotal = PrecoProd
                DescontosTextBox1.Text = "0"
            End If

            '9
            DecPrecoFinalLinha = Math.Round(DecSubtotal * CDbl(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero)

            '10 - CÁLCULO DO IVA
            DecTaxaIva = (DecPrecoFinalLinha * TaxaIva) / 100
            ' VAT is taken on the rounded discounted line. With 2.70 × 2 = 5.40 and a rate of 23,
            ' it is 1.242, shown as "1,24".
            Valor_IvaTextBox.Text = Math.Round(DecTaxaIva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
            ' FIM DESCONTOS ------------------------------------------------------------------------------------------------------------
            Preco_UnitTextBox.Text = CStr(Math.Round(DecPrecoTotalLinha / CDbl(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero))
            ' The per-unit discount written above is multiplied by quantity afterwards. In the
            ' example, 1.30 × 2 = 2.6.
            Preco_TotalTextBox.Text = Math.Round(DecPrecoFinalLinha, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")

            ' TRANSFORMAR VALOR DE PRECO POR UNIDADE EM PRECO TOTAL //
            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) * CDbl(QuantidadeTextBox.Text)).ToString.Replace(".", ",")

        Else ' SE OS DESCONTOS TOTAIS ESTIVEREM ACTIVOS FAÇO ISTO...
            ' With global discounts on, the line shows no discount, and the totals use the
            ' undiscounted price.
            DescontosTextBox1.Text = "0"
            DecPrecoFinalLinha = Math.Round(PrecoProd * CDbl(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero)
            DecTaxaIva = (DecPrecoFinalLinha * TaxaIva) / 100
            Valor_IvaTextBox.Text = Math.Round(DecTaxaIva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
            ' The unit price divides the undiscounted line by QuantidadeTextBox, which must be
            ' numeric and non-zero for a finite value.
            Preco_UnitTextBox.Text = CStr(Math.Round(DecPrecoTotalLinha / CDbl(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero))
            Preco_TotalTextBox.Text = Math.Round(DecPrecoFinalLinha, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
        End If
    End Sub
    ''' <summary>
    ''' Rotina caso o produto seja vendido por PESO + TARA
    ''' Actualizado a 05-09-2016
    ''' </summary>
    Private Sub VS_Preco_PESO_C_AGR(ByVal Desc_1 As Double, ByVal Desc_2 As Double, ByVal Desc_3 As Double, ByVal TaxaIva As Double, _
    ByVal ValorTR As Double, ByVal PrecoProd As Double)

        ' Here the price multiplies the weight in Peso_TLTextBox, and ValorTR is added once per
        ' line, not per unit.
        Dim DecTaxaIva As Double = 0, DecSubtotal As Double = 0, DecPrecoFinalLinha As Double = 0, DecPrecoTotalLinha As Double = 0

        ' Undiscounted line amount, which includes ValorTR. It is later divided by
        ' QuantidadeTextBox, not by the weight, to give the unit price.
        DecPrecoTotalLinha = (PrecoProd * CDbl(Peso_TLTextBox.Text)) + ValorTR

        ' Unlike the per-unit routines, the discounts here apply to the whole line, ValorTR
        ' included.
        If Not DescontosGlobaisCheckBox.Checked = True Then

            ' The line amount starts as weight times price plus ValorTR. For example, 5 × 2 + 1 =
            ' 11.
            DecPrecoFinalLinha = (PrecoProd * CDbl(Peso_TLTextBox.Text)) + ValorTR

            '1
            If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                ' Cascade on the whole line: with 11 and discounts of 10% then 5%, 1.1 off leaves
                ' 9.9, and 0.495 off leaves 9.405. The total discount is 1.595, already a line
                ' amount.
                DescontosTextBox1.Text = (DecPrecoFinalLinha * Desc_1 / 100).ToString
                DecSubtotal = DecPrecoFinalLinha - (DecPrecoFinalLinha * Desc_1 / 100)

                DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (DecSubtotal * Desc_2 / 100)).ToString
                DecSubtotal = DecSubtotal - (DecSubtotal * Desc_2 / 100)

                DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (DecSubtotal * Desc_3 / 100)).ToString
                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                DecSubtotal = DecSubtotal - (DecSubtotal * Desc_3 / 100)

            End If

            '2
            If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                DescontosTextBox1.Text = (DecPrecoFinalLinha * Desc_1 / 100).ToString
                DecSubtotal = DecPrecoFinalLinha - (DecPrecoFinalLinha * Desc_1 / 100)

                DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (DecSubtotal * Desc_2 / 100)).ToString
                DecSubtotal = DecSubtotal - (DecSubtotal * Desc_2 / 100)
            End If

            '3
            If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                DescontosTextBox1.Text = (DecPrecoFinalLinha * Desc_1 / 100).ToString
                DecSubtotal = DecPrecoFinalLinha - (DecPrecoFinalLinha * Desc_1 / 100)
            End If

            '4
            If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                DescontosTextBox1.Text = (DecPrecoFinalLinha * Desc_1 / 100).ToString
                DecSubtotal = DecPrecoFinalLinha - (DecPrecoFinalLinha * Desc_1 / 100)

                DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (DecSubtotal * Desc_3 / 100)).ToString
                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                DecSubtotal = DecSubtotal - (DecSubtotal * Desc_3 / 100)
            End If

            '5
            If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                DescontosTextBox1.Text = (DecPrecoFinalLinha * Desc_2 / 100).ToString
                DecSubtotal = DecPrecoFinalLinha - (DecPrecoFinalLinha * Desc_2 / 100)

                DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (DecSubtotal * Desc_3 / 100)).ToString
                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                DecSubtotal = DecSubtotal - (DecSubtotal * Desc_3 / 100)

            End If

            '6
            If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                DescontosTextBox1.Text = (DecPrecoFinalLinha * Desc_2 / 100).ToString
                DecSubtotal = DecPrecoFinalLinha - (DecPrecoFinalLinha * Desc_2 / 100)
            End If

            '7
            If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                DescontosTextBox1.Text = (DecPrecoFinalLinha * Desc_3 / 100).ToString
                DecSubtotal = DecPrecoFinalLinha - (DecPrecoFinalLinha * Desc_3 / 100)
            End If

            '8
            If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                ' No discounts, so the subtotal is the whole line including ValorTR.
                DecSubtotal = DecPrecoFinalLinha
                DescontosTextBox1.Text = "0"
            End If

            '9
            DecPrecoFinalLinha = Math.Round(DecSubtotal, 2, MidpointRounding.AwayFromZero)

            '10 - CÁLCULO DO IVA SOBRE O PREÇO DO PRODUTO + TARA
            DecTaxaIva = (DecPrecoFinalLinha * TaxaIva) / 100
            ' VAT falls on the discounted line that includes ValorTR. In the example, 9.41 at a
            ' rate of 23 gives 2.1643, shown as "2,16".
            Valor_IvaTextBox.Text = Math.Round(DecTaxaIva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
            ' FIM DESCONTOS - SERIE
            Preco_UnitTextBox.Text = CStr(Math.Round(DecPrecoTotalLinha / CDbl(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero))
            ' This routine has no quantity scaling step, because the discount text already refers
            ' to the whole line. The unit price is the undiscounted line over quantity; in the
            ' example, with quantity 2, it is 11 / 2 = 5.5.
            Preco_TotalTextBox.Text = Math.Round(DecPrecoFinalLinha, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")

        Else ' SE OS DESCONTOS GLOBAIS ESTIVEREM ACTIVOS FAÇO ISTO..
            ' With global discounts on, the line total is weight times price plus ValorTR, rounded
            ' to 2 decimals, with no discount.
            DescontosTextBox1.Text = "0"
            DecPrecoFinalLinha = Math.Round((PrecoProd * CDbl(Peso_TLTextBox.Text)) + ValorTR, 2, MidpointRounding.AwayFromZero)
            DecTaxaIva = (DecPrecoFinalLinha * TaxaIva) / 100
            Valor_IvaTextBox.Text = Math.Round(DecTaxaIva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
            ' The unit price still divides the weight-based amount by QuantidadeTextBox, so that
            ' box must be numeric and non-zero.
            Preco_UnitTextBox.Text = CStr(Math.Round(DecPrecoTotalLinha / CDbl(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero))
            Preco_TotalTextBox.Text = Math.Round(DecPrecoFinalLinha, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
        End If
    End Sub
    ''' <summary>
    ''' Rotina caso o produto seja vendido por UNID + PESO/TARA
    ''' Actualizado a 05-09-2016
    ''' </summary>
    Private Sub VS_Preco_UNID_C_AGR(ByVal Desc_1 As Double, ByVal Desc_2 As Double, ByVal Desc_3 As Double, ByVal TaxaIva As Double, _
       ByVal ValorTR As Double, ByVal PrecoProd As Double)

        ' Same structure as VS_Preco_PESO_C_AGR, but the price multiplies QuantidadeTextBox, and
        ' each case writes its result back into DecPrecoFinalLinha.
        Dim DecTaxaIva As Double = 0, DecSubtotal As Double = 0, DecPrecoFinalLinha As Double = 0, DecPrecoTotalLinha As Double = 0

        ' Undiscounted line, quantity times price plus ValorTR, used for the unit price at the
        ' end.
        DecPrecoTotalLinha = (PrecoProd * CDbl(QuantidadeTextBox.Text)) + ValorTR

        ' Discounts apply only when global discounts are off, and they act on the whole line
        ' including ValorTR.
        If Not DescontosGlobaisCheckBox.Checked = True Then

            ' For example, 3 units at 4 plus a ValorTR of 2 gives 14.
            DecPrecoFinalLinha = (PrecoProd * CDbl(QuantidadeTextBox.Text)) + ValorTR

            '1
            If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                ' Full cascade on the line amount. Step 9 rounds the discounted line, which this
                ' case copies back into DecPrecoFinalLinha.
                DescontosTextBox1.Text = (DecPrecoFinalLinha * Desc_1 / 100).ToString
                DecSubtotal = DecPrecoFinalLinha - (DecPrecoFinalLinha * Desc_1 / 100)

                DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (DecSubtotal * Desc_2 / 100)).ToString
                DecSubtotal = DecSubtotal - (DecSubtotal * Desc_2 / 100)

                DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (DecSubtotal * Desc_3 / 100)).ToString
                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                DecSubtotal = DecSubtotal - (DecSubtotal * Desc_3 / 100)

                ' Later cases test only the discount values, so this overwrite does not change
                ' which case runs.
                DecPrecoFinalLinha = DecSubtotal
            End If

            '2
            If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                ' Only this case rounds the first discount before storing it, while the subtotal
                ' uses the unrounded amount. With 14 and 12.345%, the text holds 1.73 but 1.7283
                ' is subtracted, so the displayed discount and the total can differ by a fraction
                ' of a cent.
                DescontosTextBox1.Text = Math.Round((DecPrecoFinalLinha * Desc_1 / 100), 2, MidpointRounding.AwayFromZero).ToString
                DecSubtotal = DecPrecoFinalLinha - (DecPrecoFinalLinha * Desc_1 / 100)

                DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (DecSubtotal * Desc_2 / 100)).ToString
                DecSubtotal = DecSubtotal - (DecSubtotal * Desc_2 / 100)
                DecPrecoFinalLinha = DecSubtotal
            End If

            '3
            If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                DescontosTextBox1.Text = (DecPrecoFinalLinha * Desc_1 / 100).ToString
                ' Val reads the text with '.' as the only decimal separator and stops at the first
                ' other character. Dividing by it and multiplying by the same value on the next
                ' line returns the discounted line total apart from floating-point error.
                DecSubtotal = (DecPrecoFinalLinha - (DecPrecoFinalLinha * Desc_1 / 100)) / Val(QuantidadeTextBox.Text)
                ' Turns the per-unit figure back into the line total used by step 9.
                DecPrecoFinalLinha = DecSubtotal * Val(QuantidadeTextBox.Text)
            End If

            '4
            If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                DescontosTextBox1.Text = (DecPrecoFinalLinha * Desc_1 / 100).ToString
                DecSubtotal = DecPrecoFinalLinha - (DecPrecoFinalLinha * Desc_1 / 100)

                DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (DecSubtotal * Desc_3 / 100)).ToString
                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                DecSubtotal = DecSubtotal - (DecSubtotal * Desc_3 / 100)
                DecPrecoFinalLinha = DecSubtotal
            End If

            '5
            If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                DescontosTextBox1.Text = (DecPrecoFinalLinha * Desc_2 / 100).ToString
                DecSubtotal = DecPrecoFinalLinha - (DecPrecoFinalLinha * Desc_2 / 100)

                DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (DecSubtotal * Desc_3 / 100)).ToString
                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                DecSubtotal = DecSubtotal - (DecSubtotal * Desc_3 / 100)
                DecPrecoFinalLinha = DecSubtotal
            End If

            '6
            If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                DescontosTextBox1.Text = (DecPrecoFinalLinha * Desc_2 / 100).ToString
                DecSubtotal = DecPrecoFinalLinha - (DecPrecoFinalLinha * Desc_2 / 100)
                DecPrecoFinalLinha = DecSubtotal
            End If

            '7
            If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                DescontosTextBox1.Text = (DecPrecoFinalLinha * Desc_3 / 100).ToString
                DecSubtotal = DecPrecoFinalLinha - (DecPrecoFinalLinha * Desc_3 / 100)
                DecPrecoFinalLinha = DecSubtotal
            End If

            '8
            If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                ' As in case 3, the line total is divided and multiplied by the same Val result,
                ' so for a non-zero quantity it stays the undiscounted line including ValorTR.
                DecSubtotal = DecPrecoFinalLinha / Val(QuantidadeTextBox.Text)
                DescontosTextBox1.Text = "0"
                DecPrecoFinalLinha = DecSubtotal * Val(QuantidadeTextBox.Text)
            End If

            '9
            DecPrecoFinalLinha = Math.Round(DecPrecoFinalLinha, 2, MidpointRounding.AwayFromZero)

            '10 - CÁLCULO DO IVA SOBRE O PREÇO DO PRODUTO + TARA
            DecTaxaIva = (DecPrecoFinalLinha * TaxaIva) / 100
            ' VAT is computed on the rounded line total. For example, 14 with no discounts at a
            ' rate of 6 gives 0.84.
            Valor_IvaTextBox.Text = Math.Round(DecTaxaIva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
            ' FIM DESCONTOS - SERIE
            Preco_UnitTextBox.Text = CStr(Math.Round(DecPrecoTotalLinha / CDbl(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero))
            ' The discount text is not scaled by quantity here, since the cascade already worked
            ' on the whole line.
            Preco_TotalTextBox.Text = Math.Round(DecPrecoFinalLinha, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
        Else
            ' Global discounts on: no line discount, and the total is price times quantity plus
            ' ValorTR, rounded to 2 decimals.
            DescontosTextBox1.Text = "0"
            DecPrecoFinalLinha = Math.Round((PrecoProd * CDbl(QuantidadeTextBox.Text)) + ValorTR, 2, MidpointRounding.AwayFromZero)
            DecTaxaIva = (DecPrecoFinalLinha * TaxaIva) / 100
            Valor_IvaTextBox.Text = Math.Round(DecTaxaIva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
            ' The unit price includes the per-line ValorTR spread over the quantity. For example,
            ' 14 / 3 is shown as 4.67.
            Preco_UnitTextBox.Text = CStr(Math.Round(DecPrecoTotalLinha / CDbl(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero))
            Preco_TotalTextBox.Text = Math.Round(DecPrecoFinalLinha, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
        End If
    End Sub

    ''' <summary>
    ''' Declared without an As clause, so under default settings the result is returned as Object.
    ''' Nothing in these routines calls it; they read DescontosGlobaisCheckBox instead.
    ''' </summary>
    Private Function Verifica_Descontos_Totais()
        ' Reads the DESCONTOSTOTAIS column of CONFIGURACOES as a Boolean scalar through the shared
        ' helper, passing the error text to use if the query fails.
        Return Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_Boolean("SELECT DESCONTOSTOTAIS FROM CONFIGURACOES", "", _
        "Erro ao verificar descontos sobre total de linha!", False)
    End Function
End Class
