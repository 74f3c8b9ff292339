Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prices one linear-metre line from its arguments and the form fields. It writes
    ''' Preco_M2TextBox, DescontosTextBox1, Valor_IvaTextBox, Preco_UnitTextBox and
    ''' Preco_TotalTextBox, and appends each applied surcharge to DGridAgravamentos. Desc_1 to
    ''' Desc_3 and TaxaIva are percentages, and ValorTR is the transport amount. PrecoProd is the
    ''' per-unit price and is raised in place by surcharges. Categoria selects the side threshold
    ''' and both rate tables. Pieces with both sides under the threshold skip the size table; the
    ''' others are matched against it by their longer side. Both kinds then go through the area
    ''' table. Amounts are rounded to cents with halves away from zero and shown with a comma as
    ''' decimal separator. Every field is rewritten each time a surcharge row applies, so the last
    ''' step that runs decides what stays on screen.
    ''' </summary>
    Private Sub VS_Preco_ML_C_AGR(ByVal Desc_1 As Double, ByVal Desc_2 As Double, ByVal Desc_3 As Double, ByVal TaxaIva As Double, ByVal ValorTR As Double, ByVal Categoria As String, ByVal PrecoProd As Double, ByVal MLineares As Double)
        ' Preco_M2_MQA starts at 0 and is only set inside the discount blocks. A negative discount
        ' matches none of them. It then stays 0, or keeps a value from an earlier block, and
        ' DescontosTextBox1 is left as it was.
        Dim Iva, Preco_M2_MQA, Preco_Tot As Double
        ' Iva is reassigned from Preco_Tot just before every write to Valor_IvaTextBox, so this
        ' starting 0 never reaches the screen. Preco_Tot is likewise assigned on each path before
        ' anything reads it. Both are locals, so nothing carries over from an earlier call of this
        ' method; only the form fields and DGridAgravamentos keep earlier state.
        Iva = 0
        Preco_M2_MQA = 0
        Preco_Tot = 0
        ' The box text is converted to Double implicitly, since the method relies on late,
        ' permissive conversions throughout. Text that does not parse as a number raises
        ' InvalidCastException here, before any table is loaded, any surcharge is listed or any
        ' price field is written, so a failed call leaves the screen as it was.
        Dim Altura As Double = AreaTextBox.Text
        ' CheckAgrAreaMinima runs once, before the side test and before either rate table is
        ' loaded, so whatever it does happens ahead of all pricing. Its result is converted to
        ' Double on assignment.
        Dim Largura As Double = CheckAgrAreaMinima()
        ' This is the shared index for all three loops; each loop restarts it at 0.
        Dim Soma_Ciclo_Quantidade As Integer
        ' Preco_Quantidade_MQA is the undiscounted line amount: per-unit price times total metres,
        ' plus transport. It is read only when the unit-price box is filled. Example: 2000 mm per
        ' piece and a quantity of 3 become 6 metres, and at 12.50 per unit with transport 10 this
        ' base is 85.00.
        Dim Preco_Quantidade_MQA As Double
        ' This copy holds the entry price. PrecoProd is raised in place by each surcharge, so this
        ' is the only record of the unsurcharged price. The large-piece area step uses it when
        ' surcharges must not compound.
        Dim PrecoProd1 As Double = PrecoProd
        ' MLineares arrives in millimetres for one piece (the callers pass 2 × width + 2 × height
        ' from the size boxes), so it is turned into metres for every piece of the line once here,
        ' as VS_Preco_ML_C_AGR_SERVIÇOS does.
        MLineares = MLineares / 1000 * CDbl(QuantidadeTextBox.Text)
        ' This is the unit-price base for the small-piece branch, set before any surcharge is
        ' known. The surcharge paths reassign it once PrecoProd has changed.
        Preco_Quantidade_MQA = PrecoProd * MLineares + ValorTR
        ' LadoSupCheck holds the category threshold as an Integer and is read only by the side
        ' test below. The side values are rounded by CInt before the comparison, so both sides of
        ' the test are whole numbers.
        Dim LadoSupCheck As Integer
        ' This is the per-category side threshold. A piece with both sides under it is priced
        ' without the size table.
        LadoSupCheck = VCheckAgrLadoSuperior(Categoria)
        ' Both sides must be strictly below the category threshold to skip the size table; a side
        ' equal to it takes the size path. And evaluates both conversions, so a non-numeric entry
        ' in either box throws even when the other side already decides the test. CInt rounds a
        ' fraction to the nearest whole number, with halves to even.
        If CInt(AlturaTextBox.Text) < LadoSupCheck And CInt(LarguraTextBox.Text) < LadoSupCheck Then
            ' Verifica_Descontos_Totais is called again at each decision point rather than stored
            ' once. Putting transport in before the discounts and leaving it out after rounding
            ' are therefore two separate queries of the same function, and both must give the same
            ' answer for transport to be counted once.
            If Verifica_Descontos_Totais() = True Then
                ' Transport goes in before the discounts only when Verifica_Descontos_Totais is
                ' True, so the discounts then reduce it too. In the other case it is added after
                ' rounding, further down.
                Preco_Tot = PrecoProd * MLineares + ValorTR
            Else
                ' Without the flag, Preco_Tot starts as the goods amount only. Example: PrecoProd
                ' 40 over 5 metres gives 200, and the transport amount waits until after the
                ' cascade and the rounding to cents.
                Preco_Tot = PrecoProd * MLineares
            End If
            ' The eight blocks cover every zero/positive mix of the three discounts. Together they
            ' match cascading all three in the order 1, 2, 3: each step takes its percentage of
            ' what the previous step left, and a 0 skips that step. Example: 200 with 10, 5 and 2
            ' gives 180, 171, then 167.58. DescontosTextBox1 ends at 20 + 9 + 3.42 = 32.42, which
            ' is 16.21% of 200, not 17%.
            If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                ' The first step takes Desc_1 of the whole starting amount and writes that amount,
                ' not a percentage, into DescontosTextBox1. Example: 300 at 20 writes 60 and
                ' leaves 240 in Preco_M2_MQA.
                DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                ' DescontosTextBox1 doubles as the accumulator. The running discount total is read
                ' back from the box and increased, so the box must hold the previous step's amount
                ' when this line runs.
                DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_2 / 100).ToString
                ' The second step works on what the first step left, not on the starting amount.
                ' Example: 240 at 10 removes 24 and leaves 216, while the box has already grown to
                ' 84.
                Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_2 / 100)
                ' The third discount is added to the box from the amount left after two steps.
                ' Example: 5% of 216 is 10.8, so the box reaches 94.8 before the separator swap.
                DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                ' The comma swap comes only after the last read-back. Each CDbl above parses text
                ' that ToString just wrote in the current culture, and a swapped separator could
                ' be read differently.
                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                ' The remaining amount is reduced last, after the box text is final, so this line
                ' changes only Preco_M2_MQA. Example: 216 less 10.8 leaves 205.2, which is what
                ' goes on to rounding.
                Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
            End If
            ' With Desc_3 at 0 the cascade stops after two steps. Example: 300 with 20 and 10
            ' leaves 216 and writes a discount total of 84.
            If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_2 / 100).ToString
                Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_2 / 100)
            End If
            ' A single first discount is one step on the full amount. Example: 300 at 20 writes 60
            ' and leaves 240.
            If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
            End If
            ' Desc_2 at 0 is skipped, and Desc_3 is taken of what Desc_1 left. Example: 200 with
            ' 10 and 2 gives 180, then 3.60 more off, leaving 176.40 with 23.6 in the box.
            If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
            End If
            ' Desc_1 at 0 is skipped, so Desc_2 is taken of the full amount and Desc_3 of the
            ' rest. Example: 200 with 5 and 2 removes 10, then 3.80, leaving 186.20 and a box
            ' total of 13.8.
            If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                DescontosTextBox1.Text = (Preco_Tot * Desc_2 / 100).ToString
                Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_2 / 100)
                DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
            End If
            ' Only Desc_2 applies, and it is taken of the full amount just as a first discount
            ' would be. Example: 200 at 5 writes 10 and leaves 190.
            If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                DescontosTextBox1.Text = (Preco_Tot * Desc_2 / 100).ToString
                Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_2 / 100)
            End If
            ' Only Desc_3 applies, also taken of the full amount. Example: 200 at 2 writes 4 and
            ' leaves 196.
            If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                DescontosTextBox1.Text = (Preco_Tot * Desc_3 / 100).ToString
                Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_3 / 100)
            End If
            If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                ' With no discount, the total passes through unchanged and the discount field
                ' shows 0.
                Preco_M2_MQA = Preco_Tot
                DescontosTextBox1.Text = "0"
            End If
            ' When Verifica_Descontos_Totais is True, transport went into Preco_Tot before the
            ' discounts and was discounted with the goods. Otherwise it is added here, after
            ' rounding, at full value. Example: goods 200, transport 10, one 10% discount. True
            ' gives 189.00; False gives 180.00 + 10 = 190.00.
            If Verifica_Descontos_Totais() = True Then
                ' Rounding to cents happens before VAT and before any undiscounted transport is
                ' added. VAT is therefore computed on the same cent value that is shown as the
                ' total. AwayFromZero sends a half cent up: 0.125 becomes 0.13, where the default
                ' to-even rounding would give 0.12.
                Preco_Tot = Math.Round(Preco_M2_MQA, 2, MidpointRounding.AwayFromZero)
            Else
                ' Here Preco_M2_MQA never held transport, so it is rounded first and ValorTR is
                ' added as it stands. A transport amount with more than two decimals therefore
                ' reaches Preco_Tot unrounded; the total box rounds again for display further
                ' down.
                Preco_Tot = Math.Round(Preco_M2_MQA, 2, MidpointRounding.AwayFromZero) + ValorTR
            End If
            ' VAT is taken from the rounded total with transport included, so transport is taxed
            ' too. Example: 167.58 + 10 transport = 177.58; at 23% that gives 40.8434, shown as
            ' 40,84.
            Iva = Preco_Tot * TaxaIva / 100
            ' VAT is rounded to cents only for display. Iva keeps full precision but is not read
            ' again before it is next recomputed. The decimal point from ToString then becomes a
            ' comma; where the culture already writes a comma, the Replace changes nothing.
            Valor_IvaTextBox.Text = Math.Round(Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
            If Verifica_Descontos_Totais() = True Then
                ' The unit price comes from Preco_Quantidade_MQA. That value carries no discounts
                ' and none of the rounding above, and it includes transport. Example: 210 over a
                ' quantity of 3 gives 70.00. A quantity of 0 gives Infinity, or NaN when the
                ' amount is also 0, rather than an exception, since this is Double division. A
                ' non-numeric quantity makes CDbl throw.
                Preco_UnitTextBox.Text = Math.Round(Preco_Quantidade_MQA / CDbl(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero)
            Else
                ' The False case divides the same Preco_Quantidade_MQA by the same quantity, so
                ' the unit price does not depend on where transport enters the discounts. The
                ' rounded Double reaches Text by implicit conversion in the current culture, with
                ' no comma swap as the other boxes get.
                Preco_UnitTextBox.Text = Math.Round(Preco_Quantidade_MQA / CDbl(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero)
            End If
            ' Preco_TotalTextBox gets the amount before VAT. VAT appears only in Valor_IvaTextBox.
            Preco_TotalTextBox.Text = Math.Round(Preco_Tot, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
        Else
            ' Max is the longer side, rounded by CInt to a whole number (halves to even: 1200.5
            ' becomes 1200). The size table is searched with it.
            Dim Max As Integer = CInt(CDbl(AlturaTextBox.Text))
            ' The box text and the Integer Max are compared as numbers, because Visual Basic turns
            ' the string into a Double for a comparison with a numeric operand. Example: height
            ' 1200 and width 1500.4 make the test true, and Max becomes 1500; a width of 1200.4
            ' also passes, yet Max still ends at 1200.
            If LarguraTextBox.Text > Max Then
                ' The width goes through CDbl and then CInt, so it gets the same halves-to-even
                ' rounding as the height did. A non-numeric width has already thrown in the
                ' comparison above.
                Max = CInt(CDbl(LarguraTextBox.Text))
            End If
            ' This loads the size table for Categoria into DataGridView1. The scan below reads
            ' that grid, so the call must come first. DataGridView1 is reused for the area table
            ' once the scan ends.
            AgrLadoSup_FillTable(Categoria)
            ' With no rows in DataGridView1, RowCount - 1 is -1 and the body never runs. No size
            ' surcharge is then listed or added, and no field is written by this loop; pricing
            ' continues with the area table.
            For Soma_Ciclo_Quantidade = 0 To DataGridView1.RowCount - 1
                ' The size scan relies on rows ascending by cell 0. When the first limit above Max
                ' is found, the bracket is the row before it, the last one whose limit lies below
                ' Max.
                If Max < DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(0).Value.ToString Then
                    ' Row 0 has the smallest limit, so a Max below it has no bracket row before
                    ' it. The scan ends with no size surcharge, and the fields written afterwards
                    ' come only from the area step.
                    If Soma_Ciclo_Quantidade = 0 Then Exit For
                    ' Cell 4 is tested by its text, so its value must convert to exactly "True". A
                    ' Boolean True does so. A cell whose Value is Nothing makes ToString throw
                    ' NullReferenceException, and that stops the method partway, with some fields
                    ' possibly already rewritten.
                    If DataGridView1.Rows(Soma_Ciclo_Quantidade - 1).Cells(4).Value.ToString = "True" Then
                        ' While RMAgrav is True, a row whose trimmed description equals DescAgr is
                        ' skipped: it is neither listed nor added to the price. The totals below
                        ' are still recomputed and written either way.
                        If Not (Trim(DataGridView1.Rows(Soma_Ciclo_Quantidade - 1).Cells(7).Value.ToString) = DescAgr And RMAgrav = True) Then
                            ' This method only appends to DGridAgravamentos and never clears it.
                            ' Each applied surcharge adds one row. Cell 0 holds the description
                            ' and cell 1 the amount. Cell 2 holds the description followed by "%"
                            ' for a percentage, or "+$" for a fixed amount.
                            DGridAgravamentos.Rows.Add()
                            ' The description goes into the new listing row as the raw cell value.
                            ' The Trim applies only in the skip test above, so surrounding spaces
                            ' stored in the table appear in the listing.
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(Soma_Ciclo_Quantidade - 1).Cells(7).Value
                            ' The listed amount is computed from PrecoProd before the next line
                            ' raises it. The listing therefore shows the surcharge itself, not the
                            ' new price. Swapping the two lines would list 10% of the
                            ' already-surcharged price.
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = (PrecoProd * DataGridView1.Rows(Soma_Ciclo_Quantidade - 1).Cells(1).Value) / 100
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = DataGridView1.Rows(Soma_Ciclo_Quantidade - 1).Cells(7).Value & "%"
                            ' The percentage in cell 1 is taken of the current PrecoProd. Example:
                            ' 40 at 10% becomes 44.
                            PrecoProd = PrecoProd + ((PrecoProd * DataGridView1.Rows(Soma_Ciclo_Quantidade - 1).Cells(1).Value) / 100)
                        End If
                        ' Preco_M2TextBox shows the surcharged per-unit price before any discount.
                        Preco_M2TextBox.Text = PrecoProd.ToString()
                        ' This is recomputed after the surcharge so the unit price below includes
                        ' it. Transport is always in this base, whatever Verifica_Descontos_Totais
                        ' returns.
                        Preco_Quantidade_MQA = PrecoProd * MLineares + ValorTR
                        ' Preco_Tot is rebuilt from the surcharged PrecoProd. Example: 40 raised
                        ' by 10% to 44, over 5 metres, gives 220, or 230 when the flag is True and
                        ' transport is 10.
                        If Verifica_Descontos_Totais() = True Then
                            Preco_Tot = PrecoProd * MLineares + ValorTR
                        Else
                            Preco_Tot = PrecoProd * MLineares
                        End If
                        ' This is the same discount cascade as in the small-piece branch, now
                        ' applied to the price after the percentage surcharge.
                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            ' The first discount is now taken of the surcharged total. Example:
                            ' 220 at 10 writes 22 and leaves 198.
                            DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_2 / 100).ToString
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_2 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                        End If
                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_2 / 100).ToString
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_2 / 100)
                        End If
                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                        End If
                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                        End If
                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_2 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_2 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                        End If
                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_2 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_2 / 100)
                        End If
                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_3 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_3 / 100)
                        End If
                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            Preco_M2_MQA = Preco_Tot
                            DescontosTextBox1.Text = "0"
                        End If
                        ' Rounding and the late transport follow the same rule as the small-piece
                        ' branch, now applied to the surcharged, discounted amount. Example: 198
                        ' with transport 10 and the flag False gives 208.00.
                        If Verifica_Descontos_Totais() = True Then
                            Preco_Tot = Math.Round(Preco_M2_MQA, 2, MidpointRounding.AwayFromZero)
                        Else
                            Preco_Tot = Math.Round(Preco_M2_MQA, 2, MidpointRounding.AwayFromZero) + ValorTR
                        End If
                        ' VAT is again taken of the total that includes transport. Example: 208 at
                        ' 23% gives 47.84, shown as 47,84.
                        Iva = Preco_Tot * TaxaIva / 100
                        Valor_IvaTextBox.Text = Math.Round(Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        ' The unit price uses the undiscounted, surcharged amount with transport,
                        ' divided by the quantity.
                        Preco_UnitTextBox.Text = Math.Round(Preco_Quantidade_MQA / CDbl(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero)
                        ' Preco_TotalTextBox is written here for the percentage surcharge. If cell
                        ' 5 of the same row is also set, the block below writes it again with the
                        ' fixed surcharge included, and that later value is the one that stays.
                        Preco_TotalTextBox.Text = Math.Round(Preco_Tot, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    End If
                    ' A row may carry both a percentage (cell 4) and a fixed amount (cell 5). The
                    ' percentage is applied first, so the fixed amount is not scaled by it.
                    ' Example: price 40 with 10% and +5 gives 44, then 49. The other order would
                    ' give 49.50.
                    If DataGridView1.Rows(Soma_Ciclo_Quantidade - 1).Cells(5).Value.ToString = "True" Then
                        If Not (Trim(DataGridView1.Rows(Soma_Ciclo_Quantidade - 1).Cells(7).Value.ToString) = DescAgr And RMAgrav = True) Then
                            DGridAgravamentos.Rows.Add()
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(Soma_Ciclo_Quantidade - 1).Cells(7).Value
                            ' The listed amount is the fixed value from cell 2 exactly as stored,
                            ' not scaled by metres or quantity. The price it raises is multiplied
                            ' by MLineares later, so +5 per unit over 6 metres adds 30 to the
                            ' total before discounts.
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = DataGridView1.Rows(Soma_Ciclo_Quantidade - 1).Cells(2).Value
                            ' Fixed-amount rows get only the marker "+$" in cell 2 of the listing,
                            ' without the description that percentage rows carry there.
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+" + "$"
                            ' Cell 2 is added to the per-unit price as an absolute amount. Like
                            ' the rest of PrecoProd, it is multiplied by MLineares below.
                            PrecoProd = PrecoProd + DataGridView1.Rows(Soma_Ciclo_Quantidade - 1).Cells(2).Value
                        End If
                        ' Preco_M2TextBox now shows the per-unit price with every size surcharge
                        ' applied so far. It is not rounded and has no comma swap, so it shows the
                        ' full ToString form of the Double.
                        Preco_M2TextBox.Text = PrecoProd.ToString()
                        ' Preco_UnitTextBox briefly shows the per-unit price. The quantity-based
                        ' unit price written at the end of this block replaces it, so this value
                        ' stays only if the code between throws.
                        Preco_UnitTextBox.Text = Preco_M2TextBox.Text
                        ' The unit-price base is rebuilt so that it carries the fixed surcharge.
                        ' Example: 44 plus 5 is 49, and over 6 metres with transport 10 that gives
                        ' 304.
                        Preco_Quantidade_MQA = PrecoProd * MLineares + ValorTR
                        If Verifica_Descontos_Totais() = True Then
                            Preco_Tot = PrecoProd * MLineares + ValorTR
                        Else
                            Preco_Tot = PrecoProd * MLineares
                        End If
                        ' This is the same cascade again, on the price after the fixed surcharge.
                        ' If both cell 4 and cell 5 are set, these results replace the ones just
                        ' written.
                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            ' The cascade restarts from the new total, not from anything the
                            ' percentage block left in the box, because the first step overwrites
                            ' DescontosTextBox1. Example: 294 at 10 writes 29.4 and leaves 264.6.
                            DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_2 / 100).ToString
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_2 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                        End If
                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_2 / 100).ToString
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_2 / 100)
                        End If
                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                        End If
                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                        End If
                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_2 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_2 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                        End If
                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_2 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_2 / 100)
                        End If
                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_3 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_3 / 100)
                        End If
                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            Preco_M2_MQA = Preco_Tot
                            DescontosTextBox1.Text = "0"
                        End If
                        If Verifica_Descontos_Totais() = True Then
                            ' The flagged case keeps transport inside the discounted amount, so
                            ' only rounding happens here. Example: 304 discounted by 10% gives
                            ' 273.6, and 273.60 is the total.
                            Preco_Tot = Math.Round(Preco_M2_MQA, 2, MidpointRounding.AwayFromZero)
                        Else
                            Preco_Tot = Math.Round(Preco_M2_MQA, 2, MidpointRounding.AwayFromZero) + ValorTR
                        End If
                        ' This VAT replaces the figure written by the percentage block, because it
                        ' comes from the total that now includes the fixed amount.
                        Iva = Preco_Tot * TaxaIva / 100
                        Valor_IvaTextBox.Text = Math.Round(Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        ' The unit price divides the undiscounted base by the quantity. Example:
                        ' 304 over a quantity of 3 is 101.333…, shown as 101.33.
                        Preco_UnitTextBox.Text = Math.Round(Preco_Quantidade_MQA / CDbl(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero)
                        ' This total is the final one for the bracket row unless the area table
                        ' applies a surcharge, in which case the area step writes the box again.
                        Preco_TotalTextBox.Text = Math.Round(Preco_Tot, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    End If
                    ' The time-based flag (cell 6) ends the size scan just like the Exit For that
                    ' follows it. No message is shown here; the notice comes only from the area
                    ' table.
                    If DataGridView1.Rows(Soma_Ciclo_Quantidade - 1).Cells(6).Value.ToString = "True" Then
                        Exit For
                    End If
                    ' At most one size row is applied per call, because any matched row ends the
                    ' scan.
                    Exit For
                End If
                ' An exact match on a limit uses that row itself, not the one before.
                If Max = DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(0).Value.ToString Then
                    ' The exact-match row is read at the current index, so row 0 needs no guard
                    ' here: a Max equal to the first limit applies row 0 itself. Example: Max 1200
                    ' against a limit "1200" matches, because the text is compared as a number.
                    If DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(4).Value.ToString = "True" Then
                        If Not (Trim(DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(7).Value.ToString) = DescAgr And RMAgrav = True) Then
                            DGridAgravamentos.Rows.Add()
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(7).Value
                            ' As in the bracket case, the listed amount comes from PrecoProd
                            ' before the next line raises it, so the listing shows the surcharge
                            ' itself. Example: 40 at 15% lists 6.
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = (PrecoProd * DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(1).Value) / 100
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(7).Value & "%"
                            ' PrecoProd grows by the same amount just listed. Example: 40 at 15%
                            ' becomes 46.
                            PrecoProd = PrecoProd + ((PrecoProd * DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(1).Value) / 100)
                        End If
                        ' Preco_M2TextBox shows the raised per-unit price, unrounded.
                        Preco_M2TextBox.Text = PrecoProd.ToString
                        Preco_Quantidade_MQA = PrecoProd * MLineares + ValorTR
                        If Verifica_Descontos_Totais() = True Then
                            ' Transport enters here only when the flag is True, under the same
                            ' rule as in every other block.
                            Preco_Tot = PrecoProd * MLineares + ValorTR
                        Else
                            Preco_Tot = PrecoProd * MLineares
                        End If
                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            ' The cascade runs on the exact-match total. Example: 46 over 5 metres
                            ' gives 230, and at 10 the box gets 23 and 207 is left.
                            DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_2 / 100).ToString
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_2 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                        End If
                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_2 / 100).ToString
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_2 / 100)
                        End If
                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                        End If
                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                        End If
                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_2 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_2 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                        End If
                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_2 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_2 / 100)
                        End If
                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_3 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_3 / 100)
                        End If
                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            Preco_M2_MQA = Preco_Tot
                            DescontosTextBox1.Text = "0"
                        End If
                        If Verifica_Descontos_Totais() = True Then
                            Preco_Tot = Math.Round(Preco_M2_MQA, 2, MidpointRounding.AwayFromZero)
                        Else
                            Preco_Tot = Math.Round(Preco_M2_MQA, 2, MidpointRounding.AwayFromZero) + ValorTR
                        End If
                        ' VAT follows the rounded total of this exact-match block, transport
                        ' included.
                        Iva = Preco_Tot * TaxaIva / 100
                        Valor_IvaTextBox.Text = Math.Round(Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        ' Example: 46 over 5 metres with transport 10 gives 240; over a quantity
                        ' of 2 the unit price is 120.00.
                        Preco_UnitTextBox.Text = Math.Round(Preco_Quantidade_MQA / CDbl(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero)
                        Preco_TotalTextBox.Text = Math.Round(Preco_Tot, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    End If
                    ' The fixed amount of the exact-match row follows its percentage, so a row
                    ' with both flags raises the price twice and rewrites every field twice.
                    If DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(5).Value.ToString = "True" Then
                        If Not (Trim(DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(7).Value.ToString) = DescAgr And RMAgrav = True) Then
                            DGridAgravamentos.Rows.Add()
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(7).Value
                            ' The listing shows the cell 2 amount as stored, per unit, just as in
                            ' the bracket case.
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(2).Value
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+" + "$"
                            ' Example: 46 after the percentage plus a fixed 5 becomes 51, and
                            ' every total below is based on 51.
                            PrecoProd = PrecoProd + DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(2).Value
                        End If
                        Preco_M2TextBox.Text = PrecoProd.ToString()
                        Preco_Quantidade_MQA = PrecoProd * MLineares + ValorTR
                        If Verifica_Descontos_Totais() = True Then
                            Preco_Tot = PrecoProd * MLineares + ValorTR
                        Else
                            Preco_Tot = PrecoProd * MLineares
                        End If
                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_2 / 100).ToString
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_2 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                        End If
                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_2 / 100).ToString
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_2 / 100)
                        End If
                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                        End If
                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                        End If
                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_2 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_2 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                        End If
                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_2 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_2 / 100)
                        End If
                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_3 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_3 / 100)
                        End If
                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            Preco_M2_MQA = Preco_Tot
                            DescontosTextBox1.Text = "0"
                        End If
                        If Verifica_Descontos_Totais() = True Then
                            Preco_Tot = Math.Round(Preco_M2_MQA, 2, MidpointRounding.AwayFromZero)
                        Else
                            Preco_Tot = Math.Round(Preco_M2_MQA, 2, MidpointRounding.AwayFromZero) + ValorTR
                        End If
                        Iva = Preco_Tot * TaxaIva / 100
                        Valor_IvaTextBox.Text = Math.Round(Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        Preco_UnitTextBox.Text = Math.Round(Preco_Quantidade_MQA / CDbl(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero)
                        ' This total stands unless the area step writes the fields again.
                        Preco_TotalTextBox.Text = Math.Round(Preco_Tot, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    End If
                    ' A time flag on the exact-match row also only ends the scan. No notice
                    ' appears here, and the area step still runs afterwards.
                    If DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(6).Value.ToString = "True" Then
                        Exit For
                    End If
                    Exit For
                End If
                ' A Max above every limit is only decided on the last row, which then applies.
                ' Earlier rows with a lower limit fall through to the next iteration.
                If Max > DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(0).Value.ToString And Soma_Ciclo_Quantidade = DataGridView1.RowCount - 1 Then
                    ' Example: limits 1000 and 2000 with Max 2500. Row 0 passes all three tests
                    ' without a match, and row 1 is the last row and below Max, so its own
                    ' percentage applies here. With Max 1500 the scan instead stops at row 1 in
                    ' the first test and applies row 0.
                    If DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(4).Value.ToString = "True" Then
                        If Not (Trim(DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(7).Value.ToString) = DescAgr And RMAgrav = True) Then
                            DGridAgravamentos.Rows.Add()
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(7).Value
                            ' The listed percentage amount is again taken of PrecoProd before it
                            ' rises. Example: 40 at 20% lists 8.
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = (PrecoProd * DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(1).Value) / 100
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(7).Value & "%"
                            ' Example: 40 at 20% becomes 48.
                            PrecoProd = PrecoProd + ((PrecoProd * DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(1).Value) / 100)
                        End If
                        Preco_M2TextBox.Text = PrecoProd.ToString
                        ' The undiscounted base now carries the top-bracket surcharge. Example: 48
                        ' over 5 metres with transport 10 gives 250.
                        Preco_Quantidade_MQA = PrecoProd * MLineares + ValorTR
                        If Verifica_Descontos_Totais() = True Then
                            Preco_Tot = PrecoProd * MLineares + ValorTR
                        Else
                            Preco_Tot = PrecoProd * MLineares
                        End If
                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_2 / 100).ToString
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_2 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                        End If
                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_2 / 100).ToString
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_2 / 100)
                        End If
                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                        End If
                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                        End If
                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_2 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_2 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                        End If
                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_2 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_2 / 100)
                        End If
                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_3 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_3 / 100)
                        End If
                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            Preco_M2_MQA = Preco_Tot
                            DescontosTextBox1.Text = "0"
                        End If
                        If Verifica_Descontos_Totais() = True Then
                            Preco_Tot = Math.Round(Preco_M2_MQA, 2, MidpointRounding.AwayFromZero)
                        Else
                            Preco_Tot = Math.Round(Preco_M2_MQA, 2, MidpointRounding.AwayFromZero) + ValorTR
                        End If
                        ' VAT for the top-bracket row comes from its rounded total, with transport
                        ' included.
                        Iva = Preco_Tot * TaxaIva / 100
                        Valor_IvaTextBox.Text = Math.Round(Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        Preco_UnitTextBox.Text = Math.Round(Preco_Quantidade_MQA / CDbl(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero)
                        Preco_TotalTextBox.Text = Math.Round(Preco_Tot, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    End If
                    ' A fixed amount on the last row is added after its percentage, and every
                    ' field is rewritten from the result.
                    If DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(5).Value.ToString = "True" Then
                        If Not (Trim(DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(7).Value.ToString) = DescAgr And RMAgrav = True) Then
                            DGridAgravamentos.Rows.Add()
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(7).Value
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(2).Value
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+" + "$"
                            ' Example: 48 after the percentage plus a fixed 5 becomes 53.
                            PrecoProd = PrecoProd + DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(2).Value
                        End If
                        Preco_M2TextBox.Text = PrecoProd.ToString()
                        Preco_Quantidade_MQA = PrecoProd * MLineares + ValorTR
                        If Verifica_Descontos_Totais() = True Then
                            Preco_Tot = PrecoProd * MLineares + ValorTR
                        Else
                            Preco_Tot = PrecoProd * MLineares
                        End If
                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_2 / 100).ToString
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_2 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                        End If
                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_2 / 100).ToString
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_2 / 100)
                        End If
                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                        End If
                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                        End If
                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_2 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_2 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                        End If
                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_2 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_2 / 100)
                        End If
                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_3 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_3 / 100)
                        End If
                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            Preco_M2_MQA = Preco_Tot
                            DescontosTextBox1.Text = "0"
                        End If
                        If Verifica_Descontos_Totais() = True Then
                            Preco_Tot = Math.Round(Preco_M2_MQA, 2, MidpointRounding.AwayFromZero)
                        Else
                            Preco_Tot = Math.Round(Preco_M2_MQA, 2, MidpointRounding.AwayFromZero) + ValorTR
                        End If
                        Iva = Preco_Tot * TaxaIva / 100
                        Valor_IvaTextBox.Text = Math.Round(Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        Preco_UnitTextBox.Text = Math.Round(Preco_Quantidade_MQA / CDbl(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero)
                        ' The total written here stays unless the area table then applies a row of
                        ' its own.
                        Preco_TotalTextBox.Text = Math.Round(Preco_Tot, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    End If
                    ' A time flag on the last row ends the scan without a notice, as in the other
                    ' two cases.
                    If DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(6).Value.ToString = "True" Then
                        Exit For
                    End If
                    Exit For
                End If
            Next
            ' This reloads DataGridView1 with the area table for Categoria. The size rows are not
            ' read after this point.
            AgrArea_FillTable(Categoria)
            ' Every branch in this loop ends it, by Exit For or Exit Sub. With a numeric area one
            ' of the three tests always matches, so only the first row of the area table is ever
            ' compared with Area_UnitTextBox.
            For Soma_Ciclo_Quantidade = 0 To DataGridView1.RowCount - 1
                ' With no rows in the area table this body never runs. The method then reaches the
                ' Exit Sub after Next, and the fields keep whatever the size scan wrote, or what
                ' they held before the call if no size row applied.
                Dim DGridv_Area = DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(0).Value.ToString
                ' When the area is below the row limit, no area surcharge applies. The fields are
                ' recomputed from the current PrecoProd, which still holds any size surcharge, and
                ' the method ends.
                If CDbl(Area_UnitTextBox.Text) < DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(0).Value.ToString Then
                    PrecoProd = PrecoProd
                    ' No area surcharge applies, so Preco_M2TextBox shows the price with any size
                    ' surcharge only. If no size row applied either, this is the entry price.
                    Preco_M2TextBox.Text = PrecoProd.ToString()
                    ' Example: entry 40 with a size surcharge to 44, over 6 metres with transport
                    ' 10, gives 274.
                    Preco_Quantidade_MQA = PrecoProd * MLineares + ValorTR
                    If Verifica_Descontos_Totais() = True Then
                        Preco_Tot = PrecoProd * MLineares + ValorTR
                    Else
                        Preco_Tot = PrecoProd * MLineares
                    End If
                    ' The cascade runs once more on the final per-unit price, so these discount
                    ' figures are the ones left on screen.
                    If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                        DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                        Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                        DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_2 / 100).ToString
                        Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_2 / 100)
                        DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                        DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                        Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                    End If
                    If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                        DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                        Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                        DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_2 / 100).ToString
                        Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_2 / 100)
                    End If
                    If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                        DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                        Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                    End If
                    If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                        DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                        Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                        DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                        DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                        Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                    End If
                    If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                        DescontosTextBox1.Text = (Preco_Tot * Desc_2 / 100).ToString
                        Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_2 / 100)
                        DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                        DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                        Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                    End If
                    If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                        DescontosTextBox1.Text = (Preco_Tot * Desc_2 / 100).ToString
                        Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_2 / 100)
                    End If
                    If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                        DescontosTextBox1.Text = (Preco_Tot * Desc_3 / 100).ToString
                        Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_3 / 100)
                    End If
                    If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                        Preco_M2_MQA = Preco_Tot
                        DescontosTextBox1.Text = "0"
                    End If
                    ' The flag is read once more here and must agree with its earlier answer, or
                    ' transport would be counted twice or left out.
                    If Verifica_Descontos_Totais() = True Then
                        Preco_Tot = Math.Round(Preco_M2_MQA, 2, MidpointRounding.AwayFromZero)
                    Else
                        Preco_Tot = Math.Round(Preco_M2_MQA, 2, MidpointRounding.AwayFromZero) + ValorTR
                    End If
                    ' VAT is computed from this final total with the same formula as in the size
                    ' step.
                    Iva = Preco_Tot * TaxaIva / 100
                    Valor_IvaTextBox.Text = Math.Round(Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    ' This is the last unit-price write on this path. Example: 274 over a quantity
                    ' of 3 gives 91.33.
                    Preco_UnitTextBox.Text = Math.Round(Preco_Quantidade_MQA / CDbl(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero)
                    ' The total box gets its final value for a piece whose area is below the first
                    ' limit.
                    Preco_TotalTextBox.Text = Math.Round(Preco_Tot, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    ' This ends the method. The area is below the first limit, so nothing more
                    ' applies, and the time-based notice is not shown.
                    Exit Sub
                End If
                ' An exact match applies this row: a percentage first, then a fixed amount, as in
                ' the size scan.
                If CDbl(Area_UnitTextBox.Text) = DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(0).Value.ToString Then
                    ' The percentage of the area row is handled first, before its fixed amount.
                    If DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(4).Value.ToString = "True" Then
                        If Not (Trim(DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(7).Value.ToString) = DescAgr And RMAgrav = True) Then
                            DGridAgravamentos.Rows.Add()
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(7).Value
                            ' Verifica_Agrava_Acum chooses the base for the area percentage. False
                            ' takes it from PrecoProd1, the price on entry. True takes it from
                            ' PrecoProd, which already carries any size surcharge. Example: entry
                            ' 40, size 10% gives 44, then an area row of 10%. With False it adds
                            ' 4.00 for 48.00; with True it adds 4.40 for 48.40.
                            If Verifica_Agrava_Acum() = False Then
                                DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = (PrecoProd1 * DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(1).Value) / 100
                            Else
                                ' With compounding on, the listed amount is taken of the price
                                ' that already includes the size surcharge.
                                DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = (PrecoProd * DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(1).Value) / 100
                            End If
                            ' The percentage row in the listing carries the description followed
                            ' by "%", as size rows do.
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(7).Value & "%"
                            ' This must test Verifica_Agrava_Acum the same way as the check above.
                            ' Otherwise the amount listed in DGridAgravamentos would differ from
                            ' the amount added to PrecoProd.
                            If Verifica_Agrava_Acum() = False Then
                                PrecoProd = PrecoProd + ((PrecoProd1 * DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(1).Value) / 100)
                            Else
                                ' Example with a fixed size surcharge: entry 40 plus a size +5
                                ' gives 45. A 10% area row then adds 4 when compounding is off,
                                ' giving 49, or 4.50 when it is on, giving 49.50.
                                PrecoProd = PrecoProd + ((PrecoProd * DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(1).Value) / 100)
                            End If
                        End If
                        ' The per-unit box now includes the area percentage on top of any size
                        ' surcharge.
                        Preco_M2TextBox.Text = PrecoProd.ToString()
                        ' The unit-price base is rebuilt from the new PrecoProd, with transport
                        ' included.
                        Preco_Quantidade_MQA = PrecoProd * MLineares + ValorTR
                        If Verifica_Descontos_Totais() = True Then
                            Preco_Tot = PrecoProd * MLineares + ValorTR
                        Else
                            Preco_Tot = PrecoProd * MLineares
                        End If
                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_2 / 100).ToString
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_2 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                        End If
                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_2 / 100).ToString
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_2 / 100)
                        End If
                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                        End If
                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                        End If
                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_2 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_2 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                        End If
                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_2 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_2 / 100)
                        End If
                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_3 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_3 / 100)
                        End If
                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            Preco_M2_MQA = Preco_Tot
                            DescontosTextBox1.Text = "0"
                        End If
                        ' Rounding and late transport follow the same flag rule for the area row.
                        If Verifica_Descontos_Totais() = True Then
                            Preco_Tot = Math.Round(Preco_M2_MQA, 2, MidpointRounding.AwayFromZero)
                        Else
                            Preco_Tot = Math.Round(Preco_M2_MQA, 2, MidpointRounding.AwayFromZero) + ValorTR
                        End If
                        Iva = Preco_Tot * TaxaIva / 100
                        Valor_IvaTextBox.Text = Math.Round(Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        ' The unit price reflects every surcharge applied so far, divided by the
                        ' quantity.
                        Preco_UnitTextBox.Text = Math.Round(Preco_Quantidade_MQA / CDbl(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero)
                        ' This total is final unless the same row also has a fixed amount in cell
                        ' 5.
                        Preco_TotalTextBox.Text = Math.Round(Preco_Tot, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    End If
                    ' The fixed amount in cell 2 is added after the percentage above, so the
                    ' percentage never scales it.
                    If DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(5).Value.ToString = "True" Then
                        ' The same skip rule applies to the fixed area amount: a matching
                        ' description while RMAgrav is True leaves PrecoProd unchanged.
                        If Not (Trim(DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(7).Value.ToString) = DescAgr And RMAgrav = True) Then
                            DGridAgravamentos.Rows.Add()
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(7).Value
                            ' The listed fixed amount is the raw cell 2 value, per unit.
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(2).Value
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+" + "$"
                            ' The fixed area amount ignores Verifica_Agrava_Acum. Either setting
                            ' adds the same cell 2 value to whatever PrecoProd holds. Example:
                            ' 48.40 plus 3 becomes 51.40.
                            PrecoProd = PrecoProd + DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(2).Value
                        End If
                        ' Preco_M2TextBox shows the per-unit price with the fixed area amount
                        ' included.
                        Preco_M2TextBox.Text = PrecoProd.ToString()
                        ' Example: 51.40 over 5 metres with transport 10 gives 267.
                        Preco_Quantidade_MQA = PrecoProd * MLineares + ValorTR
                        If Verifica_Descontos_Totais() = True Then
                            Preco_Tot = PrecoProd * MLineares + ValorTR
                        Else
                            Preco_Tot = PrecoProd * MLineares
                        End If
                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_2 / 100).ToString
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_2 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                        End If
                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_2 / 100).ToString
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_2 / 100)
                        End If
                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                        End If
                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                        End If
                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_2 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_2 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                        End If
                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_2 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_2 / 100)
                        End If
                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_3 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_3 / 100)
                        End If
                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            Preco_M2_MQA = Preco_Tot
                            DescontosTextBox1.Text = "0"
                        End If
                        If Verifica_Descontos_Totais() = True Then
                            Preco_Tot = Math.Round(Preco_M2_MQA, 2, MidpointRounding.AwayFromZero)
                        Else
                            Preco_Tot = Math.Round(Preco_M2_MQA, 2, MidpointRounding.AwayFromZero) + ValorTR
                        End If
                        ' VAT is taken from the total that includes the fixed area amount.
                        Iva = Preco_Tot * TaxaIva / 100
                        Valor_IvaTextBox.Text = Math.Round(Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        Preco_UnitTextBox.Text = Math.Round(Preco_Quantidade_MQA / CDbl(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero)
                        ' The total written here is the last one on this path unless the time
                        ' notice is shown, and even then these values stay.
                        Preco_TotalTextBox.Text = Math.Round(Preco_Tot, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    End If
                    ' When the applied area row has the time-based flag, the notice is shown and
                    ' the method ends. The fields keep the values just computed.
                    If DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(6).Value.ToString = "True" Then
                        ' The notice uses the information icon and an OK button, with the
                        ' application's product name as the caption. The method exits after the
                        ' call returns.
                        BrirobexComponents.MessageBox.Show("Agravamento do preço por minutos em reformulação.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                    ' With no time flag, the loop ends after the one applied row, and the method
                    ' then reaches the Exit Sub below.
                    Exit For
                End If
                ' An area above the row limit applies this row, the same as an exact match.
                If CDbl(Area_UnitTextBox.Text) > DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(0).Value.ToString Then
                    ' An area above the limit gets the same handling as an exact match. Example:
                    ' an area of 2.5 against a limit of 2 applies the row just as an area of 2
                    ' would.
                    If DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(4).Value.ToString = "True" Then
                        If Not (Trim(DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(7).Value.ToString) = DescAgr And RMAgrav = True) Then
                            DGridAgravamentos.Rows.Add()
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(7).Value
                            If Verifica_Agrava_Acum() = False Then
                                ' With compounding off, the percentage is taken of the entry
                                ' price, so an earlier size surcharge does not enlarge it.
                                DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = (PrecoProd1 * DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(1).Value) / 100
                            Else
                                ' With compounding on, the percentage is taken of the already
                                ' raised price.
                                DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = (PrecoProd * DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(1).Value) / 100
                            End If
                            ' The listing row gets the description followed by "%" as its marker.
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(7).Value & "%"
                            If Verifica_Agrava_Acum() = False Then
                                ' The addition uses the same base chosen for the listing, so the
                                ' listed amount and the price change agree.
                                PrecoProd = PrecoProd + ((PrecoProd1 * DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(1).Value) / 100)
                            Else
                                PrecoProd = PrecoProd + ((PrecoProd * DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(1).Value) / 100)
                            End If
                        End If
                        ' Preco_M2TextBox shows the price after the area percentage.
                        Preco_M2TextBox.Text = PrecoProd.ToString
                        ' The unit-price base now carries both the size and the area surcharges.
                        Preco_Quantidade_MQA = PrecoProd * MLineares + ValorTR
                        If Verifica_Descontos_Totais() = True Then
                            Preco_Tot = PrecoProd * MLineares + ValorTR
                        Else
                            Preco_Tot = PrecoProd * MLineares
                        End If
                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_2 / 100).ToString
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_2 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                        End If
                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_2 / 100).ToString
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_2 / 100)
                        End If
                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                        End If
                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                        End If
                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_2 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_2 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                        End If
                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_2 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_2 / 100)
                        End If
                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_3 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_3 / 100)
                        End If
                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            Preco_M2_MQA = Preco_Tot
                            DescontosTextBox1.Text = "0"
                        End If
                        ' Rounding and transport follow the same flag rule as every other block.
                        If Verifica_Descontos_Totais() = True Then
                            Preco_Tot = Math.Round(Preco_M2_MQA, 2, MidpointRounding.AwayFromZero)
                        Else
                            Preco_Tot = Math.Round(Preco_M2_MQA, 2, MidpointRounding.AwayFromZero) + ValorTR
                        End If
                        Iva = Preco_Tot * TaxaIva / 100
                        Valor_IvaTextBox.Text = Math.Round(Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        ' The unit price uses the undiscounted base over the quantity.
                        Preco_UnitTextBox.Text = Math.Round(Preco_Quantidade_MQA / CDbl(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero)
                        Preco_TotalTextBox.Text = Math.Round(Preco_Tot, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    End If
                    ' A fixed amount on the above-limit row is added after its percentage.
                    If DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(5).Value.ToString = "True" Then
                        If Not (Trim(DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(7).Value.ToString) = DescAgr And RMAgrav = True) Then
                            DGridAgravamentos.Rows.Add()
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(7).Value
                            ' The listed amount is the per-unit value from cell 2.
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(2).Value
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+" + "$"
                            ' Example: 44 after the area percentage plus a fixed 2 becomes 46.
                            PrecoProd = PrecoProd + DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(2).Value
                        End If
                        ' The per-unit box shows the price after both parts of the area row.
                        Preco_M2TextBox.Text = PrecoProd.ToString
                        Preco_Quantidade_MQA = PrecoProd * MLineares + ValorTR
                        If Verifica_Descontos_Totais() = True Then
                            Preco_Tot = PrecoProd * MLineares + ValorTR
                        Else
                            Preco_Tot = PrecoProd * MLineares
                        End If
                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_2 / 100).ToString
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_2 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                        End If
                        If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_2 / 100).ToString
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_2 / 100)
                        End If
                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                        End If
                        If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                        End If
                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_2 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_2 / 100)
                            DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                            DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                            Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                        End If
                        If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_2 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_2 / 100)
                        End If
                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                            DescontosTextBox1.Text = (Preco_Tot * Desc_3 / 100).ToString
                            Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_3 / 100)
                        End If
                        If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                            Preco_M2_MQA = Preco_Tot
                            DescontosTextBox1.Text = "0"
                        End If
                        If Verifica_Descontos_Totais() = True Then
                            Preco_Tot = Math.Round(Preco_M2_MQA, 2, MidpointRounding.AwayFromZero)
                        Else
                            Preco_Tot = Math.Round(Preco_M2_MQA, 2, MidpointRounding.AwayFromZero) + ValorTR
                        End If
                        Iva = Preco_Tot * TaxaIva / 100
                        Valor_IvaTextBox.Text = Math.Round(Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                        ' This is the final unit price for a large piece whose area exceeds the
                        ' limit.
                        Preco_UnitTextBox.Text = Math.Round(Preco_Quantidade_MQA / CDbl(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero)
                        Preco_TotalTextBox.Text = Math.Round(Preco_Tot, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    End If
                    ' The time flag on the above-limit row shows the notice and ends the method,
                    ' keeping the fields just written.
                    If DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(6).Value.ToString = "True" Then
                        ' This is the same notice as for an exact area match, with the product
                        ' name as the caption.
                        BrirobexComponents.MessageBox.Show("Agravamento do preço por minutos em reformulação.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                    ' Ending the loop here leads straight to the Exit Sub after Next, so the
                    ' fields keep this row's results.
                    Exit For
                End If
            Next
            ' Without this exit, the large-piece path would fall into the second area loop below.
            ' It would then price the piece a second time and append its area surcharge to
            ' DGridAgravamentos again.
            Exit Sub
        End If
        ' Only the small-piece branch reaches this loop. That branch does not exit after filling
        ' the fields, so the results of this loop overwrite everything it wrote. The large-piece
        ' branch ends with Exit Sub before this point.
        AgrArea_FillTable(Categoria)
        ' With no rows in the area table the body never runs, and the small-piece branch's values
        ' stay on screen as written.
        For Soma_Ciclo_Quantidade = 0 To DataGridView1.RowCount - 1
            Dim DGridv_Area = DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(0).Value.ToString
            ' When the area is below the row limit, the small piece keeps its price with no area
            ' surcharge.
            If CDbl(Area_UnitTextBox.Text) < DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(0).Value.ToString Then
                PrecoProd = PrecoProd
                ' Preco_M2TextBox is written here for the first time on the small-piece path. The
                ' earlier small-piece branch never touches it.
                Preco_M2TextBox.Text = PrecoProd.ToString()
                ' PrecoProd is still the entry price here, so this repeats the small-piece
                ' branch's figures. Example: 40 over 6 metres with transport 10 gives 250 again.
                Preco_Quantidade_MQA = PrecoProd * MLineares + ValorTR
                If Verifica_Descontos_Totais() = True Then
                    Preco_Tot = PrecoProd * MLineares + ValorTR
                Else
                    Preco_Tot = PrecoProd * MLineares
                End If
                ' The discount cascade gives the same figures the small-piece branch wrote,
                ' because its input is unchanged.
                If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                    DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                    Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                    DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_2 / 100).ToString
                    Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_2 / 100)
                    DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                    DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                    Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                End If
                If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                    DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                    Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                    DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_2 / 100).ToString
                    Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_2 / 100)
                End If
                If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                    DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                    Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                End If
                If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                    DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                    Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                    DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                    DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                    Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                End If
                If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                    DescontosTextBox1.Text = (Preco_Tot * Desc_2 / 100).ToString
                    Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_2 / 100)
                    DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                    DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                    Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                End If
                If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                    DescontosTextBox1.Text = (Preco_Tot * Desc_2 / 100).ToString
                    Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_2 / 100)
                End If
                If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                    DescontosTextBox1.Text = (Preco_Tot * Desc_3 / 100).ToString
                    Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_3 / 100)
                End If
                If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                    Preco_M2_MQA = Preco_Tot
                    DescontosTextBox1.Text = "0"
                End If
                ' The flag decides once more whether transport is added after rounding.
                If Verifica_Descontos_Totais() = True Then
                    Preco_Tot = Math.Round(Preco_M2_MQA, 2, MidpointRounding.AwayFromZero)
                Else
                    Preco_Tot = Math.Round(Preco_M2_MQA, 2, MidpointRounding.AwayFromZero) + ValorTR
                End If
                Iva = Preco_Tot * TaxaIva / 100
                Valor_IvaTextBox.Text = Math.Round(Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                ' The unit price comes out the same as the small-piece branch's.
                Preco_UnitTextBox.Text = Math.Round(Preco_Quantidade_MQA / CDbl(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero)
                ' This is the final total for a small piece below the first area limit.
                Preco_TotalTextBox.Text = Math.Round(Preco_Tot, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                ' This is the same exit for the small-piece path: no area surcharge and no notice.
                Exit Sub
            End If
            ' An exact match with the row limit applies this row. This path always takes the
            ' percentage of the current PrecoProd. Verifica_Agrava_Acum is consulted only in the
            ' large-piece area loop.
            If CDbl(Area_UnitTextBox.Text) = DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(0).Value.ToString Then
                If DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(4).Value.ToString = "True" Then
                    If Not (Trim(DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(7).Value.ToString) = DescAgr And RMAgrav = True) Then
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(7).Value
                        ' On this path no size surcharge has run, so PrecoProd still equals the
                        ' entry price and either base would give the same percentage. Example:
                        ' entry 40 with a 10% row lists 4 and becomes 44.
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = (PrecoProd * DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(1).Value) / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(7).Value & "%"
                        ' PrecoProd is raised by the amount just listed.
                        PrecoProd = PrecoProd + ((PrecoProd * DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(1).Value) / 100)
                    End If
                    ' The per-unit box shows the price with the area percentage.
                    Preco_M2TextBox.Text = PrecoProd.ToString()
                    ' The unit-price base now includes the area surcharge and transport.
                    Preco_Quantidade_MQA = PrecoProd * MLineares + ValorTR
                    If Verifica_Descontos_Totais() = True Then
                        Preco_Tot = PrecoProd * MLineares + ValorTR
                    Else
                        Preco_Tot = PrecoProd * MLineares
                    End If
                    If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                        DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                        Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                        DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_2 / 100).ToString
                        Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_2 / 100)
                        DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                        DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                        Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                    End If
                    If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                        DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                        Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                        DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_2 / 100).ToString
                        Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_2 / 100)
                    End If
                    If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                        DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                        Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                    End If
                    If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                        DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                        Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                        DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                        DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                        Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                    End If
                    If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                        DescontosTextBox1.Text = (Preco_Tot * Desc_2 / 100).ToString
                        Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_2 / 100)
                        DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                        DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                        Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                    End If
                    If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                        DescontosTextBox1.Text = (Preco_Tot * Desc_2 / 100).ToString
                        Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_2 / 100)
                    End If
                    If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                        DescontosTextBox1.Text = (Preco_Tot * Desc_3 / 100).ToString
                        Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_3 / 100)
                    End If
                    If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                        Preco_M2_MQA = Preco_Tot
                        DescontosTextBox1.Text = "0"
                    End If
                    If Verifica_Descontos_Totais() = True Then
                        ' The rounded discounted amount becomes the total when transport was
                        ' discounted with the goods.
                        Preco_Tot = Math.Round(Preco_M2_MQA, 2, MidpointRounding.AwayFromZero)
                    Else
                        Preco_Tot = Math.Round(Preco_M2_MQA, 2, MidpointRounding.AwayFromZero) + ValorTR
                    End If
                    Iva = Preco_Tot * TaxaIva / 100
                    Valor_IvaTextBox.Text = Math.Round(Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    ' The unit price now reflects the area percentage.
                    Preco_UnitTextBox.Text = Math.Round(Preco_Quantidade_MQA / CDbl(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero)
                    ' This total stands unless the row also has a fixed amount.
                    Preco_TotalTextBox.Text = Math.Round(Preco_Tot, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                End If
                ' A fixed area amount is added after the percentage, and all fields are recomputed
                ' from the new PrecoProd.
                If DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(5).Value.ToString = "True" Then
                    If Not (Trim(DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(7).Value.ToString) = DescAgr And RMAgrav = True) Then
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(7).Value
                        ' The listing shows the raw per-unit fixed amount.
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(2).Value
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+" + "$"
                        ' Example: 44 after the percentage plus a fixed 3 becomes 47.
                        PrecoProd = PrecoProd + DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(2).Value
                    End If
                    ' The per-unit box shows the price after both parts of the area row.
                    Preco_M2TextBox.Text = PrecoProd.ToString()
                    Preco_Quantidade_MQA = PrecoProd * MLineares + ValorTR
                    If Verifica_Descontos_Totais() = True Then
                        Preco_Tot = PrecoProd * MLineares + ValorTR
                    Else
                        Preco_Tot = PrecoProd * MLineares
                    End If
                    If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                        DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                        Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                        DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_2 / 100).ToString
                        Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_2 / 100)
                        DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                        DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                        Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                    End If
                    If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                        DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                        Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                        DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_2 / 100).ToString
                        Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_2 / 100)
                    End If
                    If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                        DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                        Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                    End If
                    If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                        DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                        Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                        DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                        DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                        Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                    End If
                    If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                        DescontosTextBox1.Text = (Preco_Tot * Desc_2 / 100).ToString
                        Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_2 / 100)
                        DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                        DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                        Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                    End If
                    If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                        DescontosTextBox1.Text = (Preco_Tot * Desc_2 / 100).ToString
                        Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_2 / 100)
                    End If
                    If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                        DescontosTextBox1.Text = (Preco_Tot * Desc_3 / 100).ToString
                        Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_3 / 100)
                    End If
                    If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                        Preco_M2_MQA = Preco_Tot
                        DescontosTextBox1.Text = "0"
                    End If
                    If Verifica_Descontos_Totais() = True Then
                        Preco_Tot = Math.Round(Preco_M2_MQA, 2, MidpointRounding.AwayFromZero)
                    Else
                        Preco_Tot = Math.Round(Preco_M2_MQA, 2, MidpointRounding.AwayFromZero) + ValorTR
                    End If
                    Iva = Preco_Tot * TaxaIva / 100
                    Valor_IvaTextBox.Text = Math.Round(Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    ' The unit price includes the fixed area amount.
                    Preco_UnitTextBox.Text = Math.Round(Preco_Quantidade_MQA / CDbl(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero)
                    ' This total is final for an exact area match on the small-piece path.
                    Preco_TotalTextBox.Text = Math.Round(Preco_Tot, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                End If
                ' When the time-based flag is set on the applied row, the notice is shown and the
                ' method ends with the fields as just written.
                If DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(6).Value.ToString = "True" Then
                    ' The same notice appears here, and the method exits with the fields as just
                    ' written.
                    BrirobexComponents.MessageBox.Show("Agravamento do preço por minutos em reformulação.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                ' Without a time flag the loop ends here and the method returns after Next,
                ' keeping this row's results.
                Exit For
            End If
            ' An area above the limit applies the row as an exact match does.
            If CDbl(Area_UnitTextBox.Text) > DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(0).Value.ToString Then
                ' An area above the limit takes the cell 1 percentage of the current PrecoProd, as
                ' on an exact match.
                If DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(4).Value.ToString = "True" Then
                    If Not (Trim(DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(7).Value.ToString) = DescAgr And RMAgrav = True) Then
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(7).Value
                        ' The listed amount is the percentage of the unsurcharged price.
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = (PrecoProd * DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(1).Value) / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(7).Value & "%"
                        ' Example: 40 at 10% becomes 44.
                        PrecoProd = PrecoProd + ((PrecoProd * DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(1).Value) / 100)
                    End If
                    Preco_M2TextBox.Text = PrecoProd.ToString
                    ' The unit-price base is rebuilt with the area surcharge and transport.
                    Preco_Quantidade_MQA = PrecoProd * MLineares + ValorTR
                    If Verifica_Descontos_Totais() = True Then
                        Preco_Tot = PrecoProd * MLineares + ValorTR
                    Else
                        Preco_Tot = PrecoProd * MLineares
                    End If
                    If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                        DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                        Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                        DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_2 / 100).ToString
                        Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_2 / 100)
                        DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                        DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                        Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                    End If
                    If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                        DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                        Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                        DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_2 / 100).ToString
                        Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_2 / 100)
                    End If
                    If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                        DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                        Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                    End If
                    If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                        DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                        Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                        DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                        DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                        Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                    End If
                    If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                        DescontosTextBox1.Text = (Preco_Tot * Desc_2 / 100).ToString
                        Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_2 / 100)
                        DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                        DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                        Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                    End If
                    If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                        DescontosTextBox1.Text = (Preco_Tot * Desc_2 / 100).ToString
                        Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_2 / 100)
                    End If
                    If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                        DescontosTextBox1.Text = (Preco_Tot * Desc_3 / 100).ToString
                        Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_3 / 100)
                    End If
                    If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                        Preco_M2_MQA = Preco_Tot
                        DescontosTextBox1.Text = "0"
                    End If
                    If Verifica_Descontos_Totais() = True Then
                        ' Rounding and transport follow the same rule as in the other blocks.
                        Preco_Tot = Math.Round(Preco_M2_MQA, 2, MidpointRounding.AwayFromZero)
                    Else
                        Preco_Tot = Math.Round(Preco_M2_MQA, 2, MidpointRounding.AwayFromZero) + ValorTR
                    End If
                    Iva = Preco_Tot * TaxaIva / 100
                    Valor_IvaTextBox.Text = Math.Round(Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    ' The unit price after the area percentage is divided by the quantity.
                    Preco_UnitTextBox.Text = Math.Round(Preco_Quantidade_MQA / CDbl(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero)
                    ' This total stands unless the fixed amount below applies.
                    Preco_TotalTextBox.Text = Math.Round(Preco_Tot, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                End If
                ' A fixed amount on the above-limit row is added after its percentage.
                If DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(5).Value.ToString = "True" Then
                    If Not (Trim(DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(7).Value.ToString) = DescAgr And RMAgrav = True) Then
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(7).Value
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(2).Value
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+" + "$"
                        ' Example: 44 plus a fixed 3 becomes 47.
                        PrecoProd = PrecoProd + DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(2).Value
                    End If
                    ' The per-unit box shows the price with both area surcharges.
                    Preco_M2TextBox.Text = PrecoProd.ToString
                    Preco_Quantidade_MQA = PrecoProd * MLineares + ValorTR
                    If Verifica_Descontos_Totais() = True Then
                        Preco_Tot = PrecoProd * MLineares + ValorTR
                    Else
                        Preco_Tot = PrecoProd * MLineares
                    End If
                    If Desc_1 > 0 And Desc_2 > 0 And Desc_3 > 0 Then
                        DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                        Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                        DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_2 / 100).ToString
                        Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_2 / 100)
                        DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                        DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                        Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                    End If
                    If Desc_1 > 0 And Desc_2 > 0 And Desc_3 = 0 Then
                        DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                        Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                        DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_2 / 100).ToString
                        Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_2 / 100)
                    End If
                    If Desc_1 > 0 And Desc_2 = 0 And Desc_3 = 0 Then
                        DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                        Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                    End If
                    If Desc_1 > 0 And Desc_2 = 0 And Desc_3 > 0 Then
                        DescontosTextBox1.Text = (Preco_Tot * Desc_1 / 100).ToString
                        Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_1 / 100)
                        DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                        DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                        Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                    End If
                    If Desc_1 = 0 And Desc_2 > 0 And Desc_3 > 0 Then
                        DescontosTextBox1.Text = (Preco_Tot * Desc_2 / 100).ToString
                        Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_2 / 100)
                        DescontosTextBox1.Text = (CDbl(DescontosTextBox1.Text) + Preco_M2_MQA * Desc_3 / 100).ToString
                        DescontosTextBox1.Text = DescontosTextBox1.Text.Replace(".", ",")
                        Preco_M2_MQA = Preco_M2_MQA - (Preco_M2_MQA * Desc_3 / 100)
                    End If
                    If Desc_1 = 0 And Desc_2 > 0 And Desc_3 = 0 Then
                        DescontosTextBox1.Text = (Preco_Tot * Desc_2 / 100).ToString
                        Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_2 / 100)
                    End If
                    If Desc_1 = 0 And Desc_2 = 0 And Desc_3 > 0 Then
                        DescontosTextBox1.Text = (Preco_Tot * Desc_3 / 100).ToString
                        Preco_M2_MQA = Preco_Tot - (Preco_Tot * Desc_3 / 100)
                    End If
                    If Desc_1 = 0 And Desc_2 = 0 And Desc_3 = 0 Then
                        Preco_M2_MQA = Preco_Tot
                        DescontosTextBox1.Text = "0"
                    End If
                    If Verifica_Descontos_Totais() = True Then
                        Preco_Tot = Math.Round(Preco_M2_MQA, 2, MidpointRounding.AwayFromZero)
                    Else
                        Preco_Tot = Math.Round(Preco_M2_MQA, 2, MidpointRounding.AwayFromZero) + ValorTR
                    End If
                    Iva = Preco_Tot * TaxaIva / 100
                    Valor_IvaTextBox.Text = Math.Round(Iva, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    ' This is the final unit price for a small piece with an area above the limit.
                    Preco_UnitTextBox.Text = Math.Round(Preco_Quantidade_MQA / CDbl(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero)
                    Preco_TotalTextBox.Text = Math.Round(Preco_Tot, 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                End If
                ' When the applied row has the time flag, the notice is shown and the method
                ' exits.
                If DataGridView1.Rows(Soma_Ciclo_Quantidade).Cells(6).Value.ToString = "True" Then
                    ' This is the same notice as in the other area paths, captioned with the
                    ' product name.
                    BrirobexComponents.MessageBox.Show("Agravamento do preço por minutos em reformulação.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                ' Without the time flag this ends the loop, and the method returns with this row's
                ' results on screen.
                Exit For
            End If
        Next
    End Sub

End Class
