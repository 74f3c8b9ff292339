Imports BrirobexComponents

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Prices one line item from the form's text boxes and writes the results back to
    ''' Preco_M2TextBox, DescontosTextBox1, Valor_IvaTextBox, Preco_UnitTextBox and
    ''' Preco_TotalTextBox. Each surcharge it applies adds a row to DGridAgravamentos. PrecoProd is
    ''' a price per unit of area and is passed ByVal, so the surcharges raise only this local copy
    ''' and the caller's value stays unchanged. Desc_1, Desc_2 and Desc_3 are percentages applied in
    ''' cascade, and TaxaIva is a percentage. ValorTR is a flat amount whose place in the sum
    ''' depends on Verifica_Descontos_Totais. The text boxes are overwritten every time the totals
    ''' are recomputed, so the values from the last recompute are the ones left on screen.
    ''' </summary>
    Private Sub VD_Preco_AREA_C_AGR(ByVal Desc_1 As Double, ByVal Desc_2 As Double, ByVal Desc_3 As Double, ByVal TaxaIva As Double, ByVal ValorTR As Double, ByVal Categoria As String, ByVal PrecoProd As Double)
        ' This runs before any row is added to DGridAgravamentos. Apart from this call, nothing in
        ' this method removes rows from the grid; each applied surcharge appends one.
        Apaga_linhas_Area_Minima(Codigo_AutoTextBox1.Text)
        ' This flag is set to True only when the minimum-area row is added below. In the first
        ' path it is still False when it is checked, because nothing between here and the check
        ' sets it.
        UsouAgravamentoMinimo = False
        ' Holds the VAT amount from the latest recompute at full precision. It is read only to
        ' fill Valor_IvaTextBox, so only its rounded text form leaves the method.
        Dim Valor_Iva As Double = 0
        ' Only the rounded text form of this value leaves the method, through Preco_TotalTextBox.
        ' The Double itself is rebuilt from PrecoProd on every recompute and is not kept from one
        ' call to the next.
        Dim Total_sem_iva As Double = 0
        ' None of the eight discount blocks resets this value, so it carries over between
        ' recomputes. On the first recompute of a call it is still 0. If no block matches at that
        ' point, Total_sem_iva becomes 0, or ValorTR alone when Verifica_Descontos_Totais is
        ' False.
        Dim Total_Com_Iva As Double = 0
        ' The text is converted to Double implicitly under the current culture. Empty or
        ' non-numeric text throws InvalidCastException before anything is written to the form.
        Dim area_minima As Double = AreaTextBox.Text
        ' Every For loop in the method shares this counter and starts it again at 0. The index
        ' left behind by an Exit For is therefore never carried into a later loop.
        Dim i As Integer
        ' Holds the minimum-area percentage once CInt has made it a whole number. Both paths use
        ' this one variable for their minimum-area step, and each path sets it to 0 before
        ' choosing a product type.
        Dim Agrav As Integer
        ' Keeps the price as it was passed in, before any surcharge is added. It is read only when
        ' Verifica_Agrava_Acum returns False, so that area percentages in the largest-side path do
        ' not compound on earlier surcharges.
        Dim Preco_M2 As Double = PrecoProd
        Dim Preco_Acum As Double = 0
        ' This is the gross amount, which always includes ValorTR. Every step that changes
        ' PrecoProd recomputes it, so that the unit price follows the surcharges.
        Preco_Acum = (PrecoProd * area_minima) + ValorTR
        ' The band limit depends on Categoria. Both sides are compared against it below to choose
        ' the pricing path.
        Dim maxdim As Integer = VCheckAgrLadoSuperior(Categoria)

        ' Chooses between two pricing paths. When both sides are under maxdim, the line is priced
        ' by area bands only. Otherwise it is priced by the largest side and then by area bands. A
        ' side exactly equal to maxdim takes the largest-side path. Both CInt calls always run
        ' because And does not short-circuit, so non-numeric text in either box throws even if the
        ' other comparison is already false. CInt rounds to the nearest even integer, so 1199.5
        ' becomes 1200.
        If CInt(AlturaTextBox.Text) < maxdim And CInt(LarguraTextBox.Text) < maxdim Then
            ' When Verifica_Descontos_Totais is True, ValorTR is part of the discounted base. When
            ' it is False, ValorTR is left out here and added after the discounts, below. Example
            ' with PrecoProd 50, area 2, ValorTR 10 and Desc_1 of 10: the first case gives 110 −
            ' 11 = 99, and the second gives 100 − 10 + 10 = 100. Up to this point Total_sem_iva is
            ' the base before discounts. After the rounding below it holds the net total, so code
            ' placed between the two sees different meanings.
            If Verifica_Descontos_Totais() = True Then
                ' ValorTR goes into the discount base only on this branch. The other branch adds
                ' it after the rounding.
                Total_sem_iva = (PrecoProd * area_minima) + ValorTR
            Else
                Total_sem_iva = (PrecoProd * area_minima)
            End If

            ' The discounts cascade: each one is taken on what is left after the previous one, so
            ' they are not summed. For example, 100 with 10, 5 and 2 gives 90, then 85.5, then
            ' 83.79, for a total discount of 16.21. Each of the eight blocks matches one pattern
            ' of zero and positive values. A negative percentage matches none of them, so
            ' Total_Com_Iva and DescontosTextBox1 keep what they held before. Total_Com_Iva ends
            ' up with the discounted amount without VAT, and VAT is never added to it.
            If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                ' The first discount amount replaces whatever the box held, so a value left from
                ' an earlier recompute is never added in. It is written unrounded in the current
                ' culture's format. For example, 12.5 at 15% shows 1.875, while the totals are
                ' rounded to two places.
                DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                ' The first net amount is taken from the same pre-discount base as the line above.
                ' With 12.5 and 15% it is 12.5 − 1.875 = 10.625. Later steps in the cascade start
                ' from this value.
                Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                ' The running discount is kept in the text box and added to with +. In Visual
                ' Basic, + between a String and a Double converts the string to Double and adds
                ' the numbers, so the text must parse under the current culture. With 100, 10% and
                ' then 5%, the box goes from "10" to 14.5. The comma replacement comes only after
                ' the last addition, so it never feeds back into a parse.
                DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_2) / 100)).ToString
                ' The box addition just above reads Total_Com_Iva before this reduction. With 100,
                ' 10% and 5%, it therefore adds 5% of 90, which is 4.5. Swapping the two lines
                ' would add 5% of 85.5 instead, which is 4.275.
                Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_2 / 100)
                ' The running total in the box is parsed back from text once more before the third
                ' amount is added. With 100, 10, 5 and 2, it reads 14.5 and adds 2% of 85.5, which
                ' is 1.71, giving 16.21.
                DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                ' The text replacement on the line above changes only what is displayed. This
                ' reduction works on the Double, so the third step gives 85.5 − 1.71 = 83.79
                ' whatever separator the box shows.
                Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
            End If

            ' This two-discount block has no comma replacement. Under a culture that formats with
            ' a point, 100 with 10% and 5% leaves "14.5" in the box, while the three-discount
            ' block would show "16,21".
            If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                ' The second amount is taken on the total left after the first discount, which is
                ' 90 in the 100, 10%, 5% case. Adding it to "10" gives 14.5.
                DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_2) / 100)).ToString
                Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_2 / 100)
            End If

            ' With a single discount the box holds one amount and the net follows directly. 100 at
            ' 10% gives "10" and 90. No comma replacement is applied here either.
            If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
            End If


            ' With Desc_2 at zero, Desc_3 becomes the second step of the cascade. 100 with 10% and
            ' 2% gives 10, then 2% of 90, which is 1.8. The box goes to 11.8, shown as "11,8"
            ' after the replacement, and the net is 88.2.
            If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                ' The Desc_3 amount is computed on the total left after Desc_1. In the 100, 10%,
                ' 2% case that is 90, not the original 100.
                DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
            End If


            ' With Desc_1 at zero, Desc_2 opens the cascade and its amount is written first. 100
            ' with 5% and 2% gives 5, then 2% of 95, which is 1.9. The box shows 6.9, and the net
            ' is 93.1.
            If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                ' The first net here is the base less Desc_2. The Desc_3 step below then works on
                ' this reduced amount.
                DescontosTextBox1.Text = (Total_sem_iva * Desc_2 / 100).ToString
                Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_2) / 100)
                DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
            End If


            ' Desc_2 alone uses the same single-step formula as Desc_1 alone. 100 at 5% gives "5"
            ' and 95.
            If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                DescontosTextBox1.Text = (Total_sem_iva * Desc_2 / 100).ToString
                Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_2) / 100)
            End If

            ' Desc_3 alone is also a single step on the base. 100 at 4% gives "4" and 96, without
            ' the comma replacement.
            If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                DescontosTextBox1.Text = (Total_sem_iva * Desc_3 / 100).ToString
                Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_3) / 100)
            End If

            If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                ' With no discounts, the net total is the base as it stands. The discount box is
                ' set to "0" so that a value left from an earlier recompute does not remain.
                Total_Com_Iva = Total_sem_iva
                DescontosTextBox1.Text = "0"
            End If

            ' The discounted amount is rounded to two decimals before ValorTR is added back. When
            ' ValorTR was already inside the discount base, it is not added a second time.
            ' AwayFromZero rounds 0.125 up to 0.13, where the default would give 0.12.
            If Verifica_Descontos_Totais() = True Then
                Total_sem_iva = Math.Round(Total_Com_Iva, 2, MidpointRounding.AwayFromZero)
            Else
                ' ValorTR is added after rounding and without any discount taken on it.
                Total_sem_iva = Math.Round(Total_Com_Iva, 2, MidpointRounding.AwayFromZero) + ValorTR
            End If
            ' VAT is computed on the net total after ValorTR has been added. For example, 100 with
            ' TaxaIva 20 gives 20. The full-precision value is kept here and rounded only when it
            ' is displayed.
            Valor_Iva = (Total_sem_iva * TaxaIva) / 100
            ' Replacing the point makes the displayed value use a comma as the decimal separator
            ' even under a culture that formats with a point. Under a culture that already uses a
            ' comma, it changes nothing.
            Valor_IvaTextBox.Text = Math.Round(Valor_Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
            If Verifica_Descontos_Totais() = True Then
                ' The unit price comes from Preco_Acum, which is the gross amount with ValorTR
                ' included and before any discount, whatever Verifica_Descontos_Totais returns.
                ' For example, 50 × 2 + 10 = 110 over a quantity of 4 gives 27.5. The quantity
                ' text is converted implicitly. A quantity of zero gives an infinite value instead
                ' of an exception because the division is done in Double. The result is written as
                ' text in the current culture, without the comma replacement.
                Preco_UnitTextBox.Text = Math.Round(Preco_Acum / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
            Else
                Preco_UnitTextBox.Text = Math.Round(Preco_Acum / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
            End If

            ' This box receives the net total without VAT. VAT is shown only in Valor_IvaTextBox.
            Preco_TotalTextBox.Text = Math.Round(Total_sem_iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")

            ' In this path the minimum-area surcharge is applied before the area bands. Any area
            ' percentage is then taken on the already surcharged price.
            If UsouAgravamentoMinimo = False Then
                Agrav = 0
                Dim Area_Min As Double = 0
                ' TProd and the text box are both tested for each type, and the types are tried in
                ' the order VS, VD, VT. A TProd of "VD" with "VS" in TpProdTextBox takes the VS
                ' percentage and limit, because the VS test comes first.
                If TProd = "VS" Or TpProdTextBox.Text = "VS" Then

                    ' CInt rounds a fractional configured percentage to the nearest even integer.
                    ' For example, 12.5 becomes 12 and 13.5 becomes 14. Only the first product
                    ' type that matches is used.
                    Agrav = CInt(Get_VagrVS)
                    ' Area_Min is a Double, so a fractional limit such as 0.3 is kept as it is.
                    ' Only the percentage on the line above goes through CInt.
                    Area_Min = Get_LimAgrVS()
                ElseIf TProd = "VD" Or TpProdTextBox.Text = "VD" Then
                    ' The VD percentage is rounded by CInt in the same way as the VS one. The
                    ' limit on the next line is taken without rounding.
                    Agrav = CInt(Get_VagrVD)
                    Area_Min = Get_LimAgrVD()

                ElseIf TProd = "VT" Or TpProdTextBox.Text = "VT" Then
                    ' The VT pair follows the same rule. If TProd and the text box match none of
                    ' the three types, both values stay at the 0 set just before.
                    Agrav = CInt(Get_VagrVT)
                    Area_Min = Get_LimAgrVT()
                End If
                ' When this returns True, both values are zeroed, and the test below then skips
                ' the minimum-area surcharge in this path.
                If Agravamento_Area_Min_Sobre_Preco_Base() = True Then
                    ' A zero limit and a zero percentage are what the test below treats as no
                    ' minimum-area surcharge.
                    Area_Min = Nothing
                    Agrav = Nothing
                End If

                ' Assigning Nothing to a Double or an Integer stores 0, so this test is true when
                ' both the limit and the percentage are zero. It is also true when the product
                ' type matched none of "VS", "VD" or "VT", since both then stay at 0. The step is
                ' skipped only when both are zero. A zero percentage with a non-zero limit still
                ' adds a 0% row and sets UsouAgravamentoMinimo.
                If (Area_Min = Nothing And Agrav = Nothing) Then
                Else
                    ' area_minima holds the area for the whole quantity, so it is divided by the
                    ' quantity to compare one piece against the limit. The two comparisons make
                    ' the test inclusive. For example, 1.2 over 4 pieces is 0.3 per piece, which
                    ' is at or below a limit of 0.5, so the surcharge applies. A piece exactly at
                    ' the limit is surcharged too. Both divisions always run because Or does not
                    ' short-circuit.
                    If area_minima / QuantidadeTextBox.Text < Area_Min Or area_minima / QuantidadeTextBox.Text = Area_Min Then
                        ' UsouAgravamentoMinimo is not declared in this method, so this value
                        ' remains after the call returns. In this path the only test of the flag
                        ' has already run, so nothing later in the method reads it.
                        UsouAgravamentoMinimo = True
                        ' The row is added first and then filled through RowCount - 1. This is the
                        ' new row only while nothing else adds rows in between.
                        DGridAgravamentos.Rows.Add()
                        ' The label is a fixed literal. The second path writes the same text, so
                        ' the grid row looks the same whichever path added it.
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        ' The amount shown is per unit of area, not for the whole line. At price
                        ' 40 and 25% it shows 10, while the line total before discounts rises by
                        ' 10 × area_minima.
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = (PrecoProd * Agrav) / 100
                        ' Agrav is an Integer, so the text shows the whole-number percentage
                        ' actually applied, for example "25%", even when the configured value had
                        ' decimals.
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = Agrav.ToString + "%"
                        ' The percentage is added to the price per unit of area. For example, 40
                        ' with a percentage of 25 becomes 50, and the grid row above shows 10.
                        PrecoProd = PrecoProd + ((PrecoProd * Agrav) / 100)

                        ' The new price is written in the current culture's format. Unlike the
                        ' totals, it does not go through the comma replacement.
                        Preco_M2TextBox.Text = PrecoProd.ToString
                        ' Preco_Acum is reset here so that the unit price below includes the
                        ' minimum-area surcharge.
                        Preco_Acum = ((PrecoProd * area_minima) + ValorTR)

                        ' The full recompute is repeated with the raised price. With 40 raised to
                        ' 50 and an area of 2, the base becomes 100, plus ValorTR when the flag is
                        ' True, before the discounts.
                        If Verifica_Descontos_Totais() = True Then
                            Total_sem_iva = (PrecoProd * area_minima) + ValorTR
                        Else
                            Total_sem_iva = (PrecoProd * area_minima)
                        End If

                        ' The discount box is rebuilt from the new base. Each matching block
                        ' starts by overwriting the box, so the amounts written by the first
                        ' recompute are replaced, not added to.
                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_2) / 100)).ToString
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_2 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_2) / 100)).ToString
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_2 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                        End If


                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                        End If


                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_2 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_2) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                        End If


                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_2 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_2) / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_3 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_3) / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            Total_Com_Iva = Total_sem_iva
                            DescontosTextBox1.Text = "0"
                        End If

                        If Verifica_Descontos_Totais() = True Then
                            Total_sem_iva = Math.Round(Total_Com_Iva, 2, MidpointRounding.AwayFromZero)
                        Else
                            Total_sem_iva = Math.Round(Total_Com_Iva, 2, MidpointRounding.AwayFromZero) + ValorTR
                        End If
                        ' VAT follows the new net total. A net of 150 with TaxaIva 23 gives 34.5,
                        ' which is rounded only for display on the next line.
                        Valor_Iva = (Total_sem_iva * TaxaIva) / 100
                        Valor_IvaTextBox.Text = Math.Round(Valor_Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        ' Preco_Acum was reset after the raise, so the unit price now includes it.
                        ' Price 40 raised to 50, with an area of 3, no ValorTR and a quantity of
                        ' 5, moves the unit price from 24 to 30.
                        Preco_UnitTextBox.Text = Math.Round(Preco_Acum / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
                        ' This overwrites the total written by the first recompute. Only the
                        ' figures that include the minimum-area surcharge stay on screen.
                        Preco_TotalTextBox.Text = Math.Round(Total_sem_iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    End If
                End If
            End If

            ' The loop below reads DataGridView1 right after this call. Column 0 is the threshold,
            ' 1 is the percentage, 2 the fixed amount, 4 and 5 the percentage and fixed flags, 6
            ' the minutes flag, and 7 the description.
            AgrArea_FillTable(Categoria)

            ' Only the first row in grid order whose threshold is at or below the unit area is
            ' applied, and then the loop exits. Rows whose threshold is above the unit area just
            ' recompute the totals with the current price. The band picked therefore depends on
            ' the order in which AgrArea_FillTable leaves the rows. With thresholds 2, 1, 0.5 and
            ' a unit area of 1.2, row 1 is applied. With thresholds 0.5, 1, 2, row 0 is applied.
            ' If no row qualifies, no band surcharge is added, but the totals still reflect any
            ' minimum-area surcharge added above.
            For i = 0 To DataGridView1.RowCount - 1
                ' The threshold cell and the unit area text are both converted with CDbl on every
                ' row. Non-numeric text in either one throws InvalidCastException. Equality is
                ' tested on exact Double values, so the equal case matches only when both convert
                ' to the same number.
                If CDbl(Area_UnitTextBox.Text) < CDbl(DataGridView1.Rows(i).Cells(0).Value.ToString) Then

                    ' A row whose threshold the unit area has not reached leaves the price as it
                    ' enters the row, including any minimum-area raise made above.
                    PrecoProd = PrecoProd

                    ' The box shows the current price per unit of area. It is the raised price
                    ' when the minimum-area surcharge was applied, and otherwise the price as
                    ' passed in.
                    Preco_M2TextBox.Text = PrecoProd.ToString
                    ' Recomputing from an unchanged price gives the same gross amount each time.
                    ' Several rows above the unit area therefore each write identical values.
                    Preco_Acum = ((PrecoProd * area_minima) + ValorTR)

                    ' The same recompute sequence runs for every such row. Three rows above the
                    ' unit area before a matching one mean three identical recomputes before any
                    ' band surcharge.
                    If Verifica_Descontos_Totais() = True Then
                        Total_sem_iva = (PrecoProd * area_minima) + ValorTR
                    Else
                        Total_sem_iva = (PrecoProd * area_minima)
                    End If

                    If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                        DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                        Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                        DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_2) / 100)).ToString
                        Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_2 / 100)
                        DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                        DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                        Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                    End If

                    If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                        DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                        Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                        DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_2) / 100)).ToString
                        Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_2 / 100)
                    End If

                    If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                        DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                        Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                    End If


                    If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                        DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                        Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                        DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                        DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                        Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                    End If


                    If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                        DescontosTextBox1.Text = (Total_sem_iva * Desc_2 / 100).ToString
                        Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_2) / 100)
                        DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                        DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                        Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                    End If


                    If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                        DescontosTextBox1.Text = (Total_sem_iva * Desc_2 / 100).ToString
                        Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_2) / 100)
                    End If

                    If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                        DescontosTextBox1.Text = (Total_sem_iva * Desc_3 / 100).ToString
                        Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_3) / 100)
                    End If

                    If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                        Total_Com_Iva = Total_sem_iva
                        DescontosTextBox1.Text = "0"
                    End If

                    If Verifica_Descontos_Totais() = True Then
                        Total_sem_iva = Math.Round(Total_Com_Iva, 2, MidpointRounding.AwayFromZero)
                    Else
                        Total_sem_iva = Math.Round(Total_Com_Iva, 2, MidpointRounding.AwayFromZero) + ValorTR
                    End If
                    ' VAT is recomputed from the net total of this row's recompute. Because the
                    ' price did not change, it matches the value already shown.
                    Valor_Iva = (Total_sem_iva * TaxaIva) / 100

                    ' These three boxes are rewritten with the same figures they already hold,
                    ' unless this is the first recompute after an earlier path wrote something
                    ' else.
                    Valor_IvaTextBox.Text = Math.Round(Valor_Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    ' The unit price again divides the gross amount by the quantity text. A
                    ' quantity of 0 leaves an infinite value, formatted in the current culture, in
                    ' the box.
                    Preco_UnitTextBox.Text = Math.Round(Preco_Acum / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
                    Preco_TotalTextBox.Text = Math.Round(Total_sem_iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")

                ElseIf CDbl(Area_UnitTextBox.Text) = CDbl(DataGridView1.Rows(i).Cells(0).Value.ToString) Then

                    ' The flag is compared as text. Boolean.ToString gives "True" in every
                    ' culture, but a lowercase "true" or an empty DBNull value would not match. A
                    ' cell whose Value is Nothing throws on the ToString call.
                    If DataGridView1.Rows(i).Cells(4).Value.ToString = "True" Then
                        ' The surcharge is not taken when the row's trimmed description equals
                        ' DescAgr and RMAgrav is True. In that case no grid row is added and the
                        ' price stays as it is. The totals below are still recomputed.
                        If Not (Trim(DataGridView1.Rows(i).Cells(7).Value.ToString) = DescAgr And (RMAgrav = True)) Then
                            DGridAgravamentos.Rows.Add()
                            ' Column 0 receives the band's description as the cell holds it. The
                            ' comparison with DescAgr trims it first, so surrounding spaces affect
                            ' the display but not the skip test.
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(i).Cells(7).Value
                            ' The grid amount is computed on the price before the percentage is
                            ' added on the next line. Reversing the two lines would show the
                            ' percentage of the already raised price. For example, 10% of 40 shows
                            ' 4 and the price becomes 44.
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = (PrecoProd * DataGridView1.Rows(i).Cells(1).Value) / 100
                            ' The & operator turns the cell value into text. A percentage of 7.5
                            ' shows as "7.5%" or "7,5%" depending on the current culture.
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = DataGridView1.Rows(i).Cells(1).Value & "%"
                            ' The cell value is an Object, so the multiplication and addition are
                            ' resolved at run time. A numeric cell or numeric text works, and
                            ' non-numeric text throws InvalidCastException.
                            PrecoProd = PrecoProd + ((PrecoProd * DataGridView1.Rows(i).Cells(1).Value) / 100)
                        End If

                        ' The box is refreshed even when the DescAgr and RMAgrav test skipped the
                        ' surcharge. In that case it just shows the unchanged price.
                        Preco_M2TextBox.Text = PrecoProd.ToString
                        ' Preco_Acum is recomputed from the raised price so that the unit price
                        ' below includes this band's percentage.
                        Preco_Acum = (PrecoProd * area_minima) + ValorTR

                        ' From here the recompute matches the earlier ones. Only PrecoProd
                        ' differs, so the discounts, VAT and totals all follow the band's
                        ' percentage.
                        If Verifica_Descontos_Totais() = True Then
                            Total_sem_iva = (PrecoProd * area_minima) + ValorTR
                        Else
                            Total_sem_iva = (PrecoProd * area_minima)
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_2) / 100)).ToString
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_2 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_2) / 100)).ToString
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_2 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                        End If


                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                        End If


                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_2 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_2) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                        End If


                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_2 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_2) / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_3 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_3) / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            Total_Com_Iva = Total_sem_iva
                            DescontosTextBox1.Text = "0"
                        End If

                        If Verifica_Descontos_Totais() = True Then
                            Total_sem_iva = Math.Round(Total_Com_Iva, 2, MidpointRounding.AwayFromZero)
                        Else
                            Total_sem_iva = Math.Round(Total_Com_Iva, 2, MidpointRounding.AwayFromZero) + ValorTR
                        End If
                        ' VAT now includes the band's percentage. A band of 10% on 40 raises the
                        ' price to 44, and with an area of 2 and no discounts or ValorTR the net
                        ' is 88, so VAT at 23% is 20.24.
                        Valor_Iva = (Total_sem_iva * TaxaIva) / 100

                        Valor_IvaTextBox.Text = Math.Round(Valor_Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        Preco_UnitTextBox.Text = Math.Round(Preco_Acum / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
                        Preco_TotalTextBox.Text = Math.Round(Total_sem_iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    End If

                    ' The fixed addition is applied after the percentage from the same row, so the
                    ' percentage never covers it. Price 40 with 10% and +5 gives 49. In the
                    ' reverse order it would give 49.5.
                    If DataGridView1.Rows(i).Cells(5).Value.ToString = "True" Then
                        If Not (Trim(DataGridView1.Rows(i).Cells(7).Value.ToString) = DescAgr And (RMAgrav = True)) Then
                            ' The percentage and fixed flags are tested independently. A row with
                            ' both set to "True" adds two grid rows and recomputes twice. A row
                            ' with neither adds nothing, so the boxes keep what the last recompute
                            ' wrote.
                            DGridAgravamentos.Rows.Add()
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(i).Cells(7).Value
                            ' Column 1 receives the fixed amount as stored in the band table.
                            ' Percentage rows get a computed amount in this column instead.
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = DataGridView1.Rows(i).Cells(2).Value
                            ' The text "+$" in column 2 marks a fixed addition, as opposed to the
                            ' percentage text written for percentage rows.
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+" + "$"
                            ' The fixed amount is added to the price per unit of area, after any
                            ' percentage from the same row. Price 44 with +5 becomes 49, and the
                            ' line total before discounts rises by 5 × area_minima.
                            PrecoProd = PrecoProd + DataGridView1.Rows(i).Cells(2).Value
                        End If

                        ' The box shows the price with both of this row's surcharges, for example
                        ' 49 in the 40, 10%, +5 case.
                        Preco_M2TextBox.Text = PrecoProd.ToString
                        ' The gross amount is reset so that the unit price below includes the
                        ' fixed addition.
                        Preco_Acum = (PrecoProd * area_minima) + ValorTR

                        If Verifica_Descontos_Totais() = True Then
                            Total_sem_iva = (PrecoProd * area_minima) + ValorTR
                        Else
                            Total_sem_iva = (PrecoProd * area_minima)
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_2) / 100)).ToString
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_2 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_2) / 100)).ToString
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_2 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                        End If


                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                        End If


                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_2 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_2) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                        End If


                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_2 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_2) / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_3 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_3) / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            Total_Com_Iva = Total_sem_iva
                            DescontosTextBox1.Text = "0"
                        End If

                        If Verifica_Descontos_Totais() = True Then
                            Total_sem_iva = Math.Round(Total_Com_Iva, 2, MidpointRounding.AwayFromZero)
                        Else
                            Total_sem_iva = Math.Round(Total_Com_Iva, 2, MidpointRounding.AwayFromZero) + ValorTR
                        End If

                        Valor_Iva = (Total_sem_iva * TaxaIva) / 100
                        Valor_IvaTextBox.Text = Math.Round(Valor_Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        Preco_UnitTextBox.Text = Math.Round(Preco_Acum / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
                        Preco_TotalTextBox.Text = Math.Round(Total_sem_iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    End If

                    If DataGridView1.Rows(i).Cells(6).Value.ToString = "True" Then
                        ' Column 6 only shows an information message. It changes neither the price
                        ' nor the grid.
                        MessageBox.Show("Agravamento do preço por minutos em reformulação.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    ' This exit is what makes the equal case pick a single band. Without it, later
                    ' rows could add their surcharges on top of this one.
                    Exit For

                ElseIf CDbl(Area_UnitTextBox.Text) > CDbl(DataGridView1.Rows(i).Cells(0).Value.ToString) Then
                    ' This branch runs the same percentage and fixed steps as the equal branch.
                    ' The two differ only in which comparison selected the row.
                    If DataGridView1.Rows(i).Cells(4).Value.ToString = "True" Then
                        If Not (Trim(DataGridView1.Rows(i).Cells(7).Value.ToString) = DescAgr And (RMAgrav = True)) Then
                            DGridAgravamentos.Rows.Add()
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(i).Cells(7).Value
                            ' As in the equal branch, the amount shown is the percentage of the
                            ' price before this row raises it.
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = (PrecoProd * DataGridView1.Rows(i).Cells(1).Value) / 100
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = DataGridView1.Rows(i).Cells(1).Value & "%"
                            ' Each raise builds on the current PrecoProd. Any minimum-area
                            ' surcharge applied earlier in this path is therefore part of the
                            ' base. Price 40 raised by 25% to 50, then by 10%, becomes 55.
                            PrecoProd = PrecoProd + ((PrecoProd * DataGridView1.Rows(i).Cells(1).Value) / 100)
                        End If

                        Preco_M2TextBox.Text = PrecoProd.ToString
                        Preco_Acum = (PrecoProd * area_minima) + ValorTR

                        If Verifica_Descontos_Totais() = True Then
                            Total_sem_iva = (PrecoProd * area_minima) + ValorTR
                        Else
                            Total_sem_iva = (PrecoProd * area_minima)
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_2) / 100)).ToString
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_2 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_2) / 100)).ToString
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_2 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                        End If


                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                        End If


                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_2 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_2) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                        End If


                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_2 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_2) / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_3 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_3) / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            Total_Com_Iva = Total_sem_iva
                            DescontosTextBox1.Text = "0"
                        End If

                        If Verifica_Descontos_Totais() = True Then
                            Total_sem_iva = Math.Round(Total_Com_Iva, 2, MidpointRounding.AwayFromZero)
                        Else
                            Total_sem_iva = Math.Round(Total_Com_Iva, 2, MidpointRounding.AwayFromZero) + ValorTR
                        End If

                        Valor_Iva = (Total_sem_iva * TaxaIva) / 100

                        Valor_IvaTextBox.Text = Math.Round(Valor_Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        Preco_UnitTextBox.Text = Math.Round(Preco_Acum / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
                        Preco_TotalTextBox.Text = Math.Round(Total_sem_iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    End If

                    ' The fixed flag is read even when the percentage flag was not "True". A row
                    ' can therefore carry only a fixed addition.
                    If DataGridView1.Rows(i).Cells(5).Value.ToString = "True" Then
                        If Not (Trim(DataGridView1.Rows(i).Cells(7).Value.ToString) = DescAgr And (RMAgrav = True)) Then
                            DGridAgravamentos.Rows.Add()
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(i).Cells(7).Value
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = DataGridView1.Rows(i).Cells(2).Value
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+" + "$"
                            ' The fixed addition comes after this row's percentage, so the
                            ' percentage never covers it.
                            PrecoProd = PrecoProd + DataGridView1.Rows(i).Cells(2).Value
                        End If

                        Preco_M2TextBox.Text = PrecoProd.ToString
                        Preco_Acum = (PrecoProd * area_minima) + ValorTR

                        If Verifica_Descontos_Totais() = True Then
                            Total_sem_iva = (PrecoProd * area_minima) + ValorTR
                        Else
                            Total_sem_iva = (PrecoProd * area_minima)
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_2) / 100)).ToString
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_2 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_2) / 100)).ToString
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_2 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                        End If


                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                        End If


                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_2 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_2) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                        End If


                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_2 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_2) / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_3 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_3) / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            Total_Com_Iva = Total_sem_iva
                            DescontosTextBox1.Text = "0"
                        End If

                        If Verifica_Descontos_Totais() = True Then
                            Total_sem_iva = Math.Round(Total_Com_Iva, 2, MidpointRounding.AwayFromZero)
                        Else
                            Total_sem_iva = Math.Round(Total_Com_Iva, 2, MidpointRounding.AwayFromZero) + ValorTR
                        End If

                        Valor_Iva = (Total_sem_iva * TaxaIva) / 100
                        Valor_IvaTextBox.Text = Math.Round(Valor_Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        Preco_UnitTextBox.Text = Math.Round(Preco_Acum / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
                        Preco_TotalTextBox.Text = Math.Round(Total_sem_iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    End If

                    ' The message box is modal. The method waits until it is closed, and the loop
                    ' ends right after it.
                    If DataGridView1.Rows(i).Cells(6).Value.ToString = "True" Then
                        MessageBox.Show("Agravamento do preço por minutos em reformulação.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    ' With this exit, a single band is applied in this path, adding at most two
                    ' grid rows: one percentage and one fixed addition.
                    Exit For
                End If
            Next i
        Else
            'Modificado em 28.04.2015 Inicio-------------------------------------------------------------------------------------------------------------
            Dim max_dim As Integer = CDbl(AlturaTextBox.Text)
            ' Comparing text with an Integer converts the text to Double, so this is a numeric
            ' comparison and not a text one. max_dim ends up as the larger side rounded to an
            ' integer. For example, 1200 by 1800 gives 1800.
            If LarguraTextBox.Text > max_dim Then
                ' Assigning a Double to the Integer rounds to the nearest even integer. A width of
                ' 1500.5 stores 1500, and 1501.5 stores 1502. The comparison above used the width
                ' text before any rounding.
                max_dim = CDbl(LarguraTextBox.Text)
            End If

            ' This reloads DataGridView1, which the loop below reads. The area bands are loaded
            ' into the same grid afterwards, so the two tables are never read at the same time.
            AgrLadoSup_FillTable(Categoria)

            ' A row's threshold is treated as the lower edge of its band. When max_dim falls below
            ' row i's threshold, the surcharge taken is row i - 1's. This depends on the rows
            ' ascending by threshold. With thresholds 1000, 1500, 2000 and max_dim 1800, the check
            ' fires at row 2 and row 1's surcharge is applied. A max_dim equal to a threshold is
            ' caught further down and uses that same row. A max_dim above the last threshold uses
            ' the last row. In every other case the loop moves on without changing anything.
            For i = 0 To DataGridView1.RowCount - 1
                ' The threshold text is converted to Double for the comparison. A threshold with
                ' decimals is compared against the rounded integer max_dim.
                If max_dim < DataGridView1.Rows(i).Cells(0).Value.ToString Then
                    ' When max_dim is below the first threshold, no side band applies and the loop
                    ' ends. The method still goes on to load the area bands and to the
                    ' minimum-area step.
                    If i = 0 Then Exit For
                    ' Row i − 1 is the band whose threshold max_dim has passed. The exit above
                    ' guarantees i is at least 1 here, so i − 1 is a valid row.
                    If DataGridView1.Rows(i - 1).Cells(4).Value.ToString = "True" Then
                        ' The skip test uses row i − 1's description, the same row whose
                        ' percentage would be applied. Row i's own description plays no part.
                        If Not (Trim(DataGridView1.Rows(i - 1).Cells(7).Value.ToString) = DescAgr And (RMAgrav = True)) Then

                            DGridAgravamentos.Rows.Add()
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(i - 1).Cells(7).Value
                            ' The grid amount uses the price before the raise on the next lines.
                            ' At 40 with a 10% band it shows 4.
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = (PrecoProd * DataGridView1.Rows(i - 1).Cells(1).Value) / 100

                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = DataGridView1.Rows(i - 1).Cells(1).Value & "%"
                            ' This is the first surcharge in this path, so the base is the price
                            ' as passed in. 40 with 10% becomes 44.
                            PrecoProd = PrecoProd + (PrecoProd * DataGridView1.Rows(i - 1).Cells(1).Value) / 100
                        End If

                        ' Preco_Acum is set before the text box here, the reverse of the other
                        ' blocks. Neither line reads the other, so the order has no effect.
                        Preco_Acum = (PrecoProd * area_minima) + ValorTR
                        Preco_M2TextBox.Text = PrecoProd.ToString

                        If Verifica_Descontos_Totais() = True Then
                            Total_sem_iva = (PrecoProd * area_minima) + ValorTR
                        Else
                            Total_sem_iva = (PrecoProd * area_minima)
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_2) / 100)).ToString
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_2 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_2) / 100)).ToString
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_2 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                        End If


                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                        End If


                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_2 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_2) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                        End If


                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_2 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_2) / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_3 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_3) / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            Total_Com_Iva = Total_sem_iva
                            DescontosTextBox1.Text = "0"
                        End If

                        If Verifica_Descontos_Totais() = True Then
                            Total_sem_iva = Math.Round(Total_Com_Iva, 2, MidpointRounding.AwayFromZero)
                        Else
                            Total_sem_iva = Math.Round(Total_Com_Iva, 2, MidpointRounding.AwayFromZero) + ValorTR
                        End If
                        Valor_Iva = (Total_sem_iva * TaxaIva) / 100

                        Valor_IvaTextBox.Text = Math.Round(Valor_Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        Preco_UnitTextBox.Text = Math.Round(Preco_Acum / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
                        Preco_TotalTextBox.Text = Math.Round(Total_sem_iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    End If

                    ' The fixed flag of row i − 1 is tested even when that row had no percentage.
                    ' The index is valid for the same reason as in the percentage test above.
                    If DataGridView1.Rows(i - 1).Cells(5).Value.ToString = "True" Then
                        If Not (Trim(DataGridView1.Rows(i - 1).Cells(7).Value.ToString) = DescAgr And (RMAgrav = True)) Then
                            DGridAgravamentos.Rows.Add()
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(i - 1).Cells(7).Value
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = DataGridView1.Rows(i - 1).Cells(2).Value
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+" + "$"
                            ' A fixed side amount is added per unit of area after the side
                            ' percentage. 44 with +5 gives 49.
                            PrecoProd = PrecoProd + DataGridView1.Rows(i - 1).Cells(2).Value
                        End If

                        Preco_M2TextBox.Text = PrecoProd.ToString
                        ' The unit price written here is the raw price text. The same block later
                        ' replaces it with the rounded gross amount divided by the quantity, so
                        ' only that later value stays on screen.
                        Preco_UnitTextBox.Text = Preco_M2TextBox.Text
                        Preco_Acum = ((PrecoProd * area_minima) + ValorTR)

                        If Verifica_Descontos_Totais() = True Then
                            Total_sem_iva = (PrecoProd * area_minima) + ValorTR
                        Else
                            Total_sem_iva = (PrecoProd * area_minima)
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_2) / 100)).ToString
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_2 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_2) / 100)).ToString
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_2 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                        End If


                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                        End If


                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_2 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_2) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                        End If


                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_2 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_2) / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_3 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_3) / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            Total_Com_Iva = Total_sem_iva
                            DescontosTextBox1.Text = "0"
                        End If

                        If Verifica_Descontos_Totais() = True Then
                            Total_sem_iva = Math.Round(Total_Com_Iva, 2, MidpointRounding.AwayFromZero)
                        Else
                            Total_sem_iva = Math.Round(Total_Com_Iva, 2, MidpointRounding.AwayFromZero) + ValorTR
                        End If
                        Valor_Iva = (Total_sem_iva * TaxaIva) / 100
                        Valor_IvaTextBox.Text = Math.Round(Valor_Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        ' This replaces the price text written into the unit price box earlier in
                        ' this block. With price 49, an area of 2, ValorTR 10 and a quantity of 4,
                        ' it shows 27, that is (98 + 10) / 4.
                        Preco_UnitTextBox.Text = Math.Round(Preco_Acum / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
                        Preco_TotalTextBox.Text = Math.Round(Total_sem_iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    End If

                    If DataGridView1.Rows(i - 1).Cells(6).Value.ToString = "True" Then

                    End If
                    ' Ending the loop here means only the band just below max_dim is ever applied
                    ' in this path.
                    Exit For
                End If

                ' A max_dim exactly on a threshold takes that row's own surcharge, not the
                ' previous row's.
                If max_dim = DataGridView1.Rows(i).Cells(0).Value.ToString Then

                    ' When max_dim lands exactly on a threshold, this row's own percentage is
                    ' used, not the one from the row before.
                    If DataGridView1.Rows(i).Cells(4).Value.ToString = "True" Then
                        If Not (Trim(DataGridView1.Rows(i).Cells(7).Value.ToString) = DescAgr And (RMAgrav = True)) Then
                            DGridAgravamentos.Rows.Add()
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(i).Cells(7).Value
                            ' CDbl converts the cell explicitly here. For numeric values the
                            ' result is the same as the late-bound conversion used in the other
                            ' blocks.
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = (PrecoProd * CDbl(DataGridView1.Rows(i).Cells(1).Value)) / 100
                            ' ToString with + builds the same text as the & form used elsewhere,
                            ' for example "10%".
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = DataGridView1.Rows(i).Cells(1).Value.ToString + "%"
                            ' The raise uses the same base as the amount shown just above, so the
                            ' grid and the price agree.
                            PrecoProd = PrecoProd + ((PrecoProd * DataGridView1.Rows(i).Cells(1).Value) / 100)
                        End If
                        Preco_M2TextBox.Text = PrecoProd.ToString
                        Preco_Acum = ((PrecoProd * area_minima) + ValorTR)

                        If Verifica_Descontos_Totais() = True Then
                            Total_sem_iva = (PrecoProd * area_minima) + ValorTR
                        Else
                            Total_sem_iva = (PrecoProd * area_minima)
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_2) / 100)).ToString
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_2 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_2) / 100)).ToString
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_2 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                        End If


                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                        End If


                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_2 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_2) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                        End If


                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_2 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_2) / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_3 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_3) / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            Total_Com_Iva = Total_sem_iva
                            DescontosTextBox1.Text = "0"
                        End If

                        If Verifica_Descontos_Totais() = True Then
                            Total_sem_iva = Math.Round(Total_Com_Iva, 2, MidpointRounding.AwayFromZero)
                        Else
                            Total_sem_iva = Math.Round(Total_Com_Iva, 2, MidpointRounding.AwayFromZero) + ValorTR
                        End If
                        Valor_Iva = (Total_sem_iva * TaxaIva) / 100
                        Valor_IvaTextBox.Text = Math.Round(Valor_Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        Preco_UnitTextBox.Text = Math.Round(Preco_Acum / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
                        Preco_TotalTextBox.Text = Math.Round(Total_sem_iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    End If

                    ' The fixed flag of the matching row follows the percentage step. As in the
                    ' other blocks, it is tested on its own.
                    If DataGridView1.Rows(i).Cells(5).Value.ToString = "True" Then
                        If Not (Trim(DataGridView1.Rows(i).Cells(7).Value.ToString) = DescAgr And (RMAgrav = True)) Then
                            DGridAgravamentos.Rows.Add()
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(i).Cells(7).Value
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = DataGridView1.Rows(i).Cells(2).Value
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+" + "$"
                            ' A fixed amount of 0 still adds a grid row with 0 and the "+$"
                            ' marker, because only the flag decides whether the row is added.
                            PrecoProd = PrecoProd + DataGridView1.Rows(i).Cells(2).Value
                        End If

                        Preco_M2TextBox.Text = PrecoProd.ToString
                        Preco_Acum = ((PrecoProd * area_minima) + ValorTR)

                        If Verifica_Descontos_Totais() = True Then
                            Total_sem_iva = (PrecoProd * area_minima) + ValorTR
                        Else
                            Total_sem_iva = (PrecoProd * area_minima)
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_2) / 100)).ToString
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_2 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_2) / 100)).ToString
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_2 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                        End If


                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                        End If


                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_2 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_2) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                        End If


                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_2 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_2) / 100)
                        End If


                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_3 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_3) / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            Total_Com_Iva = Total_sem_iva
                            DescontosTextBox1.Text = "0"
                        End If

                        If Verifica_Descontos_Totais() = True Then
                            Total_sem_iva = Math.Round(Total_Com_Iva, 2, MidpointRounding.AwayFromZero)
                        Else
                            Total_sem_iva = Math.Round(Total_Com_Iva, 2, MidpointRounding.AwayFromZero) + ValorTR
                        End If
                        Valor_Iva = (Total_sem_iva * TaxaIva) / 100
                        Valor_IvaTextBox.Text = Math.Round(Valor_Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        Preco_UnitTextBox.Text = Math.Round(Preco_Acum / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
                        Preco_TotalTextBox.Text = Math.Round(Total_sem_iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    End If

                    ' The loop ends after this row whatever the flag holds. No other row can add
                    ' its surcharge once the equal case has matched.
                    If DataGridView1.Rows(i).Cells(6).Value.ToString = "True" Then

                    End If

                    Exit For
                End If

                'Quando a area de um produto é maior que último intervalo deve ser aplicado o preço de maior intervalo
                If max_dim > DataGridView1.Rows(i).Cells(0).Value.ToString And i = (DataGridView1.RowCount - 1) Then


                    ' This runs only on the last row, when max_dim is above every threshold. The
                    ' last band is then applied.
                    If DataGridView1.Rows(i).Cells(4).Value.ToString = "True" Then
                        ' This runs only when max_dim is above the last threshold and the loop has
                        ' reached the last row. That row's surcharges are then applied as the top
                        ' band.
                        If Not (Trim(DataGridView1.Rows(i).Cells(7).Value.ToString) = DescAgr And (RMAgrav = True)) Then
                            DGridAgravamentos.Rows.Add()
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(i).Cells(7).Value
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = (PrecoProd * DataGridView1.Rows(i).Cells(1).Value) / 100
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = DataGridView1.Rows(i).Cells(1).Value & "%"
                            ' The top band's percentage raises the price it starts from. 40 with
                            ' 15% becomes 46.
                            PrecoProd = PrecoProd + (PrecoProd * DataGridView1.Rows(i).Cells(1).Value) / 100
                        End If

                        Preco_M2TextBox.Text = PrecoProd.ToString
                        Preco_Acum = ((PrecoProd * area_minima) + ValorTR)

                        If Verifica_Descontos_Totais() = True Then
                            Total_sem_iva = (PrecoProd * area_minima) + ValorTR
                        Else
                            Total_sem_iva = (PrecoProd * area_minima)
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_2) / 100)).ToString
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_2 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_2) / 100)).ToString
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_2 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                        End If


                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                        End If


                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_2 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_2) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                        End If


                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_2 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_2) / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_3 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_3) / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            Total_Com_Iva = Total_sem_iva
                            DescontosTextBox1.Text = "0"
                        End If

                        If Verifica_Descontos_Totais() = True Then
                            Total_sem_iva = Math.Round(Total_Com_Iva, 2, MidpointRounding.AwayFromZero)
                        Else
                            Total_sem_iva = Math.Round(Total_Com_Iva, 2, MidpointRounding.AwayFromZero) + ValorTR
                        End If
                        Valor_Iva = (Total_sem_iva * TaxaIva) / 100
                        Valor_IvaTextBox.Text = Math.Round(Valor_Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        Preco_UnitTextBox.Text = Math.Round(Preco_Acum / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
                        Preco_TotalTextBox.Text = Math.Round(Total_sem_iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    End If

                    ' As with the other side bands, the fixed addition of the top band follows its
                    ' percentage.
                    If DataGridView1.Rows(i).Cells(5).Value.ToString = "True" Then
                        If Not (Trim(DataGridView1.Rows(i).Cells(7).Value.ToString) = DescAgr And (RMAgrav = True)) Then
                            DGridAgravamentos.Rows.Add()
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(i).Cells(7).Value
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = DataGridView1.Rows(i).Cells(2).Value
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+" + "$"
                            ' The fixed amount is added after the percentage from the same last
                            ' row, so the percentage never covers it.
                            PrecoProd = PrecoProd + DataGridView1.Rows(i).Cells(2).Value
                        End If

                        Preco_M2TextBox.Text = PrecoProd.ToString
                        Preco_Acum = ((PrecoProd * area_minima) + ValorTR)

                        If Verifica_Descontos_Totais() = True Then
                            Total_sem_iva = (PrecoProd * area_minima) + ValorTR
                        Else
                            Total_sem_iva = (PrecoProd * area_minima)
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_2) / 100)).ToString
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_2 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_2) / 100)).ToString
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_2 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                        End If


                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                        End If


                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_2 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_2) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                        End If


                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_2 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_2) / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_3 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_3) / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            Total_Com_Iva = Total_sem_iva
                            DescontosTextBox1.Text = "0"
                        End If

                        If Verifica_Descontos_Totais() = True Then
                            Total_sem_iva = Math.Round(Total_Com_Iva, 2, MidpointRounding.AwayFromZero)
                        Else
                            Total_sem_iva = Math.Round(Total_Com_Iva, 2, MidpointRounding.AwayFromZero) + ValorTR
                        End If
                        Valor_Iva = (Total_sem_iva * TaxaIva) / 100
                        Valor_IvaTextBox.Text = Math.Round(Valor_Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        Preco_UnitTextBox.Text = Math.Round(Preco_Acum / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
                        Preco_TotalTextBox.Text = Math.Round(Total_sem_iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    End If

                    If DataGridView1.Rows(i).Cells(6).Value.ToString = "True" Then

                    End If
                    ' This is the last row, so the loop would end here anyway. The exit only makes
                    ' the single-band rule explicit.
                    Exit For
                End If
            Next i
            'Modificado em 28.04.2015 Fim-------------------------------------------------------------------------------------------------------------

            Select Case My.Settings.idioma
                ' Every language setting, including the default, loads the area bands for the same
                ' literal "Vidro Duplo". In this path the area bands therefore do not depend on
                ' Categoria or on My.Settings.idioma.
                Case "it-IT"
                    ' The side bands read above are not used again after this call. The RowCount
                    ' test and the band loop below read what this call leaves in DataGridView1.
                    AgrArea_FillTable("Vidro Duplo")
                Case "fr-FR"
                    AgrArea_FillTable("Vidro Duplo")
                Case "en-EN"
                    AgrArea_FillTable("Vidro Duplo")
                Case "pt-PT"
                    AgrArea_FillTable("Vidro Duplo")
                Case "es-ES"
                    AgrArea_FillTable("Vidro Duplo")
                Case Else
                    AgrArea_FillTable("Vidro Duplo")
            End Select

            ' With no area bands loaded, the totals are rebuilt from the price that carries only
            ' the side surcharges. Preco_Acum is not recomputed here. It still matches PrecoProd,
            ' because every step above that changed PrecoProd also reset it.
            If Me.DataGridView1.RowCount = 0 Then
                Preco_M2TextBox.Text = PrecoProd.ToString
                If Verifica_Descontos_Totais() = True Then
                    Total_sem_iva = (PrecoProd * area_minima) + ValorTR
                Else
                    Total_sem_iva = (PrecoProd * area_minima)
                End If

                If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                    DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                    Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                    DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_2) / 100)).ToString
                    Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_2 / 100)
                    DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                    DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                    Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                End If

                If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                    DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                    Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                    DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_2) / 100)).ToString
                    Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_2 / 100)
                End If

                If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                    DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                    Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                End If


                If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                    DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                    Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                    DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                    DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                    Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                End If


                If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                    DescontosTextBox1.Text = (Total_sem_iva * Desc_2 / 100).ToString
                    Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_2) / 100)
                    DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                    DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                    Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                End If


                If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                    DescontosTextBox1.Text = (Total_sem_iva * Desc_2 / 100).ToString
                    Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_2) / 100)
                End If

                If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                    DescontosTextBox1.Text = (Total_sem_iva * Desc_3 / 100).ToString
                    Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_3) / 100)
                End If

                If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                    Total_Com_Iva = Total_sem_iva
                    DescontosTextBox1.Text = "0"
                End If

                If Verifica_Descontos_Totais() = True Then
                    Total_sem_iva = Math.Round(Total_Com_Iva, 2, MidpointRounding.AwayFromZero)
                Else
                    Total_sem_iva = Math.Round(Total_Com_Iva, 2, MidpointRounding.AwayFromZero) + ValorTR
                End If

                Valor_Iva = (Total_sem_iva * TaxaIva) / 100


                Valor_IvaTextBox.Text = Math.Round(Valor_Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                ' Preco_Acum comes from the last side step that changed the price, or from the
                ' starting value if none did. With price 40, an area of 2, ValorTR 10 and a
                ' quantity of 3, it shows 30.
                Preco_UnitTextBox.Text = Math.Round(Preco_Acum / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
                Preco_TotalTextBox.Text = Math.Round(Total_sem_iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")

            Else

                ' The same first-match rule applies here as in the other path. This time the
                ' starting price already includes the side surcharges, and the percentage base
                ' follows Verifica_Agrava_Acum.
                For i = 0 To DataGridView1.RowCount - 1
                    ' The threshold is read once as text for the two comparisons below. A cell
                    ' whose Value is Nothing throws on ToString before any comparison runs.
                    Dim Area_Unit As String = DataGridView1.Rows(i).Cells(0).Value.ToString

                    ' Rows whose threshold is above the unit area leave the price as it is and
                    ' only refresh the totals. The loop then moves on to the next row.
                    If CDbl(Area_UnitTextBox.Text) < CDbl(Area_Unit.ToString) Then

                        PrecoProd = PrecoProd

                        ' In this path the price shown already carries any side surcharge. A row
                        ' above the unit area shows that price unchanged.
                        Preco_M2TextBox.Text = PrecoProd.ToString


                        ' The gross amount is recomputed from the side-surcharged price. With 44,
                        ' an area of 2 and ValorTR 10 it is 98.
                        Preco_Acum = ((PrecoProd * area_minima) + ValorTR)

                        If Verifica_Descontos_Totais() = True Then
                            Total_sem_iva = (PrecoProd * area_minima) + ValorTR
                        Else
                            Total_sem_iva = (PrecoProd * area_minima)
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_2) / 100)).ToString
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_2 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_2) / 100)).ToString
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_2 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                        End If


                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                        End If


                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_2 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_2) / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                        End If


                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_2 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_2) / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Total_sem_iva * Desc_3 / 100).ToString
                            Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_3) / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            Total_Com_Iva = Total_sem_iva
                            DescontosTextBox1.Text = "0"
                        End If

                        If Verifica_Descontos_Totais() = True Then
                            Total_sem_iva = Math.Round(Total_Com_Iva, 2, MidpointRounding.AwayFromZero)
                        Else
                            Total_sem_iva = Math.Round(Total_Com_Iva, 2, MidpointRounding.AwayFromZero) + ValorTR
                        End If
                        Valor_Iva = (Total_sem_iva * TaxaIva) / 100

                        Valor_IvaTextBox.Text = Math.Round(Valor_Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        Preco_UnitTextBox.Text = Math.Round(Preco_Acum / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
                        Preco_TotalTextBox.Text = Math.Round(Total_sem_iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")

                        ' This test compares against the same row as the enclosing condition. The
                        ' loop goes on to the next row whenever this branch runs.
                        If CDbl(Area_UnitTextBox.Text) > CDbl(DataGridView1.Rows(i).Cells(0).Value.ToString) Then
                            Exit For
                        End If

                    ElseIf CDbl(Area_UnitTextBox.Text) = CDbl(Area_Unit.ToString) Then

                        ' In this path the percentage base depends on Verifica_Agrava_Acum, unlike
                        ' the side bands, which always raise the current price.
                        If DataGridView1.Rows(i).Cells(4).Value.ToString = "True" Then
                            ' When the row is skipped through DescAgr and RMAgrav, the
                            ' Verifica_Agrava_Acum tests inside are not reached. That function is
                            ' then not called for this row.
                            If Not (Trim(DataGridView1.Rows(i).Cells(7).Value.ToString) = DescAgr And (RMAgrav = True)) Then
                                DGridAgravamentos.Rows.Add()
                                ' The description goes into column 0 before the amount. The
                                ' amount's base is chosen by the test that follows.
                                DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(i).Cells(7).Value


                                ' Verifica_Agrava_Acum decides what base the area percentage uses.
                                ' When it is False, the percentage is taken on Preco_M2, the price
                                ' before any surcharge. When it is True, it is taken on PrecoProd,
                                ' which already includes the side surcharge. Either way the amount
                                ' is added to PrecoProd. Example with base 40, a side surcharge of
                                ' 10% giving 44, and an area percentage of 5: False gives 44 + 2 =
                                ' 46, and True gives 44 + 2.2 = 46.2. The grid amount on this line
                                ' and the price raise below must use the same base, or the grid
                                ' will not add up to the price.
                                If Verifica_Agrava_Acum() = False Then
                                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = (Preco_M2 * DataGridView1.Rows(i).Cells(1).Value) / 100
                                Else
                                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = (PrecoProd * DataGridView1.Rows(i).Cells(1).Value) / 100

                                End If

                                ' The percentage text is the band's own value, whichever base is
                                ' used. A 5% band shows "5%" whether the amount came from Preco_M2
                                ' or from PrecoProd.
                                DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = DataGridView1.Rows(i).Cells(1).Value & "%"
                                ' This test must agree with the earlier one on this row. Both call
                                ' Verifica_Agrava_Acum again, so the displayed amount and the
                                ' price raise rely on it returning the same value twice within one
                                ' row.
                                If Verifica_Agrava_Acum() = False Then
                                    PrecoProd = PrecoProd + ((Preco_M2 * DataGridView1.Rows(i).Cells(1).Value) / 100)
                                Else
                                    PrecoProd = PrecoProd + ((PrecoProd * DataGridView1.Rows(i).Cells(1).Value) / 100)

                                End If

                            End If

                            ' The box receives the raised PrecoProd. The local Preco_M2 keeps the
                            ' starting price and is never written to the form.
                            Preco_M2TextBox.Text = PrecoProd.ToString
                            ' The gross amount now includes the side surcharge and this band's
                            ' percentage. With 46, an area of 2 and ValorTR 10 it is 102.
                            Preco_Acum = (PrecoProd * area_minima) + ValorTR

                            If Verifica_Descontos_Totais() = True Then
                                Total_sem_iva = (PrecoProd * area_minima) + ValorTR
                            Else
                                Total_sem_iva = (PrecoProd * area_minima)
                            End If

                            If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                                DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                                Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_2) / 100)).ToString
                                Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_2 / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                                Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                            End If

                            If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                                DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                                Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_2) / 100)).ToString
                                Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_2 / 100)
                            End If

                            If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                                DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                                Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                            End If


                            If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                                DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                                Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                                Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                            End If


                            If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                                DescontosTextBox1.Text = (Total_sem_iva * Desc_2 / 100).ToString
                                Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_2) / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                                Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                            End If


                            If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                                DescontosTextBox1.Text = (Total_sem_iva * Desc_2 / 100).ToString
                                Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_2) / 100)
                            End If

                            If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                                DescontosTextBox1.Text = (Total_sem_iva * Desc_3 / 100).ToString
                                Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_3) / 100)
                            End If

                            If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                                Total_Com_Iva = Total_sem_iva
                                DescontosTextBox1.Text = "0"
                            End If

                            If Verifica_Descontos_Totais() = True Then
                                Total_sem_iva = Math.Round(Total_Com_Iva, 2, MidpointRounding.AwayFromZero)
                            Else
                                Total_sem_iva = Math.Round(Total_Com_Iva, 2, MidpointRounding.AwayFromZero) + ValorTR
                            End If
                            Valor_Iva = (Total_sem_iva * TaxaIva) / 100

                            Valor_IvaTextBox.Text = Math.Round(Valor_Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                            Preco_UnitTextBox.Text = Math.Round(Preco_Acum / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
                            Preco_TotalTextBox.Text = Math.Round(Total_sem_iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        End If

                        ' The fixed addition is added to PrecoProd directly and does not depend on
                        ' Verifica_Agrava_Acum.
                        If DataGridView1.Rows(i).Cells(5).Value.ToString = "True" Then
                            If Not (Trim(DataGridView1.Rows(i).Cells(7).Value.ToString) = DescAgr And (RMAgrav = True)) Then
                                DGridAgravamentos.Rows.Add()
                                DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(i).Cells(7).Value
                                ' Column 1 gets the stored fixed amount, as in the side bands.
                                DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = DataGridView1.Rows(i).Cells(2).Value
                                DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+" + "$"
                                ' The fixed amount is added to the price per unit of area, so the
                                ' line total grows by this amount times area_minima. For example,
                                ' +5 with an area of 2 adds 10 before discounts.
                                PrecoProd = PrecoProd + DataGridView1.Rows(i).Cells(2).Value
                            End If

                            Preco_M2TextBox.Text = PrecoProd.ToString
                            Preco_Acum = (PrecoProd * area_minima) + ValorTR

                            If Verifica_Descontos_Totais() = True Then
                                Total_sem_iva = (PrecoProd * area_minima) + ValorTR
                            Else
                                Total_sem_iva = (PrecoProd * area_minima)
                            End If

                            If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                                DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                                Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_2) / 100)).ToString
                                Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_2 / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                                Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                            End If

                            If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                                DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                                Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_2) / 100)).ToString
                                Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_2 / 100)
                            End If

                            If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                                DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                                Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                            End If


                            If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                                DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                                Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                                Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                            End If


                            If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                                DescontosTextBox1.Text = (Total_sem_iva * Desc_2 / 100).ToString
                                Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_2) / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                                Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                            End If


                            If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                                DescontosTextBox1.Text = (Total_sem_iva * Desc_2 / 100).ToString
                                Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_2) / 100)
                            End If

                            If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                                DescontosTextBox1.Text = (Total_sem_iva * Desc_3 / 100).ToString
                                Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_3) / 100)
                            End If

                            If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                                Total_Com_Iva = Total_sem_iva
                                DescontosTextBox1.Text = "0"
                            End If

                            If Verifica_Descontos_Totais() = True Then
                                Total_sem_iva = Math.Round(Total_Com_Iva, 2, MidpointRounding.AwayFromZero)
                            Else
                                Total_sem_iva = Math.Round(Total_Com_Iva, 2, MidpointRounding.AwayFromZero) + ValorTR
                            End If

                            Valor_Iva = (Total_sem_iva * TaxaIva) / 100
                            Valor_IvaTextBox.Text = Math.Round(Valor_Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                            Preco_UnitTextBox.Text = Math.Round(Preco_Acum / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
                            Preco_TotalTextBox.Text = Math.Round(Total_sem_iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        End If

                        ' As in the other path, column 6 only shows a message. The box is modal,
                        ' so the loop's exit waits until it is closed.
                        If DataGridView1.Rows(i).Cells(6).Value.ToString = "True" Then
                            MessageBox.Show("Agravamento do preço por minutos em reformulação.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                        ' The equal case ends the loop, so only one area band is applied in this
                        ' path as well.
                        Exit For

                    ElseIf CDbl(Area_UnitTextBox.Text) > CDbl(Area_Unit.ToString) Then
                        ' Rows with a threshold below the unit area use the same percentage and
                        ' fixed steps as the equal case.
                        If DataGridView1.Rows(i).Cells(4).Value.ToString = "True" Then
                            If Not (Trim(DataGridView1.Rows(i).Cells(7).Value.ToString) = DescAgr And (RMAgrav = True)) Then
                                DGridAgravamentos.Rows.Add()
                                DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(i).Cells(7).Value

                                ' This follows the same base rule as the equal case, so a
                                ' threshold counts as reached both when the unit area equals it
                                ' and when it exceeds it.
                                If Verifica_Agrava_Acum() = False Then
                                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = (Preco_M2 * DataGridView1.Rows(i).Cells(1).Value) / 100
                                Else
                                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = (PrecoProd * DataGridView1.Rows(i).Cells(1).Value) / 100
                                End If

                                ' The percentage text is written between the two
                                ' Verifica_Agrava_Acum tests. It does not depend on which base
                                ' they choose.
                                DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = DataGridView1.Rows(i).Cells(1).Value & "%"
                                If Verifica_Agrava_Acum() = False Then
                                    PrecoProd = PrecoProd + ((Preco_M2 * DataGridView1.Rows(i).Cells(1).Value) / 100)
                                Else
                                    PrecoProd = PrecoProd + ((PrecoProd * DataGridView1.Rows(i).Cells(1).Value) / 100)

                                End If
                            End If

                            ' The price shown includes the side surcharge and this band's
                            ' percentage, computed on the base that Verifica_Agrava_Acum selected.
                            Preco_M2TextBox.Text = PrecoProd.ToString
                            Preco_Acum = (PrecoProd * area_minima) + ValorTR

                            If Verifica_Descontos_Totais() = True Then
                                Total_sem_iva = (PrecoProd * area_minima) + ValorTR
                            Else
                                Total_sem_iva = (PrecoProd * area_minima)
                            End If

                            If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                                DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                                Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_2) / 100)).ToString
                                Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_2 / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                                Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                            End If

                            If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                                DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                                Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_2) / 100)).ToString
                                Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_2 / 100)
                            End If

                            If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                                DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                                Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                            End If


                            If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                                DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                                Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                                Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                            End If


                            If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                                DescontosTextBox1.Text = (Total_sem_iva * Desc_2 / 100).ToString
                                Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_2) / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                                Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                            End If


                            If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                                DescontosTextBox1.Text = (Total_sem_iva * Desc_2 / 100).ToString
                                Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_2) / 100)

                            End If

                            If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                                DescontosTextBox1.Text = (Total_sem_iva * Desc_3 / 100).ToString
                                Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_3) / 100)
                            End If

                            If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                                Total_Com_Iva = Total_sem_iva
                                DescontosTextBox1.Text = "0"
                            End If

                            If Verifica_Descontos_Totais() = True Then
                                Total_sem_iva = Math.Round(Total_Com_Iva, 2, MidpointRounding.AwayFromZero)
                            Else
                                Total_sem_iva = Math.Round(Total_Com_Iva, 2, MidpointRounding.AwayFromZero) + ValorTR
                            End If

                            Valor_Iva = (Total_sem_iva * TaxaIva) / 100


                            Valor_IvaTextBox.Text = Math.Round(Valor_Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                            Preco_UnitTextBox.Text = Math.Round(Preco_Acum / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
                            Preco_TotalTextBox.Text = Math.Round(Total_sem_iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        End If

                        ' The fixed flag is tested after the percentage whatever the percentage
                        ' flag held. Its amount is added on top of the raised price.
                        If DataGridView1.Rows(i).Cells(5).Value.ToString = "True" Then
                            If Not (Trim(DataGridView1.Rows(i).Cells(7).Value.ToString) = DescAgr And (RMAgrav = True)) Then
                                DGridAgravamentos.Rows.Add()
                                DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(i).Cells(7).Value
                                DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = DataGridView1.Rows(i).Cells(2).Value
                                DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+" + "$"
                                PrecoProd = PrecoProd + DataGridView1.Rows(i).Cells(2).Value
                            End If

                            Preco_M2TextBox.Text = PrecoProd.ToString
                            Preco_Acum = (PrecoProd * area_minima) + ValorTR

                            If Verifica_Descontos_Totais() = True Then
                                Total_sem_iva = (PrecoProd * area_minima) + ValorTR
                            Else
                                Total_sem_iva = (PrecoProd * area_minima)
                            End If

                            If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                                DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                                Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_2) / 100)).ToString
                                Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_2 / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                                Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                            End If

                            If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                                DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                                Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_2) / 100)).ToString
                                Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_2 / 100)
                            End If

                            If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                                DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                                Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                            End If


                            If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                                DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                                Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                                Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                            End If


                            If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                                DescontosTextBox1.Text = (Total_sem_iva * Desc_2 / 100).ToString
                                Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_2) / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                                Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                            End If


                            If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                                DescontosTextBox1.Text = (Total_sem_iva * Desc_2 / 100).ToString
                                Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_2) / 100)
                            End If

                            If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                                DescontosTextBox1.Text = (Total_sem_iva * Desc_3 / 100).ToString
                                Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_3) / 100)
                            End If

                            If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                                Total_Com_Iva = Total_sem_iva
                                DescontosTextBox1.Text = "0"
                            End If

                            If Verifica_Descontos_Totais() = True Then
                                Total_sem_iva = Math.Round(Total_Com_Iva, 2, MidpointRounding.AwayFromZero)
                            Else
                                Total_sem_iva = Math.Round(Total_Com_Iva, 2, MidpointRounding.AwayFromZero) + ValorTR
                            End If

                            Valor_Iva = (Total_sem_iva * TaxaIva) / 100
                            Valor_IvaTextBox.Text = Math.Round(Valor_Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                            Preco_UnitTextBox.Text = Math.Round(Preco_Acum / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
                            Preco_TotalTextBox.Text = Math.Round(Total_sem_iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        End If

                        ' The message is shown before the exit test below, so it appears once for
                        ' the row that ends the loop.
                        If DataGridView1.Rows(i).Cells(6).Value.ToString = "True" Then
                            MessageBox.Show("Agravamento do preço por minutos em reformulação.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If

                        ' Both conditions lead to the same test. That test always holds here,
                        ' since this branch runs only when the unit area is above the threshold,
                        ' so the loop ends after the first row at or below the unit area. This is
                        ' the same first-match rule as in the other path.
                        If DataGridView1.RowCount = 1 Then
                            If CDbl(Area_UnitTextBox.Text) > CDbl(DataGridView1.Rows(i).Cells(0).Value.ToString) Then
                                Exit For
                            End If
                        ElseIf (DataGridView1.RowCount > 1) Then
                            If CDbl(Area_UnitTextBox.Text) > CDbl(DataGridView1.Rows(i).Cells(0).Value.ToString) Then
                                Exit For
                            End If
                        End If
                    End If

                Next i
            End If

            ' In this path the minimum-area surcharge comes last. It is computed on a price that
            ' already includes the side and area surcharges. In the other path it comes before the
            ' area bands. Percentages give the same result in either order, but a fixed addition
            ' does not. With price 40, a fixed addition of 5 and a minimum-area surcharge of 25%,
            ' this path gives (40 + 5) × 1.25 = 56.25, while the other order gives 40 × 1.25 + 5 =
            ' 55.
            Agrav = 0
            ' This Area_Min is a separate local from the one in the other path, because each is
            ' declared inside its own block. It starts at 0 for the skip test below.
            Dim Area_Min As Double = 0
            ' The product-type choice follows the same order as in the other path: VS first, then
            ' VD, then VT.
            If TProd = "VS" Or TpProdTextBox.Text = "VS" Then

                ' CInt rounds the configured percentage here too. The percentage shown and the one
                ' applied are the same rounded whole number.
                Agrav = CInt(Get_VagrVS)
                Area_Min = Get_LimAgrVS()
            ElseIf TProd = "VD" Or TpProdTextBox.Text = "VD" Then
                Agrav = CInt(Get_VagrVD)
                Area_Min = Get_LimAgrVD()

            ElseIf TProd = "VT" Or TpProdTextBox.Text = "VT" Then
                Agrav = CInt(Get_VagrVT)
                Area_Min = Get_LimAgrVT()
            End If
            ' In this path, a True result here removes only the minimum-area step. The side and
            ' area surcharges already applied stay in place.
            If Agravamento_Area_Min_Sobre_Preco_Base() = True Then
                Area_Min = Nothing
                Agrav = Nothing
            End If

            If (Area_Min = Nothing And Agrav = Nothing) Then
            Else
                ' The test is the same per-piece one as in the other path, but the amount in the
                ' grid row below is the percentage of the fully surcharged price.
                If area_minima / QuantidadeTextBox.Text < Area_Min Or area_minima / QuantidadeTextBox.Text = Area_Min Then
                    ' The flag is set in this path too. Nothing after this point in the method
                    ' reads it.
                    UsouAgravamentoMinimo = True
                    DGridAgravamentos.Rows.Add()
                    ' The label is the same literal as in the other path, so both paths add
                    ' identical-looking minimum-area rows.
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = (PrecoProd * Agrav) / 100
                    ' The percentage shown is the value rounded by CInt, which is the same figure
                    ' used to raise the price.
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = Agrav.ToString + "%"
                    ' Both the displayed amount and this raise use the price from before this
                    ' line, so they agree.
                    PrecoProd = PrecoProd + ((PrecoProd * Agrav) / 100)

                    ' The box shows the final price with the side, area and minimum-area
                    ' surcharges. With 46 and 25% it is 57.5.
                    Preco_M2TextBox.Text = PrecoProd.ToString
                    ' The gross amount is reset so that the unit price includes the minimum-area
                    ' raise. With 57.5, an area of 0.4 and ValorTR 10 it is 33.
                    Preco_Acum = ((PrecoProd * area_minima) + ValorTR)

                    ' The totals are recomputed once more from the final price. These are the last
                    ' values the method writes in this path.
                    If Verifica_Descontos_Totais() = True Then
                        Total_sem_iva = (PrecoProd * area_minima) + ValorTR
                    Else
                        Total_sem_iva = (PrecoProd * area_minima)
                    End If

                    If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                        DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                        Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                        DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_2) / 100)).ToString
                        Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_2 / 100)
                        DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                        DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                        Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                    End If

                    If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                        DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                        Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                        DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_2) / 100)).ToString
                        Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_2 / 100)
                    End If

                    If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                        DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                        Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                    End If


                    If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                        DescontosTextBox1.Text = (Total_sem_iva * Desc_1 / 100).ToString
                        Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_1) / 100)
                        DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                        DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                        Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                    End If


                    If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                        DescontosTextBox1.Text = (Total_sem_iva * Desc_2 / 100).ToString
                        Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_2) / 100)
                        DescontosTextBox1.Text = (DescontosTextBox1.Text + ((Total_Com_Iva * Desc_3) / 100)).ToString
                        DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                        Total_Com_Iva = Total_Com_Iva - (Total_Com_Iva * Desc_3 / 100)
                    End If


                    If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                        DescontosTextBox1.Text = (Total_sem_iva * Desc_2 / 100).ToString
                        Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_2) / 100)
                    End If

                    If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                        DescontosTextBox1.Text = (Total_sem_iva * Desc_3 / 100).ToString
                        Total_Com_Iva = Total_sem_iva - ((Total_sem_iva * Desc_3) / 100)
                    End If

                    If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                        Total_Com_Iva = Total_sem_iva
                        DescontosTextBox1.Text = "0"
                    End If

                    If Verifica_Descontos_Totais() = True Then
                        Total_sem_iva = Math.Round(Total_Com_Iva, 2, MidpointRounding.AwayFromZero)
                    Else
                        Total_sem_iva = Math.Round(Total_Com_Iva, 2, MidpointRounding.AwayFromZero) + ValorTR
                    End If
                    ' VAT is taken on the final net total, after ValorTR has been added when it
                    ' was left out of the discounts.
                    Valor_Iva = (Total_sem_iva * TaxaIva) / 100
                    Valor_IvaTextBox.Text = Math.Round(Valor_Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    ' The unit price divides the final gross amount by the quantity text. With 33
                    ' and a quantity of 2 it shows 16.5.
                    Preco_UnitTextBox.Text = Math.Round(Preco_Acum / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
                    ' The net total without VAT is the last box written. Together with the three
                    ' boxes above, it holds the values left on screen when this step runs.
                    Preco_TotalTextBox.Text = Math.Round(Total_sem_iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                End If
            End If
        End If
    End Sub


End Class
