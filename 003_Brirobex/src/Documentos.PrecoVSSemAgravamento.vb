' Computes one document line's prices from a product price and a measure (linear metres, weight,
' units, area or a perimeter), and writes the discount amount, VAT, unit price and total into the
' form's text boxes instead of returning values. Each routine builds a gross amount, applies up to
' three percentage discounts in cascade, rounds to two places away from zero, and takes VAT from
' the rounded total. In three routines Verifica_Descontos_Totais decides whether ValorTR is
' discounted, and in the other two DescontosGlobaisCheckBox decides. Each unit price is the
' undiscounted amount, ValorTR included, divided by QuantidadeTextBox.
Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prices a line measured in linear metres. MLineares is divided by 1000 and then multiplied by
    ''' PrecoProd and the quantity. Discounts cascade, each taking its percentage from what the
    ''' previous ones left, and every result goes to a form text box.
    ''' </summary>
    Private Sub VS_Preco_ML_C_AGR_SERVIÇOS(ByVal Desc_1 As Double, _
                                 ByVal Desc_2 As Double, _
                                 ByVal Desc_3 As Double, _
                                 ByVal TaxaIva As Double, _
                                 ByVal ValorTR As Double, _
                                 ByVal Categoria As String, _
                                 ByVal PrecoProd As Double, _
                                 ByVal MLineares As Double)

        Dim Total_Iva As Double = 0
        Dim Total_Liquido As Double = 0
        ' Total_Peça_iliquido_S_iva is reused. It first holds the gross amount that the discounts
        ' act on, and later the rounded final total that VAT and the total box are based on.
        ' Total_Liquido carries the running net through the discount steps.
        Dim Total_Peça_iliquido_S_iva As Double = 0

        Dim M2 As Double = CDbl(AreaTextBox.Text)
        ' This value never has a discount applied. ValorTR is the line's works total, already
        ' counted for every piece, so it is added once. With PrecoProd 20, MLineares 1500, ValorTR
        ' 5 and quantity 4, it is 20 × 1.5 × 4 + 5 = 125, and the unit price is 31.25.
        Dim Preco_Uni_Com_Transporte = PrecoProd * (MLineares / 1000) * CDbl(QuantidadeTextBox.Text) + ValorTR

        ' When Verifica_Descontos_Totais returns True, ValorTR is inside the amount the discounts
        ' cut. When it returns False, ValorTR is kept out here and added back after rounding, so
        ' it is never discounted. With PrecoProd 20, MLineares 1500, quantity 4, ValorTR 5 and a
        ' single 10 % discount, True gives 125 − 12.5 = 112.5, and False gives 120 − 12 + 5 = 113.
        If Verifica_Descontos_Totais() = True Then

            ' CDbl reads the quantity with the current culture's number format and throws
            ' InvalidCastException on empty or non-numeric text, before anything has been written
            ' to the form.
            Total_Peça_iliquido_S_iva = (PrecoProd * (MLineares / 1000)) * CDbl(QuantidadeTextBox.Text) + ValorTR
        Else

            Total_Peça_iliquido_S_iva = (PrecoProd * (MLineares / 1000)) * CDbl(QuantidadeTextBox.Text)
        End If

        ' The eight If blocks below cover every combination of zero and positive discounts, so for
        ' non-negative inputs exactly one of them runs. A negative discount matches none of them,
        ' which leaves Total_Liquido at 0 and the discount box as it was.
        If (Desc_1 > 0) And (Desc_2 > 0) And (Desc_3 > 0) Then

            ' The discount box accumulates the money taken off, not a percentage, and each step
            ' reads it back with CDbl before adding the next amount. With a gross of 100 and
            ' discounts of 10, 5 and 2, the steps take 10, 4.5 and 1.71, leaving 83.79, and the
            ' box ends at 16.21.
            DescontosTextBox1.Text = ((Total_Peça_iliquido_S_iva * Desc_1) / 100).ToString
            Total_Liquido = Total_Peça_iliquido_S_iva - ((Total_Peça_iliquido_S_iva * Desc_1) / 100)
            ' Desc_2 is a percentage of what Desc_1 left, not of the gross, so 10 and 5 together
            ' take 14.5 % rather than 15 %.
            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (Total_Liquido * Desc_2) / 100).ToString
            Total_Liquido = Total_Liquido - ((Total_Liquido * Desc_2) / 100)
            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (Total_Liquido * Desc_3) / 100).ToString
            ' This replacement is the last change to the box in this branch and comes after every
            ' CDbl read-back of it.
            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
            Total_Liquido = Total_Liquido - ((Total_Liquido * Desc_3) / 100)

        End If

        ' Two chained discounts. For example, 200 with 10 and 20 becomes 180 and then 144, and the
        ' box shows 56.
        If (Desc_1 > 0) And (Desc_2 > 0) And (Desc_3 = 0) Then

            DescontosTextBox1.Text = ((Total_Peça_iliquido_S_iva * Desc_1) / 100).ToString
            Total_Liquido = Total_Peça_iliquido_S_iva - ((Total_Peça_iliquido_S_iva * Desc_1) / 100)
            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (Total_Liquido * Desc_2) / 100).ToString
            Total_Liquido = Total_Liquido - ((Total_Liquido * Desc_2) / 100)

        End If

        ' A single discount is a plain percentage of the gross: 8 % of 250 puts 20 in the box and
        ' leaves 230.
        If (Desc_1 > 0) And (Desc_2 = 0) And (Desc_3 = 0) Then

            DescontosTextBox1.Text = ((Total_Peça_iliquido_S_iva * Desc_1) / 100).ToString
            Total_Liquido = Total_Peça_iliquido_S_iva - ((Total_Peça_iliquido_S_iva * Desc_1) / 100)

        End If

        ' Desc_2 is zero here, so Desc_3 acts directly on what Desc_1 left.
        If (Desc_1 > 0) And (Desc_2 = 0) And (Desc_3 > 0) Then

            DescontosTextBox1.Text = ((Total_Peça_iliquido_S_iva * Desc_1) / 100).ToString
            Total_Liquido = Total_Peça_iliquido_S_iva - ((Total_Peça_iliquido_S_iva * Desc_1) / 100)
            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (Total_Liquido * Desc_3) / 100).ToString
            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
            Total_Liquido = Total_Liquido - ((Total_Liquido * Desc_3) / 100)

        End If

        ' With Desc_1 at zero, Desc_2 takes the first step on the gross and Desc_3 takes the
        ' second on the remainder.
        If (Desc_1 = 0) And (Desc_2 > 0) And (Desc_3 > 0) Then

            DescontosTextBox1.Text = ((Total_Peça_iliquido_S_iva * Desc_2) / 100).ToString
            Total_Liquido = Total_Peça_iliquido_S_iva - ((Total_Peça_iliquido_S_iva * Desc_2) / 100)
            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (Total_Liquido * Desc_3) / 100).ToString
            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
            Total_Liquido = Total_Liquido - ((Total_Liquido * Desc_3) / 100)

        End If

        ' The Desc_2-only and Desc_3-only cases work like the Desc_1-only case: one percentage of
        ' the gross.
        If (Desc_1 = 0) And (Desc_2 > 0) And (Desc_3 = 0) Then

            DescontosTextBox1.Text = ((Total_Peça_iliquido_S_iva * Desc_2) / 100).ToString
            Total_Liquido = Total_Peça_iliquido_S_iva - ((Total_Peça_iliquido_S_iva * Desc_2) / 100)

        End If

        If (Desc_1 = 0) And (Desc_2 = 0) And (Desc_3 > 0) Then

            DescontosTextBox1.Text = ((Total_Peça_iliquido_S_iva * Desc_3) / 100).ToString
            Total_Liquido = Total_Peça_iliquido_S_iva - ((Total_Peça_iliquido_S_iva * Desc_3) / 100)

        End If


        ' With no discounts the net equals the gross, and the box is set to 0 so it does not show
        ' an amount from an earlier calculation.
        If (Desc_1 = 0) And (Desc_2 = 0) And (Desc_3 = 0) Then

            Total_Liquido = Total_Peça_iliquido_S_iva
            DescontosTextBox1.Text = "0"

        End If

        ' Rounding to two places happens once, on the discounted amount, and VAT is taken from
        ' that rounded figure, so VAT and the total rest on the same cents. AwayFromZero sends
        ' halves up: 0.125 becomes 0.13, where the default banker's rounding would give 0.12.
        If Verifica_Descontos_Totais() = True Then

            Total_Peça_iliquido_S_iva = Math.Round(Total_Liquido, 2, MidpointRounding.AwayFromZero)

        Else

            ' Here ValorTR is added once for the whole line, as in the True branch.
            Total_Peça_iliquido_S_iva = Math.Round(Total_Liquido, 2, MidpointRounding.AwayFromZero) + ValorTR

        End If
        ' TaxaIva is a percentage, so a total of 113 at 23 gives 25.99.
        Total_Iva = Total_Peça_iliquido_S_iva * TaxaIva / 100

        'Valor Iva
        Valor_IvaTextBox.Text = Math.Round(Total_Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")

        'Preço Unitário Com Desconto...
        If Verifica_Descontos_Totais() = True Then

            ' The Double is assigned straight to Text and is formatted with the current culture. A
            ' quantity of 0 makes the Double division yield Infinity or NaN rather than throw.
            Preco_UnitTextBox.Text = Math.Round((Preco_Uni_Com_Transporte) / CDbl(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero)

        Else


            Preco_UnitTextBox.Text = Math.Round((Preco_Uni_Com_Transporte) / CDbl(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero)

        End If


        'Preço Total...
        Preco_TotalTextBox.Text = Math.Round(Total_Peça_iliquido_S_iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")

    End Sub

    ''' <summary>
    ''' Prices a line by weight: PrecoProd per unit of the value in Peso_TLTextBox, plus ValorTR.
    ''' ValorTR is always part of the amount that gets discounted, and DescontosGlobaisCheckBox
    ''' alone decides whether the three line discounts are applied at all.
    ''' </summary>
    Private Sub VS_Preco_PESO_S_AGR(ByVal Desc_1 As Double, _
                                    ByVal Desc_2 As Double, _
                                    ByVal Desc_3 As Double, _
                                    ByVal TaxaIva As Double, _
                                    ByVal ValorTR As Double, _
                                    ByVal PrecoProd As Double)

        Dim Total_Iva As Double = 0
        Dim Total_Liquido As Double = 0
        Dim Total_Peça_iliquido_S_iva As Double = 0
        ' For example, weight 50 at 2 with ValorTR 10 gives 110, and over 5 pieces the unit price
        ' shows 22. The weight is not multiplied by the quantity; the quantity is used only as the
        ' divisor for the unit price.
        Dim Preco_Uni_Com_Transporte = PrecoProd * CDbl(Peso_TLTextBox.Text) + ValorTR

        ' Unchecked: the line's own discounts apply, through the same cascade as in the other
        ' routines.
        If DescontosGlobaisCheckBox.Checked = False Then

            Total_Peça_iliquido_S_iva = PrecoProd * CDbl(Peso_TLTextBox.Text) + ValorTR

            ' Each later percentage acts on the remainder: 110 with 10, 10 and 10 leaves 99, 89.1
            ' and then 80.19, and the box ends at 29.81.
            If (Desc_1 > 0) And (Desc_2 > 0) And (Desc_3 > 0) Then

                DescontosTextBox1.Text = ((Total_Peça_iliquido_S_iva * Desc_1) / 100).ToString
                Total_Liquido = Total_Peça_iliquido_S_iva - ((Total_Peça_iliquido_S_iva * Desc_1) / 100)
                DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (Total_Liquido * Desc_2) / 100).ToString
                Total_Liquido = Total_Liquido - ((Total_Liquido * Desc_2) / 100)
                DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (Total_Liquido * Desc_3) / 100).ToString
                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                Total_Liquido = Total_Liquido - ((Total_Liquido * Desc_3) / 100)

            End If

            If (Desc_1 > 0) And (Desc_2 > 0) And (Desc_3 = 0) Then

                DescontosTextBox1.Text = ((Total_Peça_iliquido_S_iva * Desc_1) / 100).ToString
                Total_Liquido = Total_Peça_iliquido_S_iva - ((Total_Peça_iliquido_S_iva * Desc_1) / 100)
                DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (Total_Liquido * Desc_2) / 100).ToString
                Total_Liquido = Total_Liquido - ((Total_Liquido * Desc_2) / 100)

            End If

            If (Desc_1 > 0) And (Desc_2 = 0) And (Desc_3 = 0) Then

                DescontosTextBox1.Text = ((Total_Peça_iliquido_S_iva * Desc_1) / 100).ToString
                Total_Liquido = Total_Peça_iliquido_S_iva - ((Total_Peça_iliquido_S_iva * Desc_1) / 100)

            End If

            If (Desc_1 > 0) And (Desc_2 = 0) And (Desc_3 > 0) Then

                DescontosTextBox1.Text = ((Total_Peça_iliquido_S_iva * Desc_1) / 100).ToString
                Total_Liquido = Total_Peça_iliquido_S_iva - ((Total_Peça_iliquido_S_iva * Desc_1) / 100)
                DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (Total_Liquido * Desc_3) / 100).ToString
                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                Total_Liquido = Total_Liquido - ((Total_Liquido * Desc_3) / 100)

            End If

            If (Desc_1 = 0) And (Desc_2 > 0) And (Desc_3 > 0) Then

                DescontosTextBox1.Text = ((Total_Peça_iliquido_S_iva * Desc_2) / 100).ToString
                Total_Liquido = Total_Peça_iliquido_S_iva - ((Total_Peça_iliquido_S_iva * Desc_2) / 100)
                DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (Total_Liquido * Desc_3) / 100).ToString
                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                Total_Liquido = Total_Liquido - ((Total_Liquido * Desc_3) / 100)

            End If

            If (Desc_1 = 0) And (Desc_2 > 0) And (Desc_3 = 0) Then

                DescontosTextBox1.Text = ((Total_Peça_iliquido_S_iva * Desc_2) / 100).ToString
                Total_Liquido = Total_Peça_iliquido_S_iva - ((Total_Peça_iliquido_S_iva * Desc_2) / 100)

            End If

            If (Desc_1 = 0) And (Desc_2 = 0) And (Desc_3 > 0) Then

                DescontosTextBox1.Text = ((Total_Peça_iliquido_S_iva * Desc_3) / 100).ToString
                Total_Liquido = Total_Peça_iliquido_S_iva - ((Total_Peça_iliquido_S_iva * Desc_3) / 100)

            End If


            ' If all three discounts are zero, the net is the whole gross, including ValorTR.
            If (Desc_1 = 0) And (Desc_2 = 0) And (Desc_3 = 0) Then

                Total_Liquido = Total_Peça_iliquido_S_iva
                DescontosTextBox1.Text = "0"

            End If

            ' The net is rounded before VAT is computed, so the VAT box and the total box rest on
            ' the same cents.
            Total_Peça_iliquido_S_iva = Math.Round(Total_Liquido, 2, MidpointRounding.AwayFromZero)

            Total_Iva = Total_Peça_iliquido_S_iva * TaxaIva / 100

            'Valor Iva(Peças)
            Valor_IvaTextBox.Text = Math.Round(Total_Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")


            'Preço Unitário Com Desconto...
            Preco_UnitTextBox.Text = Math.Round((Preco_Uni_Com_Transporte) / CDbl(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero)

            'Preço Total
            Preco_TotalTextBox.Text = Math.Round(Total_Peça_iliquido_S_iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")


        Else

            ' Checked: Desc_1 to Desc_3 are ignored, the discount box shows 0, and the total is
            ' the gross, ValorTR included.
            DescontosTextBox1.Text = "0"

            ' The gross is rounded directly because no discount step follows it.
            Total_Peça_iliquido_S_iva = Math.Round(PrecoProd * CDbl(Peso_TLTextBox.Text) + ValorTR, 2, MidpointRounding.AwayFromZero)

            Total_Iva = Total_Peça_iliquido_S_iva * TaxaIva / 100

            'Valor Iva(Peças)
            Valor_IvaTextBox.Text = Math.Round(Total_Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")


            'Preço Unitário Com Desconto...
            Preco_UnitTextBox.Text = Math.Round((Preco_Uni_Com_Transporte) / CDbl(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero)

            'Preço Total
            Preco_TotalTextBox.Text = Math.Round(Total_Peça_iliquido_S_iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")

        End If

    End Sub


    ''' <summary>
    ''' Prices a line by units: PrecoProd times QuantidadeTextBox, plus ValorTR. It uses the same
    ''' DescontosGlobaisCheckBox switch and the same discount cascade as the weight routine.
    ''' </summary>
    Private Sub VS_Preco_UNID_S_AGR(ByVal Desc_1 As Double, _
                                    ByVal Desc_2 As Double, _
                                    ByVal Desc_3 As Double, _
                                    ByVal TaxaIva As Double, _
                                    ByVal ValorTR As Double, _
                                    ByVal PrecoProd As Double)

        Dim Total_Iva As Double = 0
        Dim Total_Liquido As Double = 0
        Dim Total_Peça_iliquido_S_iva As Double = 0
        ' For example, PrecoProd 12.5, quantity 8 and ValorTR 4 give 104, so each unit shows 13,
        ' with ValorTR spread over the pieces.
        Dim Preco_Uni_Com_Transporte = PrecoProd * CDbl(QuantidadeTextBox.Text) + ValorTR
        If DescontosGlobaisCheckBox.Checked = False Then

            ' ValorTR is included in the amount the discounts act on, so a 10 % discount on 104
            ' takes 10.4, not 10.
            Total_Peça_iliquido_S_iva = PrecoProd * CDbl(QuantidadeTextBox.Text) + ValorTR

            If (Desc_1 > 0) And (Desc_2 > 0) And (Desc_3 > 0) Then

                DescontosTextBox1.Text = ((Total_Peça_iliquido_S_iva * Desc_1) / 100).ToString
                Total_Liquido = Total_Peça_iliquido_S_iva - ((Total_Peça_iliquido_S_iva * Desc_1) / 100)
                DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (Total_Liquido * Desc_2) / 100).ToString
                Total_Liquido = Total_Liquido - ((Total_Liquido * Desc_2) / 100)
                DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (Total_Liquido * Desc_3) / 100).ToString
                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                Total_Liquido = Total_Liquido - ((Total_Liquido * Desc_3) / 100)

            End If

            If (Desc_1 > 0) And (Desc_2 > 0) And (Desc_3 = 0) Then

                DescontosTextBox1.Text = ((Total_Peça_iliquido_S_iva * Desc_1) / 100).ToString
                Total_Liquido = Total_Peça_iliquido_S_iva - ((Total_Peça_iliquido_S_iva * Desc_1) / 100)
                DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (Total_Liquido * Desc_2) / 100).ToString
                Total_Liquido = Total_Liquido - ((Total_Liquido * Desc_2) / 100)

            End If

            If (Desc_1 > 0) And (Desc_2 = 0) And (Desc_3 = 0) Then

                DescontosTextBox1.Text = ((Total_Peça_iliquido_S_iva * Desc_1) / 100).ToString
                Total_Liquido = Total_Peça_iliquido_S_iva - ((Total_Peça_iliquido_S_iva * Desc_1) / 100)

            End If

            If (Desc_1 > 0) And (Desc_2 = 0) And (Desc_3 > 0) Then

                DescontosTextBox1.Text = ((Total_Peça_iliquido_S_iva * Desc_1) / 100).ToString
                Total_Liquido = Total_Peça_iliquido_S_iva - ((Total_Peça_iliquido_S_iva * Desc_1) / 100)
                DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (Total_Liquido * Desc_3) / 100).ToString
                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                Total_Liquido = Total_Liquido - ((Total_Liquido * Desc_3) / 100)

            End If

            If (Desc_1 = 0) And (Desc_2 > 0) And (Desc_3 > 0) Then

                DescontosTextBox1.Text = ((Total_Peça_iliquido_S_iva * Desc_2) / 100).ToString
                Total_Liquido = Total_Peça_iliquido_S_iva - ((Total_Peça_iliquido_S_iva * Desc_2) / 100)
                DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (Total_Liquido * Desc_3) / 100).ToString
                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                Total_Liquido = Total_Liquido - ((Total_Liquido * Desc_3) / 100)

            End If

            If (Desc_1 = 0) And (Desc_2 > 0) And (Desc_3 = 0) Then

                DescontosTextBox1.Text = ((Total_Peça_iliquido_S_iva * Desc_2) / 100).ToString
                Total_Liquido = Total_Peça_iliquido_S_iva - ((Total_Peça_iliquido_S_iva * Desc_2) / 100)

            End If

            If (Desc_1 = 0) And (Desc_2 = 0) And (Desc_3 > 0) Then

                DescontosTextBox1.Text = ((Total_Peça_iliquido_S_iva * Desc_3) / 100).ToString
                Total_Liquido = Total_Peça_iliquido_S_iva - ((Total_Peça_iliquido_S_iva * Desc_3) / 100)

            End If


            ' No discounts: the net is the full gross, and the box is reset to 0.
            If (Desc_1 = 0) And (Desc_2 = 0) And (Desc_3 = 0) Then

                Total_Liquido = Total_Peça_iliquido_S_iva
                DescontosTextBox1.Text = "0"

            End If

            ' The net is rounded away from zero to two places, and VAT and the total both come
            ' from this rounded value.
            Total_Peça_iliquido_S_iva = Math.Round(Total_Liquido, 2, MidpointRounding.AwayFromZero)

            Total_Iva = Total_Peça_iliquido_S_iva * TaxaIva / 100

            'Valor Iva(Peças)
            Valor_IvaTextBox.Text = Math.Round(Total_Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")


            'Preço Unitário Com Desconto...
            Preco_UnitTextBox.Text = Math.Round((Preco_Uni_Com_Transporte) / CDbl(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")

            'Preço Total
            Preco_TotalTextBox.Text = Math.Round(Total_Peça_iliquido_S_iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")

        Else

            ' With global discounts checked, no line discount is taken and the box is forced to 0.
            DescontosTextBox1.Text = "0"

            ' The gross is rounded here because no discount follows. VAT and the total come from
            ' this rounded value.
            Total_Peça_iliquido_S_iva = Math.Round(PrecoProd * CDbl(QuantidadeTextBox.Text) + ValorTR, 2, MidpointRounding.AwayFromZero)

            Total_Iva = Total_Peça_iliquido_S_iva * TaxaIva / 100

            'Valor Iva(Peças)
            Valor_IvaTextBox.Text = Math.Round(Total_Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")


            'Preço Unitário Com Desconto...
            Preco_UnitTextBox.Text = Math.Round((Preco_Uni_Com_Transporte) / CDbl(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero)

            'Preço Total
            Preco_TotalTextBox.Text = Math.Round(Total_Peça_iliquido_S_iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")

        End If

    End Sub


    ''' <summary>
    ''' Prices a line by area: PrecoProd per unit of the value in AreaTextBox, used as given with no
    ''' quantity factor. Verifica_Descontos_Totais decides whether ValorTR belongs to the discount
    ''' base or is added after the discounts.
    ''' </summary>
    Private Sub VS_Preco_AREA_S_AGR(ByVal Desc_1 As Double, _
                                        ByVal Desc_2 As Double, _
                                        ByVal Desc_3 As Double, _
                                        ByVal TaxaIva As Double, _
                                        ByVal ValorTR As Double, _
                                        ByVal PrecoProd As Double)

        Dim Total_Iva As Double = 0
        Dim Total_Liquido As Double = 0
        Dim Total_Peça_iliquido_S_iva As Double = 0
        'Conta para cálculo do m2 com transporte incluido. e obtenção do preço unitário com transporte
        If Verifica_Descontos_Totais() = True Then

            ' True: ValorTR is in the base. 15 per unit over an area of 4, plus ValorTR 6, gives
            ' 66 before discounts.
            Total_Peça_iliquido_S_iva = PrecoProd * CDbl(AreaTextBox.Text) + ValorTR

        Else

            ' False: the base is 60, and ValorTR is added back in full after rounding.
            Total_Peça_iliquido_S_iva = PrecoProd * CDbl(AreaTextBox.Text)


        End If

        ' The product price is shown as given, without discount or ValorTR.
        Preco_M2TextBox.Text = (PrecoProd.ToString)

        ' The unit price base always includes ValorTR and is never discounted. It is later divided
        ' by the quantity, so 66 over 3 pieces shows 22.
        Dim Preco_Uni_Com_Transporte = PrecoProd * CDbl(AreaTextBox.Text) + ValorTR

        ' The same cascade of up to three percentage discounts as in the other routines. Each step
        ' adds its amount to the discount box.
        If (Desc_1 > 0) And (Desc_2 > 0) And (Desc_3 > 0) Then

            DescontosTextBox1.Text = ((Total_Peça_iliquido_S_iva * Desc_1) / 100).ToString
            Total_Liquido = Total_Peça_iliquido_S_iva - ((Total_Peça_iliquido_S_iva * Desc_1) / 100)
            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (Total_Liquido * Desc_2) / 100).ToString
            Total_Liquido = Total_Liquido - ((Total_Liquido * Desc_2) / 100)
            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (Total_Liquido * Desc_3) / 100).ToString
            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
            Total_Liquido = Total_Liquido - ((Total_Liquido * Desc_3) / 100)

        End If

        If (Desc_1 > 0) And (Desc_2 > 0) And (Desc_3 = 0) Then

            DescontosTextBox1.Text = ((Total_Peça_iliquido_S_iva * Desc_1) / 100).ToString
            Total_Liquido = Total_Peça_iliquido_S_iva - ((Total_Peça_iliquido_S_iva * Desc_1) / 100)
            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (Total_Liquido * Desc_2) / 100).ToString
            Total_Liquido = Total_Liquido - ((Total_Liquido * Desc_2) / 100)

        End If

        If (Desc_1 > 0) And (Desc_2 = 0) And (Desc_3 = 0) Then

            DescontosTextBox1.Text = ((Total_Peça_iliquido_S_iva * Desc_1) / 100).ToString
            Total_Liquido = Total_Peça_iliquido_S_iva - ((Total_Peça_iliquido_S_iva * Desc_1) / 100)

        End If

        If (Desc_1 > 0) And (Desc_2 = 0) And (Desc_3 > 0) Then

            DescontosTextBox1.Text = ((Total_Peça_iliquido_S_iva * Desc_1) / 100).ToString
            Total_Liquido = Total_Peça_iliquido_S_iva - ((Total_Peça_iliquido_S_iva * Desc_1) / 100)
            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (Total_Liquido * Desc_3) / 100).ToString
            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
            Total_Liquido = Total_Liquido - ((Total_Liquido * Desc_3) / 100)

        End If

        If (Desc_1 = 0) And (Desc_2 > 0) And (Desc_3 > 0) Then

            DescontosTextBox1.Text = ((Total_Peça_iliquido_S_iva * Desc_2) / 100).ToString
            Total_Liquido = Total_Peça_iliquido_S_iva - ((Total_Peça_iliquido_S_iva * Desc_2) / 100)
            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (Total_Liquido * Desc_3) / 100).ToString
            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
            Total_Liquido = Total_Liquido - ((Total_Liquido * Desc_3) / 100)

        End If

        If (Desc_1 = 0) And (Desc_2 > 0) And (Desc_3 = 0) Then

            DescontosTextBox1.Text = ((Total_Peça_iliquido_S_iva * Desc_2) / 100).ToString
            Total_Liquido = Total_Peça_iliquido_S_iva - ((Total_Peça_iliquido_S_iva * Desc_2) / 100)

        End If

        If (Desc_1 = 0) And (Desc_2 = 0) And (Desc_3 > 0) Then

            DescontosTextBox1.Text = ((Total_Peça_iliquido_S_iva * Desc_3) / 100).ToString
            Total_Liquido = Total_Peça_iliquido_S_iva - ((Total_Peça_iliquido_S_iva * Desc_3) / 100)

        End If


        ' With all discounts zero, the net equals whichever gross the check above chose.
        If (Desc_1 = 0) And (Desc_2 = 0) And (Desc_3 = 0) Then

            Total_Liquido = Total_Peça_iliquido_S_iva
            DescontosTextBox1.Text = "0"

        End If

        ' True: ValorTR already took its share of the discount. False: it is added whole after
        ' rounding, so with a 10 % discount 66 becomes 59.4, while 60 becomes 54 and then 60.
        If Verifica_Descontos_Totais() = True Then

            Total_Peça_iliquido_S_iva = Math.Round(Total_Liquido, 2, MidpointRounding.AwayFromZero)

        Else

            Total_Peça_iliquido_S_iva = Math.Round(Total_Liquido, 2, MidpointRounding.AwayFromZero) + ValorTR

        End If
        ' VAT is computed on the final rounded total, so it includes ValorTR in both cases.
        Total_Iva = Total_Peça_iliquido_S_iva * TaxaIva / 100

        'Valor Iva(Peças)
        Valor_IvaTextBox.Text = Math.Round(Total_Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")

        'Preço Unitário Com Desconto...
        If Verifica_Descontos_Totais() = True Then

            ' The area cost covers the whole line, so dividing by QuantidadeTextBox gives a price
            ' per piece. An empty or non-numeric box makes CDbl throw InvalidCastException.
            Preco_UnitTextBox.Text = Math.Round((Preco_Uni_Com_Transporte) / CDbl(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero)

        Else


            Preco_UnitTextBox.Text = Math.Round((Preco_Uni_Com_Transporte) / CDbl(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero)

        End If


        'Preço Total
        Preco_TotalTextBox.Text = Math.Round(Total_Peça_iliquido_S_iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")

    End Sub


    ''' <summary>
    ''' Prices a line by perimeter. The metres come from LarguraTextBox, AlturaTextBox and the
    ''' quantity, and PrecoProd is applied to them. Verifica_Descontos_Totais decides, as in the
    ''' area routine, whether ValorTR is discounted or added after the discounts.
    ''' </summary>
    Private Sub VS_Preco_ML_S_AGR(ByVal Desc_1 As Double, _
                                     ByVal Desc_2 As Double, _
                                     ByVal Desc_3 As Double, _
                                     ByVal TaxaIva As Double, _
                                     ByVal ValorTR As Double, _
                                     ByVal PrecoProd As Double)

        Dim Total_Iva As Double = 0
        Dim Total_Liquido As Double = 0
        Dim Total_Peça_iliquido_S_iva As Double = 0

        'Conta para cálculo do m2 com transporte incluido. e obtenção do preço unitário com transporte
        Dim M2 As Double = (CDbl(LarguraTextBox.Text) / 1000 * 2 + (CDbl(AlturaTextBox.Text) / 1000) * 2) * CDbl(QuantidadeTextBox.Text)

        ' M2 above is twice the width plus twice the height, each divided by 1000, for every piece:
        ' 1000 and 500 give 2 + 1 = 3 a piece, 9 for 3 pieces. The unit price divides it back by the
        ' quantity.
        If Verifica_Descontos_Totais() = True Then
            ' True: ValorTR is discounted along with the perimeter cost. With PrecoProd 4, M2 of 9
            ' and ValorTR 3, the base is 39.
            Total_Peça_iliquido_S_iva = (PrecoProd * M2) + ValorTR
        Else
            ' False: the base is 36, and ValorTR goes on after the discounts and the rounding.
            Total_Peça_iliquido_S_iva = (PrecoProd * M2)
        End If

        'Preço Unitário Sem Desconto...
        Dim Preco_Uni_Sem_Desconto As Double = PrecoProd * M2 + ValorTR

        ' The same discount cascade as above, acting on whichever base was chosen.
        If (Desc_1 > 0) And (Desc_2 > 0) And (Desc_3 > 0) Then

            DescontosTextBox1.Text = ((Total_Peça_iliquido_S_iva * Desc_1) / 100).ToString
            Total_Liquido = Total_Peça_iliquido_S_iva - ((Total_Peça_iliquido_S_iva * Desc_1) / 100)
            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (Total_Liquido * Desc_2) / 100).ToString
            Total_Liquido = Total_Liquido - ((Total_Liquido * Desc_2) / 100)
            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (Total_Liquido * Desc_3) / 100).ToString
            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
            Total_Liquido = Total_Liquido - ((Total_Liquido * Desc_3) / 100)

        End If

        If (Desc_1 > 0) And (Desc_2 > 0) And (Desc_3 = 0) Then

            DescontosTextBox1.Text = ((Total_Peça_iliquido_S_iva * Desc_1) / 100).ToString
            Total_Liquido = Total_Peça_iliquido_S_iva - ((Total_Peça_iliquido_S_iva * Desc_1) / 100)
            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (Total_Liquido * Desc_2) / 100).ToString
            Total_Liquido = Total_Liquido - ((Total_Liquido * Desc_2) / 100)

        End If

        If (Desc_1 > 0) And (Desc_2 = 0) And (Desc_3 = 0) Then

            DescontosTextBox1.Text = ((Total_Peça_iliquido_S_iva * Desc_1) / 100).ToString
            Total_Liquido = Total_Peça_iliquido_S_iva - ((Total_Peça_iliquido_S_iva * Desc_1) / 100)

        End If

        If (Desc_1 > 0) And (Desc_2 = 0) And (Desc_3 > 0) Then

            DescontosTextBox1.Text = ((Total_Peça_iliquido_S_iva * Desc_1) / 100).ToString
            Total_Liquido = Total_Peça_iliquido_S_iva - ((Total_Peça_iliquido_S_iva * Desc_1) / 100)
            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (Total_Liquido * Desc_3) / 100).ToString
            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
            Total_Liquido = Total_Liquido - ((Total_Liquido * Desc_3) / 100)

        End If

        If (Desc_1 = 0) And (Desc_2 > 0) And (Desc_3 > 0) Then

            DescontosTextBox1.Text = ((Total_Peça_iliquido_S_iva * Desc_2) / 100).ToString
            Total_Liquido = Total_Peça_iliquido_S_iva - ((Total_Peça_iliquido_S_iva * Desc_2) / 100)
            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + (Total_Liquido * Desc_3) / 100).ToString
            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
            Total_Liquido = Total_Liquido - ((Total_Liquido * Desc_3) / 100)

        End If

        If (Desc_1 = 0) And (Desc_2 > 0) And (Desc_3 = 0) Then

            DescontosTextBox1.Text = ((Total_Peça_iliquido_S_iva * Desc_2) / 100).ToString
            Total_Liquido = Total_Peça_iliquido_S_iva - ((Total_Peça_iliquido_S_iva * Desc_2) / 100)

        End If

        If (Desc_1 = 0) And (Desc_2 = 0) And (Desc_3 > 0) Then

            DescontosTextBox1.Text = ((Total_Peça_iliquido_S_iva * Desc_3) / 100).ToString
            Total_Liquido = Total_Peça_iliquido_S_iva - ((Total_Peça_iliquido_S_iva * Desc_3) / 100)

        End If


        ' No discounts: the net is the chosen base, and the discount box shows 0.
        If (Desc_1 = 0) And (Desc_2 = 0) And (Desc_3 = 0) Then

            Total_Liquido = Total_Peça_iliquido_S_iva
            DescontosTextBox1.Text = "0"

        End If

        ' True: the rounded net already contains ValorTR. False: 36 with a 10 % discount gives
        ' 32.4, and then 35.4 once ValorTR is added.
        If Verifica_Descontos_Totais() = True Then

            Total_Peça_iliquido_S_iva = Math.Round(Total_Liquido, 2, MidpointRounding.AwayFromZero)

        Else

            Total_Peça_iliquido_S_iva = Math.Round(Total_Liquido, 2, MidpointRounding.AwayFromZero) + ValorTR

        End If
        ' VAT is taken from the rounded total, ValorTR included in both branches.
        Total_Iva = Total_Peça_iliquido_S_iva * TaxaIva / 100

        'Valor Iva(Peças)
        Valor_IvaTextBox.Text = Math.Round(Total_Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")

        'Preço Unitário Com Desconto...
        If Verifica_Descontos_Totais() = True Then

            ' The unit price uses Preco_Uni_Sem_Desconto, so it carries no discount but does
            ' include ValorTR. For example, 39 over 3 pieces shows 13.
            Preco_UnitTextBox.Text = Math.Round((Preco_Uni_Sem_Desconto) / CDbl(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero)

        Else


            Preco_UnitTextBox.Text = Math.Round((Preco_Uni_Sem_Desconto) / CDbl(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero)

        End If


        'Preço Total
        Preco_TotalTextBox.Text = Math.Round(Total_Peça_iliquido_S_iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")

    End Sub

End Class
