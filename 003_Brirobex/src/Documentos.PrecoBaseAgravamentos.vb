Imports GarvaNix
Imports BrirobexComponents.CustomControls
Imports System.Math
Imports BrirobexDocs.Funcoes_Glass
Imports BrirobexDB
Imports System.Drawing.Printing
Imports BrirobexDocs.Funcoes_Glass.Funcoes
Imports BrirobexComponents
Imports BrirobexDocs.Funcoes_Formularios
Imports BrirobexDocs.Funcoes_Partilhadas
Imports BrirobexDocs.Validacao_Descricao_Alertas
Imports BrirobexDocs.Funcoes_Dimensoes_CTT
Imports BrirobexDocs.FuncoesDocumentos
Imports System.Data.SqlClient
Imports BrirobexAT


Partial Public Class Documentos
    Inherits Form

#Region "Validação e Preços - Primeira pesquisa obter preço"
    ''' <summary>
    ''' Fills Preco_M2TextBox, PrecoBaseTextBox, the add-on value fields and DGridAgravamentos for
    ''' the current line, according to the product type (VS, VD, PC or VT) and lblTipoDoc. For VD
    ''' and VT the order is: base lookup, optional minimum-area surcharge on the base, discount,
    ''' then the price of each position that differs from the base composition.
    ''' </summary>
    Private Sub Verifica_Preco_Base_MAIS_Agravamentos()
        ' With a manual price the method returns before touching anything, so the typed price, the
        ' add-on fields and the grid stay as they are.
        If PrecoManualCheckBox.Checked = True Then Exit Sub

        ' HaAgravamento, ValorAgr and LimAgravamento are shared by every block and are set only by
        ' the surcharge test. ValorAgr is an Integer, so the percentage is held as a whole number.
        ' LimAgravamento is compared with the area of one piece, in the same unit as
        ' TotalAreaComPecas.
        Dim HaAgravamento As Boolean = False
        ' ValorAgr feeds three places: the price formula, the amount in column 1 of the surcharge
        ' row, and the text of column 2. It is an Integer, so a percentage getter that returned a
        ' fractional value would be rounded to a whole number when assigned here. The grid then
        ' shows that rounded figure followed by "%", and the price is raised by the rounded
        ' percentage as well.
        Dim ValorAgr As Integer = 0
        ' LimAgravamento is read only by the per-piece comparison in each surcharge test. With it
        ' at 0 and ValorAgr above 0, the zero test does not catch the case and the comparison
        ' still runs. Only a piece whose area per unit is 0 or less then meets it, for example
        ' when AreaTextBox and the dimension fields are all empty, giving 0 / 2 = 0, which is
        ' equal to the limit of 0.
        Dim LimAgravamento As Double = 0

        ' CType parses AreaTextBox.Text with the current culture. Empty text is taken as 0, so the
        ' fallback below runs. Non-numeric text throws InvalidCastException here.
        Dim TotalAreaComPecas As Double = If(AreaTextBox.Text.Trim = "", 0, CType(AreaTextBox.Text, Double))
        ' Only an exact 0 triggers the rebuild from the dimensions. A negative value typed into
        ' AreaTextBox is kept as it is. Being below any positive limit, it would count as a small
        ' piece in the surcharge tests further down.
        If TotalAreaComPecas = 0 Then
            ' A zero area is rebuilt from the dimensions. Val reads only "." as a decimal point,
            ' hence the comma swap, and gives 0 for empty text. Dividing by 1,000,000 turns
            ' millimetres squared into m²: 1200 × 800 × 2 / 1,000,000 = 1.92 m².
            TotalAreaComPecas = Val(LarguraTextBox.Text.Replace(",", ".")) * Val(AlturaTextBox.Text.Replace(",", ".")) * Val(QuantidadeTextBox.Text.Replace(",", ".")) / 1000000
        End If ' Area total calculada por peça

        ' The block runs when either source names VS: TProd alone or TpProdTextBox alone is
        ' enough. Neither comparison trims or ignores case, so "VS " or "vs" in the text box does
        ' not match, and the block then runs only if TProd itself is "VS".
        If TProd = "VS" Or TpProdTextBox.Text = "VS" Then
            ' lblTipoDoc.Text is matched as an exact string. A value such as "01", or one with
            ' spaces around it, falls into no Case, so Preco_M2TextBox and PrecoBaseTextBox keep
            ' whatever they held before this call, while the unit and add-on fields after the
            ' Select are still rewritten.
            Select Case lblTipoDoc.Text
                ' Document types in this list price from Get_Preco_Produto, and those in the next
                ' Case use the Compra lookups. A type in neither list gets no price here, but the
                ' unit and add-on fields below are still written.
                Case "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "19", "33", "34", "45"
                    ' VChapaCheckBox is passed to the lookup here, while the PC block always
                    ' passes False.
                    Dim Preco_VS_Por_M2 As Double = Funcoes_Partilhadas.Get_Preco_Produto(Vd1.SelectedValue, Cod_ClienteTextBox.Text, VChapaCheckBox.Checked)

                    ' The surcharge is considered only when Agravamento_Area_Min_Sobre_Preco_Base
                    ' returns True. Otherwise HaAgravamento stays False and the price is the plain
                    ' lookup.
                    If Agravamento_Area_Min_Sobre_Preco_Base() = True Then
                        Dim AreaMinFact As Double = GetAreaMinFact()
                        ' Inside the VS block the VS condition already holds, so this chain takes
                        ' its first branch, and the VS getters supply both the percentage and the
                        ' limit for single glass.
                        If TProd = "VS" Or TpProdTextBox.Text = "VS" Then
                            ValorAgr = Get_VagrVS()
                            ' Get_LimAgrVS gives the per-piece area threshold. The comparison
                            ' below treats equality as a match, so a piece exactly at the limit is
                            ' surcharged as well as one below it.
                            LimAgravamento = Get_LimAgrVS()
                        ElseIf TProd = "VD" Or TpProdTextBox.Text = "VD" Then
                            ValorAgr = Get_VagrVD()
                            LimAgravamento = Get_LimAgrVD()
                        ElseIf TProd = "VT" Or TpProdTextBox.Text = "VT" Then
                            ValorAgr = Get_VagrVT()
                            LimAgravamento = Get_LimAgrVT()
                        End If

                        ' Unchecking AgravamentosCheckBox zeroes both values, so the test below
                        ' always takes the no-surcharge path.
                        If AgravamentosCheckBox.Checked = False Then
                            LimAgravamento = 0
                            ValorAgr = 0
                        End If

                        ' When both values are zero there is no surcharge. With a limit set and
                        ' the percentage at zero, a small piece still sets HaAgravamento: the
                        ' price is unchanged and a "0%" row is written to the grid.
                        If LimAgravamento = 0 And ValorAgr = 0 Then
                            ' HaAgravamento is shared by every product block and is never reset
                            ' between them. When two blocks run in one call because TProd and
                            ' TpProdTextBox name different types, a True left by an earlier block
                            ' stays True in a later one unless that later block reaches this zero
                            ' test or the per-piece match.
                            HaAgravamento = False
                        ElseIf TotalAreaComPecas / QuantidadeTextBox.Text < LimAgravamento Or TotalAreaComPecas / QuantidadeTextBox.Text = LimAgravamento Then
                            ' HaAgravamento becomes True only here and in the matching lines of
                            ' the other blocks. It decides whether the grid is rebuilt with a
                            ' surcharge row after the price fields are written.
                            HaAgravamento = True
                            ' The price becomes base × (1 + ValorAgr / 100). With ValorAgr at 0 it
                            ' is unchanged.
                            Preco_VS_Por_M2 = Preco_VS_Por_M2 + Preco_VS_Por_M2 * ValorAgr / 100
                        End If
                    End If

                    ' Preco_M2TextBox gets the price with the surcharge. PrecoBaseTextBox repeats
                    ' the lookup on the next line and gets the price without it.
                    Preco_M2TextBox.Text = Preco_VS_Por_M2.ToString
                    ' The value returned by the lookup is turned into text with the current
                    ' culture when assigned to Text. The grid amount further down reads this text
                    ' back, which is why that line swaps "." for "," before parsing it with CDbl.
                    PrecoBaseTextBox.Text = Funcoes_Partilhadas.Get_Preco_Produto(Vd1.SelectedValue, Cod_ClienteTextBox.Text, VChapaCheckBox.Checked)

                    If HaAgravamento Then
                        ' The grid is rebuilt only when a surcharge applies. Otherwise the rows
                        ' from an earlier call stay in place.
                        DGridAgravamentos.Rows.Clear()
                        ' Rows.Add appends a row, and every cell write that follows addresses the
                        ' last row through RowCount - 1. The row must therefore be added before
                        ' its cells are filled, and each further row needs its own Rows.Add.
                        DGridAgravamentos.Rows.Add()
                        ' Column 0 holds the label, column 1 the amount per m², and column 2
                        ' either the percentage with "%" or "+$" for a fixed add-on.
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        ' CDbl parses with the current culture, and swapping "." for "," assumes
                        ' the decimal separator is the comma. The amount is the surcharge per m²
                        ' on the base price: 25 at 10% shows 2.5.
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = CDbl(PrecoBaseTextBox.Text.Replace(".", ",")) * ValorAgr / 100
                        ' Column 2 shows the whole-number percentage with "%" appended, for
                        ' example "10%". With ValorAgr at 0 it shows "0%".
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If

                ' These document types take a purchase price from the Compra lookups instead of
                ' Get_Preco_Produto. This Case writes the price fields, and possibly the grid,
                ' only when the current price counts as empty, so it never replaces a price the
                ' user has entered.
                Case "14", "15", "16", "17", "18", "20", "21", "22", "23", "24", "25"
                    ' A price is looked up only when the field is empty or holds one of these
                    ' exact zero strings. A typed price is kept. A zero written with a comma, such
                    ' as "0,00", counts as a typed price, so neither the lookup nor the surcharge
                    ' runs.
                    If Preco_M2TextBox.Text.Trim = "" Or Preco_M2TextBox.Text.Trim = "0" Or Preco_M2TextBox.Text.Trim = "0.0" Or Preco_M2TextBox.Text.Trim = "0.00" Or Preco_M2TextBox.Text.Trim = "0.000" Then
                        ' Altura and Largura start at 0 so that a blank or unparsable field still
                        ' yields a value to pass to the Compra lookups, instead of stopping the
                        ' calculation.
                        Dim Altura As Integer = 0
                        ' The length check skips TryParse for blank text. TryParse would also fail
                        ' on it, so Altura ends at 0 either way.
                        If AlturaTextBox.Text.Trim.Length > 0 Then
                            Dim AlturaLida As Integer = 0
                            ' Integer.TryParse accepts only whole numbers in the current culture.
                            ' Text such as "1200,5" or "abc" leaves the value at 0 and is not
                            ' reported.
                            If Integer.TryParse(AlturaTextBox.Text.Trim, AlturaLida) Then
                                ' Only a successful parse overwrites the initial 0. For "1200"
                                ' Altura becomes 1200, while "1200.0" is rejected as not whole and
                                ' leaves 0.
                                Altura = AlturaLida
                            End If
                        End If

                        ' Width goes through the same steps as height. Blank or non-whole text
                        ' leaves Largura at 0, and the lookups receive that 0 without any warning.
                        Dim Largura As Integer = 0
                        If LarguraTextBox.Text.Trim.Length > 0 Then
                            Dim LarguraLida As Integer = 0
                            ' Integer.TryParse also rejects values beyond the Integer range, such
                            ' as "3000000000". LarguraLida is then 0 and Largura keeps its initial
                            ' 0.
                            If Integer.TryParse(LarguraTextBox.Text.Trim, LarguraLida) Then
                                Largura = LarguraLida
                            End If
                        End If

                        ' Altura and Largura are 0 when their text was empty or not a whole
                        ' number, and that 0 is passed to the lookup as it is.
                        Dim Preco_Compra As Double = Convert.ToDouble(Get_Preco_Produto_Compra_New(Cod_ClienteTextBox.Text, Vd1.SelectedValue, Altura, Largura))
                        ' A 0 from the New lookup triggers the Last lookup with the same client,
                        ' product and sizes. If both return 0, the price stays 0 and the surcharge
                        ' on it is 0 too.
                        If Preco_Compra = 0 Then
                            ' The Last lookup is called only when the New one gave exactly 0. Both
                            ' take the client code first and the product second, the reverse of
                            ' Get_Preco_Produto and Get_Preco_Produto_Compra, which take the
                            ' product first.
                            Preco_Compra = Convert.ToDouble(Get_Preco_Produto_Compra_Last(Cod_ClienteTextBox.Text, Vd1.SelectedValue, Altura, Largura))
                        End If

                        ' This is the same surcharge test as in the first Case, here applied to
                        ' the Compra price.
                        If Agravamento_Area_Min_Sobre_Preco_Base() = True Then
                            Dim AreaMinFact As Double = GetAreaMinFact()
                            ' As in the first Case, the VS condition holds inside this block, so
                            ' the VS percentage and limit are the ones read for the purchase
                            ' price.
                            If TProd = "VS" Or TpProdTextBox.Text = "VS" Then
                                ValorAgr = Get_VagrVS()
                                LimAgravamento = Get_LimAgrVS()
                            ElseIf TProd = "VD" Or TpProdTextBox.Text = "VD" Then
                                ValorAgr = Get_VagrVD()
                                LimAgravamento = Get_LimAgrVD()
                            ElseIf TProd = "VT" Or TpProdTextBox.Text = "VT" Then
                                ValorAgr = Get_VagrVT()
                                LimAgravamento = Get_LimAgrVT()
                            End If

                            If AgravamentosCheckBox.Checked = False Then
                                LimAgravamento = 0
                                ValorAgr = 0
                            End If

                            If LimAgravamento = 0 And ValorAgr = 0 Then
                                HaAgravamento = False
                            ElseIf TotalAreaComPecas / QuantidadeTextBox.Text < LimAgravamento Or TotalAreaComPecas / QuantidadeTextBox.Text = LimAgravamento Then
                                HaAgravamento = True
                                ' The same formula as above: a Compra price of 50 at 10% becomes
                                ' 55.
                                Preco_Compra = Preco_Compra + Preco_Compra * ValorAgr / 100
                            End If
                        End If

                        ' Unlike the first Case, PrecoBaseTextBox is given the price after the
                        ' surcharge, so both fields hold the same figure. A purchase price of 50
                        ' at 10% puts 55 in both. Without a surcharge both show the looked-up
                        ' purchase price.
                        Preco_M2TextBox.Text = Preco_Compra.ToString
                        PrecoBaseTextBox.Text = Preco_Compra.ToString

                        ' This grid update sits inside the empty-price path. A price the user has
                        ' entered therefore leaves the grid as it was, just as it leaves both
                        ' price fields.
                        If HaAgravamento Then
                            DGridAgravamentos.Rows.Clear()
                            DGridAgravamentos.Rows.Add()
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                            ' The amount is worked on Preco_Compra after the surcharge was added.
                            ' A price of 50 at 10% becomes 55, and this cell shows 55 × 10 / 100 =
                            ' 5.5 rather than 5. The first Case instead works its amount on the
                            ' base price read back from PrecoBaseTextBox, which has no surcharge.
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Compra * ValorAgr / 100
                            DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                        End If
                    End If
            End Select

            ' The unit comes from the product when ChMdCalcCheckBox is checked. Otherwise
            ' MdCalcComboBox must have a selection, or SelectedValue.ToString throws
            ' NullReferenceException.
            If ChMdCalcCheckBox.Checked = True Then
                ' Get_UMedida_Produto takes the product code first and the client code second, in
                ' the same order as Get_Preco_Produto. It is used whenever ChMdCalcCheckBox is
                ' checked, whatever MdCalcComboBox holds.
                UMedidaTextBox.Text = Get_UMedida_Produto(Vd1.SelectedValue, Cod_ClienteTextBox.Text)
            Else
                ' Get_UMedida receives the combo value as text. This line runs on every
                ' single-glass call in which ChMdCalcCheckBox is unchecked, whichever
                ' document-type Case matched, or none.
                UMedidaTextBox.Text = Get_UMedida(MdCalcComboBox.SelectedValue.ToString)
            End If

            ' Single glass has no add-on positions. Resetting all five fields to 0 clears values
            ' left by an earlier VD or VT calculation.
            Valor1TextBox.Text = "0"
            Valor2TextBox.Text = "0"
            Valor3TextBox.Text = "0"
            ValorCXDPTextBox.Text = "0"
            ValorCXTPTextBox.Text = "0"
        End If

        ' The product blocks are separate If statements, not ElseIf. If TProd and TpProdTextBox
        ' name different types, more than one block runs, and the last one to run decides what the
        ' text boxes and the grid hold.
        If TProd = "VD" Or TpProdTextBox.Text = "VD" Then
            ' This is the base composition for double glazing: Cod_Vidro_VD in Vd1 and Vd2 and
            ' CodCaixa in Cx1, all covered by Preco_VD_Por_M2 alone.
            Dim Preco_VD_Por_M2 As Double = Get_Preco_VD_Base()
            ' Preco_Base keeps the price before surcharge and discount. Every surcharge row uses
            ' it, and so does PrecoBaseTextBox in all branches but the first.
            Dim Preco_Base As Double = Preco_VD_Por_M2
            ' Only the base price, the base glass code and the base spacer code come from these
            ' three getters. The eight branches in the Try below cover every equal or different
            ' combination of Vd1, Cx1 and Vd2 against these codes, so exactly one branch runs
            ' unless a comparison throws first.
            Dim Cod_Vidro_VD As String = Get_CodVidro_VD_Base()
            Dim CodCaixa As String = Get_CodCaixa_VD_Base()

            ' The surcharge is added before the discount, so Calcula_Preco_Base_Com_Desconto in
            ' the branches below receives the surcharged price. Preco_Base keeps the figure
            ' without it. Example: a base of 40 at 15% is 46 when it reaches the discount call,
            ' and the surcharge row shows 40 × 15 / 100 = 6.
            If Agravamento_Area_Min_Sobre_Preco_Base() = True Then
                Dim AreaMinFact As Double = GetAreaMinFact()
                ' This chain tests VS first. When TProd names VS and TpProdTextBox names VD, or
                ' the other way round, the VS percentage and limit are used here even though the
                ' double-glazing block is the one running.
                If TProd = "VS" Or TpProdTextBox.Text = "VS" Then
                    ValorAgr = Get_VagrVS()
                    LimAgravamento = Get_LimAgrVS()
                ElseIf TProd = "VD" Or TpProdTextBox.Text = "VD" Then
                    ' The VD getters are reached only when neither TProd nor TpProdTextBox names
                    ' VS.
                    ValorAgr = Get_VagrVD()
                    LimAgravamento = Get_LimAgrVD()
                ElseIf TProd = "VT" Or TpProdTextBox.Text = "VT" Then
                    ValorAgr = Get_VagrVT()
                    LimAgravamento = Get_LimAgrVT()
                End If

                ' The checkbox overrides the getters after they have run, so a limit and
                ' percentage read from the lookups are discarded when it is unchecked.
                If AgravamentosCheckBox.Checked = False Then
                    LimAgravamento = 0
                    ValorAgr = 0
                End If

                If LimAgravamento = 0 And ValorAgr = 0 Then
                    HaAgravamento = False
                ElseIf TotalAreaComPecas / QuantidadeTextBox.Text < LimAgravamento Or TotalAreaComPecas / QuantidadeTextBox.Text = LimAgravamento Then
                    HaAgravamento = True
                    ' The price becomes base × (1 + ValorAgr / 100): 40 at 15% gives 46.
                    Preco_VD_Por_M2 = Preco_VD_Por_M2 + Preco_VD_Por_M2 * ValorAgr / 100
                End If
            End If

            ' This unit lookup sits before the Try, so a missing MdCalcComboBox selection throws
            ' out of the method instead of being caught.
            If ChMdCalcCheckBox.Checked = True Then
                ' The unit of measure is written before any price field. It is therefore updated
                ' even when an exception inside the Try below stops the price fields from being
                ' written.
                UMedidaTextBox.Text = Get_UMedida_Produto(Vd1.SelectedValue, Cod_ClienteTextBox.Text)
            Else
                UMedidaTextBox.Text = Get_UMedida(MdCalcComboBox.SelectedValue.ToString)
            End If

            ' Any exception from the comparisons, the lookups or the grid writes is caught and
            ' shown in a message. The text boxes and the grid keep whatever was written
            ' before the failure, so they can end up partly updated.
            Try
                ' Each of Vd1, Cx1 and Vd2 is compared with the base composition. A position equal
                ' to the base costs nothing beyond the base price, and each position that differs
                ' adds its own Get_Preco_Produto_VDuplo price. Only the base codes are trimmed, so
                ' a selected value with trailing spaces does not match.
                If Vd1.SelectedValue = Trim(Cod_Vidro_VD) And Cx1.SelectedValue = Trim(CodCaixa) And Vd2.SelectedValue = Trim(Cod_Vidro_VD) Then
                    'Preço Cod_vidro_VD + Caixa + Cod_Vidro_VD
                    Preco_VD_Por_M2 = Calcula_Preco_Base_Com_Desconto(Preco_VD_Por_M2, Cod_Vidro_VD, Cod_ClienteTextBox.Text)
                    ' With the whole composition at base, the discounted price is the final price,
                    ' and every add-on field is 0.
                    Preco_M2TextBox.Text = Preco_VD_Por_M2.ToString
                    ' Reading the text back converts it with the current culture, so the variable
                    ' holds the value as displayed.
                    Preco_VD_Por_M2 = Preco_M2TextBox.Text
                    ' Both price fields end up equal in this branch. With a base of 40 surcharged
                    ' to 46 and a discount call that returned 44, Preco_M2TextBox and
                    ' PrecoBaseTextBox both show 44, while the surcharge row still shows 6 worked
                    ' on the base of 40.
                    PrecoBaseTextBox.Text = Preco_VD_Por_M2.ToString
                    ' Valor1TextBox, ValorCXDPTextBox, Valor2TextBox, ValorCXTPTextBox and
                    ' Valor3TextBox hold the add-ons for Vd1, Cx1, Vd2, Cx2 and Vd3, in that
                    ' order. With nothing differing from the base, all five are zeroed, so values
                    ' from an earlier composition do not remain.
                    Valor1TextBox.Text = "0"
                    Valor2TextBox.Text = "0"
                    Valor3TextBox.Text = "0"
                    ValorCXDPTextBox.Text = "0"
                    ValorCXTPTextBox.Text = "0"

                    ' With a surcharge the grid is rebuilt holding only the surcharge row, because
                    ' this composition has no positions that add a price.
                    If HaAgravamento Then
                        DGridAgravamentos.Rows.Clear()
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        ' The surcharge row is worked on Preco_Base, not on the discounted or
                        ' surcharged price, so 40 at 15% shows 6.
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Base * ValorAgr / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If
                    ' Without a surcharge the grid ends up empty. This drops the rows left by any
                    ' earlier composition or earlier call.
                    If Not HaAgravamento Then DGridAgravamentos.Rows.Clear()

                ElseIf Vd1.SelectedValue = Trim(Cod_Vidro_VD) And Cx1.SelectedValue <> Trim(CodCaixa) And Vd2.SelectedValue = Trim(Cod_Vidro_VD) Then
                    'Preço Cod_vidro_VD + Caixa Diferente + Cod_Vidro_VD
                    Preco_VD_Por_M2 = Calcula_Preco_Base_Com_Desconto(Preco_VD_Por_M2, Cod_Vidro_VD, Cod_ClienteTextBox.Text)
                    ' Add-ons are added after both the surcharge and the discount, so neither
                    ' changes them. Example: a discounted base of 42 plus a Cx1 price of 3.5 gives
                    ' 45.5, written as "45,5".
                    Preco_VD_Por_M2 = Preco_VD_Por_M2 + Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text)
                    ' ToString follows the current culture. Replacing "." with "," gives a comma
                    ' decimal whatever the culture: 45.5 becomes "45,5".
                    Preco_M2TextBox.Text = (Preco_VD_Por_M2.ToString).Replace(".", ",")
                    ' PrecoBaseTextBox shows the price before surcharge and discount, while
                    ' Preco_M2TextBox carries the full figure.
                    PrecoBaseTextBox.Text = Preco_Base.ToString
                    ' Only the Cx1 field gets a value in this branch. The glass fields are zeroed
                    ' because Vd1 and Vd2 both match Cod_Vidro_VD.
                    Valor1TextBox.Text = "0"
                    Valor2TextBox.Text = "0"
                    Valor3TextBox.Text = "0"
                    ' The add-on is looked up again for display. The total and this field agree
                    ' only as long as both calls return the same value.
                    ValorCXDPTextBox.Text = Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ' Double glazing has no second spacer or third glass, so ValorCXTPTextBox and
                    ' Valor3TextBox are zeroed in every VD branch.
                    ValorCXTPTextBox.Text = "0"

                    If HaAgravamento Then
                        DGridAgravamentos.Rows.Clear()
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Base * ValorAgr / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If
                    ' With a surcharge, its row stays first and the add-on rows follow it. Without
                    ' one, the grid is cleared here, so it holds only this call's rows.
                    If Not HaAgravamento Then DGridAgravamentos.Rows.Clear()
                    ' The add-on row is appended after the surcharge row, or becomes the only row
                    ' when there is no surcharge. The grid then holds one row for each item that
                    ' changed the price.
                    DGridAgravamentos.Rows.Add()
                    ' Column 0 shows the selected code of the position that adds a price.
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Cx1.SelectedValue
                    ' Column 1 takes the field's text, not a number, so it shows the add-on as
                    ' formatted in the field.
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = ValorCXDPTextBox.Text
                    ' Column 2 carries "+$" to mark a fixed amount per m² added to the price, as
                    ' against the "%" of the surcharge row.
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"

                ElseIf Vd1.SelectedValue = Trim(Cod_Vidro_VD) And Cx1.SelectedValue <> Trim(CodCaixa) And Vd2.SelectedValue <> Trim(Cod_Vidro_VD) Then
                    'Preço Cod_vidro_VD + Caixa Diferente + Vidro2 Diferente
                    Preco_VD_Por_M2 = Calcula_Preco_Base_Com_Desconto(Preco_VD_Por_M2, Cod_Vidro_VD, Cod_ClienteTextBox.Text)
                    ' Cx1 and Vd2 each add their own price: a discounted base of 40 + 3 + 12 gives
                    ' 55.
                    Preco_VD_Por_M2 = Preco_VD_Por_M2 + Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text)
                    ' With Cx1 at 3 and Vd2 at 12 on a discounted base of 40, this field shows
                    ' "55". A fractional total such as 55.25 is written "55,25" because of the
                    ' swap.
                    Preco_M2TextBox.Text = (Preco_VD_Por_M2.ToString).Replace(".", ",")
                    PrecoBaseTextBox.Text = Preco_Base.ToString
                    ' Vd1 matches the base, so its field is zeroed. The Cx1 and Vd2 fields are
                    ' filled by lookups repeated from the total rather than by values kept from
                    ' it.
                    Valor1TextBox.Text = "0"
                    ValorCXDPTextBox.Text = Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    Valor2TextBox.Text = Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    Valor3TextBox.Text = "0"
                    ValorCXTPTextBox.Text = "0"

                    If HaAgravamento Then
                        DGridAgravamentos.Rows.Clear()
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Base * ValorAgr / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If
                    If Not HaAgravamento Then DGridAgravamentos.Rows.Clear()
                    ' The add-on rows follow position order, Cx1 first and then Vd2. Each row
                    ' copies its own field's text into column 1.
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Cx1.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = ValorCXDPTextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    ' Each extra row needs its own Rows.Add before its cells are set, since every
                    ' write targets the last row in the grid.
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd2.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor2TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"

                ElseIf Vd1.SelectedValue <> Trim(Cod_Vidro_VD) And Cx1.SelectedValue <> Trim(CodCaixa) And Vd2.SelectedValue = Trim(Cod_Vidro_VD) Then
                    'Preço Vidro1 Diferente + Caixa Diferente + Cod_Vidro_VD
                    Preco_VD_Por_M2 = Calcula_Preco_Base_Com_Desconto(Preco_VD_Por_M2, Cod_Vidro_VD, Cod_ClienteTextBox.Text)
                    ' Vd1 and Cx1 add their prices, and Vd2 matches the base and adds nothing.
                    Preco_VD_Por_M2 = Preco_VD_Por_M2 + Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text)
                    ' With Vd1 at 10 and Cx1 at 3 on a discounted base of 40, the total is 53,
                    ' written "53".
                    Preco_M2TextBox.Text = (Preco_VD_Por_M2.ToString).Replace(".", ",")
                    PrecoBaseTextBox.Text = Preco_Base.ToString
                    ' Valor1TextBox carries the Vd1 price, the first add-on of this branch.
                    ' ValorCXDPTextBox on the next line carries Cx1.
                    Valor1TextBox.Text = Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ValorCXDPTextBox.Text = Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ' Vd2 matches the base, so its field is set to 0 and no grid row is added for
                    ' it.
                    Valor2TextBox.Text = "0"
                    Valor3TextBox.Text = "0"
                    ValorCXTPTextBox.Text = "0"

                    If HaAgravamento Then
                        DGridAgravamentos.Rows.Clear()
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Base * ValorAgr / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If
                    If Not HaAgravamento Then DGridAgravamentos.Rows.Clear()
                    DGridAgravamentos.Rows.Add()
                    ' The Vd1 row comes before the Cx1 row, matching the order of the positions in
                    ' the unit.
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd1.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor1TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Cx1.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = ValorCXDPTextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"

                ElseIf Vd1.SelectedValue <> Trim(Cod_Vidro_VD) And Cx1.SelectedValue = Trim(CodCaixa) And Vd2.SelectedValue = Trim(Cod_Vidro_VD) Then
                    'Preço Vidro1 Diferente + Caixa + Cod_Vidro_VD
                    Preco_VD_Por_M2 = Calcula_Preco_Base_Com_Desconto(Preco_VD_Por_M2, Cod_Vidro_VD, Cod_ClienteTextBox.Text)
                    ' Only Vd1 adds to the discounted base.
                    Preco_VD_Por_M2 = Preco_VD_Por_M2 + Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text)
                    ' A discounted base of 40 plus a Vd1 price of 10 gives 50.
                    Preco_M2TextBox.Text = (Preco_VD_Por_M2.ToString).Replace(".", ",")
                    PrecoBaseTextBox.Text = Preco_Base.ToString
                    Valor1TextBox.Text = Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ' Cx1 matches the base here, so its field is zeroed even if an earlier call
                    ' had filled it.
                    ValorCXDPTextBox.Text = "0"
                    Valor2TextBox.Text = "0"
                    Valor3TextBox.Text = "0"
                    ValorCXTPTextBox.Text = "0"

                    If HaAgravamento Then
                        DGridAgravamentos.Rows.Clear()
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Base * ValorAgr / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If
                    If Not HaAgravamento Then DGridAgravamentos.Rows.Clear()
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd1.SelectedValue
                    ' Column 1 copies the text of Valor1TextBox, so it shows the Vd1 price exactly
                    ' as formatted there with the current culture.
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor1TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"

                ElseIf Vd1.SelectedValue = Trim(Cod_Vidro_VD) And Cx1.SelectedValue = Trim(CodCaixa) And Vd2.SelectedValue <> Trim(Cod_Vidro_VD) Then
                    'Preço Cod_vidro_VD + Caixa + Vidro2 Diferente
                    Preco_VD_Por_M2 = Calcula_Preco_Base_Com_Desconto(Preco_VD_Por_M2, Cod_Vidro_VD, Cod_ClienteTextBox.Text)
                    ' Only Vd2 adds to the discounted base.
                    Preco_VD_Por_M2 = Preco_VD_Por_M2 + Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text)
                    ' A discounted base of 40 plus a Vd2 price of 12 gives 52.
                    Preco_M2TextBox.Text = (Preco_VD_Por_M2.ToString).Replace(".", ",")
                    PrecoBaseTextBox.Text = Preco_Base.ToString
                    Valor1TextBox.Text = "0"
                    ValorCXDPTextBox.Text = "0"
                    ' Only the Vd2 field is filled. Vd1 and Cx1 are at base, so their fields are
                    ' zeroed.
                    Valor2TextBox.Text = Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    Valor3TextBox.Text = "0"
                    ValorCXTPTextBox.Text = "0"

                    If HaAgravamento Then
                        DGridAgravamentos.Rows.Clear()
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Base * ValorAgr / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If
                    If Not HaAgravamento Then DGridAgravamentos.Rows.Clear()
                    DGridAgravamentos.Rows.Add()
                    ' Vd2 alone gets an add-on row in this composition, after the surcharge row if
                    ' there is one.
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd2.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor2TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"

                ElseIf Vd1.SelectedValue <> Trim(Cod_Vidro_VD) And Cx1.SelectedValue = Trim(CodCaixa) And Vd2.SelectedValue <> Trim(Cod_Vidro_VD) Then
                    'Preço Vidro1 Diferente + Caixa + Vidro2 Diferente
                    Preco_VD_Por_M2 = Preco_VD_Por_M2 + Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text)
                    Preco_M2TextBox.Text = (Preco_VD_Por_M2.ToString).Replace(".", ",")
                    PrecoBaseTextBox.Text = Preco_Base.ToString
                    Valor1TextBox.Text = Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ' Cx1 matches the base, so its field is zeroed and the grid gets no Cx1 row.
                    ' Only Vd1 and Vd2 carry values.
                    ValorCXDPTextBox.Text = "0"
                    Valor2TextBox.Text = Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    Valor3TextBox.Text = "0"
                    ValorCXTPTextBox.Text = "0"

                    If HaAgravamento Then
                        DGridAgravamentos.Rows.Clear()
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Base * ValorAgr / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If
                    If Not HaAgravamento Then DGridAgravamentos.Rows.Clear()
                    ' The Vd1 and Vd2 rows follow any surcharge row, with no row for Cx1 in
                    ' between.
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd1.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor1TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd2.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor2TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"

                ElseIf Vd1.SelectedValue <> Trim(Cod_Vidro_VD) And Cx1.SelectedValue <> Trim(CodCaixa) And Vd2.SelectedValue <> Trim(Cod_Vidro_VD) Then
                    'Preço Vidro1 Diferente + Caixa Diferente + Vidro2 Diferente
                    Preco_VD_Por_M2 = Preco_VD_Por_M2 + Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text)
                    Preco_M2TextBox.Text = (Preco_VD_Por_M2.ToString).Replace(".", ",")
                    PrecoBaseTextBox.Text = Preco_Base.ToString
                    ' All three add-on fields are filled, each by a second call to the same lookup
                    ' used in the total.
                    Valor1TextBox.Text = Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ValorCXDPTextBox.Text = Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    Valor2TextBox.Text = Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    Valor3TextBox.Text = "0"
                    ValorCXTPTextBox.Text = "0"

                    If HaAgravamento Then
                        DGridAgravamentos.Rows.Clear()
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Base * ValorAgr / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If
                    If Not HaAgravamento Then DGridAgravamentos.Rows.Clear()
                    ' This branch writes up to four rows: the surcharge row if any, then Vd1, Cx1
                    ' and Vd2 in that order.
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd1.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor1TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Cx1.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = ValorCXDPTextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd2.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor2TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                End If
            Catch ex As Exception
                ' Only the exception message is shown. Control then leaves the VD block and goes
                ' on to the PC and VT checks, which also run if TProd or TpProdTextBox names those
                ' types.
                MessageBox.Show(ex.Message)
            End Try
        End If

        ' PC takes its price straight from the lookup. There is no surcharge test, the add-on
        ' fields are zeroed, and the grid is not touched.
        If TProd = "PC" Or TpProdTextBox.Text = "PC" Then
            ' Only the two document-type lists used for single glass are handled. Any other value
            ' leaves both price fields unchanged, while the unit and add-on fields below are still
            ' rewritten.
            Select Case lblTipoDoc.Text
                Case "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "19", "33", "34", "45"
                    ' Price and base come from two identical lookups, so both fields show the same
                    ' figure. VChapa is fixed to False here.
                    Preco_M2TextBox.Text = Funcoes_Partilhadas.Get_Preco_Produto(Vd1.SelectedValue, Cod_ClienteTextBox.Text, False)
                    ' This lookup's result goes straight to Text, converted with the current
                    ' culture and without the comma swap used for the VD and VT totals.
                    PrecoBaseTextBox.Text = Funcoes_Partilhadas.Get_Preco_Produto(Vd1.SelectedValue, Cod_ClienteTextBox.Text, False)
                ' Unlike the single-glass purchase Case, this one does not check whether
                ' Preco_M2TextBox is empty. A price the user has entered is overwritten on every
                ' call that reaches here.
                Case "14", "15", "16", "17", "18", "20", "21", "22", "23", "24", "25"
                    ' This Compra lookup takes no dimensions and has no second lookup to fall back
                    ' on, unlike the single-glass Case.
                    Preco_M2TextBox.Text = Get_Preco_Produto_Compra(Vd1.SelectedValue, Cod_ClienteTextBox.Text)
                    ' This Compra lookup takes the product code first and the client second, the
                    ' reverse of the New and Last purchase lookups used for single glass.
                    PrecoBaseTextBox.Text = Get_Preco_Produto_Compra(Vd1.SelectedValue, Cod_ClienteTextBox.Text)
            End Select

            If ChMdCalcCheckBox.Checked = True Then
                UMedidaTextBox.Text = Get_UMedida_Produto(Vd1.SelectedValue, Cod_ClienteTextBox.Text)
            Else
                ' The unit rule is the same as in the other blocks. An empty MdCalcComboBox
                ' selection throws here too, and nothing in this block catches it.
                UMedidaTextBox.Text = Get_UMedida(MdCalcComboBox.SelectedValue.ToString)
            End If

            ' The five add-on fields are reset because this product type prices no separate
            ' positions. The grid keeps whatever rows an earlier calculation left there.
            Valor1TextBox.Text = "0"
            Valor2TextBox.Text = "0"
            Valor3TextBox.Text = "0"
            ValorCXDPTextBox.Text = "0"
            ValorCXTPTextBox.Text = "0"
        End If

        If TProd = "VT" Or TpProdTextBox.Text = "VT" Then

            ' This is the base composition for triple glazing: Cod_Vidro_VT in Vd1, Vd2 and Vd3
            ' and CodCaixa in Cx1 and Cx2, all covered by Preco_VT_Por_M2 alone.
            Dim Preco_VT_Por_M2 As Double = Get_Preco_VT_Base()
            ' Preco_Base is copied before the surcharge test, so it stays the unsurcharged base
            ' for every surcharge row and for PrecoBaseTextBox in the branches below.
            Dim Preco_Base As Double = Preco_VT_Por_M2
            ' As for VD, the base codes are trimmed only in the comparisons. The 32 branches below
            ' cover every equal or different combination of Vd1, Cx1, Vd2, Cx2 and Vd3, so exactly
            ' one runs unless a comparison throws.
            Dim Cod_Vidro_VT As String = Get_CodVidro_VT_Base()
            Dim CodCaixa As String = Get_CodCaixa_VT_Base()

            ' As for VD, the surcharge goes on before the discount, and Preco_Base keeps the price
            ' without it for the surcharge rows and PrecoBaseTextBox.
            If Agravamento_Area_Min_Sobre_Preco_Base() = True Then
                Dim AreaMinFact As Double = GetAreaMinFact()
                ' VS and VD are tested before VT. When one source names VT and the other names VS
                ' or VD, the percentage and limit come from that other type.
                If TProd = "VS" Or TpProdTextBox.Text = "VS" Then
                    ValorAgr = Get_VagrVS()
                    LimAgravamento = Get_LimAgrVS()
                ElseIf TProd = "VD" Or TpProdTextBox.Text = "VD" Then
                    ValorAgr = Get_VagrVD()
                    LimAgravamento = Get_LimAgrVD()
                ElseIf TProd = "VT" Or TpProdTextBox.Text = "VT" Then
                    ValorAgr = Get_VagrVT()
                    LimAgravamento = Get_LimAgrVT()
                End If

                ' As in the other blocks, unchecking AgravamentosCheckBox throws away the values
                ' just read from the getters.
                If AgravamentosCheckBox.Checked = False Then
                    LimAgravamento = 0
                    ValorAgr = 0
                End If

                If LimAgravamento = 0 And ValorAgr = 0 Then
                    HaAgravamento = False
                ElseIf TotalAreaComPecas / QuantidadeTextBox.Text < LimAgravamento Or TotalAreaComPecas / QuantidadeTextBox.Text = LimAgravamento Then
                    HaAgravamento = True
                    ' The price becomes base × (1 + ValorAgr / 100): 60 at 10% gives 66.
                    Preco_VT_Por_M2 = Preco_VT_Por_M2 + Preco_VT_Por_M2 * ValorAgr / 100
                End If
            End If

            ' This is also before the Try, so a missing MdCalcComboBox selection throws out of the
            ' method.
            If ChMdCalcCheckBox.Checked = True Then
                UMedidaTextBox.Text = Get_UMedida_Produto(Vd1.SelectedValue, Cod_ClienteTextBox.Text)
            Else
                UMedidaTextBox.Text = Get_UMedida(MdCalcComboBox.SelectedValue.ToString)
            End If

            ' Apart from the last branch, each total adds the differing positions through
            ' Get_Preco_Produto_VDuplo. The display fields for Cx2 and Vd3 take
            ' Get_Preco_Produto_VTriplo, while those for Vd1, Cx1 and Vd2 take VDuplo. A field
            ' matches its share of the total only when the two lookups return the same value for
            ' that code.
            Try
                ' The five positions Vd1, Cx1, Vd2, Cx2 and Vd3 each match the base or not. Each
                ' branch adds the price of every position that differs and leaves the matching
                ' ones out.
                If Vd1.SelectedValue = Trim(Cod_Vidro_VT) And Cx1.SelectedValue = Trim(CodCaixa) And Vd2.SelectedValue = Trim(Cod_Vidro_VT) And Cx2.SelectedValue = Trim(CodCaixa) And Vd3.SelectedValue = Trim(Cod_Vidro_VT) Then
                    ' With all five positions at base, the discounted price is the final price,
                    ' and every add-on field is 0.
                    Preco_VT_Por_M2 = Calcula_Preco_Base_Com_Desconto(Preco_VT_Por_M2, Cod_Vidro_VT, Cod_ClienteTextBox.Text)
                    Preco_M2TextBox.Text = Preco_VT_Por_M2.ToString
                    ' Reading the text back converts it with the current culture, so the variable
                    ' holds the value as displayed.
                    Preco_VT_Por_M2 = Preco_M2TextBox.Text
                    ' Preco_Base is written to Text by implicit conversion in the current culture,
                    ' without the comma swap used in the other branches.
                    PrecoBaseTextBox.Text = Preco_Base
                    ' All five add-on fields are zeroed, since every position matches the base
                    ' composition.
                    Valor1TextBox.Text = "0"
                    Valor2TextBox.Text = "0"
                    Valor3TextBox.Text = "0"
                    ValorCXDPTextBox.Text = "0"
                    ValorCXTPTextBox.Text = "0"

                    If HaAgravamento Then
                        DGridAgravamentos.Rows.Clear()
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        ' The surcharge row is worked on Preco_Base: 60 at 10% shows 6.
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Base * ValorAgr / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If
                    ' The grid ends either empty, when there is no surcharge, or holding only the
                    ' surcharge row.
                    If Not HaAgravamento Then DGridAgravamentos.Rows.Clear()

                ElseIf Vd1.SelectedValue = Trim(Cod_Vidro_VT) And Cx1.SelectedValue = Trim(CodCaixa) And Vd2.SelectedValue = Trim(Cod_Vidro_VT) And Cx2.SelectedValue <> Trim(CodCaixa) And Vd3.SelectedValue = Trim(Cod_Vidro_VT) Then
                    ' The discount is applied to the surcharged base before Cx2's price is added,
                    ' so the add-on itself is never discounted.
                    Preco_VT_Por_M2 = Calcula_Preco_Base_Com_Desconto(Preco_VT_Por_M2, Cod_Vidro_VT, Cod_ClienteTextBox.Text)
                    ' Only Cx2 differs: a discounted base of 60 plus a Cx2 price of 4 gives 64.
                    Preco_VT_Por_M2 = Preco_VT_Por_M2 + Get_Preco_Produto_VDuplo(Cx2.SelectedValue, Cod_ClienteTextBox.Text)
                    ' The total goes to Preco_M2TextBox with a comma decimal, so 64.5 is written
                    ' "64,5".
                    Preco_M2TextBox.Text = Preco_VT_Por_M2.ToString.Replace(".", ",")
                    ' PrecoBaseTextBox gets Preco_Base, the price before surcharge and discount,
                    ' in this and every later VT branch.
                    PrecoBaseTextBox.Text = Preco_Base.ToString
                    Valor1TextBox.Text = "0"
                    ValorCXDPTextBox.Text = "0"
                    Valor2TextBox.Text = "0"
                    ' ValorCXTPTextBox carries the Cx2 figure, and the grid row below shows this
                    ' field's text.
                    ValorCXTPTextBox.Text = Get_Preco_Produto_VTriplo(Cx2.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    Valor3TextBox.Text = "0"

                    If HaAgravamento Then
                        DGridAgravamentos.Rows.Clear()
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Base * ValorAgr / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If
                    If Not HaAgravamento Then DGridAgravamentos.Rows.Clear()
                    ' The add-on rows follow position order Vd1, Cx1, Vd2, Cx2, Vd3, skipping the
                    ' positions at base.
                    DGridAgravamentos.Rows.Add()
                    ' Column 0 shows the Cx2 selected value as the row label, and column 1 shows
                    ' the text of ValorCXTPTextBox.
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Cx2.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = ValorCXTPTextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"

                ElseIf Vd1.SelectedValue = Trim(Cod_Vidro_VT) And Cx1.SelectedValue <> Trim(CodCaixa) And Vd2.SelectedValue = Trim(Cod_Vidro_VT) And Cx2.SelectedValue = Trim(CodCaixa) And Vd3.SelectedValue = Trim(Cod_Vidro_VT) Then
                    ' Cx1 is the only differing position, so one price is added to the discounted
                    ' base: 60 + 3 = 63.
                    Preco_VT_Por_M2 = Calcula_Preco_Base_Com_Desconto(Preco_VT_Por_M2, Cod_Vidro_VT, Cod_ClienteTextBox.Text)
                    ' Only Cx1 differs and adds to the discounted base.
                    Preco_VT_Por_M2 = Preco_VT_Por_M2 + Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text)
                    Preco_M2TextBox.Text = Preco_VT_Por_M2.ToString.Replace(".", ",")
                    PrecoBaseTextBox.Text = Preco_Base.ToString
                    Valor1TextBox.Text = "0"
                    ' ValorCXDPTextBox takes the Cx1 price from the same VDuplo lookup used in the
                    ' total.
                    ValorCXDPTextBox.Text = Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    Valor2TextBox.Text = "0"
                    ValorCXTPTextBox.Text = "0"
                    Valor3TextBox.Text = "0"

                    If HaAgravamento Then
                        DGridAgravamentos.Rows.Clear()
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Base * ValorAgr / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If
                    If Not HaAgravamento Then DGridAgravamentos.Rows.Clear()
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Cx1.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = ValorCXDPTextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"

                ElseIf Vd1.SelectedValue = Trim(Cod_Vidro_VT) And Cx1.SelectedValue <> Trim(CodCaixa) And Vd2.SelectedValue = Trim(Cod_Vidro_VT) And Cx2.SelectedValue <> Trim(CodCaixa) And Vd3.SelectedValue = Trim(Cod_Vidro_VT) Then
                    Preco_VT_Por_M2 = Calcula_Preco_Base_Com_Desconto(Preco_VT_Por_M2, Cod_Vidro_VT, Cod_ClienteTextBox.Text)
                    ' Cx1 and Cx2 both differ: 60 + 3 + 4 = 67.
                    Preco_VT_Por_M2 = Preco_VT_Por_M2 + Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Cx2.SelectedValue, Cod_ClienteTextBox.Text)
                    Preco_M2TextBox.Text = Preco_VT_Por_M2.ToString.Replace(".", ",")
                    PrecoBaseTextBox.Text = Preco_Base.ToString
                    Valor1TextBox.Text = "0"
                    ValorCXDPTextBox.Text = Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    Valor2TextBox.Text = "0"
                    ValorCXTPTextBox.Text = Get_Preco_Produto_VTriplo(Cx2.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    Valor3TextBox.Text = "0"

                    If HaAgravamento Then
                        DGridAgravamentos.Rows.Clear()
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Base * ValorAgr / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If
                    If Not HaAgravamento Then DGridAgravamentos.Rows.Clear()
                    ' Two add-on rows follow any surcharge row, Cx1 first and then Cx2.
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Cx1.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = ValorCXDPTextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Cx2.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = ValorCXTPTextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"

                ElseIf Vd1.SelectedValue = Trim(Cod_Vidro_VT) And Cx1.SelectedValue <> Trim(CodCaixa) And Vd2.SelectedValue = Trim(Cod_Vidro_VT) And Cx2.SelectedValue <> Trim(CodCaixa) And Vd3.SelectedValue <> Trim(Cod_Vidro_VT) Then
                    Preco_VT_Por_M2 = Calcula_Preco_Base_Com_Desconto(Preco_VT_Por_M2, Cod_Vidro_VT, Cod_ClienteTextBox.Text)
                    ' Cx1, Cx2 and Vd3 add their prices, and Vd1 and Vd2 match the base.
                    Preco_VT_Por_M2 = Preco_VT_Por_M2 + Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Cx2.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Vd3.SelectedValue, Cod_ClienteTextBox.Text)
                    ' With Cx1 at 3, Cx2 at 4 and Vd3 at 12 on a discounted 60, the total is 79. A
                    ' fractional result such as 79.5 is written "79,5".
                    Preco_M2TextBox.Text = Preco_VT_Por_M2.ToString.Replace(".", ",")
                    PrecoBaseTextBox.Text = Preco_Base.ToString
                    Valor1TextBox.Text = "0"
                    ValorCXDPTextBox.Text = Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    Valor2TextBox.Text = "0"
                    ValorCXTPTextBox.Text = Get_Preco_Produto_VTriplo(Cx2.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ' Vd3's field is filled from Get_Preco_Produto_VTriplo, like the Cx2 field
                    ' above it.
                    Valor3TextBox.Text = Get_Preco_Produto_VTriplo(Vd3.SelectedValue, Cod_ClienteTextBox.Text).ToString

                    If HaAgravamento Then
                        DGridAgravamentos.Rows.Clear()
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Base * ValorAgr / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If
                    If Not HaAgravamento Then DGridAgravamentos.Rows.Clear()
                    ' Three add-on rows follow any surcharge row, in the order Cx1, Cx2 and Vd3.
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Cx1.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = ValorCXDPTextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Cx2.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = ValorCXTPTextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd3.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor3TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"

                ElseIf Vd1.SelectedValue = Trim(Cod_Vidro_VT) And Cx1.SelectedValue <> Trim(CodCaixa) And Vd2.SelectedValue <> Trim(Cod_Vidro_VT) And Cx2.SelectedValue <> Trim(CodCaixa) And Vd3.SelectedValue = Trim(Cod_Vidro_VT) Then
                    Preco_VT_Por_M2 = Calcula_Preco_Base_Com_Desconto(Preco_VT_Por_M2, Cod_Vidro_VT, Cod_ClienteTextBox.Text)
                    ' Cx1, Vd2 and Cx2 add their prices, and Vd1 and Vd3 match the base.
                    Preco_VT_Por_M2 = Preco_VT_Por_M2 + Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Cx2.SelectedValue, Cod_ClienteTextBox.Text)
                    ' With Cx1 at 3, Vd2 at 12 and Cx2 at 4 on a discounted base of 60, the total
                    ' is 79.
                    Preco_M2TextBox.Text = Preco_VT_Por_M2.ToString.Replace(".", ",")
                    PrecoBaseTextBox.Text = Preco_Base.ToString
                    Valor1TextBox.Text = "0"
                    ValorCXDPTextBox.Text = Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    Valor2TextBox.Text = Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ValorCXTPTextBox.Text = Get_Preco_Produto_VTriplo(Cx2.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    Valor3TextBox.Text = "0"

                    If HaAgravamento Then
                        DGridAgravamentos.Rows.Clear()
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Base * ValorAgr / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If
                    If Not HaAgravamento Then DGridAgravamentos.Rows.Clear()
                    ' The rows for Cx1, Vd2 and Cx2 are appended in position order, with none for
                    ' Vd1 or Vd3.
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Cx1.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = ValorCXDPTextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd2.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor2TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Cx2.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = ValorCXTPTextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"

                ElseIf Vd1.SelectedValue = Trim(Cod_Vidro_VT) And Cx1.SelectedValue <> Trim(CodCaixa) And Vd2.SelectedValue <> Trim(Cod_Vidro_VT) And Cx2.SelectedValue <> Trim(CodCaixa) And Vd3.SelectedValue <> Trim(Cod_Vidro_VT) Then
                    Preco_VT_Por_M2 = Calcula_Preco_Base_Com_Desconto(Preco_VT_Por_M2, Cod_Vidro_VT, Cod_ClienteTextBox.Text)
                    ' Only Vd1 matches the base, so the other four positions all add.
                    Preco_VT_Por_M2 = Preco_VT_Por_M2 + Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Cx2.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Vd3.SelectedValue, Cod_ClienteTextBox.Text)
                    ' Four add-ons of 3, 12, 4 and 15 on a discounted base of 60 give 94.
                    Preco_M2TextBox.Text = Preco_VT_Por_M2.ToString.Replace(".", ",")
                    PrecoBaseTextBox.Text = Preco_Base.ToString
                    Valor1TextBox.Text = "0"
                    ' Valor1TextBox alone is zeroed here, since Vd1 is the only position matching
                    ' the base.
                    ValorCXDPTextBox.Text = Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    Valor2TextBox.Text = Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ValorCXTPTextBox.Text = Get_Preco_Produto_VTriplo(Cx2.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    Valor3TextBox.Text = Get_Preco_Produto_VTriplo(Vd3.SelectedValue, Cod_ClienteTextBox.Text).ToString

                    If HaAgravamento Then
                        DGridAgravamentos.Rows.Clear()
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Base * ValorAgr / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If
                    If Not HaAgravamento Then DGridAgravamentos.Rows.Clear()
                    ' Up to five rows are written: the surcharge row if any, then Cx1, Vd2, Cx2
                    ' and Vd3.
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Cx1.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = ValorCXDPTextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd2.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor2TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Cx2.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = ValorCXTPTextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd3.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor3TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"

                ElseIf Vd1.SelectedValue <> Trim(Cod_Vidro_VT) And Cx1.SelectedValue <> Trim(CodCaixa) And Vd2.SelectedValue = Trim(Cod_Vidro_VT) And Cx2.SelectedValue <> Trim(CodCaixa) And Vd3.SelectedValue = Trim(Cod_Vidro_VT) Then
                    Preco_VT_Por_M2 = Calcula_Preco_Base_Com_Desconto(Preco_VT_Por_M2, Cod_Vidro_VT, Cod_ClienteTextBox.Text)
                    ' Vd1, Cx1 and Cx2 add, and Vd2 and Vd3 match the base.
                    Preco_VT_Por_M2 = Preco_VT_Por_M2 + Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Cx2.SelectedValue, Cod_ClienteTextBox.Text)
                    ' Example: 60 + 10 (Vd1) + 3 (Cx1) + 4 (Cx2) = 77.
                    Preco_M2TextBox.Text = Preco_VT_Por_M2.ToString.Replace(".", ",")
                    PrecoBaseTextBox.Text = Preco_Base.ToString
                    Valor1TextBox.Text = Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ValorCXDPTextBox.Text = Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ' Vd2 and Vd3 match the base, so Valor2TextBox here and Valor3TextBox further
                    ' down are zeroed.
                    Valor2TextBox.Text = "0"
                    ValorCXTPTextBox.Text = Get_Preco_Produto_VTriplo(Cx2.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    Valor3TextBox.Text = "0"

                    If HaAgravamento Then
                        DGridAgravamentos.Rows.Clear()
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Base * ValorAgr / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If
                    If Not HaAgravamento Then DGridAgravamentos.Rows.Clear()
                    ' Three add-on rows follow in position order: Vd1, Cx1 and Cx2.
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd1.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor1TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Cx1.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = ValorCXDPTextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Cx2.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = ValorCXTPTextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"

                ElseIf Vd1.SelectedValue <> Trim(Cod_Vidro_VT) And Cx1.SelectedValue <> Trim(CodCaixa) And Vd2.SelectedValue = Trim(Cod_Vidro_VT) And Cx2.SelectedValue <> Trim(CodCaixa) And Vd3.SelectedValue <> Trim(Cod_Vidro_VT) Then
                    Preco_VT_Por_M2 = Calcula_Preco_Base_Com_Desconto(Preco_VT_Por_M2, Cod_Vidro_VT, Cod_ClienteTextBox.Text)
                    ' Only Vd2 matches the base, so Vd1, Cx1, Cx2 and Vd3 all add.
                    Preco_VT_Por_M2 = Preco_VT_Por_M2 + Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Cx2.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Vd3.SelectedValue, Cod_ClienteTextBox.Text)
                    ' With Vd1 at 10, Cx1 at 3, Cx2 at 4 and Vd3 at 15 on a discounted 60, the
                    ' field shows "92".
                    Preco_M2TextBox.Text = Preco_VT_Por_M2.ToString.Replace(".", ",")
                    PrecoBaseTextBox.Text = Preco_Base.ToString
                    Valor1TextBox.Text = Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ValorCXDPTextBox.Text = Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ' Vd2 is the only position at base here, so its field is the only zeroed one.
                    Valor2TextBox.Text = "0"
                    ValorCXTPTextBox.Text = Get_Preco_Produto_VTriplo(Cx2.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    Valor3TextBox.Text = Get_Preco_Produto_VTriplo(Vd3.SelectedValue, Cod_ClienteTextBox.Text).ToString

                    If HaAgravamento Then
                        DGridAgravamentos.Rows.Clear()
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Base * ValorAgr / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If
                    If Not HaAgravamento Then DGridAgravamentos.Rows.Clear()
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd1.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor1TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Cx1.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = ValorCXDPTextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Cx2.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = ValorCXTPTextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd3.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor3TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"

                ElseIf Vd1.SelectedValue <> Trim(Cod_Vidro_VT) And Cx1.SelectedValue <> Trim(CodCaixa) And Vd2.SelectedValue <> Trim(Cod_Vidro_VT) And Cx2.SelectedValue <> Trim(CodCaixa) And Vd3.SelectedValue = Trim(Cod_Vidro_VT) Then
                    Preco_VT_Por_M2 = Calcula_Preco_Base_Com_Desconto(Preco_VT_Por_M2, Cod_Vidro_VT, Cod_ClienteTextBox.Text)
                    ' Only Vd3 matches the base, so Vd1, Cx1, Vd2 and Cx2 all add.
                    Preco_VT_Por_M2 = Preco_VT_Por_M2 + Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Cx2.SelectedValue, Cod_ClienteTextBox.Text)
                    ' With Vd1 at 10, Cx1 at 3, Vd2 at 12 and Cx2 at 4, the discounted 60 becomes
                    ' 89.
                    Preco_M2TextBox.Text = Preco_VT_Por_M2.ToString.Replace(".", ",")
                    PrecoBaseTextBox.Text = Preco_Base.ToString
                    Valor1TextBox.Text = Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ValorCXDPTextBox.Text = Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    Valor2TextBox.Text = Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ValorCXTPTextBox.Text = Get_Preco_Produto_VTriplo(Cx2.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ' Vd3 matches the base, so Valor3TextBox is the only zeroed add-on field.
                    Valor3TextBox.Text = "0"

                    If HaAgravamento Then
                        DGridAgravamentos.Rows.Clear()
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Base * ValorAgr / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If
                    If Not HaAgravamento Then DGridAgravamentos.Rows.Clear()
                    ' Four add-on rows follow in position order, with no row for Vd3.
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd1.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor1TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Cx1.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = ValorCXDPTextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd2.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor2TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Cx2.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = ValorCXTPTextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"

                ElseIf Vd1.SelectedValue <> Trim(Cod_Vidro_VT) And Cx1.SelectedValue = Trim(CodCaixa) And Vd2.SelectedValue <> Trim(Cod_Vidro_VT) And Cx2.SelectedValue = Trim(CodCaixa) And Vd3.SelectedValue <> Trim(Cod_Vidro_VT) Then
                    ' This branch, the two after it and the last one are the VT cases where no
                    ' glass position equals Cod_Vidro_VT. None of them calls
                    ' Calcula_Preco_Base_Com_Desconto. Every other branch applies the discount to
                    ' the base before adding anything.
                    Preco_VT_Por_M2 = Preco_VT_Por_M2 + Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Vd3.SelectedValue, Cod_ClienteTextBox.Text)
                    ' Without the discount call the base goes in as looked up or surcharged. A
                    ' base of 60 surcharged to 66, plus glass prices of 10, 12 and 15, gives 103.
                    ' With no surcharge the total is 97.
                    Preco_M2TextBox.Text = Preco_VT_Por_M2.ToString.Replace(".", ",")
                    PrecoBaseTextBox.Text = Preco_Base.ToString
                    Valor1TextBox.Text = Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ' Both spacers match CodCaixa, so ValorCXDPTextBox and ValorCXTPTextBox are
                    ' zeroed and the grid gets only glass rows.
                    ValorCXDPTextBox.Text = "0"
                    Valor2TextBox.Text = Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ValorCXTPTextBox.Text = "0"
                    Valor3TextBox.Text = Get_Preco_Produto_VTriplo(Vd3.SelectedValue, Cod_ClienteTextBox.Text).ToString

                    If HaAgravamento Then
                        DGridAgravamentos.Rows.Clear()
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Base * ValorAgr / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If
                    If Not HaAgravamento Then DGridAgravamentos.Rows.Clear()
                    DGridAgravamentos.Rows.Add()
                    ' The three glass rows follow any surcharge row, in the order Vd1, Vd2 and
                    ' Vd3.
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd1.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor1TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd2.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor2TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd3.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor3TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"

                ElseIf Vd1.SelectedValue <> Trim(Cod_Vidro_VT) And Cx1.SelectedValue = Trim(CodCaixa) And Vd2.SelectedValue <> Trim(Cod_Vidro_VT) And Cx2.SelectedValue <> Trim(CodCaixa) And Vd3.SelectedValue <> Trim(Cod_Vidro_VT) Then
                    ' Vd1, Vd2, Cx2 and Vd3 add to the undiscounted base, and only Cx1 matches.
                    Preco_VT_Por_M2 = Preco_VT_Por_M2 + Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Cx2.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Vd3.SelectedValue, Cod_ClienteTextBox.Text)
                    ' A surcharged base of 66 plus 10, 12, 4 and 15 gives 107. With no surcharge
                    ' the base enters at 60 and the total is 101.
                    Preco_M2TextBox.Text = Preco_VT_Por_M2.ToString.Replace(".", ",")
                    PrecoBaseTextBox.Text = Preco_Base.ToString
                    Valor1TextBox.Text = Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ' Cx1 matches the base and is the only zeroed add-on field in this branch.
                    ValorCXDPTextBox.Text = "0"
                    Valor2TextBox.Text = Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ValorCXTPTextBox.Text = Get_Preco_Produto_VTriplo(Cx2.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    Valor3TextBox.Text = Get_Preco_Produto_VTriplo(Vd3.SelectedValue, Cod_ClienteTextBox.Text).ToString

                    If HaAgravamento Then
                        DGridAgravamentos.Rows.Clear()
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Base * ValorAgr / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If
                    If Not HaAgravamento Then DGridAgravamentos.Rows.Clear()
                    DGridAgravamentos.Rows.Add()
                    ' Four rows follow for Vd1, Vd2, Cx2 and Vd3, skipping Cx1.
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd1.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor1TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd2.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor2TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Cx2.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = ValorCXTPTextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd3.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor3TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"

                ElseIf Vd1.SelectedValue <> Trim(Cod_Vidro_VT) And Cx1.SelectedValue <> Trim(CodCaixa) And Vd2.SelectedValue <> Trim(Cod_Vidro_VT) And Cx2.SelectedValue = Trim(CodCaixa) And Vd3.SelectedValue <> Trim(Cod_Vidro_VT) Then
                    ' Vd1, Cx1, Vd2 and Vd3 add to the undiscounted base, and only Cx2 matches.
                    Preco_VT_Por_M2 = Preco_VT_Por_M2 + Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Vd3.SelectedValue, Cod_ClienteTextBox.Text)
                    ' Without a discount the base enters as looked up: 60 + 10 + 3 + 12 + 15 = 100
                    ' for Vd1, Cx1, Vd2 and Vd3.
                    Preco_M2TextBox.Text = Preco_VT_Por_M2.ToString.Replace(".", ",")
                    PrecoBaseTextBox.Text = Preco_Base.ToString
                    Valor1TextBox.Text = Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ValorCXDPTextBox.Text = Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    Valor2TextBox.Text = Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ' ValorCXTPTextBox is zeroed because Cx2 matches the base.
                    ValorCXTPTextBox.Text = "0"
                    Valor3TextBox.Text = Get_Preco_Produto_VTriplo(Vd3.SelectedValue, Cod_ClienteTextBox.Text).ToString

                    If HaAgravamento Then
                        DGridAgravamentos.Rows.Clear()
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Base * ValorAgr / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If
                    If Not HaAgravamento Then DGridAgravamentos.Rows.Clear()
                    DGridAgravamentos.Rows.Add()
                    ' Four rows follow for Vd1, Vd2 and Vd3, with Cx1 between Vd1 and Vd2 left out
                    ' of the grid even though its field is filled above.
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd1.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor1TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd2.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor2TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd3.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor3TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"

                ElseIf Vd1.SelectedValue = Trim(Cod_Vidro_VT) And Cx1.SelectedValue = Trim(CodCaixa) And Vd2.SelectedValue <> Trim(Cod_Vidro_VT) And Cx2.SelectedValue <> Trim(CodCaixa) And Vd3.SelectedValue <> Trim(Cod_Vidro_VT) Then
                    Preco_VT_Por_M2 = Calcula_Preco_Base_Com_Desconto(Preco_VT_Por_M2, Cod_Vidro_VT, Cod_ClienteTextBox.Text)
                    ' Vd2, Cx2 and Vd3 add, and Vd1 and Cx1 match the base.
                    Preco_VT_Por_M2 = Preco_VT_Por_M2 + Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Cx2.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Vd3.SelectedValue, Cod_ClienteTextBox.Text)
                    ' With Vd2 at 12, Cx2 at 4 and Vd3 at 15, a discounted 60 becomes 91.
                    Preco_M2TextBox.Text = Preco_VT_Por_M2.ToString.Replace(".", ",")
                    PrecoBaseTextBox.Text = Preco_Base.ToString
                    ' Vd1 and Cx1 match the base, so their fields are zeroed.
                    Valor1TextBox.Text = "0"
                    ValorCXDPTextBox.Text = "0"
                    Valor2TextBox.Text = Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ValorCXTPTextBox.Text = Get_Preco_Produto_VTriplo(Cx2.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    Valor3TextBox.Text = Get_Preco_Produto_VTriplo(Vd3.SelectedValue, Cod_ClienteTextBox.Text).ToString

                    If HaAgravamento Then
                        DGridAgravamentos.Rows.Clear()
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Base * ValorAgr / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If
                    If Not HaAgravamento Then DGridAgravamentos.Rows.Clear()
                    DGridAgravamentos.Rows.Add()
                    ' Three rows follow: Vd2, Cx2 and Vd3.
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd2.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor2TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Cx2.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = ValorCXTPTextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd3.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor3TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"

                ElseIf Vd1.SelectedValue = Trim(Cod_Vidro_VT) And Cx1.SelectedValue <> Trim(CodCaixa) And Vd2.SelectedValue <> Trim(Cod_Vidro_VT) And Cx2.SelectedValue = Trim(CodCaixa) And Vd3.SelectedValue <> Trim(Cod_Vidro_VT) Then
                    Preco_VT_Por_M2 = Calcula_Preco_Base_Com_Desconto(Preco_VT_Por_M2, Cod_Vidro_VT, Cod_ClienteTextBox.Text)
                    ' Cx1, Vd2 and Vd3 add, and Vd1 and Cx2 match the base.
                    Preco_VT_Por_M2 = Preco_VT_Por_M2 + Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Vd3.SelectedValue, Cod_ClienteTextBox.Text)
                    ' Example: 60 + 3 (Cx1) + 12 (Vd2) + 15 (Vd3) = 90.
                    Preco_M2TextBox.Text = Preco_VT_Por_M2.ToString.Replace(".", ",")
                    PrecoBaseTextBox.Text = Preco_Base.ToString
                    Valor1TextBox.Text = "0"
                    ValorCXDPTextBox.Text = Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    Valor2TextBox.Text = Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ' Cx2 matches the base, so its field is zeroed and there is no Cx2 row.
                    ValorCXTPTextBox.Text = "0"
                    Valor3TextBox.Text = Get_Preco_Produto_VTriplo(Vd3.SelectedValue, Cod_ClienteTextBox.Text).ToString

                    If HaAgravamento Then
                        DGridAgravamentos.Rows.Clear()
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Base * ValorAgr / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If
                    If Not HaAgravamento Then DGridAgravamentos.Rows.Clear()
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Cx1.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = ValorCXDPTextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd2.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor2TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd3.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor3TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"

                ElseIf Vd1.SelectedValue = Trim(Cod_Vidro_VT) And Cx1.SelectedValue = Trim(CodCaixa) And Vd2.SelectedValue <> Trim(Cod_Vidro_VT) And Cx2.SelectedValue = Trim(CodCaixa) And Vd3.SelectedValue <> Trim(Cod_Vidro_VT) Then
                    Preco_VT_Por_M2 = Calcula_Preco_Base_Com_Desconto(Preco_VT_Por_M2, Cod_Vidro_VT, Cod_ClienteTextBox.Text)
                    ' Only Vd2 and Vd3 add to the discounted base.
                    Preco_VT_Por_M2 = Preco_VT_Por_M2 + Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Vd3.SelectedValue, Cod_ClienteTextBox.Text)
                    ' With only Vd2 and Vd3 differing: 60 + 12 + 15 = 87.
                    Preco_M2TextBox.Text = Preco_VT_Por_M2.ToString.Replace(".", ",")
                    PrecoBaseTextBox.Text = Preco_Base.ToString
                    Valor1TextBox.Text = "0"
                    ' Three add-on fields are zeroed here: Vd1, Cx1 and Cx2.
                    ValorCXDPTextBox.Text = "0"
                    Valor2TextBox.Text = Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ValorCXTPTextBox.Text = "0"
                    Valor3TextBox.Text = Get_Preco_Produto_VTriplo(Vd3.SelectedValue, Cod_ClienteTextBox.Text).ToString

                    If HaAgravamento Then
                        DGridAgravamentos.Rows.Clear()
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Base * ValorAgr / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If
                    If Not HaAgravamento Then DGridAgravamentos.Rows.Clear()
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd2.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor2TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd3.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor3TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"

                ElseIf Vd1.SelectedValue <> Trim(Cod_Vidro_VT) And Cx1.SelectedValue = Trim(CodCaixa) And Vd2.SelectedValue = Trim(Cod_Vidro_VT) And Cx2.SelectedValue <> Trim(CodCaixa) And Vd3.SelectedValue <> Trim(Cod_Vidro_VT) Then
                    Preco_VT_Por_M2 = Calcula_Preco_Base_Com_Desconto(Preco_VT_Por_M2, Cod_Vidro_VT, Cod_ClienteTextBox.Text)
                    ' Vd1, Cx2 and Vd3 add, and Cx1 and Vd2 match the base.
                    Preco_VT_Por_M2 = Preco_VT_Por_M2 + Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Cx2.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Vd3.SelectedValue, Cod_ClienteTextBox.Text)
                    ' Example: 60 + 10 (Vd1) + 4 (Cx2) + 15 (Vd3) = 89.
                    Preco_M2TextBox.Text = Preco_VT_Por_M2.ToString.Replace(".", ",")
                    PrecoBaseTextBox.Text = Preco_Base.ToString
                    Valor1TextBox.Text = Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ValorCXDPTextBox.Text = "0"
                    ' Cx1 and Vd2 match the base, so ValorCXDPTextBox and Valor2TextBox are
                    ' zeroed.
                    Valor2TextBox.Text = "0"
                    ValorCXTPTextBox.Text = Get_Preco_Produto_VTriplo(Cx2.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    Valor3TextBox.Text = Get_Preco_Produto_VTriplo(Vd3.SelectedValue, Cod_ClienteTextBox.Text).ToString

                    If HaAgravamento Then
                        DGridAgravamentos.Rows.Clear()
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Base * ValorAgr / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If
                    If Not HaAgravamento Then DGridAgravamentos.Rows.Clear()
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd1.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor1TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Cx2.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = ValorCXTPTextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd3.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor3TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"

                ElseIf Vd1.SelectedValue <> Trim(Cod_Vidro_VT) And Cx1.SelectedValue <> Trim(CodCaixa) And Vd2.SelectedValue = Trim(Cod_Vidro_VT) And Cx2.SelectedValue = Trim(CodCaixa) And Vd3.SelectedValue <> Trim(Cod_Vidro_VT) Then
                    Preco_VT_Por_M2 = Calcula_Preco_Base_Com_Desconto(Preco_VT_Por_M2, Cod_Vidro_VT, Cod_ClienteTextBox.Text)
                    ' Vd1, Cx1 and Vd3 add, and Vd2 and Cx2 match the base.
                    Preco_VT_Por_M2 = Preco_VT_Por_M2 + Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Vd3.SelectedValue, Cod_ClienteTextBox.Text)
                    ' For Vd1, Cx1 and Vd3 at 10, 3 and 15: 60 + 10 + 3 + 15 = 88.
                    Preco_M2TextBox.Text = Preco_VT_Por_M2.ToString.Replace(".", ",")
                    PrecoBaseTextBox.Text = Preco_Base.ToString
                    Valor1TextBox.Text = Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ValorCXDPTextBox.Text = Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    Valor2TextBox.Text = "0"
                    ' Cx2 matches the base, so ValorCXTPTextBox is zeroed in this branch.
                    ValorCXTPTextBox.Text = "0"
                    Valor3TextBox.Text = Get_Preco_Produto_VTriplo(Vd3.SelectedValue, Cod_ClienteTextBox.Text).ToString

                    If HaAgravamento Then
                        DGridAgravamentos.Rows.Clear()
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Base * ValorAgr / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If
                    If Not HaAgravamento Then DGridAgravamentos.Rows.Clear()
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd1.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor1TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Cx1.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = ValorCXDPTextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd3.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor3TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"

                ElseIf Vd1.SelectedValue <> Trim(Cod_Vidro_VT) And Cx1.SelectedValue = Trim(CodCaixa) And Vd2.SelectedValue = Trim(Cod_Vidro_VT) And Cx2.SelectedValue = Trim(CodCaixa) And Vd3.SelectedValue <> Trim(Cod_Vidro_VT) Then
                    Preco_VT_Por_M2 = Calcula_Preco_Base_Com_Desconto(Preco_VT_Por_M2, Cod_Vidro_VT, Cod_ClienteTextBox.Text)
                    ' Only Vd1 and Vd3 add to the discounted base.
                    Preco_VT_Por_M2 = Preco_VT_Por_M2 + Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Vd3.SelectedValue, Cod_ClienteTextBox.Text)
                    ' With only Vd1 and Vd3 differing: 60 + 10 + 15 = 85.
                    Preco_M2TextBox.Text = Preco_VT_Por_M2.ToString.Replace(".", ",")
                    PrecoBaseTextBox.Text = Preco_Base.ToString
                    Valor1TextBox.Text = Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ' Only the Vd1 and Vd3 fields carry a value, and the other three are zeroed.
                    ValorCXDPTextBox.Text = "0"
                    Valor2TextBox.Text = "0"
                    ValorCXTPTextBox.Text = "0"
                    Valor3TextBox.Text = Get_Preco_Produto_VTriplo(Vd3.SelectedValue, Cod_ClienteTextBox.Text).ToString

                    If HaAgravamento Then
                        DGridAgravamentos.Rows.Clear()
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Base * ValorAgr / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If
                    If Not HaAgravamento Then DGridAgravamentos.Rows.Clear()
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd1.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor1TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd3.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor3TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"

                ElseIf Vd1.SelectedValue <> Trim(Cod_Vidro_VT) And Cx1.SelectedValue = Trim(CodCaixa) And Vd2.SelectedValue <> Trim(Cod_Vidro_VT) And Cx2.SelectedValue <> Trim(CodCaixa) And Vd3.SelectedValue = Trim(Cod_Vidro_VT) Then
                    Preco_VT_Por_M2 = Calcula_Preco_Base_Com_Desconto(Preco_VT_Por_M2, Cod_Vidro_VT, Cod_ClienteTextBox.Text)
                    ' Vd1, Vd2 and Cx2 add, and Cx1 and Vd3 match the base.
                    Preco_VT_Por_M2 = Preco_VT_Por_M2 + Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Cx2.SelectedValue, Cod_ClienteTextBox.Text)
                    ' For Vd1, Vd2 and Cx2: 60 + 10 + 12 + 4 = 86.
                    Preco_M2TextBox.Text = Preco_VT_Por_M2.ToString.Replace(".", ",")
                    PrecoBaseTextBox.Text = Preco_Base.ToString
                    Valor1TextBox.Text = Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ValorCXDPTextBox.Text = "0"
                    Valor2TextBox.Text = Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ValorCXTPTextBox.Text = Get_Preco_Produto_VTriplo(Cx2.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ' Vd3 matches the base, so Valor3TextBox is zeroed and the grid has no Vd3
                    ' row.
                    Valor3TextBox.Text = "0"

                    If HaAgravamento Then
                        DGridAgravamentos.Rows.Clear()
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Base * ValorAgr / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If
                    If Not HaAgravamento Then DGridAgravamentos.Rows.Clear()
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd1.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor1TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd2.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor2TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Cx2.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = ValorCXTPTextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"

                ElseIf Vd1.SelectedValue <> Trim(Cod_Vidro_VT) And Cx1.SelectedValue <> Trim(CodCaixa) And Vd2.SelectedValue <> Trim(Cod_Vidro_VT) And Cx2.SelectedValue = Trim(CodCaixa) And Vd3.SelectedValue = Trim(Cod_Vidro_VT) Then
                    Preco_VT_Por_M2 = Calcula_Preco_Base_Com_Desconto(Preco_VT_Por_M2, Cod_Vidro_VT, Cod_ClienteTextBox.Text)
                    ' Vd1, Cx1 and Vd2 add, and Cx2 and Vd3 match the base.
                    Preco_VT_Por_M2 = Preco_VT_Por_M2 + Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text)
                    ' For Vd1, Cx1 and Vd2: 60 + 10 + 3 + 12 = 85.
                    Preco_M2TextBox.Text = Preco_VT_Por_M2.ToString.Replace(".", ",")
                    PrecoBaseTextBox.Text = Preco_Base.ToString
                    Valor1TextBox.Text = Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ValorCXDPTextBox.Text = Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    Valor2TextBox.Text = Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ' Cx2 and Vd3 both match, so their two fields are zeroed.
                    ValorCXTPTextBox.Text = "0"
                    Valor3TextBox.Text = "0"

                    If HaAgravamento Then
                        DGridAgravamentos.Rows.Clear()
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Base * ValorAgr / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If
                    If Not HaAgravamento Then DGridAgravamentos.Rows.Clear()
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd1.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor1TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Cx1.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = ValorCXDPTextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd2.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor2TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"

                ElseIf Vd1.SelectedValue <> Trim(Cod_Vidro_VT) And Cx1.SelectedValue = Trim(CodCaixa) And Vd2.SelectedValue <> Trim(Cod_Vidro_VT) And Cx2.SelectedValue = Trim(CodCaixa) And Vd3.SelectedValue = Trim(Cod_Vidro_VT) Then
                    Preco_VT_Por_M2 = Calcula_Preco_Base_Com_Desconto(Preco_VT_Por_M2, Cod_Vidro_VT, Cod_ClienteTextBox.Text)
                    ' Only Vd1 and Vd2 add to the discounted base.
                    Preco_VT_Por_M2 = Preco_VT_Por_M2 + Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text)
                    ' With only Vd1 and Vd2 differing: 60 + 10 + 12 = 82.
                    Preco_M2TextBox.Text = Preco_VT_Por_M2.ToString.Replace(".", ",")
                    PrecoBaseTextBox.Text = Preco_Base.ToString
                    Valor1TextBox.Text = Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ' Both spacers match, so ValorCXDPTextBox here and ValorCXTPTextBox below are
                    ' zeroed.
                    ValorCXDPTextBox.Text = "0"
                    Valor2TextBox.Text = Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ValorCXTPTextBox.Text = "0"
                    Valor3TextBox.Text = "0"

                    If HaAgravamento Then
                        DGridAgravamentos.Rows.Clear()
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Base * ValorAgr / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If
                    If Not HaAgravamento Then DGridAgravamentos.Rows.Clear()
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd1.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor1TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd2.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor2TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"

                ElseIf Vd1.SelectedValue = Trim(Cod_Vidro_VT) And Cx1.SelectedValue = Trim(CodCaixa) And Vd2.SelectedValue = Trim(Cod_Vidro_VT) And Cx2.SelectedValue <> Trim(CodCaixa) And Vd3.SelectedValue <> Trim(Cod_Vidro_VT) Then
                    Preco_VT_Por_M2 = Calcula_Preco_Base_Com_Desconto(Preco_VT_Por_M2, Cod_Vidro_VT, Cod_ClienteTextBox.Text)
                    ' Only Cx2 and Vd3 add to the discounted base.
                    Preco_VT_Por_M2 = Preco_VT_Por_M2 + Get_Preco_Produto_VDuplo(Cx2.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Vd3.SelectedValue, Cod_ClienteTextBox.Text)
                    ' With only Cx2 and Vd3 differing: 60 + 4 + 15 = 79.
                    Preco_M2TextBox.Text = Preco_VT_Por_M2.ToString.Replace(".", ",")
                    PrecoBaseTextBox.Text = Preco_Base.ToString
                    ' The first three positions match the base, so Valor1TextBox, ValorCXDPTextBox
                    ' and Valor2TextBox are zeroed.
                    Valor1TextBox.Text = "0"
                    ValorCXDPTextBox.Text = "0"
                    Valor2TextBox.Text = "0"
                    ValorCXTPTextBox.Text = Get_Preco_Produto_VTriplo(Cx2.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    Valor3TextBox.Text = Get_Preco_Produto_VTriplo(Vd3.SelectedValue, Cod_ClienteTextBox.Text).ToString

                    If HaAgravamento Then
                        DGridAgravamentos.Rows.Clear()
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Base * ValorAgr / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If
                    If Not HaAgravamento Then DGridAgravamentos.Rows.Clear()
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Cx2.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = ValorCXTPTextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd3.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor3TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"

                ElseIf Vd1.SelectedValue = Trim(Cod_Vidro_VT) And Cx1.SelectedValue <> Trim(CodCaixa) And Vd2.SelectedValue = Trim(Cod_Vidro_VT) And Cx2.SelectedValue = Trim(CodCaixa) And Vd3.SelectedValue <> Trim(Cod_Vidro_VT) Then
                    Preco_VT_Por_M2 = Calcula_Preco_Base_Com_Desconto(Preco_VT_Por_M2, Cod_Vidro_VT, Cod_ClienteTextBox.Text)
                    ' Only Cx1 and Vd3 add to the discounted base.
                    Preco_VT_Por_M2 = Preco_VT_Por_M2 + Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Vd3.SelectedValue, Cod_ClienteTextBox.Text)
                    ' With only Cx1 and Vd3 differing: 60 + 3 + 15 = 78.
                    Preco_M2TextBox.Text = Preco_VT_Por_M2.ToString.Replace(".", ",")
                    PrecoBaseTextBox.Text = Preco_Base.ToString
                    Valor1TextBox.Text = "0"
                    ValorCXDPTextBox.Text = Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    Valor2TextBox.Text = "0"
                    ValorCXTPTextBox.Text = "0"
                    Valor3TextBox.Text = Get_Preco_Produto_VTriplo(Vd3.SelectedValue, Cod_ClienteTextBox.Text).ToString

                    If HaAgravamento Then
                        DGridAgravamentos.Rows.Clear()
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Base * ValorAgr / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If
                    If Not HaAgravamento Then DGridAgravamentos.Rows.Clear()
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Cx1.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = ValorCXDPTextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd3.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor3TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"

                ElseIf Vd1.SelectedValue = Trim(Cod_Vidro_VT) And Cx1.SelectedValue = Trim(CodCaixa) And Vd2.SelectedValue = Trim(Cod_Vidro_VT) And Cx2.SelectedValue = Trim(CodCaixa) And Vd3.SelectedValue <> Trim(Cod_Vidro_VT) Then
                    Preco_VT_Por_M2 = Calcula_Preco_Base_Com_Desconto(Preco_VT_Por_M2, Cod_Vidro_VT, Cod_ClienteTextBox.Text)
                    ' Only Vd3 differs: a discounted base of 60 plus 12 gives 72.
                    Preco_VT_Por_M2 = Preco_VT_Por_M2 + Get_Preco_Produto_VDuplo(Vd3.SelectedValue, Cod_ClienteTextBox.Text)
                    ' A total of 72.5 from this branch would be written "72,5" in Preco_M2TextBox.
                    Preco_M2TextBox.Text = Preco_VT_Por_M2.ToString.Replace(".", ",")
                    PrecoBaseTextBox.Text = Preco_Base.ToString
                    ' Four add-on fields are zeroed because only Vd3 differs from the base.
                    Valor1TextBox.Text = "0"
                    ValorCXDPTextBox.Text = "0"
                    Valor2TextBox.Text = "0"
                    ValorCXTPTextBox.Text = "0"
                    Valor3TextBox.Text = Get_Preco_Produto_VTriplo(Vd3.SelectedValue, Cod_ClienteTextBox.Text).ToString

                    If HaAgravamento Then
                        DGridAgravamentos.Rows.Clear()
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Base * ValorAgr / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If
                    If Not HaAgravamento Then DGridAgravamentos.Rows.Clear()
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd3.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor3TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"

                ElseIf Vd1.SelectedValue = Trim(Cod_Vidro_VT) And Cx1.SelectedValue = Trim(CodCaixa) And Vd2.SelectedValue <> Trim(Cod_Vidro_VT) And Cx2.SelectedValue <> Trim(CodCaixa) And Vd3.SelectedValue = Trim(Cod_Vidro_VT) Then
                    Preco_VT_Por_M2 = Calcula_Preco_Base_Com_Desconto(Preco_VT_Por_M2, Cod_Vidro_VT, Cod_ClienteTextBox.Text)
                    ' Only Vd2 and Cx2 add to the discounted base.
                    Preco_VT_Por_M2 = Preco_VT_Por_M2 + Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Cx2.SelectedValue, Cod_ClienteTextBox.Text)
                    ' With only Vd2 and Cx2 differing: 60 + 12 + 4 = 76.
                    Preco_M2TextBox.Text = Preco_VT_Por_M2.ToString.Replace(".", ",")
                    PrecoBaseTextBox.Text = Preco_Base.ToString
                    Valor1TextBox.Text = "0"
                    ValorCXDPTextBox.Text = "0"
                    Valor2TextBox.Text = Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ValorCXTPTextBox.Text = Get_Preco_Produto_VTriplo(Cx2.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    Valor3TextBox.Text = "0"

                    If HaAgravamento Then
                        DGridAgravamentos.Rows.Clear()
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Base * ValorAgr / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If
                    If Not HaAgravamento Then DGridAgravamentos.Rows.Clear()
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd2.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor2TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Cx2.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = ValorCXTPTextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"

                ElseIf Vd1.SelectedValue = Trim(Cod_Vidro_VT) And Cx1.SelectedValue <> Trim(CodCaixa) And Vd2.SelectedValue <> Trim(Cod_Vidro_VT) And Cx2.SelectedValue = Trim(CodCaixa) And Vd3.SelectedValue = Trim(Cod_Vidro_VT) Then
                    Preco_VT_Por_M2 = Calcula_Preco_Base_Com_Desconto(Preco_VT_Por_M2, Cod_Vidro_VT, Cod_ClienteTextBox.Text)
                    ' Only Vd2 and Cx1 add to the discounted base, and the grid lists Cx1 first
                    ' because it comes earlier in position order.
                    Preco_VT_Por_M2 = Preco_VT_Por_M2 + Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text)
                    ' The sum adds Vd2 before Cx1, but the order does not change the result: 60 +
                    ' 12 + 3 = 75.
                    Preco_M2TextBox.Text = Preco_VT_Por_M2.ToString.Replace(".", ",")
                    PrecoBaseTextBox.Text = Preco_Base.ToString
                    Valor1TextBox.Text = "0"
                    ValorCXDPTextBox.Text = Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    Valor2TextBox.Text = Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ValorCXTPTextBox.Text = "0"
                    Valor3TextBox.Text = "0"

                    If HaAgravamento Then
                        DGridAgravamentos.Rows.Clear()
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Base * ValorAgr / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If
                    If Not HaAgravamento Then DGridAgravamentos.Rows.Clear()
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Cx1.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = ValorCXDPTextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd2.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor2TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"

                ElseIf Vd1.SelectedValue = Trim(Cod_Vidro_VT) And Cx1.SelectedValue = Trim(CodCaixa) And Vd2.SelectedValue <> Trim(Cod_Vidro_VT) And Cx2.SelectedValue = Trim(CodCaixa) And Vd3.SelectedValue = Trim(Cod_Vidro_VT) Then
                    Preco_VT_Por_M2 = Calcula_Preco_Base_Com_Desconto(Preco_VT_Por_M2, Cod_Vidro_VT, Cod_ClienteTextBox.Text)
                    ' Only Vd2 differs and adds to the discounted base.
                    Preco_VT_Por_M2 = Preco_VT_Por_M2 + Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text)
                    ' With only Vd2 differing: 60 + 12 = 72.
                    Preco_M2TextBox.Text = Preco_VT_Por_M2.ToString.Replace(".", ",")
                    PrecoBaseTextBox.Text = Preco_Base.ToString
                    Valor1TextBox.Text = "0"
                    ValorCXDPTextBox.Text = "0"
                    Valor2TextBox.Text = Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ValorCXTPTextBox.Text = "0"
                    Valor3TextBox.Text = "0"

                    If HaAgravamento Then
                        DGridAgravamentos.Rows.Clear()
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Base * ValorAgr / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If
                    If Not HaAgravamento Then DGridAgravamentos.Rows.Clear()
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd2.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor2TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"

                ElseIf Vd1.SelectedValue <> Trim(Cod_Vidro_VT) And Cx1.SelectedValue = Trim(CodCaixa) And Vd2.SelectedValue = Trim(Cod_Vidro_VT) And Cx2.SelectedValue <> Trim(CodCaixa) And Vd3.SelectedValue = Trim(Cod_Vidro_VT) Then
                    Preco_VT_Por_M2 = Calcula_Preco_Base_Com_Desconto(Preco_VT_Por_M2, Cod_Vidro_VT, Cod_ClienteTextBox.Text)
                    ' Only Vd1 and Cx2 add to the discounted base.
                    Preco_VT_Por_M2 = Preco_VT_Por_M2 + Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Cx2.SelectedValue, Cod_ClienteTextBox.Text)
                    ' With only Vd1 and Cx2 differing: 60 + 10 + 4 = 74.
                    Preco_M2TextBox.Text = Preco_VT_Por_M2.ToString.Replace(".", ",")
                    PrecoBaseTextBox.Text = Preco_Base.ToString
                    Valor1TextBox.Text = Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ValorCXDPTextBox.Text = "0"
                    Valor2TextBox.Text = "0"
                    ValorCXTPTextBox.Text = Get_Preco_Produto_VTriplo(Cx2.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    Valor3TextBox.Text = "0"

                    If HaAgravamento Then
                        DGridAgravamentos.Rows.Clear()
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Base * ValorAgr / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If
                    If Not HaAgravamento Then DGridAgravamentos.Rows.Clear()
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd1.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor1TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Cx2.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = ValorCXTPTextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"

                ElseIf Vd1.SelectedValue <> Trim(Cod_Vidro_VT) And Cx1.SelectedValue <> Trim(CodCaixa) And Vd2.SelectedValue = Trim(Cod_Vidro_VT) And Cx2.SelectedValue = Trim(CodCaixa) And Vd3.SelectedValue = Trim(Cod_Vidro_VT) Then
                    Preco_VT_Por_M2 = Calcula_Preco_Base_Com_Desconto(Preco_VT_Por_M2, Cod_Vidro_VT, Cod_ClienteTextBox.Text)
                    ' Only Vd1 and Cx1 add to the discounted base.
                    Preco_VT_Por_M2 = Preco_VT_Por_M2 + Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text)
                    ' With only Vd1 and Cx1 differing: 60 + 10 + 3 = 73.
                    Preco_M2TextBox.Text = Preco_VT_Por_M2.ToString.Replace(".", ",")
                    PrecoBaseTextBox.Text = Preco_Base.ToString
                    Valor1TextBox.Text = Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ValorCXDPTextBox.Text = Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    Valor2TextBox.Text = "0"
                    ValorCXTPTextBox.Text = "0"
                    Valor3TextBox.Text = "0"

                    If HaAgravamento Then
                        DGridAgravamentos.Rows.Clear()
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Base * ValorAgr / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If
                    If Not HaAgravamento Then DGridAgravamentos.Rows.Clear()
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd1.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor1TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Cx1.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = ValorCXDPTextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"

                ElseIf Vd1.SelectedValue <> Trim(Cod_Vidro_VT) And Cx1.SelectedValue = Trim(CodCaixa) And Vd2.SelectedValue = Trim(Cod_Vidro_VT) And Cx2.SelectedValue = Trim(CodCaixa) And Vd3.SelectedValue = Trim(Cod_Vidro_VT) Then
                    Preco_VT_Por_M2 = Calcula_Preco_Base_Com_Desconto(Preco_VT_Por_M2, Cod_Vidro_VT, Cod_ClienteTextBox.Text)
                    ' Only Vd1 differs and adds to the discounted base.
                    Preco_VT_Por_M2 = Preco_VT_Por_M2 + Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text)
                    ' With only Vd1 differing: 60 + 10 = 70.
                    Preco_M2TextBox.Text = Preco_VT_Por_M2.ToString.Replace(".", ",")
                    PrecoBaseTextBox.Text = Preco_Base.ToString
                    Valor1TextBox.Text = Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ValorCXDPTextBox.Text = "0"
                    Valor2TextBox.Text = "0"
                    ValorCXTPTextBox.Text = "0"
                    Valor3TextBox.Text = "0"

                    If HaAgravamento Then
                        DGridAgravamentos.Rows.Clear()
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Base * ValorAgr / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If
                    If Not HaAgravamento Then DGridAgravamentos.Rows.Clear()
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd1.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor1TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"

                ElseIf Vd1.SelectedValue <> Trim(Cod_Vidro_VT) And Cx1.SelectedValue <> Trim(CodCaixa) And Vd2.SelectedValue <> Trim(Cod_Vidro_VT) And Cx2.SelectedValue <> Trim(CodCaixa) And Vd3.SelectedValue <> Trim(Cod_Vidro_VT) Then
                    ' Every position differs, so all five add to the undiscounted base. This is
                    ' the only branch whose total is built from Get_Preco_Produto_VTriplo.
                    Preco_VT_Por_M2 = Preco_VT_Por_M2 + Get_Preco_Produto_VTriplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VTriplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VTriplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VTriplo(Cx2.SelectedValue, Cod_ClienteTextBox.Text) + Get_Preco_Produto_VTriplo(Vd3.SelectedValue, Cod_ClienteTextBox.Text)
                    ' Five prices of 10, 3, 12, 4 and 15 on a base of 60 surcharged to 66 give
                    ' 110. With no surcharge the total is 104.
                    Preco_M2TextBox.Text = Preco_VT_Por_M2.ToString.Replace(".", ",")
                    PrecoBaseTextBox.Text = Preco_Base.ToString
                    ' Each field repeats its VTriplo lookup, so in this branch all five fields use
                    ' the same lookup as the total.
                    Valor1TextBox.Text = Get_Preco_Produto_VTriplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ValorCXDPTextBox.Text = Get_Preco_Produto_VTriplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    Valor2TextBox.Text = Get_Preco_Produto_VTriplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    ValorCXTPTextBox.Text = Get_Preco_Produto_VTriplo(Cx2.SelectedValue, Cod_ClienteTextBox.Text).ToString
                    Valor3TextBox.Text = Get_Preco_Produto_VTriplo(Vd3.SelectedValue, Cod_ClienteTextBox.Text).ToString

                    If HaAgravamento Then
                        DGridAgravamentos.Rows.Clear()
                        DGridAgravamentos.Rows.Add()
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Preco_Base * ValorAgr / 100
                        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = ValorAgr.ToString + "%"
                    End If
                    If Not HaAgravamento Then DGridAgravamentos.Rows.Clear()
                    ' Five add-on rows follow any surcharge row, one for each position in order.
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd1.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor1TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Cx1.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = ValorCXDPTextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd2.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor2TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Cx2.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = ValorCXTPTextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                    DGridAgravamentos.Rows.Add()
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = Vd3.SelectedValue
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = Valor3TextBox.Text
                    DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = "+$"
                End If

            Catch ex As Exception
                ' The message is the only report of a failure. VT is the last block, so the method
                ' ends right after it, with the fields holding whatever was written before the
                ' exception.
                MessageBox.Show(ex.Message)
            End Try
        End If

    End Sub

#End Region

End Class
