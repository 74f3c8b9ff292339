' Keeps the product form's measurement controls in step with the product-type checkboxes, and
' works out a product's weight from its dimensions. Both CheckedChanged handlers act only while
' EditReg is True. They test the same five boxes: Tipo_Prod_1, 2, 3 and 6 and chkTemperado. When
' any of them is checked, the Med_X and Med_Y grid columns are shown and the size, thickness, film
' and weight inputs are enabled. When the inputs stay enabled, GetPesoAuto recomputes the weight,
' and ChkPesoAuto is ticked only if the stored weight matches it.
Imports BrirobexComponents

Partial Public Class Produtos
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Runs on every toggle of Tipo_Prod_3CheckBox. The other type boxes have no handler in this
    ''' file, so these controls refresh only when this box or chkTemperado changes.
    ''' </summary>
    Private Sub Tipo_Prod_3CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tipo_Prod_3CheckBox.CheckedChanged

        ' Changes made while EditReg is False are ignored, so the controls keep whatever state
        ' they had before editing started.
        If EditReg = True Then


            If Tipo_Prod_3CheckBox.Checked = True Then

                ' The same five-box test appears in both handlers, so the result does not depend
                ' on which box triggered the event.
                If Tipo_Prod_1CheckBox.Checked = True Or Tipo_Prod_2CheckBox.Checked = True Or _
                    Tipo_Prod_3CheckBox.Checked = True Or _
                    Tipo_Prod_6CheckBox.Checked = True Or _
                    chkTemperado.Checked = True Then

                    PRODUTOSDataGridView.Columns("Med_X").Visible = True
                    PRODUTOSDataGridView.Columns("Med_Y").Visible = True
                    ChkPesoAuto.Enabled = True
                    Med_XTextBox.Enabled = True
                    Med_YTextBox.Enabled = True
                    EspessuraTextBox.Enabled = True
                    Espessura2TextBox.Enabled = True
                    txtTotal.Enabled = True
                    PeliculaTextBox.Enabled = True


                Else

                    PRODUTOSDataGridView.Columns("Med_X").Visible = False
                    PRODUTOSDataGridView.Columns("Med_Y").Visible = False
                    ChkPesoAuto.Enabled = False
                    Med_XTextBox.Enabled = False
                    Med_YTextBox.Enabled = False
                    EspessuraTextBox.Enabled = False
                    Espessura2TextBox.Enabled = False
                    txtTotal.Enabled = False
                    PeliculaTextBox.Enabled = False

                End If


                Dim autoPeso As Decimal

                ' The weight is recomputed from whatever is in the text boxes now, so a record
                ' whose size fields are empty gets 0.
                autoPeso = GetPesoAuto()

                ' Both sides go through Val after commas become dots, because Val reads only a dot
                ' as the decimal separator. For example, "12,5" becomes 12.5; without the replace
                ' it would stop at the comma and give 12.
                If Val(PesoTextBox.Text.Trim.Replace(",", ".")) = Val(autoPeso.ToString.Trim.Replace(",", ".")) Then
                    ChkPesoAuto.Checked = True
                Else
                    ChkPesoAuto.Checked = False
                End If

            Else


                ' Controls are disabled only when all five boxes are clear; if another type or
                ' chkTemperado is still checked they stay enabled.
                If Tipo_Prod_1CheckBox.Checked = False And Tipo_Prod_2CheckBox.Checked = False And _
                    Tipo_Prod_3CheckBox.Checked = False And _
                    Tipo_Prod_6CheckBox.Checked = False And _
                    chkTemperado.Checked = False Then


                    PRODUTOSDataGridView.Columns("Med_X").Visible = False
                    PRODUTOSDataGridView.Columns("Med_Y").Visible = False
                    ChkPesoAuto.Enabled = False
                    Med_XTextBox.Enabled = False
                    Med_YTextBox.Enabled = False
                    EspessuraTextBox.Enabled = False
                    Espessura2TextBox.Enabled = False
                    txtTotal.Enabled = False
                    PeliculaTextBox.Enabled = False

                Else

                    PRODUTOSDataGridView.Columns("Med_X").Visible = True
                    PRODUTOSDataGridView.Columns("Med_Y").Visible = True
                    ChkPesoAuto.Enabled = True
                    Med_XTextBox.Enabled = True
                    Med_YTextBox.Enabled = True
                    EspessuraTextBox.Enabled = True
                    Espessura2TextBox.Enabled = True
                    txtTotal.Enabled = True
                    PeliculaTextBox.Enabled = True

                End If

                ' Unticking this box always clears ChkPesoAuto, even when the measurement inputs
                ' remain enabled.
                ChkPesoAuto.Checked = False

            End If


        End If


    End Sub

    ''' <summary>
    ''' Applies the same show/enable rules when the tempered box changes, branching first on whether
    ''' Tipo_Prod_3CheckBox is checked.
    ''' </summary>
    Private Sub chkTemperado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTemperado.CheckedChanged
        If EditReg = True Then

            If Tipo_Prod_3CheckBox.Checked = True Then

                If Tipo_Prod_1CheckBox.Checked = True Or Tipo_Prod_2CheckBox.Checked = True Or _
                            Tipo_Prod_3CheckBox.Checked = True Or _
                            Tipo_Prod_6CheckBox.Checked = True Or _
                            chkTemperado.Checked = True Then

                    PRODUTOSDataGridView.Columns("Med_X").Visible = True
                    PRODUTOSDataGridView.Columns("Med_Y").Visible = True
                    ChkPesoAuto.Enabled = True
                    Med_XTextBox.Enabled = True
                    Med_YTextBox.Enabled = True
                    EspessuraTextBox.Enabled = True
                    Espessura2TextBox.Enabled = True
                    txtTotal.Enabled = True
                    PeliculaTextBox.Enabled = True

                    Dim autoPeso As Decimal

                    autoPeso = GetPesoAuto()

                    If Val(PesoTextBox.Text.Trim.Replace(",", ".")) = Val(autoPeso.ToString.Trim.Replace(",", ".")) Then
                        ChkPesoAuto.Checked = True
                    Else
                        ChkPesoAuto.Checked = False
                    End If

                Else

                    PRODUTOSDataGridView.Columns("Med_X").Visible = False
                    PRODUTOSDataGridView.Columns("Med_Y").Visible = False
                    ChkPesoAuto.Enabled = False
                    Med_XTextBox.Enabled = False
                    Med_YTextBox.Enabled = False
                    EspessuraTextBox.Enabled = False
                    Espessura2TextBox.Enabled = False
                    txtTotal.Enabled = False
                    PeliculaTextBox.Enabled = False

                    ' Whenever the measurement inputs are disabled, automatic weight is switched
                    ' off too.
                    ChkPesoAuto.Checked = False
                End If

            Else

                If Tipo_Prod_1CheckBox.Checked = False And Tipo_Prod_2CheckBox.Checked = False And _
                Tipo_Prod_3CheckBox.Checked = False And _
                Tipo_Prod_6CheckBox.Checked = False And _
                chkTemperado.Checked = False Then

                    PRODUTOSDataGridView.Columns("Med_X").Visible = False
                    PRODUTOSDataGridView.Columns("Med_Y").Visible = False
                    ChkPesoAuto.Enabled = False
                    Med_XTextBox.Enabled = False
                    Med_YTextBox.Enabled = False
                    EspessuraTextBox.Enabled = False
                    Espessura2TextBox.Enabled = False
                    txtTotal.Enabled = False
                    PeliculaTextBox.Enabled = False

                    ChkPesoAuto.Checked = False

                Else
                    PRODUTOSDataGridView.Columns("Med_X").Visible = True
                    PRODUTOSDataGridView.Columns("Med_Y").Visible = True
                    ChkPesoAuto.Enabled = True
                    Med_XTextBox.Enabled = True
                    Med_YTextBox.Enabled = True
                    EspessuraTextBox.Enabled = True
                    Espessura2TextBox.Enabled = True
                    txtTotal.Enabled = True
                    PeliculaTextBox.Enabled = True

                    Dim autoPeso As Decimal

                    ' Here the weight is recomputed only when the controls end up enabled, unlike
                    ' the Tipo_Prod_3 handler, which recomputes on every check.
                    autoPeso = GetPesoAuto()

                    If Val(PesoTextBox.Text.Trim.Replace(",", ".")) = Val(autoPeso.ToString.Trim.Replace(",", ".")) Then
                        ChkPesoAuto.Checked = True
                    Else
                        ChkPesoAuto.Checked = False
                    End If
                End If

            End If

        End If
    End Sub

    ''' <summary>
    ''' Computes the weight as multiplier × area × total thickness, reading every value from the
    ''' text boxes. It parses them with Val after turning commas into dots, so blank or non-numeric
    ''' text counts as 0 and gives a weight of 0.
    ''' </summary>
    Private Function GetPesoAuto() As Decimal
        Dim res As Decimal
        Dim esp_total As Decimal
        Dim Area As Decimal


        ' Total thickness is the sum of both thickness fields and the film field. For example, 4 +
        ' 0.38 + 4 = 8.38.
        esp_total = CDec(Val(EspessuraTextBox.Text.Replace(",", "."))) + CDec(Val(PeliculaTextBox.Text.Replace(",", "."))) + CDec(Val(Espessura2TextBox.Text.Replace(",", ".")))

        ' The product of the two sides is divided by 1,000,000. For example, 1000 × 500 gives 0.5.
        Area = (CDec(Val(Med_XTextBox.Text.Replace(",", "."))) * CDec(Val(Med_YTextBox.Text.Replace(",", ".")))) / 1000000

        ' Rounded to two decimals, with halves rounded away from zero. For example, a raw 2.345
        ' becomes 2.35 rather than banker's 2.34.
        res = Math.Round(_pesoVidroMultiplicador * Area * esp_total, 2, MidpointRounding.AwayFromZero)

        Return res


    End Function


End Class
