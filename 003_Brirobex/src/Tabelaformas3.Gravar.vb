' Handles the SubMolde entry part of the Tabelaformas3 form: two buttons step DataRepeater1
' through its items, three image clicks choose the "Corte Vertical", "Corte Horizontal" or
' "Marcação de Furo" type, and btnGravar_Click checks the coordinate boxes before appending a row
' to DGSMoldes. The M-numbered boxes all follow one pattern: KeyPress lets through only digits and
' control keys, Click selects the whole text, and TextChanged turns empty or non-numeric text into
' 0. TextChanged also copies the value into shared fields such as Base, Altura, Diametro, Raio,
' AltEsq and AltDir, and may mirror it into TxtLargura or TxtAltura. Every TextChanged handler
' here ends by calling TextaVal. Tipo_SubMolde, set by the type clicks, decides which numeric code
' and which checks btnGravar_Click applies, and TxtLargura and TxtAltura are read by its "Corte
' Oblíquo" checks.
#Region "Class imports directives"
Imports DevComponents.DotNetBar.Controls
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar.SuperGrid
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
#End Region
Partial Public Class Tabelaformas3
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub DataRepeater1_CurrentItemIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataRepeater1.CurrentItemIndexChanged
        Select_Molde()
    End Sub
    ''' <summary>
    ''' Clicking the image makes the same Select_Molde call as a change of the current item, so the
    ''' shown item can be selected again without moving the repeater.
    ''' </summary>
    Private Sub ImagemPictureBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImagemPictureBox.Click
        Select_Molde()
    End Sub
    ''' <summary>
    ''' Moves forward one item. The empty Catch discards any exception from changing the index or
    ''' from Select_Molde and TextaVal, so pressing past an end shows no message.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            'Imagem
            DataRepeater1.CurrentItemIndex += 1
            Select_Molde()
            TextaVal()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Moves back one item, with the same silent Catch as Button1_Click.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            'Imagem
            DataRepeater1.CurrentItemIndex -= 1
            Select_Molde()
            TextaVal()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Prepares the boxes for a "Corte Vertical" entry. Every coordinate is reset to 0 and only
    ''' Txt_X is enabled, because btnGravar_Click clears Y and the diameter for this type anyway.
    ''' TSMolde gets 1000, the same code btnGravar_Click stores for this type.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Parametrico_0.Click
        Tipo_SubMolde = "Corte Vertical"
        Txt_X.Text = 0
        Txt_Y.Text = 0
        TxtDiametro.Text = 0
        Txt_X.Enabled = True
        Txt_Y.Enabled = False
        TxtDiametro.Enabled = False
        Txt_X2.Text = 0
        Txt_Y2.Text = 0
        Txt_X2.Enabled = False
        Txt_Y2.Enabled = False
        TSMolde = 1000
        Txt_X.Focus()
    End Sub
    ''' <summary>
    ''' Prepares a "Corte Horizontal" entry: only Txt_Y is enabled, and TSMolde gets 1001, matching
    ''' the code btnGravar_Click writes for this name.
    ''' </summary>
    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Parametrico_1.Click
        Tipo_SubMolde = "Corte Horizontal"
        Txt_X.Text = 0
        Txt_Y.Text = 0
        TxtDiametro.Text = 0
        Txt_X.Enabled = False
        Txt_Y.Enabled = True
        TxtDiametro.Enabled = False
        Txt_X2.Text = 0
        Txt_Y2.Text = 0
        Txt_X2.Enabled = False
        Txt_Y2.Enabled = False
        TSMolde = 1001
        Txt_Y.Focus()
    End Sub
    
    ''' <summary>
    ''' Prepares a "Marcação de Furo" entry: X, Y and the diameter are enabled, while the second
    ''' point (X2, Y2) stays disabled. TSMolde gets 1002.
    ''' </summary>
    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Parametrico_2.Click
        Tipo_SubMolde = "Marcação de Furo"
        Txt_X.Text = 0
        Txt_Y.Text = 0
        TxtDiametro.Text = 0
        Txt_X.Enabled = True
        Txt_Y.Enabled = True
        TxtDiametro.Enabled = True
        Txt_X2.Text = 0
        Txt_Y2.Text = 0
        Txt_X2.Enabled = False
        Txt_Y2.Enabled = False
        TSMolde = 1002
        Txt_X.Focus()
    End Sub
    Private Sub btnGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGravar.Click
        ' Stays 0, the Integer default, when Tipo_SubMolde matches none of the four names tested
        ' below, and that 0 is then written to column 0 of the new row.
        Dim TipoSuBMoldeConverted As Integer

        ' The box texts are compared with the number 0, so VB converts them to numbers first ("0"
        ' and "00" both count as zero). With And, both comparisons are always evaluated. If both X
        ' and Y are zero, the method ends without saving anything.
        If Txt_Y.Text = 0 And Txt_X.Text = 0 Then
            'Não deixa gravar Zerado
        Else
            'Seleciona o SubMolde pelo nome

            If Tipo_SubMolde = "Corte Vertical" Then
                ' A vertical cut only uses X, so Y and the diameter are forced to 0 before the row
                ' is written.
                TipoSuBMoldeConverted = 1000
                Txt_Y.Text = 0
                TxtDiametro.Text = 0
            End If
            If Tipo_SubMolde = "Corte Horizontal" Then
                ' A horizontal cut only uses Y, so X and the diameter are forced to 0.
                TipoSuBMoldeConverted = 1001
                Txt_X.Text = 0
                TxtDiametro.Text = 0
            End If
            If Tipo_SubMolde = "Marcação de Furo" Then
                TipoSuBMoldeConverted = 1002
            End If
            ' This check is repeated because the lines above may have just zeroed an axis. For
            ' example, "Corte Vertical" with X=0 and Y=50 passes the first test, Y is then set to
            ' 0, and this test stops the save.
            If Txt_X.Text = 0 And Txt_Y.Text = 0 Then
                'Não deixa gravar Zerado
            Else

                If Tipo_SubMolde = "Corte Oblíquo" Then
                    ' Only "Corte Oblíquo" uses the second point in Txt_X2 and Txt_Y2, and it is
                    ' stored with code 1003.
                    TipoSuBMoldeConverted = 1003
                End If
                If Txt_X.Text = 0 And Txt_Y.Text = 0 And Txt_X2.Text = 0 And Txt_Y2.Text = 0 Then
                    'Não deixa gravar Zerado
                Else
                    'valida oblíquo
                    If Tipo_SubMolde = "Corte Oblíquo" Then
                        ' The two X texts are compared as strings. A start and end with the same X
                        ' text are refused with a message, and nothing is saved.
                        If Txt_X.Text = Txt_X2.Text Then
                            MsgBox("Coordenadas X não podem ser iguais!")
                            Exit Sub
                        Else
                            ' Val reads each box as a number, and non-numeric text gives 0. The
                            ' start must lie on an edge: with both X>0 and Y>0 it is reported as
                            ' inside the glass. So X=0, Y=200 passes, but X=10, Y=200 is refused.
                            If Val(Txt_X.Text) > 0 And Val(Txt_Y.Text) > 0 Then
                                MsgBox("Erro: Inicio de corte dentro do vidro!")
                                Exit Sub
                            End If
                            ' The end must reach the width in TxtLargura or the height in
                            ' TxtAltura, which the base and height handlers below fill. With width
                            ' 1000 and height 800, X2=1000, Y2=600 passes, while X2=900, Y2=600 is
                            ' refused.
                            If Val(Txt_X2.Text) < Val(TxtLargura.Text) And Val(Txt_Y2.Text) < Val(TxtAltura.Text) Then
                                MsgBox("Erro: Fim de corte dentro do vidro!")
                                Exit Sub
                            End If
                        End If
                    End If
                    'grava
                    DGSMoldes.Rows.Add()
                    ' RowCount - 1 is taken as the index of the row just added, and that index is
                    ' used for all seven cells.
                    Ln_Sub_molde = DGSMoldes.RowCount - 1
                    ' The column layout is 0 numeric code, 1 type name, 2 X, 3 Y, 4 X2, 5 Y2, 6
                    ' diameter. The coordinates are stored as the boxes' text, not as numbers.
                    DGSMoldes.Rows(Ln_Sub_molde).Cells(0).Value = TipoSuBMoldeConverted
                    DGSMoldes.Rows(Ln_Sub_molde).Cells(1).Value = Tipo_SubMolde
                    DGSMoldes.Rows(Ln_Sub_molde).Cells(2).Value = Txt_X.Text
                    DGSMoldes.Rows(Ln_Sub_molde).Cells(3).Value = Txt_Y.Text
                    DGSMoldes.Rows(Ln_Sub_molde).Cells(4).Value = Txt_X2.Text
                    DGSMoldes.Rows(Ln_Sub_molde).Cells(5).Value = Txt_Y2.Text
                    DGSMoldes.Rows(Ln_Sub_molde).Cells(6).Value = TxtDiametro.Text
                    ' TextaVal runs while the boxes still hold the saved values. The reset and
                    ' disabling that follow leave the boxes locked until a type click enables the
                    ' relevant ones again.
                    TextaVal()
                    Txt_X.Text = 0
                    Txt_Y.Text = 0
                    Txt_X2.Text = 0
                    Txt_Y2.Text = 0
                    TxtDiametro.Text = 0
                    Txt_X.Enabled = False
                    Txt_Y.Enabled = False
                    Txt_X2.Enabled = False
                    Txt_Y2.Enabled = False
                End If

            End If

        End If


    End Sub
    ''' <summary>
    ''' Discards the entry being typed. It does the same reset and disabling as a successful save,
    ''' but TxtDiametro is disabled as well.
    ''' </summary>
    Private Sub BtnCancelarSM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancelarSM.Click

        Txt_X.Text = 0
        Txt_Y.Text = 0
        Txt_X2.Text = 0
        Txt_Y2.Text = 0
        TxtDiametro.Text = 0
        Txt_X.Enabled = False
        Txt_Y.Enabled = False
        Txt_X2.Enabled = False
        Txt_Y2.Enabled = False
        TxtDiametro.Enabled = False
        TextaVal()
    End Sub
    ''' <summary>
    ''' Selecting the whole text on click lets a typed number replace the old one. This matters
    ''' because every TextChanged handler here turns an emptied box back into 0.
    ''' </summary>
    Private Sub M1_Diametro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M1_Diametro.Click
        M1_Diametro.SelectAll()
    End Sub
    ''' <summary>
    ''' Swallows any key that is neither a digit nor a control key, so Backspace and clipboard
    ''' shortcuts still work. The same filter is repeated for every M box. Pasted text does not pass
    ''' through KeyPress, which is why each TextChanged handler also tests IsNumeric.
    ''' </summary>
    Private Sub M1_Diametro_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles M1_Diametro.KeyPress
        If Not (Char.IsNumber(e.KeyChar)) And Not (Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Keeps the diameter no larger than the shorter of Base and Altura. Assigning Text raises
    ''' TextChanged again, and that re-run recomputes Diametro and Raio from the capped value.
    ''' Example: with Base 600 and Altura 400, typing 500 sets Diametro to 500. The text then
    ''' becomes 400, and the re-run gives Diametro 400 and Raio 200.
    ''' </summary>
    Private Sub M1_Diametro_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M1_Diametro.TextChanged
        If IsNumeric(M1_Diametro.Text) Then
            Diametro = M1_Diametro.Text
            Raio = Diametro / 2
        Else
            ' Non-numeric text, including an empty box, is replaced by 0. This re-enters the
            ' handler with a numeric value, so the length check further down finds "0" rather than
            ' an empty string.
            M1_Diametro.Text = 0
        End If
        If Base > Altura Then
            If Diametro > Altura Then
                M1_Diametro.Text = Altura
            End If
        Else
            If Diametro > Base Then
                M1_Diametro.Text = Base
            End If
        End If
        If M1_Diametro.Text.Length = 0 Then
            M1_Diametro.Text = "0"
            M1_Diametro.SelectAll()
        End If
        TextaVal()
    End Sub
    Private Sub M2_Raio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M2_Raio.Click
        M2_Raio.SelectAll()
    End Sub
    Private Sub M2_Raio_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles M2_Raio.KeyPress
        If Not (Char.IsNumber(e.KeyChar)) And Not (Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Works like M1_Diametro_TextChanged but for a radius. The diameter it implies is compared
    ''' with the shorter side, and an oversize radius is replaced by Int(side/2), which rounds down.
    ''' Example: with Base 600 and Altura 401, a radius of 250 gives Diametro 500 &gt; 401, so the
    ''' text becomes Int(200.5) = 200.
    ''' </summary>
    Private Sub M2_Raio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M2_Raio.TextChanged
        If M2_Raio.Text.Length = 0 Then
            M2_Raio.Text = "0"
            M2_Raio.SelectAll()
        End If
        If IsNumeric(M2_Raio.Text) Then
            Raio = M2_Raio.Text
            ' Diametro is twice the radius after CInt has turned the text into a whole number.
            Diametro = CInt(M2_Raio.Text) * 2
        Else
            M2_Raio.Text = 0
        End If
        If Base > Altura Then
            If Diametro > Altura Then
                M2_Raio.Text = Int(Altura / 2)
            End If
        Else
            If Diametro > Base Then
                M2_Raio.Text = Int(Base / 2)
            End If
        End If
        TextaVal()
    End Sub
    Private Sub M3_Diametro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M3_Diametro.Click
        M3_Diametro.SelectAll()
    End Sub
    Private Sub M3_Diametro_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles M3_Diametro.KeyPress
        If Not (Char.IsNumber(e.KeyChar)) And Not (Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same capping and re-entry logic as M1_Diametro_TextChanged, applied to the M3 box. Here the
    ''' empty-text check runs before IsNumeric.
    ''' </summary>
    Private Sub M3_Diametro_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M3_Diametro.TextChanged
        If M3_Diametro.Text.Length = 0 Then
            M3_Diametro.Text = "0"
            M3_Diametro.SelectAll()
        End If
        If IsNumeric(M3_Diametro.Text) Then
            Diametro = M3_Diametro.Text
            Raio = Diametro / 2
        Else
            M3_Diametro.Text = 0
        End If
        If Base > Altura Then
            If Diametro > Altura Then
                M3_Diametro.Text = Altura
            End If
        Else
            If Diametro > Base Then
                M3_Diametro.Text = Base
            End If
        End If
        TextaVal()
    End Sub
    Private Sub M4_Raio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M4_Raio.Click
        M4_Raio.SelectAll()
    End Sub
    Private Sub M4_Raio_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles M4_Raio.KeyPress
        If Not (Char.IsNumber(e.KeyChar)) And Not (Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same logic as M2_Raio_TextChanged, applied to the M4 box: an oversize radius becomes half
    ''' the shorter side, rounded down.
    ''' </summary>
    Private Sub M4_Raio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M4_Raio.TextChanged
        If M4_Raio.Text.Length = 0 Then
            M4_Raio.Text = "0"
            M4_Raio.SelectAll()
        End If
        If IsNumeric(M4_Raio.Text) Then
            Raio = M4_Raio.Text
            Diametro = CInt(M4_Raio.Text) * 2
        Else
            M4_Raio.Text = 0
        End If
        If Base > Altura Then
            If Diametro > Altura Then
                M4_Raio.Text = Int(Altura / 2)
            End If
        Else
            If Diametro > Base Then
                M4_Raio.Text = Int(Base / 2)
            End If
        End If
        TextaVal()
    End Sub
    Private Sub M5_Base_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M5_Base.Click
        M5_Base.SelectAll()
    End Sub
    Private Sub M5_Base_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles M5_Base.KeyPress
        If Not (Char.IsNumber(e.KeyChar)) And Not (Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Only replaces empty text with 0 and calls TextaVal. Unlike the M6 to M11 base boxes, it does
    ''' not set Base or TxtLargura.
    ''' </summary>
    Private Sub M5_Base_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M5_Base.TextChanged
        If M5_Base.Text.Length = 0 Then
            M5_Base.Text = "0"
            M5_Base.SelectAll()
        End If
        TextaVal()
    End Sub
    Private Sub M5_Altura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M5_Altura.Click
        M5_Altura.SelectAll()
    End Sub
    Private Sub M5_Altura_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles M5_Altura.KeyPress
        If Not (Char.IsNumber(e.KeyChar)) And Not (Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Only replaces empty text with 0 and calls TextaVal. Altura and TxtAltura are left as they
    ''' were.
    ''' </summary>
    Private Sub M5_Altura_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M5_Altura.TextChanged
        If M5_Altura.Text.Length = 0 Then
            M5_Altura.Text = "0"
            M5_Altura.SelectAll()
        End If
        TextaVal()
    End Sub

    Private Sub M6_Base_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M6_Base.Click
        M6_Base.SelectAll()
    End Sub
    Private Sub M6_Base_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles M6_Base.KeyPress
        If Not (Char.IsNumber(e.KeyChar)) And Not (Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Base feeds the diameter and radius caps above. TxtLargura is the width that the end-point
    ''' check in btnGravar_Click compares X2 against.
    ''' </summary>
    Private Sub M6_Base_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M6_Base.TextChanged
        If M6_Base.Text.Length = 0 Then
            M6_Base.Text = "0"
            M6_Base.SelectAll()
        End If
        If IsNumeric(M6_Base.Text) Then
            Base = M6_Base.Text
        Else
            M6_Base.Text = 0
        End If
        TxtLargura.Text = M6_Base.Text
        TextaVal()
    End Sub
    Private Sub M6_Altura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M6_Altura.Click
        M6_Altura.SelectAll()
    End Sub
    Private Sub M6_Altura_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles M6_Altura.KeyPress
        If Not (Char.IsNumber(e.KeyChar)) And Not (Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Altura and TxtAltura play the same roles for height: Altura feeds the caps above, and
    ''' TxtAltura is the limit for Y2 in btnGravar_Click.
    ''' </summary>
    Private Sub M6_Altura_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M6_Altura.TextChanged
        If M6_Altura.Text.Length = 0 Then
            M6_Altura.Text = "0"
            M6_Altura.SelectAll()
        End If
        If IsNumeric(M6_Altura.Text) Then
            Altura = M6_Altura.Text
        Else
            M6_Altura.Text = 0
        End If
        TxtAltura.Text = M6_Altura.Text
        TextaVal()
    End Sub
    Private Sub M7_AlturaEsq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M7_AlturaEsq.Click
        M7_AlturaEsq.SelectAll()
    End Sub
    Private Sub M7_AlturaEsq_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles M7_AlturaEsq.KeyPress
        If Not (Char.IsNumber(e.KeyChar)) And Not (Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Stores the left height in AltEsq only. Unlike the M8 pair, the M7 heights never update
    ''' TxtAltura.
    ''' </summary>
    Private Sub M7_AlturaEsq_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M7_AlturaEsq.TextChanged
        If M7_AlturaEsq.Text.Length = 0 Then
            M7_AlturaEsq.Text = "0"
            M7_AlturaEsq.SelectAll()
        End If
        If IsNumeric(M7_AlturaEsq.Text) Then
            AltEsq = M7_AlturaEsq.Text
        Else
            M7_AlturaEsq.Text = 0
        End If
        TextaVal()
    End Sub
    Private Sub M7_AlturaDir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M7_AlturaDir.Click
        M7_AlturaDir.SelectAll()
    End Sub
    Private Sub M7_AlturaDir_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles M7_AlturaDir.KeyPress
        If Not (Char.IsNumber(e.KeyChar)) And Not (Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Stores the right height in AltDir, the counterpart of M7_AlturaEsq_TextChanged, again
    ''' without touching TxtAltura.
    ''' </summary>
    Private Sub M7_AlturaDir_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M7_AlturaDir.TextChanged
        If M7_AlturaDir.Text.Length = 0 Then
            M7_AlturaDir.Text = "0"
            M7_AlturaDir.SelectAll()
        End If
        If IsNumeric(M7_AlturaDir.Text) Then
            AltDir = M7_AlturaDir.Text
        Else
            M7_AlturaDir.Text = 0
        End If
        TextaVal()
    End Sub
    Private Sub M7_Base_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M7_Base.Click
        M7_Base.SelectAll()
    End Sub
    Private Sub M7_Base_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles M7_Base.KeyPress
        If Not (Char.IsNumber(e.KeyChar)) And Not (Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' No length check is needed here: empty text is not numeric, so the Else branch writes 0 and
    ''' the handler runs again with "0".
    ''' </summary>
    Private Sub M7_Base_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M7_Base.TextChanged
        If IsNumeric(M7_Base.Text) Then
            Base = M7_Base.Text
        Else
            M7_Base.Text = 0
        End If
        TxtLargura.Text = M7_Base.Text
        TextaVal()
    End Sub
    Private Sub M8_AlturaEsq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M8_AlturaEsq.Click
        M8_AlturaEsq.SelectAll()
    End Sub
    Private Sub M8_AlturaEsq_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles M8_AlturaEsq.KeyPress
        If Not (Char.IsNumber(e.KeyChar)) And Not (Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Refreshes both AltEsq and AltDir from their boxes, not just the one edited. It then puts the
    ''' larger of the two heights into TxtAltura, so the end-point check in btnGravar_Click uses the
    ''' taller side.
    ''' </summary>
    Private Sub M8_AlturaEsq_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M8_AlturaEsq.TextChanged
        If M8_AlturaEsq.Text.Length = 0 Then
            M8_AlturaEsq.Text = "0"
            M8_AlturaEsq.SelectAll()
        End If
        If IsNumeric(M8_AlturaEsq.Text) Then
            AltEsq = M8_AlturaEsq.Text
        Else
            M8_AlturaEsq.Text = 0
        End If
        If IsNumeric(M8_AlturaDir.Text) Then
            AltDir = M8_AlturaDir.Text
        Else
            M8_AlturaDir.Text = 0
        End If
        ' CInt makes this a numeric comparison: with 90 and 100, a string comparison would pick
        ' "90", but here TxtAltura gets 100. On equal values the Else branch copies the right box,
        ' which holds the same number.
        If CInt(M8_AlturaEsq.Text) > CInt(M8_AlturaDir.Text) Then
            TxtAltura.Text = M8_AlturaEsq.Text
        Else
            TxtAltura.Text = M8_AlturaDir.Text
        End If
        TextaVal()
    End Sub
    Private Sub M8_AlturaDir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M8_AlturaDir.Click
        M8_AlturaDir.SelectAll()
    End Sub
    Private Sub M8_AlturaDir_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles M8_AlturaDir.KeyPress
        If Not (Char.IsNumber(e.KeyChar)) And Not (Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Mirrors M8_AlturaEsq_TextChanged, so editing either side keeps TxtAltura at the larger of
    ''' the two heights.
    ''' </summary>
    Private Sub M8_AlturaDir_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M8_AlturaDir.TextChanged
        If M8_AlturaDir.Text.Length = 0 Then
            M8_AlturaDir.Text = "0"
            M8_AlturaDir.SelectAll()
        End If
        If IsNumeric(M8_AlturaDir.Text) Then
            AltDir = M8_AlturaDir.Text
        Else
            M8_AlturaDir.Text = 0
        End If
        If IsNumeric(M8_AlturaEsq.Text) Then
            AltEsq = M8_AlturaEsq.Text
        Else
            M8_AlturaEsq.Text = 0
        End If
        If CInt(M8_AlturaEsq.Text) > CInt(M8_AlturaDir.Text) Then
            TxtAltura.Text = M8_AlturaEsq.Text
        Else
            TxtAltura.Text = M8_AlturaDir.Text
        End If
        TextaVal()
    End Sub
    Private Sub M8_Base_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M8_Base.Click
        M8_Base.SelectAll()
    End Sub
    Private Sub M8_Base_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles M8_Base.KeyPress
        If Not (Char.IsNumber(e.KeyChar)) And Not (Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Like M7_Base_TextChanged: empty text falls into the Else branch and becomes 0, and Base and
    ''' TxtLargura take the value.
    ''' </summary>
    Private Sub M8_Base_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M8_Base.TextChanged
        If IsNumeric(M8_Base.Text) Then
            Base = M8_Base.Text
        Else
            M8_Base.Text = 0
        End If
        TxtLargura.Text = M8_Base.Text
        TextaVal()
    End Sub
    Private Sub M9_Altura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M9_Altura.Click
        M9_Altura.SelectAll()
    End Sub
    Private Sub M9_Altura_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles M9_Altura.KeyPress
        If Not (Char.IsNumber(e.KeyChar)) And Not (Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same behaviour as M6_Altura_TextChanged for the M9 box: it sets Altura and copies the value
    ''' to TxtAltura for the oblique end check.
    ''' </summary>
    Private Sub M9_Altura_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M9_Altura.TextChanged
        If M9_Altura.Text.Length = 0 Then
            M9_Altura.Text = "0"
            M9_Altura.SelectAll()
        End If
        If IsNumeric(M9_Altura.Text) Then
            Altura = M9_Altura.Text
        Else
            M9_Altura.Text = 0
        End If
        TxtAltura.Text = M9_Altura.Text
        TextaVal()
    End Sub
    Private Sub M9_Base_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M9_Base.Click
        M9_Base.SelectAll()
    End Sub
    Private Sub M9_Base_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles M9_Base.KeyPress
        If Not (Char.IsNumber(e.KeyChar)) And Not (Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same behaviour as M6_Base_TextChanged for the M9 box: it sets Base, which the diameter caps
    ''' read, and copies the value to TxtLargura.
    ''' </summary>
    Private Sub M9_Base_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M9_Base.TextChanged
        If M9_Base.Text.Length = 0 Then
            M9_Base.Text = "0"
            M9_Base.SelectAll()
        End If
        If IsNumeric(M9_Base.Text) Then
            Base = M9_Base.Text
        Else
            M9_Base.Text = 0
        End If
        TxtLargura.Text = M9_Base.Text

        TextaVal()
    End Sub
    Private Sub M10_Altura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M10_Altura.Click
        M10_Altura.SelectAll()
    End Sub
    Private Sub M10_Altura_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles M10_Altura.KeyPress
        If Not (Char.IsNumber(e.KeyChar)) And Not (Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Sets Altura and TxtAltura from the M10 box, following the M6_Altura pattern.
    ''' </summary>
    Private Sub M10_Altura_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M10_Altura.TextChanged
        If M10_Altura.Text.Length = 0 Then
            M10_Altura.Text = "0"
            M10_Altura.SelectAll()
        End If
        If IsNumeric(M10_Altura.Text) Then
            Altura = M10_Altura.Text
        Else
            M10_Altura.Text = 0
        End If
        TxtAltura.Text = M10_Altura.Text
        TextaVal()
    End Sub
    Private Sub M10_Base_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M10_Base.Click
        M10_Base.SelectAll()
    End Sub
    Private Sub M10_Base_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles M10_Base.KeyPress
        If Not (Char.IsNumber(e.KeyChar)) And Not (Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Sets Base and TxtLargura from the M10 box, following the M6_Base pattern.
    ''' </summary>
    Private Sub M10_Base_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M10_Base.TextChanged
        If M10_Base.Text.Length = 0 Then
            M10_Base.Text = "0"
            M10_Base.SelectAll()
        End If
        If IsNumeric(M10_Base.Text) Then
            Base = M10_Base.Text
        Else
            M10_Base.Text = 0
        End If
        TxtLargura.Text = M10_Base.Text

        TextaVal()
    End Sub
    Private Sub M11_Base_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M11_Base.Click
        M11_Base.SelectAll()
    End Sub
    Private Sub M11_Base_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles M11_Base.KeyPress
        If Not (Char.IsNumber(e.KeyChar)) And Not (Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Sets Base and TxtLargura from the M11 box. As in the other base handlers, the Base value
    ''' then caps the diameter and radius entered in the M1 to M4 boxes.
    ''' </summary>
    Private Sub M11_Base_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M11_Base.TextChanged
        If M11_Base.Text.Length = 0 Then
            M11_Base.Text = "0"
            M11_Base.SelectAll()
        End If
        If IsNumeric(M11_Base.Text) Then
            Base = M11_Base.Text
        Else
            M11_Base.Text = 0
        End If
        TxtLargura.Text = M11_Base.Text
        TextaVal()
    End Sub
    Private Sub M11_Altura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M11_Altura.Click
        M11_Altura.SelectAll()
    End Sub
    Private Sub M11_Altura_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles M11_Altura.KeyPress
        If Not (Char.IsNumber(e.KeyChar)) And Not (Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub
End Class
