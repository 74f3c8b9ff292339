Imports System.Net.Mail
Imports System.Xml.XPath
Imports QRCoder
Imports BSE.Windows.Forms
Imports FastReport

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prices one glass line from a price per square metre. Desc_1 to Desc_3 are percentages
    ''' applied in cascade, TaxaIva is the VAT percentage, and ValorTR is a fixed amount that ends
    ''' up in the line total exactly once. Categoria selects the surcharge tables, and PrecoProd is
    ''' the starting price per square metre. The method reads the total area, the per-piece area,
    ''' both sides and the quantity from the form, and writes the per-m2, unit, discount, VAT and
    ''' total boxes. There are two paths. When either side reaches the category's upper-side limit,
    ''' size bands are applied, then area bands, then the minimum-area surcharge, and the method
    ''' exits. Otherwise the minimum-area surcharge comes first and the area bands after it. Rows
    ''' are only ever appended to DGridAgravamentos here; nothing in this method clears it.
    ''' </summary>
    Private Sub VS_Preco_AREA_C_AGR(ByVal Desc_1 As Double, ByVal Desc_2 As Double, ByVal Desc_3 As Double, ByVal TaxaIva As Double, ByVal ValorTR As Double, ByVal Categoria As String, ByVal PrecoProd As Double)
        ' Reset on every call so the field reports only this calculation. It turns true only when
        ' the minimum-area surcharge is applied in the size path, which then exits. So whenever
        ' the plain path reaches the check further down, the flag is still false.
        UsouAgravamentoMinimo = False
        ' Holds the unrounded VAT of the line. It is recomputed from the already rounded total
        ' each time the boxes are rebuilt, and the only place it is read is the VAT box, so just
        ' the displayed value is rounded.
        Dim vValorIva As Double = 0
        ' Despite its name, this holds the value left after the discounts, not the amount taken
        ' off; the amount taken off is summed in DescontosTextBox1. Each rebuild of the boxes sets
        ' it again from the current vTotal before it is read.
        Dim vDesconto As Double = 0
        ' Used in two roles. First it is the undiscounted base fed to the cascade, then the
        ' rounded final total that the VAT and the total box are taken from. Its meaning depends
        ' on whether it is read before or after the rounding step of the block in question.
        Dim vTotal As Double = 0
        ' The text converts through the current culture, and non-numeric text throws
        ' InvalidCastException before any box is written. This is the area of the whole line. The
        ' per-piece area comes from Area_UnitTextBox, and vArea divided by the quantity gives it
        ' again in the minimum-area test.
        Dim vArea As Double = AreaTextBox.Text
        ' Set only on the size path, to the longer side. Because it is an Integer it holds a
        ' rounded side, so band thresholds are compared with whole numbers even when the form
        ' holds decimals.
        Dim vAltura As Integer
        ' Keeps the price as it was before any surcharge, so non-cumulative area percentages are
        ' taken from it and not from a price already raised by earlier bands.
        Dim vPrecoBase As Double = 0
        ' Integer, matching the CInt-rounded sides it is compared with in the path test below.
        Dim vLadoSup As Integer
        ' PrecoProd is passed ByVal, so every surcharge below raises only this method's copy and
        ' the caller's variable keeps its value. The raised price reaches the form only through
        ' Preco_M2TextBox and the totals built from it.
        vPrecoBase = PrecoProd
        ' Rebuilt from PrecoProd each time the price changes, so the unit price follows the latest
        ' surcharge. It always includes ValorTR, whatever Verifica_Descontos_Totais returns, which
        ' is why the unit price can differ from the discounted total even with no discount.
        Dim vValorProd As Double = 0
        ' Undiscounted line value including ValorTR. It feeds only the unit price, so the unit
        ' price shows the value before discounts. Example: 20 per m2 over 2.5 m2 with ValorTR 10
        ' gives 60; with 4 pieces the unit price is 15.
        vValorProd = PrecoProd * vArea + ValorTR
        ' Side length from which size surcharges apply for this category.
        vLadoSup = VCheckAgrLadoSuperior(Categoria)
        ' Because of And, the line stays out of the size path only when both sides are below the
        ' limit; one side at or above it is enough to enter it. CInt rounds the side text to a
        ' whole number before comparing, with halves going to the even value.
        If CInt(AlturaTextBox.Text) < vLadoSup And CInt(LarguraTextBox.Text) < vLadoSup Then
            ' With Verifica_Descontos_Totais true, ValorTR is part of the discount base and is
            ' discounted with the glass; when false it is kept out and added back after rounding.
            ' Either way it appears in the total once. Example: 50 of glass, ValorTR 10 and Desc_1
            ' of 10. True gives (50 + 10) * 0.9 = 54; false gives 50 * 0.9 + 10 = 55.
            If Verifica_Descontos_Totais() = True Then
                ' The same sum as vValorProd, so with the flag on the discount base equals the
                ' undiscounted line value that the unit price is taken from.
                vTotal = PrecoProd * vArea + ValorTR
            Else
                ' With the flag off the base lacks ValorTR and is exactly ValorTR smaller than
                ' vValorProd. Example: 20 per m2 over 2.5 m2 gives 50 here, while vValorProd is 60
                ' with ValorTR 10.
                vTotal = PrecoProd * vArea
            End If
            ' Discounts cascade, so each rate is taken from what the previous ones left, never
            ' from the starting total. Example: 100 with rates 10, 5 and 2. Taking 10 off leaves
            ' 90, 4.5 off leaves 85.5, and 1.71 off leaves 83.79. DescontosTextBox1 ends with the
            ' money taken off, 16.21, not a percentage.
            If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                ' Double.ToString uses the current culture, and the additions below read the text
                ' back through that same culture, so the running sum survives its trips through
                ' the box.
                DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                ' Remainder after the first rate; the second rate is taken from this value, not
                ' from vTotal. Example: 200 with 10 leaves 180.
                vDesconto = vTotal - (vTotal * Desc_1 / 100)

                ' Text plus a Double adds numerically, because one operand is a number. The box
                ' text is converted back to a number, so the box accumulates the sum of the
                ' amounts taken off rather than joining strings.
                DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_2 / 100)).ToString
                ' Example continued: 180 with 5 removes 9 and leaves 171, and the box now sums 20
                ' + 9 = 29.
                vDesconto = vDesconto - (vDesconto * Desc_2 / 100)

                ' The sum stays a plain number until this last addition. The text is reformatted
                ' only after it, so the replacement never feeds back into the arithmetic.
                DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                ' Shows the accumulated amount with a comma as the decimal separator.
                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                ' Updated after the box, because the third amount added to the box must come from
                ' the remainder left by the second rate. Example continued with Desc_3 at 2: 171
                ' loses 3.42 and leaves 167.58, and the box shows 32.42.
                vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
            End If

            ' Together, the eight conditions cover every mix of zero and positive rates, and a
            ' zero rate is simply left out of the cascade. A negative rate matches none of them,
            ' so vDesconto keeps its previous value, which is zero on the first calculation.
            If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                ' Two rates with Desc_3 at zero. Example: 80 with 10 and 5. Taking 8 off leaves
                ' 72, and taking 3.6 off leaves 68.4, so the box ends at 11.6.
                DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                vDesconto = vTotal - (vTotal * Desc_1 / 100)

                ' This branch has no comma replacement, so the box keeps the current culture's
                ' number format. Only the branches that combine Desc_3 with another rate replace
                ' periods with commas.
                DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_2 / 100)).ToString
                vDesconto = vDesconto - (vDesconto * Desc_2 / 100)
            End If

            ' One rate only, so the box holds a single amount. Example: 80 with 25 shows 20 and
            ' leaves 60.
            If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                vDesconto = vTotal - (vTotal * Desc_1 / 100)
            End If

            ' Desc_2 is skipped, so Desc_3 is taken from what Desc_1 left. Example: 100 with rates
            ' 10, 0 and 5. Taking 10 off leaves 90, taking 4.5 off leaves 85.5, and the box sums
            ' 14.5.
            If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                vDesconto = vTotal - (vTotal * Desc_1 / 100)

                ' The second amount is taken from the remainder after Desc_1, here 90, not from
                ' the starting total.
                DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
            End If

            ' With Desc_1 at zero, Desc_2 takes first place in the cascade. Example: 100 with
            ' rates 0, 20 and 10. Taking 20 off leaves 80, taking 8 off leaves 72, and the box
            ' sums 28.
            If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                DescontosTextBox1.Text = (vTotal * Desc_2 / 100).ToString
                vDesconto = vTotal - (vTotal * Desc_2 / 100)

                DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
            End If

            ' Example: 100 with only Desc_2 at 15 shows 15 and leaves 85. As in the other one-rate
            ' branches, the text is not reformatted.
            If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                DescontosTextBox1.Text = (vTotal * Desc_2 / 100).ToString
                vDesconto = vTotal - (vTotal * Desc_2 / 100)
            End If

            ' Example: 60 with only Desc_3 at 5 shows 3 and leaves 57. This branch uses Desc_3 but
            ' has no comma replacement.
            If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                DescontosTextBox1.Text = (vTotal * Desc_3 / 100).ToString
                vDesconto = vTotal - (vTotal * Desc_3 / 100)
            End If

            ' With no discount, the discounted value equals the starting total and the box shows
            ' 0.
            If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                vDesconto = vTotal
                DescontosTextBox1.Text = "0"
            End If

            ' Rounded to cents, with halves going away from zero, before ValorTR is added, so the
            ' fixed amount is never rounded with it. Example: 12.125 becomes 12.13.
            If Verifica_Descontos_Totais() = True Then
                vTotal = Math.Round(vDesconto, 2, MidpointRounding.AwayFromZero)
            Else
                ' Example: a remainder of 45.125 rounds to 45.13, and ValorTR 10 then gives 55.13.
                vTotal = Math.Round(vDesconto, 2, MidpointRounding.AwayFromZero) + ValorTR
            End If

            ' VAT is taken from the already rounded total and rounded on its own. Example: 54.00
            ' at 23 gives 12.42.
            vValorIva = vTotal * TaxaIva / 100
            ' Only the display is rounded; vValorIva keeps full precision, and nothing reads it
            ' after this.
            Valor_IvaTextBox.Text = Math.Round(vValorIva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")

            ' Both branches compute the same value, so the flag has no effect on the unit price.
            If Verifica_Descontos_Totais() = True Then
                ' Uses the undiscounted vValorProd divided by the quantity text, converted to a
                ' number; expects a non-zero quantity.
                Preco_UnitTextBox.Text = Math.Round(vValorProd / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
            Else
                ' The Double reaches the Text property through the current culture, with no comma
                ' replacement. A quantity of 0 gives a Double division that yields infinity or
                ' NaN, not an exception, and that text lands in the box.
                Preco_UnitTextBox.Text = Math.Round(vValorProd / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
            End If

            ' The plain path falls through to the minimum-area and area-band steps below, which
            ' may overwrite every box written so far.
            Preco_TotalTextBox.Text = Math.Round(vTotal, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
        Else
            ' The longer of the two sides selects the size band. Example: 1200 by 2500 gives 2500.
            vAltura = CInt(CDbl(AlturaTextBox.Text))
            ' Text compared with an Integer is compared as numbers, not alphabetically.
            If LarguraTextBox.Text > vAltura Then vAltura = CInt(CDbl(LarguraTextBox.Text))

            ' Loads DataGridView1 with this category's size bands. As used here, column 0 is the
            ' band threshold, 1 a percentage, 2 a fixed amount per m2, and 4 and 5 are "True"
            ' flags that switch the percentage and the fixed amount on. Column 6 is a third flag
            ' and 7 the description. The search takes the row before the first larger threshold,
            ' which picks the band that holds the side only when thresholds ascend.
            AgrLadoSup_FillTable(Categoria)

            ' With no size rows the loop body never runs, so no size band is listed or priced, and
            ' the method goes straight on to the area bands with the starting price.
            For q1 As Integer = 0 To DataGridView1.RowCount - 1
                ' The text threshold is compared numerically with the Integer side. A side below
                ' the threshold of row q1 lies in the band of the previous row, hence q1 - 1
                ' below. At q1 = 0 there is no previous row, so the longer side must be at least
                ' the first threshold.
                If vAltura < DataGridView1.Rows(q1).Cells(0).Value.ToString() Then
                    ' Column 4 is read as text and compared with "True", so a Boolean True cell
                    ' matches through its ToString. A cell whose Value is Nothing throws on
                    ' ToString before any comparison.
                    If DataGridView1.Rows(q1 - 1).Cells(4).Value.ToString() = "True" Then
                        ' A band whose description equals DescAgr while RMAgrav is true is neither
                        ' listed nor priced, yet the totals after it are still rebuilt.
                        If (Trim(DataGridView1.Rows(q1 - 1).Cells(7).Value.ToString()) = DescAgr) And RMAgrav = True Then
                        Else
                            ' Rows.Add appends a row, and RowCount - 1 names that row only when
                            ' the grid has no new-row placeholder at the end. The writes below
                            ' therefore rely on AllowUserToAddRows being off for
                            ' DGridAgravamentos.
                            DGridAgravamentos.Rows.Add()
                            ' The description is copied as the raw cell object, without Trim; only
                            ' the comparison above trims it.
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(q1 - 1).Cells(7).Value
                            ' The listed amount is computed from PrecoProd before the next line
                            ' raises it. Swapping the two lines would record the increase on the
                            ' raised price.
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = (PrecoProd * DataGridView1.Rows(q1 - 1).Cells(1).Value) / 100
                            ' The label joins the cell value with a percent sign, so a rate of 10
                            ' shows as 10%. Column 1 of the listed row holds money and column 2
                            ' holds this rate label.
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = DataGridView1.Rows(q1 - 1).Cells(1).Value & "%"
                            ' Percentage surcharges compound on the current price. Example: 40
                            ' with 10 becomes 44.
                            PrecoProd = PrecoProd + ((PrecoProd * DataGridView1.Rows(q1 - 1).Cells(1).Value) / 100)
                        End If

                        ' From here on the whole total is rebuilt on the new price. Every later
                        ' surcharge step does the same, so the boxes always show the result of the
                        ' last surcharge applied.
                        Preco_M2TextBox.Text = PrecoProd.ToString
                        ' Example continued: 44 per m2 over 2.5 m2 with ValorTR 10 gives 120, so
                        ' with 4 pieces the unit price becomes 30.
                        vValorProd = PrecoProd * vArea + ValorTR
                        If Verifica_Descontos_Totais() = True Then
                            ' Same ValorTR rule as in the plain path, now over the price raised by
                            ' the band percentage.
                            vTotal = PrecoProd * vArea + ValorTR
                        Else
                            ' Example: 44 over 2.5 m2 gives 110 here, and ValorTR is held back
                            ' until after rounding.
                            vTotal = PrecoProd * vArea
                        End If

                        ' Example with the flag on: 120 with rates 10, 5 and 2. Taking 12 off
                        ' leaves 108, 5.4 off leaves 102.6, and 2.052 off leaves 100.548; the box
                        ' sums 19.452 before the comma replacement.
                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_2 / 100)).ToString
                            vDesconto = vDesconto - (vDesconto * Desc_2 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                        End If

                        ' When Desc_3 is zero the cascade stops after the second rate. Example:
                        ' 120 with 10 and 5 leaves 102.6, and the box sums 17.4.
                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_2 / 100)).ToString
                            vDesconto = vDesconto - (vDesconto * Desc_2 / 100)
                        End If

                        ' Example: 120 with only Desc_1 at 10 shows 12 and leaves 108.
                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                        End If

                        ' Example: 120 with rates 10, 0 and 2. Taking 12 off leaves 108, then 2.16
                        ' off leaves 105.84, and the box sums 14.16.
                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                        End If

                        ' Example: 120 with rates 0, 5 and 2. Taking 6 off leaves 114, then 2.28
                        ' off leaves 111.72, and the box sums 8.28.
                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_2 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_2 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            ' Example: 120 with only Desc_2 at 5 shows 6 and leaves 114.
                            DescontosTextBox1.Text = (vTotal * Desc_2 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_2 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            ' Example: 120 with only Desc_3 at 2 shows 2.4 and leaves 117.6.
                            DescontosTextBox1.Text = (vTotal * Desc_3 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_3 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            ' With no rates the remainder is the whole base, so the step below
                            ' only rounds it.
                            vDesconto = vTotal
                            DescontosTextBox1.Text = "0"
                        End If

                        If Verifica_Descontos_Totais() = True Then
                            ' Example: a remainder of 100.548 rounds to 100.55, which becomes the
                            ' total under the flag.
                            vTotal = Math.Round(vDesconto, 2, MidpointRounding.AwayFromZero)
                        Else
                            ' With the flag off, ValorTR joins after rounding. Example: 110 with
                            ' 10 percent leaves 99, and adding 10 gives 109.
                            vTotal = Math.Round(vDesconto, 2, MidpointRounding.AwayFromZero) + ValorTR
                        End If

                        ' Example: 100.55 at 23 gives 23.1265, shown as 23.13.
                        vValorIva = vTotal * TaxaIva / 100
                        Valor_IvaTextBox.Text = Math.Round(vValorIva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        ' Example: 120 over 4 pieces gives 30. The unit price ignores discounts,
                        ' because vValorProd is never discounted.
                        Preco_UnitTextBox.Text = Math.Round(vValorProd / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
                        ' A second rounding changes the total only when ValorTR, added after the
                        ' first rounding, carries more than two decimals.
                        Preco_TotalTextBox.Text = Math.Round(vTotal, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    End If

                    ' Percentage first, fixed amount second, and the order changes the price.
                    ' Example: 40 with 10 percent and +5 gives 40 * 1.1 + 5 = 49; the other order
                    ' would give 49.5.
                    If DataGridView1.Rows(q1 - 1).Cells(5).Value.ToString() = "True" Then
                        ' Trim applies to the band description only, and DescAgr is compared as it
                        ' stands, so leading or trailing spaces in DescAgr prevent a match.
                        If (Trim(DataGridView1.Rows(q1 - 1).Cells(7).Value.ToString()) = DescAgr) And RMAgrav = True Then
                        Else
                            DGridAgravamentos.Rows.Add()
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(q1 - 1).Cells(7).Value
                            ' For a fixed amount the listed value is the per-m2 amount from column
                            ' 2 as stored, not multiplied by the area.
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = DataGridView1.Rows(q1 - 1).Cells(2).Value
                            ' The label is the two characters +$, which marks a fixed amount
                            ' rather than a rate.
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+" & "$"
                            ' The fixed amount is added per square metre, so its effect scales
                            ' with the area. Example: +5 over 2.5 m2 adds 12.5 before discounts.
                            PrecoProd = PrecoProd + DataGridView1.Rows(q1 - 1).Cells(2).Value
                        End If

                        Preco_M2TextBox.Text = PrecoProd.ToString
                        ' The unit box briefly holds the per-m2 text. The unit price computed from
                        ' vValorProd a few statements later overwrites it, so only that later
                        ' value remains.
                        Preco_UnitTextBox.Text = Preco_M2TextBox.Text
                        ' Example: 44 raised by a fixed 5 becomes 49 per m2. Over 2.5 m2 with
                        ' ValorTR 10 that gives 132.5.
                        vValorProd = PrecoProd * vArea + ValorTR
                        If Verifica_Descontos_Totais() = True Then
                            vTotal = PrecoProd * vArea + ValorTR
                        Else
                            ' Example: with the flag off, 49 over 2.5 m2 gives 122.5 as the
                            ' discount base.
                            vTotal = PrecoProd * vArea
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            ' Same cascade as before, over the price after both the percentage and
                            ' the fixed amount of the band.
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            ' Each branch below rewrites DescontosTextBox1 from scratch. The
                            ' amount shown covers only this rebuild, not the amounts shown by
                            ' earlier surcharge steps.
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_2 / 100)).ToString
                            vDesconto = vDesconto - (vDesconto * Desc_2 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_2 / 100)).ToString
                            vDesconto = vDesconto - (vDesconto * Desc_2 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_2 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_2 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_2 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_2 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_3 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_3 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            vDesconto = vTotal
                            DescontosTextBox1.Text = "0"
                        End If

                        ' Example: flag on, 132.5 with only Desc_1 at 10 leaves 119.25, which is
                        ' already in cents, so rounding keeps it.
                        If Verifica_Descontos_Totais() = True Then
                            vTotal = Math.Round(vDesconto, 2, MidpointRounding.AwayFromZero)
                        Else
                            ' Example: flag off, 122.5 with 10 percent leaves 110.25, and ValorTR
                            ' 10 gives 120.25.
                            vTotal = Math.Round(vDesconto, 2, MidpointRounding.AwayFromZero) + ValorTR
                        End If

                        ' Example: 120.25 at 23 gives 27.6575, shown as 27.66.
                        vValorIva = vTotal * TaxaIva / 100
                        Valor_IvaTextBox.Text = Math.Round(vValorIva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        ' Example: vValorProd of 132.5 over 4 pieces gives 33.125, which rounds
                        ' away from zero to 33.13.
                        Preco_UnitTextBox.Text = Math.Round(vValorProd / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
                        Preco_TotalTextBox.Text = Math.Round(vTotal, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    End If

                    If DataGridView1.Rows(q1 - 1).Cells(6).Value.ToString() = "True" Then
                    End If
                    ' Only one size band is applied: the search stops at the first threshold above
                    ' the side.
                    Exit For
                End If

                ' On an exact match the row itself is the band, not the row before it.
                If vAltura = DataGridView1.Rows(q1).Cells(0).Value.ToString() Then
                    ' Here the band is row q1 itself, so even the first row can match without
                    ' reaching back to a previous one.
                    If DataGridView1.Rows(q1).Cells(4).Value.ToString() = "True" Then
                        If (Trim(DataGridView1.Rows(q1).Cells(7).Value.ToString()) = DescAgr) And RMAgrav = True Then
                        Else
                            DGridAgravamentos.Rows.Add()
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(q1).Cells(7).Value
                            ' CDbl converts the rate explicitly here, while the previous-row
                            ' branch leaves the cell object to late-bound conversion. Both read a
                            ' numeric cell the same way.
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = PrecoProd * CDbl(DataGridView1.Rows(q1).Cells(1).Value) / 100
                            ' Example: a side of 2500 on a row whose threshold is 2500 with rate
                            ' 8. A price of 50 lists 4 and becomes 54, and the label shows 8%.
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = DataGridView1.Rows(q1).Cells(1).Value.ToString & "%"
                            ' Same compounding as for the band found through the previous row; the
                            ' listed amount above is taken before this increase.
                            PrecoProd = PrecoProd + ((PrecoProd * DataGridView1.Rows(q1).Cells(1).Value) / 100)
                        End If

                        ' PrecoProd.ToString writes the unrounded price in the current culture's
                        ' format with no comma replacement, so this box can show more than two
                        ' decimals.
                        Preco_M2TextBox.Text = PrecoProd.ToString
                        ' Example continued: 54 per m2 over 2 m2 is 108, and with ValorTR 10
                        ' vValorProd becomes 118.
                        vValorProd = PrecoProd * vArea + ValorTR
                        If Verifica_Descontos_Totais() = True Then
                            vTotal = PrecoProd * vArea + ValorTR
                        Else
                            vTotal = PrecoProd * vArea
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_2 / 100)).ToString
                            vDesconto = vDesconto - (vDesconto * Desc_2 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_2 / 100)).ToString
                            vDesconto = vDesconto - (vDesconto * Desc_2 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_2 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_2 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_2 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_2 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_3 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_3 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            vDesconto = vTotal
                            DescontosTextBox1.Text = "0"
                        End If

                        ' Example: flag off, 108 with Desc_1 at 10 leaves 97.2, and ValorTR 10
                        ' brings the total to 107.2.
                        If Verifica_Descontos_Totais() = True Then
                            vTotal = Math.Round(vDesconto, 2, MidpointRounding.AwayFromZero)
                        Else
                            vTotal = Math.Round(vDesconto, 2, MidpointRounding.AwayFromZero) + ValorTR
                        End If

                        ' Example: 107.2 at 23 gives 24.656, shown as 24.66.
                        vValorIva = vTotal * TaxaIva / 100
                        Valor_IvaTextBox.Text = Math.Round(vValorIva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        ' Example: 118 over 2 pieces gives 59.
                        Preco_UnitTextBox.Text = Math.Round(vValorProd / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
                        Preco_TotalTextBox.Text = Math.Round(vTotal, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    End If

                    ' The fixed amount of the exact-match row comes from column 2 and follows its
                    ' percentage. Example: 54 plus a fixed 2 becomes 56 per m2.
                    If DataGridView1.Rows(q1).Cells(5).Value.ToString() = "True" Then
                        If (Trim(DataGridView1.Rows(q1).Cells(7).Value.ToString()) = DescAgr) And RMAgrav = True Then
                        Else
                            DGridAgravamentos.Rows.Add()
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(q1).Cells(7).Value
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = DataGridView1.Rows(q1).Cells(2).Value
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+" & "$"
                            PrecoProd = PrecoProd + DataGridView1.Rows(q1).Cells(2).Value
                        End If

                        Preco_M2TextBox.Text = PrecoProd.ToString
                        ' Example: 56 over 2 m2 gives 112, and vValorProd becomes 122 with ValorTR
                        ' 10.
                        vValorProd = PrecoProd * vArea + ValorTR
                        If Verifica_Descontos_Totais() = True Then
                            vTotal = PrecoProd * vArea + ValorTR
                        Else
                            vTotal = PrecoProd * vArea
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_2 / 100)).ToString
                            vDesconto = vDesconto - (vDesconto * Desc_2 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_2 / 100)).ToString
                            vDesconto = vDesconto - (vDesconto * Desc_2 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_2 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_2 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_2 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_2 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_3 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_3 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            vDesconto = vTotal
                            DescontosTextBox1.Text = "0"
                        End If

                        If Verifica_Descontos_Totais() = True Then
                            ' Example: flag on, 122 with only Desc_2 at 5 leaves 115.9.
                            vTotal = Math.Round(vDesconto, 2, MidpointRounding.AwayFromZero)
                        Else
                            vTotal = Math.Round(vDesconto, 2, MidpointRounding.AwayFromZero) + ValorTR
                        End If

                        vValorIva = vTotal * TaxaIva / 100
                        ' Example: 115.9 at 23 gives 26.657, shown as 26.66.
                        Valor_IvaTextBox.Text = Math.Round(vValorIva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        Preco_UnitTextBox.Text = Math.Round(vValorProd / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
                        Preco_TotalTextBox.Text = Math.Round(vTotal, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    End If

                    If DataGridView1.Rows(q1).Cells(6).Value.ToString() = "True" Then
                    End If
                    ' An exact match also ends the search.
                    Exit For
                End If

                'Em caso de o intervalo ser superior ao último intervalo definido na tabela.
                If vAltura > DataGridView1.Rows(q1).Cells(0).Value.ToString() And q1 = DataGridView1.RowCount - 1 Then
                    ' For a one-row table the only row is also the last, so a side above its
                    ' threshold is priced here. A side above a threshold that is not the last
                    ' matches none of the three tests, and the loop moves on to the next row.
                    If DataGridView1.Rows(q1).Cells(4).Value.ToString() = "True" Then
                        If (Trim(DataGridView1.Rows(q1).Cells(7).Value.ToString()) = DescAgr) And RMAgrav = True Then
                        Else
                            DGridAgravamentos.Rows.Add()
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(q1).Cells(7).Value
                            ' Example: a price of 40 with a last-band rate of 15 lists 6 and
                            ' becomes 46.
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = (PrecoProd * DataGridView1.Rows(q1).Cells(1).Value) / 100
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = DataGridView1.Rows(q1).Cells(1).Value & "%"
                            PrecoProd = PrecoProd + ((PrecoProd * DataGridView1.Rows(q1).Cells(1).Value) / 100)
                        End If

                        Preco_M2TextBox.Text = PrecoProd.ToString
                        ' Example continued: 46 over 3 m2 gives 138, and vValorProd becomes 148
                        ' with ValorTR 10.
                        vValorProd = PrecoProd * vArea + ValorTR
                        If Verifica_Descontos_Totais() = True Then
                            vTotal = PrecoProd * vArea + ValorTR
                        Else
                            ' With the flag off the base is 138, and ValorTR waits for the
                            ' rounding step.
                            vTotal = PrecoProd * vArea
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_2 / 100)).ToString
                            vDesconto = vDesconto - (vDesconto * Desc_2 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_2 / 100)).ToString
                            vDesconto = vDesconto - (vDesconto * Desc_2 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            ' Example: 138 with only Desc_1 at 10 shows 13.8 and leaves 124.2.
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_2 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_2 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_2 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_2 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_3 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_3 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            vDesconto = vTotal
                            DescontosTextBox1.Text = "0"
                        End If

                        If Verifica_Descontos_Totais() = True Then
                            vTotal = Math.Round(vDesconto, 2, MidpointRounding.AwayFromZero)
                        Else
                            ' Example continued: 124.2 plus ValorTR 10 gives 134.2.
                            vTotal = Math.Round(vDesconto, 2, MidpointRounding.AwayFromZero) + ValorTR
                        End If

                        vValorIva = vTotal * TaxaIva / 100
                        ' Example: 134.2 at 23 gives 30.866, shown as 30.87.
                        Valor_IvaTextBox.Text = Math.Round(vValorIva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        ' Example: 148 over 2 pieces gives 74.
                        Preco_UnitTextBox.Text = Math.Round(vValorProd / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
                        Preco_TotalTextBox.Text = Math.Round(vTotal, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    End If

                    ' The last band's fixed amount follows its percentage. Example: 46 plus a
                    ' fixed 3 gives 49 per m2, so over 3 m2 the glass value becomes 147.
                    If DataGridView1.Rows(q1).Cells(5).Value.ToString() = "True" Then
                        If (Trim(DataGridView1.Rows(q1).Cells(7).Value.ToString()) = DescAgr) And RMAgrav = True Then
                        Else
                            DGridAgravamentos.Rows.Add()
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(q1).Cells(7).Value
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = DataGridView1.Rows(q1).Cells(2).Value
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+" & "$"
                            PrecoProd = PrecoProd + DataGridView1.Rows(q1).Cells(2).Value
                        End If

                        Preco_M2TextBox.Text = PrecoProd.ToString
                        ' Example continued: 147 plus ValorTR 10 gives 157 for the unit price
                        ' base.
                        vValorProd = PrecoProd * vArea + ValorTR

                        If Verifica_Descontos_Totais() = True Then
                            vTotal = PrecoProd * vArea + ValorTR
                        Else
                            vTotal = PrecoProd * vArea
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_2 / 100)).ToString
                            vDesconto = vDesconto - (vDesconto * Desc_2 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_2 / 100)).ToString
                            vDesconto = vDesconto - (vDesconto * Desc_2 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_2 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_2 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_2 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_2 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_3 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_3 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            vDesconto = vTotal
                            DescontosTextBox1.Text = "0"
                        End If

                        If Verifica_Descontos_Totais() = True Then
                            vTotal = Math.Round(vDesconto, 2, MidpointRounding.AwayFromZero)
                        Else
                            vTotal = Math.Round(vDesconto, 2, MidpointRounding.AwayFromZero) + ValorTR
                        End If

                        vValorIva = vTotal * TaxaIva / 100
                        Valor_IvaTextBox.Text = Math.Round(vValorIva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        Preco_UnitTextBox.Text = Math.Round(vValorProd / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
                        Preco_TotalTextBox.Text = Math.Round(vTotal, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    End If

                    If DataGridView1.Rows(q1).Cells(6).Value.ToString() = "True" Then
                    End If
                    Exit For
                End If
            Next

            ' Reloads DataGridView1 with the area bands, replacing the size rows, so the size
            ' search has to finish before this call. The column meanings stay the same.
            AgrArea_FillTable(Categoria)

            ' An empty area table leaves the price as it stands and only rewrites the totals.
            If DataGridView1.RowCount = 0 Then
                ' Runs only when the area table is empty. PrecoProd still carries any size band,
                ' so the per-m2 box shows the raised price.
                Preco_M2TextBox.Text = PrecoProd.ToString
                If Verifica_Descontos_Totais() = True Then
                    vTotal = PrecoProd * vArea + ValorTR
                Else
                    vTotal = PrecoProd * vArea
                End If

                If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                    DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                    vDesconto = vTotal - (vTotal * Desc_1 / 100)
                    DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_2 / 100)).ToString
                    vDesconto = vDesconto - (vDesconto * Desc_2 / 100)
                    DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                    DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                    vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                End If

                If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                    DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                    vDesconto = vTotal - (vTotal * Desc_1 / 100)
                    DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_2 / 100)).ToString
                    vDesconto = vDesconto - (vDesconto * Desc_2 / 100)
                End If

                If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                    DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                    vDesconto = vTotal - (vTotal * Desc_1 / 100)
                End If

                If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                    DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                    vDesconto = vTotal - (vTotal * Desc_1 / 100)
                    DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                    DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                    vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                End If

                If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                    DescontosTextBox1.Text = (vTotal * Desc_2 / 100).ToString
                    vDesconto = vTotal - (vTotal * Desc_2 / 100)
                    DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                    DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                    vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                End If

                If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                    DescontosTextBox1.Text = (vTotal * Desc_2 / 100).ToString
                    vDesconto = vTotal - (vTotal * Desc_2 / 100)
                End If

                If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                    DescontosTextBox1.Text = (vTotal * Desc_3 / 100).ToString
                    vDesconto = vTotal - (vTotal * Desc_3 / 100)
                End If

                If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                    vDesconto = vTotal
                    DescontosTextBox1.Text = "0"
                End If

                If Verifica_Descontos_Totais() = True Then
                    vTotal = Math.Round(vDesconto, 2, MidpointRounding.AwayFromZero)
                Else
                    vTotal = Math.Round(vDesconto, 2, MidpointRounding.AwayFromZero) + ValorTR
                End If

                vValorIva = vTotal * TaxaIva / 100
                Valor_IvaTextBox.Text = Math.Round(vValorIva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                ' vValorProd is not rebuilt in this block. It still holds the value set by the
                ' last step that changed PrecoProd, so the unit price matches the price shown.
                Preco_UnitTextBox.Text = Math.Round(vValorProd / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
                Preco_TotalTextBox.Text = Math.Round(vTotal, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
            Else
                ' The thresholds are compared with Area_UnitTextBox, the area of one piece, not
                ' with the line total in vArea.
                For q1 As Integer = 0 To DataGridView1.RowCount - 1
                    ' X holds the threshold as text, and each test converts it with CDbl through
                    ' the current culture, so thresholds must be stored in that culture's number
                    ' format.
                    Dim X As String = DataGridView1.Rows(q1).Cells(0).Value.ToString()

                    ' A threshold above the piece area applies nothing from this row. The totals
                    ' are rewritten on the current price and the search moves to the next row.
                    If CDbl(Area_UnitTextBox.Text) < CDbl(X) Then
                        ' No amount from this row is applied here. This only refreshes the boxes
                        ' with the price left by the size bands before the next row is tested.
                        Preco_M2TextBox.Text = PrecoProd.ToString
                        vValorProd = PrecoProd * vArea + ValorTR
                        If Verifica_Descontos_Totais() = True Then
                            vTotal = PrecoProd * vArea + ValorTR
                        Else
                            vTotal = PrecoProd * vArea
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_2 / 100)).ToString
                            vDesconto = vDesconto - (vDesconto * Desc_2 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_2 / 100)).ToString
                            vDesconto = vDesconto - (vDesconto * Desc_2 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_2 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_2 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_2 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_2 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_3 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_3 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            vDesconto = vTotal
                            DescontosTextBox1.Text = "0"
                        End If

                        If Verifica_Descontos_Totais() = True Then
                            vTotal = Math.Round(vDesconto, 2, MidpointRounding.AwayFromZero)
                        Else
                            vTotal = Math.Round(vDesconto, 2, MidpointRounding.AwayFromZero) + ValorTR
                        End If

                        vValorIva = vTotal * TaxaIva / 100
                        Valor_IvaTextBox.Text = Math.Round(vValorIva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        Preco_UnitTextBox.Text = Math.Round(vValorProd / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
                        Preco_TotalTextBox.Text = Math.Round(vTotal, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")

                        If CDbl(Area_UnitTextBox.Text) > CDbl(DataGridView1.Rows(q1).Cells(0).Value.ToString()) Then
                            Exit For
                        End If
                    ElseIf CDbl(Area_UnitTextBox.Text) = CDbl(X) Then
                        ' The row applies because the piece area equals its threshold exactly,
                        ' compared as Doubles after conversion.
                        If DataGridView1.Rows(q1).Cells(4).Value.ToString() = "True" Then
                            If (Trim(DataGridView1.Rows(q1).Cells(7).Value.ToString()) = DescAgr) And RMAgrav = True Then
                            Else
                                DGridAgravamentos.Rows.Add()
                                DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(q1).Cells(7).Value
                                ' With Verifica_Agrava_Acum false, the area percentage is taken
                                ' from vPrecoBase, the price before any surcharge; when true, it
                                ' compounds on the current price. Example: base 40 raised to 44 by
                                ' a size band, with an area band of 10. False adds 4 to give 48;
                                ' true adds 4.4 to give 48.4.
                                If Verifica_Agrava_Acum() = False Then
                                    ' Example: a base of 40 with an area rate of 10 lists 4,
                                    ' whatever the size bands did to PrecoProd.
                                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = (vPrecoBase * DataGridView1.Rows(q1).Cells(1).Value) / 100
                                Else
                                    ' Example: a current price of 44 with the same rate lists 4.4.
                                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = (PrecoProd * DataGridView1.Rows(q1).Cells(1).Value) / 100
                                End If
                                DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = DataGridView1.Rows(q1).Cells(1).Value & "%"

                                ' The listed amount above and the increase here must use the same
                                ' base, or the grid would show a different surcharge from the one
                                ' added to the price.
                                If Verifica_Agrava_Acum() = False Then
                                    ' Example: 44 plus 10 percent of the base 40 gives 48.
                                    PrecoProd = PrecoProd + ((vPrecoBase * DataGridView1.Rows(q1).Cells(1).Value) / 100)
                                Else
                                    ' Example: 44 plus 10 percent of 44 gives 48.4.
                                    PrecoProd = PrecoProd + ((PrecoProd * DataGridView1.Rows(q1).Cells(1).Value) / 100)
                                End If
                            End If

                            ' The total is rebuilt on the area-raised price under the
                            ' Verifica_Descontos_Totais rule.
                            Preco_M2TextBox.Text = PrecoProd.ToString
                            ' Example: 48 over 2.5 m2 is 120, and vValorProd becomes 130 with
                            ' ValorTR 10.
                            vValorProd = PrecoProd * vArea + ValorTR
                            If Verifica_Descontos_Totais() = True Then
                                vTotal = PrecoProd * vArea + ValorTR
                            Else
                                vTotal = PrecoProd * vArea
                            End If

                            If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_1 / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_2 / 100)).ToString
                                vDesconto = vDesconto - (vDesconto * Desc_2 / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                                vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                            End If

                            If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_1 / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_2 / 100)).ToString
                                vDesconto = vDesconto - (vDesconto * Desc_2 / 100)
                            End If

                            If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_1 / 100)
                            End If

                            If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_1 / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                                vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                            End If

                            If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_2 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_2 / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                                vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                            End If

                            If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_2 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_2 / 100)
                            End If

                            If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_3 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_3 / 100)
                            End If

                            If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                                vDesconto = vTotal
                                DescontosTextBox1.Text = "0"
                            End If

                            If Verifica_Descontos_Totais() = True Then
                                vTotal = Math.Round(vDesconto, 2, MidpointRounding.AwayFromZero)
                            Else
                                vTotal = Math.Round(vDesconto, 2, MidpointRounding.AwayFromZero) + ValorTR
                            End If

                            vValorIva = vTotal * TaxaIva / 100
                            Valor_IvaTextBox.Text = Math.Round(vValorIva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                            Preco_UnitTextBox.Text = Math.Round(vValorProd / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
                            Preco_TotalTextBox.Text = Math.Round(vTotal, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        End If

                        ' Fixed area amounts do not depend on Verifica_Agrava_Acum; they are
                        ' always added as they stand.
                        If DataGridView1.Rows(q1).Cells(5).Value.ToString() = "True" Then
                            If (Trim(DataGridView1.Rows(q1).Cells(7).Value.ToString()) = DescAgr) And RMAgrav = True Then
                            Else
                                DGridAgravamentos.Rows.Add()
                                DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(q1).Cells(7).Value
                                DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = DataGridView1.Rows(q1).Cells(2).Value
                                DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+" & "$"
                                ' Example: 48 plus a fixed area amount of 1.5 gives 49.5 per m2.
                                PrecoProd = PrecoProd + DataGridView1.Rows(q1).Cells(2).Value
                            End If

                            Preco_M2TextBox.Text = PrecoProd.ToString
                            ' Example continued: 49.5 over 2.5 m2 is 123.75, and vValorProd
                            ' becomes 133.75 with ValorTR 10.
                            vValorProd = PrecoProd * vArea + ValorTR
                            If Verifica_Descontos_Totais() = True Then
                                vTotal = PrecoProd * vArea + ValorTR
                            Else
                                vTotal = PrecoProd * vArea
                            End If

                            If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_1 / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_2 / 100)).ToString
                                vDesconto = vDesconto - (vDesconto * Desc_2 / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                                vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                            End If

                            If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_1 / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_2 / 100)).ToString
                                vDesconto = vDesconto - (vDesconto * Desc_2 / 100)
                            End If

                            If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_1 / 100)
                            End If

                            If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_1 / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                                vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                            End If

                            If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_2 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_2 / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                                vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                            End If

                            If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_2 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_2 / 100)
                            End If

                            If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_3 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_3 / 100)
                            End If

                            If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                                vDesconto = vTotal
                                DescontosTextBox1.Text = "0"
                            End If

                            If Verifica_Descontos_Totais() = True Then
                                vTotal = Math.Round(vDesconto, 2, MidpointRounding.AwayFromZero)
                            Else
                                vTotal = Math.Round(vDesconto, 2, MidpointRounding.AwayFromZero) + ValorTR
                            End If

                            vValorIva = vTotal * TaxaIva / 100
                            Valor_IvaTextBox.Text = Math.Round(vValorIva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                            Preco_UnitTextBox.Text = Math.Round(vValorProd / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
                            Preco_TotalTextBox.Text = Math.Round(vTotal, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        End If

                        ' This flag adds no amount; it only shows an information message, and the
                        ' search then stops.
                        If DataGridView1.Rows(q1).Cells(6).Value.ToString() = "True" Then
                            ' The message uses Application.ProductName as its caption. It appears
                            ' after this row's amounts are already in the price and the boxes, and
                            ' the calculation then continues to the minimum-area step.
                            BrirobexComponents.MessageBox.Show("Agravamento do preço por minutos em reformulação.", Application.ProductName, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                        End If
                        ' An exact match stops the search even when later rows remain.
                        Exit For
                    ElseIf CDbl(Area_UnitTextBox.Text) > CDbl(X) Then
                        If DataGridView1.Rows(q1).Cells(4).Value.ToString() = "True" Then
                            If (Trim(DataGridView1.Rows(q1).Cells(7).Value.ToString()) = DescAgr) And RMAgrav = True Then
                            Else
                                DGridAgravamentos.Rows.Add()
                                DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(q1).Cells(7).Value
                                ' Same choice of base as for an exact match.
                                If Verifica_Agrava_Acum() = False Then
                                    ' Example: a piece area of 1.5 above a threshold of 1, with
                                    ' base 40 and rate 5, lists 2.
                                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = (vPrecoBase * DataGridView1.Rows(q1).Cells(1).Value) / 100
                                Else
                                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = (PrecoProd * DataGridView1.Rows(q1).Cells(1).Value) / 100
                                End If
                                DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = DataGridView1.Rows(q1).Cells(1).Value & "%"

                                If Verifica_Agrava_Acum() = False Then
                                    ' Example continued: a price of 44 plus 2 gives 46.
                                    PrecoProd = PrecoProd + ((vPrecoBase * DataGridView1.Rows(q1).Cells(1).Value) / 100)
                                Else
                                    ' Example: compounding instead, 44 plus 2.2 gives 46.2.
                                    PrecoProd = PrecoProd + ((PrecoProd * DataGridView1.Rows(q1).Cells(1).Value) / 100)
                                End If
                            End If

                            Preco_M2TextBox.Text = PrecoProd.ToString
                            ' Example: 46 over 3 m2 gives 138, and vValorProd becomes 148 with
                            ' ValorTR 10.
                            vValorProd = PrecoProd * vArea + ValorTR
                            If Verifica_Descontos_Totais() = True Then
                                vTotal = PrecoProd * vArea + ValorTR
                            Else
                                vTotal = PrecoProd * vArea
                            End If

                            If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_1 / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_2 / 100)).ToString
                                vDesconto = vDesconto - (vDesconto * Desc_2 / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                                vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                            End If

                            If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_1 / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_2 / 100)).ToString
                                vDesconto = vDesconto - (vDesconto * Desc_2 / 100)
                            End If

                            If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_1 / 100)
                            End If

                            If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_1 / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                                vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                            End If

                            If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_2 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_2 / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                                vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                            End If

                            If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_2 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_2 / 100)
                            End If

                            If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_3 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_3 / 100)
                            End If

                            If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                                vDesconto = vTotal
                                DescontosTextBox1.Text = "0"
                            End If

                            If Verifica_Descontos_Totais() = True Then
                                vTotal = Math.Round(vDesconto, 2, MidpointRounding.AwayFromZero)
                            Else
                                vTotal = Math.Round(vDesconto, 2, MidpointRounding.AwayFromZero) + ValorTR
                            End If

                            vValorIva = vTotal * TaxaIva / 100
                            Valor_IvaTextBox.Text = Math.Round(vValorIva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                            Preco_UnitTextBox.Text = Math.Round(vValorProd / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
                            Preco_TotalTextBox.Text = Math.Round(vTotal, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        End If

                        ' The fixed amount follows the percentage, as in the other bands.
                        If DataGridView1.Rows(q1).Cells(5).Value.ToString() = "True" Then
                            If (Trim(DataGridView1.Rows(q1).Cells(7).Value.ToString()) = DescAgr) And RMAgrav = True Then
                            Else
                                DGridAgravamentos.Rows.Add()
                                DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(q1).Cells(7).Value
                                DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = DataGridView1.Rows(q1).Cells(2).Value
                                DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+" & "$"
                                ' Example: 46 plus a fixed 1 gives 47 per m2.
                                PrecoProd = PrecoProd + DataGridView1.Rows(q1).Cells(2).Value
                            End If

                            Preco_M2TextBox.Text = PrecoProd.ToString
                            vValorProd = PrecoProd * vArea + ValorTR
                            If Verifica_Descontos_Totais() = True Then
                                vTotal = PrecoProd * vArea + ValorTR
                            Else
                                vTotal = PrecoProd * vArea
                            End If

                            If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_1 / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_2 / 100)).ToString
                                vDesconto = vDesconto - (vDesconto * Desc_2 / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                                vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                            End If

                            If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_1 / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_2 / 100)).ToString
                                vDesconto = vDesconto - (vDesconto * Desc_2 / 100)
                            End If

                            If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_1 / 100)
                            End If

                            If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_1 / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                                vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                            End If

                            If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_2 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_2 / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                                vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                            End If

                            If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_2 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_2 / 100)
                            End If

                            If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_3 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_3 / 100)
                            End If

                            If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                                vDesconto = vTotal
                                DescontosTextBox1.Text = "0"
                            End If

                            If Verifica_Descontos_Totais() = True Then
                                vTotal = Math.Round(vDesconto, 2, MidpointRounding.AwayFromZero)
                            Else
                                vTotal = Math.Round(vDesconto, 2, MidpointRounding.AwayFromZero) + ValorTR
                            End If

                            vValorIva = vTotal * TaxaIva / 100
                            Valor_IvaTextBox.Text = Math.Round(vValorIva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                            Preco_UnitTextBox.Text = Math.Round(vValorProd / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
                            Preco_TotalTextBox.Text = Math.Round(vTotal, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        End If

                        If DataGridView1.Rows(q1).Cells(6).Value.ToString() = "True" Then
                            ' Shown after both amounts of the row are applied. Unlike the plain
                            ' path, the method does not stop here and still reaches the
                            ' minimum-area step.
                            BrirobexComponents.MessageBox.Show("Agravamento do preço por minutos em reformulação.", Application.ProductName, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                        End If

                        ' Both branches leave the loop, because the test they repeat already held
                        ' to enter this block. So, in table order, the first row whose threshold
                        ' is below the piece area is the only one of that kind applied.
                        If DataGridView1.RowCount = 1 Then
                            If CDbl(Area_UnitTextBox.Text) > CDbl(DataGridView1.Rows(q1).Cells(0).Value.ToString()) Then
                                Exit For
                            End If
                        ElseIf DataGridView1.RowCount > 1 Then
                            If CDbl(Area_UnitTextBox.Text) > CDbl(DataGridView1.Rows(q1).Cells(0).Value.ToString()) Then
                                Exit For
                            End If
                        End If
                    End If
                Next
            End If

            ' Integer, so the minimum-area percentage is used as a whole number here.
            Dim val_vagrv As Integer = 0
            ' Limit for the per-piece area, compared below with vArea divided by the quantity.
            Dim val_limagrv As Double = 0.0

            ' Only the types VS, VD and VT have minimum-area settings. Any other type leaves both
            ' values at zero and skips the surcharge. A match in either the TProd field or the
            ' type box is enough.
            If (TProd = "VS" Or TpProdTextBox.Text = "VS") Then
                ' The result lands in an Integer, so a fractional value returned would be rounded
                ' on assignment, with halves going to the even value.
                val_vagrv = Get_VagrVS()
                val_limagrv = Get_LimAgrVS()
            ElseIf (TProd = "VD" Or TpProdTextBox.Text = "VD") Then
                ' The same pair of settings, read for VD.
                val_vagrv = Get_VagrVD()
                val_limagrv = Get_LimAgrVD()
            ElseIf (TProd = "VT" Or TpProdTextBox.Text = "VT") Then
                ' The same pair for VT. The tests run in the order VS, VD, VT, so when TProd and
                ' the type box name different types, the first match in that order wins.
                val_vagrv = Get_VagrVT()
                val_limagrv = Get_LimAgrVT()
            End If

            ' When Agravamento_Area_Min_Sobre_Preco_Base is true, both values are zeroed, which
            ' switches the surcharge off at this step.
            If Agravamento_Area_Min_Sobre_Preco_Base() = True Then
                val_limagrv = 0
                val_vagrv = 0
            End If

            If Agravamento_Area_Min_Sobre_Preco_Base() = True Then
                val_limagrv = 0
                val_vagrv = 0
            End If

            ' When both values are zero, no minimum-area surcharge is applied.
            If (val_limagrv = 0 And val_vagrv = 0) Then
            Else
                ' The per-piece area is the line area divided by the quantity, and the surcharge
                ' applies when it is at or below the limit. Example: 1.2 m2 over 4 pieces is 0.3,
                ' so a limit of 0.5 triggers it.
                If (vArea / QuantidadeTextBox.Text) < val_limagrv Or (vArea / QuantidadeTextBox.Text) = val_limagrv Then
                    ' A field, so its value outlives this call; it is set only here, just before
                    ' the size path exits.
                    UsouAgravamentoMinimo = True
                    'Carregando o agravamento para a área mínima
                    DGridAgravamentos.Rows.Add()
                    ' A fixed label rather than a table description, so the DescAgr exclusion
                    ' never applies to this row.
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                    ' Computed before PrecoProd is raised, so the grid shows the increase on the
                    ' price as it stood. Example: 48 with 20 lists 9.6, and the price becomes
                    ' 57.6.
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = PrecoProd * val_vagrv / 100
                    ' Both operands are strings here, so + concatenates; the rate shows as a whole
                    ' number, such as 20%.
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = val_vagrv.ToString + "%"
                    ' Compounds on the price already raised by the size and area bands, not on
                    ' vPrecoBase.
                    PrecoProd = PrecoProd + (PrecoProd * val_vagrv / 100)

                    ' Example: 48 raised by 20 percent gives 57.6, written here before the totals.
                    Preco_M2TextBox.Text = PrecoProd.ToString
                    ' Example: 57.6 over 1.2 m2 with ValorTR 10 gives 79.12, which feeds the unit
                    ' price below.
                    vValorProd = PrecoProd * vArea + ValorTR

                    ' This step decides discounts by DescontosGlobaisCheckBox, not by
                    ' Verifica_Descontos_Totais. Unchecked, the line rates cascade over a total
                    ' that always includes ValorTR. Example: 57.6 per m2 over 1.2 m2 plus ValorTR
                    ' 10 is 79.12, and a 10 discount brings it to 71.208, which rounds to 71.21.
                    ' Checked, no line discount is taken and the box shows 0.
                    If DescontosGlobaisCheckBox.Checked = False Then
                        vTotal = PrecoProd * vArea + ValorTR
                        ' Cascade over a total that includes ValorTR, so ValorTR is discounted
                        ' whatever Verifica_Descontos_Totais returns.
                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            ' Example: 79.12 with rates 10, 5 and 2. Taking 7.912 off leaves
                            ' 71.208, 3.5604 off leaves 67.6476, and 1.352952 off leaves
                            ' 66.294648, which rounds to 66.29.
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_2 / 100)).ToString
                            vDesconto = vDesconto - (vDesconto * Desc_2 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            ' Example: 79.12 with rates 10 and 5 leaves 67.6476, which rounds to
                            ' 67.65.
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_2 / 100)).ToString
                            vDesconto = vDesconto - (vDesconto * Desc_2 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_2 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_2 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_2 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_2 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_3 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_3 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            vDesconto = vTotal
                            DescontosTextBox1.Text = "0"
                        End If

                        ' ValorTR is already inside vTotal here, so nothing is added after
                        ' rounding.
                        vTotal = Math.Round(vDesconto, 2, MidpointRounding.AwayFromZero)
                        ' Example: 71.21 at 23 gives 16.3783, shown as 16.38.
                        vValorIva = vTotal * TaxaIva / 100

                        Valor_IvaTextBox.Text = Math.Round(vValorIva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        ' Example: 79.12 over 4 pieces gives 19.78.
                        Preco_UnitTextBox.Text = Math.Round(vValorProd / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
                        Preco_TotalTextBox.Text = Math.Round(vTotal, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    Else
                        ' With the checkbox ticked the line rates are not consulted at all,
                        ' whatever their values.
                        DescontosTextBox1.Text = "0"
                        ' Rounded to cents with ValorTR included, and VAT is taken from this
                        ' rounded value. Example: 79.12 at 23 gives VAT 18.1976, shown as 18.20.
                        vTotal = Math.Round(PrecoProd * vArea + ValorTR, 2, MidpointRounding.AwayFromZero)
                        vValorIva = vTotal * TaxaIva / 100

                        Valor_IvaTextBox.Text = Math.Round(vValorIva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        ' Same unit price as in the unchecked case, because vValorProd never
                        ' depends on the discounts.
                        Preco_UnitTextBox.Text = Math.Round(vValorProd / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
                        Preco_TotalTextBox.Text = Math.Round(vTotal, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    End If
                End If
            End If
            ' The size path ends here. The minimum-area and area-band steps below run only for
            ' lines whose sides are both below the limit.
            Exit Sub
        End If

        ' On this path the minimum-area surcharge runs before the area bands, the reverse of the
        ' size path, so area percentages that follow compound on the raised price.
        If UsouAgravamentoMinimo = False Then
            ' Local to this block, with the same role as val_vagrv in the size path. As an Integer
            ' it holds the rate as a whole number.
            Dim val_vagrv2 As Integer = 0
            Dim val_limagrv2 As Double = 0.0

            ' Same selection as in the size path: TProd and the type box are both consulted, and
            ' VS is tested first.
            If (TProd = "VS" Or TpProdTextBox.Text = "VS") Then
                val_vagrv2 = Get_VagrVS()
                val_limagrv2 = Get_LimAgrVS()
            ElseIf (TProd = "VD" Or TpProdTextBox.Text = "VD") Then
                val_vagrv2 = Get_VagrVD()
                val_limagrv2 = Get_LimAgrVD()
            ElseIf (TProd = "VT" Or TpProdTextBox.Text = "VT") Then
                val_vagrv2 = Get_VagrVT()
                val_limagrv2 = Get_LimAgrVT()
            End If

            If Agravamento_Area_Min_Sobre_Preco_Base() = True Then
                val_limagrv2 = 0
                val_vagrv2 = 0
            End If

            If Agravamento_Area_Min_Sobre_Preco_Base() = True Then
                val_limagrv2 = 0
                val_vagrv2 = 0
            End If

            ' A non-zero limit with a zero rate still passes this test and can add a listed row of
            ' amount 0 while leaving the price unchanged; on the size path that case also sets
            ' UsouAgravamentoMinimo. A zero limit with a non-zero rate applies only when the
            ' per-piece area is zero or less.
            If (val_limagrv2 = 0 And val_vagrv2 = 0) Then
            Else
                ' Same test as in the size path: the per-piece area is at or below the limit.
                If (vArea / QuantidadeTextBox.Text) < val_limagrv2 Or (vArea / QuantidadeTextBox.Text) = val_limagrv2 Then
                    ' UsouAgravamentoMinimo is not set here, so on this path it stays false even
                    ' when this surcharge applies.
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                    ' On this path the listed amount and the increase below both come from the
                    ' same PrecoProd, so the grid matches the change made to the price.
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = PrecoProd * val_vagrv2 / 100
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = val_vagrv2.ToString + "%"
                    ' On this path PrecoProd is still the starting price, so the listed amount is
                    ' the percentage of the base. Example: 40 with 20 lists 8, and the price
                    ' becomes 48.
                    PrecoProd = PrecoProd + (PrecoProd * val_vagrv2 / 100)

                    Preco_M2TextBox.Text = PrecoProd.ToString
                    ' Example: 48 over 1.2 m2 with ValorTR 10 gives 67.6.
                    vValorProd = PrecoProd * vArea + ValorTR

                    ' Same DescontosGlobaisCheckBox rule as in the size path. The area step below
                    ' rewrites these boxes whenever the area table has rows.
                    If DescontosGlobaisCheckBox.Checked = False Then
                        ' Example: 67.6 with only Desc_1 at 10 leaves 60.84, so the total shows
                        ' 60.84.
                        vTotal = PrecoProd * vArea + ValorTR
                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_2 / 100)).ToString
                            vDesconto = vDesconto - (vDesconto * Desc_2 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_2 / 100)).ToString
                            vDesconto = vDesconto - (vDesconto * Desc_2 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_2 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_2 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_2 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_2 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_3 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_3 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            vDesconto = vTotal
                            DescontosTextBox1.Text = "0"
                        End If

                        ' Unlike the area step that may follow, this rounding does not consult
                        ' Verifica_Descontos_Totais.
                        vTotal = Math.Round(vDesconto, 2, MidpointRounding.AwayFromZero)
                        ' Example: 60.84 at 23 gives 13.9932, shown as 13.99.
                        vValorIva = vTotal * TaxaIva / 100

                        Valor_IvaTextBox.Text = Math.Round(vValorIva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        ' Example: 67.6 over 4 pieces gives 16.9.
                        Preco_UnitTextBox.Text = Math.Round(vValorProd / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
                        Preco_TotalTextBox.Text = Math.Round(vTotal, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    Else
                        DescontosTextBox1.Text = "0"

                        ' Example: 67.6 is already in cents and stays as it is. VAT at 23 is then
                        ' 15.548, shown as 15.55.
                        vTotal = Math.Round(PrecoProd * vArea + ValorTR, 2, MidpointRounding.AwayFromZero)
                        vValorIva = vTotal * TaxaIva / 100

                        Valor_IvaTextBox.Text = Math.Round(vValorIva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        Preco_UnitTextBox.Text = Math.Round(vValorProd / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
                        Preco_TotalTextBox.Text = Math.Round(vTotal, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    End If
                End If
            End If
        End If

        ' Same reload of the area bands as in the size path.
        AgrArea_FillTable(Categoria)

        ' With an empty area table the loop never runs, so the boxes keep what the plain path or
        ' the minimum-area step wrote, and the method ends.
        For q1 As Integer = 0 To DataGridView1.RowCount - 1
            Dim X As String = DataGridView1.Rows(q1).Cells(0).Value.ToString()

            ' Every branch in this loop ends the loop or the method, so only the first row of the
            ' area table decides the area surcharge on this path. A per-piece area below that
            ' row's threshold ends the method with no area surcharge. The totals are then rebuilt
            ' under the Verifica_Descontos_Totais rule, replacing the ones written by the
            ' minimum-area step, while PrecoProd keeps that step's increase.
            If CDbl(Area_UnitTextBox.Text) < CDbl(DataGridView1.Rows(q1).Cells(0).Value.ToString()) Then
                ' PrecoProd here is either the starting price or the price raised by the
                ' minimum-area step; no area amount is added.
                Preco_M2TextBox.Text = PrecoProd.ToString
                vValorProd = PrecoProd * vArea + ValorTR

                If Verifica_Descontos_Totais() = True Then
                    vTotal = PrecoProd * vArea + ValorTR
                Else
                    ' With the flag off, ValorTR is left out of the discount base here even when
                    ' the minimum-area step had discounted it.
                    vTotal = PrecoProd * vArea
                End If

                If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                    DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                    vDesconto = vTotal - (vTotal * Desc_1 / 100)
                    DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_2 / 100)).ToString
                    vDesconto = vDesconto - (vDesconto * Desc_2 / 100)
                    DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                    DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                    vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                End If

                If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                    DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                    vDesconto = vTotal - (vTotal * Desc_1 / 100)
                    DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_2 / 100)).ToString
                    vDesconto = vDesconto - (vDesconto * Desc_2 / 100)
                End If

                If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                    DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                    vDesconto = vTotal - (vTotal * Desc_1 / 100)
                End If

                If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                    DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                    vDesconto = vTotal - (vTotal * Desc_1 / 100)
                    DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                    DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                    vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                End If

                If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                    DescontosTextBox1.Text = (vTotal * Desc_2 / 100).ToString
                    vDesconto = vTotal - (vTotal * Desc_2 / 100)
                    DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                    DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                    vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                End If

                If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                    DescontosTextBox1.Text = (vTotal * Desc_2 / 100).ToString
                    vDesconto = vTotal - (vTotal * Desc_2 / 100)
                End If

                If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                    DescontosTextBox1.Text = (vTotal * Desc_3 / 100).ToString
                    vDesconto = vTotal - (vTotal * Desc_3 / 100)
                End If

                If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                    vDesconto = vTotal
                    DescontosTextBox1.Text = "0"
                End If

                If Verifica_Descontos_Totais() = True Then
                    vTotal = Math.Round(vDesconto, 2, MidpointRounding.AwayFromZero)
                Else
                    vTotal = Math.Round(vDesconto, 2, MidpointRounding.AwayFromZero) + ValorTR
                End If

                vValorIva = vTotal * TaxaIva / 100
                Valor_IvaTextBox.Text = Math.Round(vValorIva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                ' Example: with the minimum-area figures of 48 per m2 over 1.2 m2 and ValorTR 10,
                ' vValorProd is 67.6, and 4 pieces give 16.9.
                Preco_UnitTextBox.Text = Math.Round(vValorProd / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
                Preco_TotalTextBox.Text = Math.Round(vTotal, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                ' The area step is the last one, so leaving here skips nothing else.
                Exit Sub
            Else
                ' A piece area equal to the threshold applies this row.
                If CDbl(Area_UnitTextBox.Text) = CDbl(DataGridView1.Rows(q1).Cells(0).Value.ToString()) Then

                    ' Column 4 switches the percentage for this row, and its totals are rebuilt
                    ' before column 5 is read.
                    If DataGridView1.Rows(q1).Cells(4).Value.ToString() = "True" Then
                        If (Trim(DataGridView1.Rows(q1).Cells(7).Value.ToString()) = DescAgr) And RMAgrav = True Then
                        Else
                            DGridAgravamentos.Rows.Add()
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(q1).Cells(7).Value
                            ' Unlike the area step in the size path, the percentage here always
                            ' compounds on the current price; Verifica_Agrava_Acum is not
                            ' consulted.
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = (PrecoProd * DataGridView1.Rows(q1).Cells(1).Value) / 100
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = DataGridView1.Rows(q1).Cells(1).Value & "%"
                            ' Example: 48 after the minimum-area step with a rate of 10 gives
                            ' 52.8, not the 48 + 4 that a rule based on the starting price would
                            ' give.
                            PrecoProd = PrecoProd + ((PrecoProd * DataGridView1.Rows(q1).Cells(1).Value) / 100)
                        End If

                        Preco_M2TextBox.Text = PrecoProd.ToString
                        ' Example: 52.8 over 1.2 m2 is 63.36, and vValorProd becomes 73.36 with
                        ' ValorTR 10.
                        vValorProd = PrecoProd * vArea + ValorTR

                        If Verifica_Descontos_Totais() = True Then
                            vTotal = PrecoProd * vArea + ValorTR
                        Else
                            vTotal = PrecoProd * vArea
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_2 / 100)).ToString
                            vDesconto = vDesconto - (vDesconto * Desc_2 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_2 / 100)).ToString
                            vDesconto = vDesconto - (vDesconto * Desc_2 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_2 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_2 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_2 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_2 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_3 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_3 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            vDesconto = vTotal
                            DescontosTextBox1.Text = "0"
                        End If

                        If Verifica_Descontos_Totais() = True Then
                            vTotal = Math.Round(vDesconto, 2, MidpointRounding.AwayFromZero)
                        Else
                            ' Example: flag off, 63.36 with Desc_1 at 10 leaves 57.024. That
                            ' rounds to 57.02, and ValorTR 10 gives 67.02.
                            vTotal = Math.Round(vDesconto, 2, MidpointRounding.AwayFromZero) + ValorTR
                        End If

                        ' Example: 67.02 at 23 gives 15.4146, shown as 15.41.
                        vValorIva = vTotal * TaxaIva / 100
                        Valor_IvaTextBox.Text = Math.Round(vValorIva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        ' Example: 73.36 over 4 pieces gives 18.34.
                        Preco_UnitTextBox.Text = Math.Round(vValorProd / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
                        Preco_TotalTextBox.Text = Math.Round(vTotal, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    End If

                    ' The fixed amount comes after the percentage, so it is not raised by it.
                    If DataGridView1.Rows(q1).Cells(5).Value.ToString() = "True" Then
                        If (Trim(DataGridView1.Rows(q1).Cells(7).Value.ToString()) = DescAgr) And RMAgrav = True Then
                        Else
                            DGridAgravamentos.Rows.Add()
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(q1).Cells(7).Value
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = DataGridView1.Rows(q1).Cells(2).Value
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+" & "$"
                            ' Example: 52.8 plus a fixed 2 gives 54.8 per m2.
                            PrecoProd = PrecoProd + DataGridView1.Rows(q1).Cells(2).Value
                        End If

                        Preco_M2TextBox.Text = PrecoProd.ToString
                        ' Example: 54.8 over 1.2 m2 is 65.76, and vValorProd becomes 75.76 with
                        ' ValorTR 10.
                        vValorProd = PrecoProd * vArea + ValorTR
                        If Verifica_Descontos_Totais() = True Then
                            vTotal = PrecoProd * vArea + ValorTR
                        Else
                            vTotal = PrecoProd * vArea
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_2 / 100)).ToString
                            vDesconto = vDesconto - (vDesconto * Desc_2 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_2 / 100)).ToString
                            vDesconto = vDesconto - (vDesconto * Desc_2 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                        End If

                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_1 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_2 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_2 / 100)
                            DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_2 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_2 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (vTotal * Desc_3 / 100).ToString
                            vDesconto = vTotal - (vTotal * Desc_3 / 100)
                        End If

                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            vDesconto = vTotal
                            DescontosTextBox1.Text = "0"
                        End If

                        If Verifica_Descontos_Totais() = True Then
                            vTotal = Math.Round(vDesconto, 2, MidpointRounding.AwayFromZero)
                        Else
                            vTotal = Math.Round(vDesconto, 2, MidpointRounding.AwayFromZero) + ValorTR
                        End If

                        vValorIva = vTotal * TaxaIva / 100
                        Valor_IvaTextBox.Text = Math.Round(vValorIva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        Preco_UnitTextBox.Text = Math.Round(vValorProd / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
                        Preco_TotalTextBox.Text = Math.Round(vTotal, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    End If

                    ' The message comes after this row's amounts are already in the price and the
                    ' boxes.
                    If DataGridView1.Rows(q1).Cells(6).Value.ToString() = "True" Then
                        ' The message ends the method at once. Without the flag, the Exit For
                        ' below leaves the loop, and since the loop is the last step the outcome
                        ' is the same.
                        BrirobexComponents.MessageBox.Show("Agravamento do preço por minutos em reformulação.", Application.ProductName, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                        Exit Sub
                    End If
                    Exit For
                Else
                    ' A piece area above the threshold applies this row as well, so equal and
                    ' greater behave the same on this path.
                    If CDbl(Area_UnitTextBox.Text) > CDbl(DataGridView1.Rows(q1).Cells(0).Value.ToString()) Then

                        ' Same handling as the exact match: the percentage on the current price
                        ' first, then the fixed amount.
                        If DataGridView1.Rows(q1).Cells(4).Value.ToString() = "True" Then
                            If (Trim(DataGridView1.Rows(q1).Cells(7).Value.ToString()) = DescAgr) And RMAgrav = True Then
                            Else
                                DGridAgravamentos.Rows.Add()
                                DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(q1).Cells(7).Value
                                ' Example: a piece area of 0.8 above a threshold of 0.5, with
                                ' price 40 and rate 10, lists 4, and the price becomes 44.
                                DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = (PrecoProd * DataGridView1.Rows(q1).Cells(1).Value) / 100
                                DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = DataGridView1.Rows(q1).Cells(1).Value & "%"
                                PrecoProd = PrecoProd + ((PrecoProd * DataGridView1.Rows(q1).Cells(1).Value) / 100)
                            End If

                            Preco_M2TextBox.Text = PrecoProd.ToString
                            vValorProd = PrecoProd * vArea + ValorTR

                            If Verifica_Descontos_Totais() = True Then
                                vTotal = PrecoProd * vArea + ValorTR
                            Else
                                vTotal = PrecoProd * vArea
                            End If

                            If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_1 / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_2 / 100)).ToString
                                vDesconto = vDesconto - (vDesconto * Desc_2 / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                                vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                            End If

                            If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_1 / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_2 / 100)).ToString
                                vDesconto = vDesconto - (vDesconto * Desc_2 / 100)
                            End If

                            If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_1 / 100)
                            End If

                            If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_1 / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                                vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                            End If

                            If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_2 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_2 / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                                vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                            End If

                            If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_2 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_2 / 100)
                            End If

                            If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_3 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_3 / 100)
                            End If

                            If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                                vDesconto = vTotal
                                DescontosTextBox1.Text = "0"
                            End If

                            If Verifica_Descontos_Totais() = True Then
                                vTotal = Math.Round(vDesconto, 2, MidpointRounding.AwayFromZero)
                            Else
                                vTotal = Math.Round(vDesconto, 2, MidpointRounding.AwayFromZero) + ValorTR
                            End If

                            vValorIva = vTotal * TaxaIva / 100
                            Valor_IvaTextBox.Text = Math.Round(vValorIva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                            Preco_UnitTextBox.Text = Math.Round(vValorProd / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
                            Preco_TotalTextBox.Text = Math.Round(vTotal, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        End If

                        If DataGridView1.Rows(q1).Cells(5).Value.ToString() = "True" Then
                            If (Trim(DataGridView1.Rows(q1).Cells(7).Value.ToString()) = DescAgr) And RMAgrav = True Then
                            Else
                                DGridAgravamentos.Rows.Add()
                                DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(q1).Cells(7).Value
                                DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = DataGridView1.Rows(q1).Cells(2).Value
                                DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+" & "$"
                                ' Example: 44 plus a fixed 1.5 gives 45.5 per m2.
                                PrecoProd = PrecoProd + DataGridView1.Rows(q1).Cells(2).Value
                            End If

                            Preco_M2TextBox.Text = PrecoProd.ToString
                            ' Example: 45.5 over 1.2 m2 is 54.6, and vValorProd becomes 64.6 with
                            ' ValorTR 10.
                            vValorProd = PrecoProd * vArea + ValorTR
                            If Verifica_Descontos_Totais() = True Then
                                vTotal = PrecoProd * vArea + ValorTR
                            Else
                                vTotal = PrecoProd * vArea
                            End If

                            If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_1 / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_2 / 100)).ToString
                                vDesconto = vDesconto - (vDesconto * Desc_2 / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                                vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                            End If

                            If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_1 / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_2 / 100)).ToString
                                vDesconto = vDesconto - (vDesconto * Desc_2 / 100)
                            End If

                            If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_1 / 100)
                            End If

                            If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_1 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_1 / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                                vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                            End If

                            If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_2 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_2 / 100)
                                DescontosTextBox1.Text = (DescontosTextBox1.Text + (vDesconto * Desc_3 / 100)).ToString
                                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                                vDesconto = vDesconto - (vDesconto * Desc_3 / 100)
                            End If

                            If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_2 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_2 / 100)
                            End If

                            If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                                DescontosTextBox1.Text = (vTotal * Desc_3 / 100).ToString
                                vDesconto = vTotal - (vTotal * Desc_3 / 100)
                            End If

                            If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                                vDesconto = vTotal
                                DescontosTextBox1.Text = "0"
                            End If

                            If Verifica_Descontos_Totais() = True Then
                                vTotal = Math.Round(vDesconto, 2, MidpointRounding.AwayFromZero)
                            Else
                                vTotal = Math.Round(vDesconto, 2, MidpointRounding.AwayFromZero) + ValorTR
                            End If

                            ' Example: a total of 64.6 at 23 gives 14.858, shown as 14.86.
                            vValorIva = vTotal * TaxaIva / 100
                            Valor_IvaTextBox.Text = Math.Round(vValorIva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                            Preco_UnitTextBox.Text = Math.Round(vValorProd / QuantidadeTextBox.Text, 2, MidpointRounding.AwayFromZero)
                            Preco_TotalTextBox.Text = Math.Round(vTotal, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        End If

                        If DataGridView1.Rows(q1).Cells(6).Value.ToString() = "True" Then
                            BrirobexComponents.MessageBox.Show("Agravamento do preço por minutos em reformulação.", Application.ProductName, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                            Exit Sub
                        End If
                        Exit For
                    End If
                End If
            End If
        Next
    End Sub
End Class
