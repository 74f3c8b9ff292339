' Draws a straight (non-inclined) 2D layout of decorative bars on a bitmap shown in Painel. It
' then fills the cut lengths and quantities for the four bar kinds A, B, C and D, once with the
' Desconto_Topos and cruzeta deductions and once with a fixed deduction of 22. Modo_CheckedChanged
' redraws through one of four drawing routines whenever the mode or a highlight checkbox changes.
' btnOK_Click saves by updating an existing profile or creating a new one, offers printing, writes
' a log line and closes with OK. btnCancelar_Click zeroes both counts and closes with Cancel.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports DevComponents.DotNetBar

Partial Public Class Draw_Perfil
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Rows sit at multiples of Painel.Height/(NPerfilAlt+1) and columns at multiples of
    ''' Painel.Width/(NPerfilLarg+1); the +1 keeps each divisor positive when a count is zero.
    ''' Example: a 400×300 panel with NPerfilAlt=2 and NPerfilLarg=3 gives rows at y=100 and 200 and
    ''' columns at x=100, 200 and 300. A horizontal pass draws the row segments, a vertical pass the
    ''' column segments, then the image is swapped in and the text boxes are refilled from the
    ''' counts.
    ''' </summary>
    Private Sub Calcula_Perfil_Linhas2D_Recto()

        ' Both passes draw offscreen; Painel only receives the bitmap after drawing is finished.
        Dim bitMap As New Bitmap(Painel.Width, Painel.Height)
        Dim graph As Graphics = Graphics.FromImage(bitMap)
        graph.Clear(Color.White)

        'Altura
        Dim _StepHeight As Double = (Painel.Height / (NPerfilAlt.Value + 1))

        'Horizontal - Parte superior
        Dim stepY As Double = _StepHeight
        Dim Y As Double = _StepHeight
        Dim stepY3 As Double = _StepHeight
        Dim finalY As Double = stepY3
        Dim stepY2 As Double = stepY3

        'Horizontal - Parte inferior
        Dim stepX2 As Double = (Painel.Width / (NPerfilLarg.Value + 1))

        'Vertical - Parte superior
        Dim stepX3 As Double = _StepHeight
        Dim _DeslocX As Double = _StepHeight

        'Vertical - Parte inferior
        Dim stepX As Double = stepX2
        Dim stepY4 As Double = stepX
        Dim stepY6 As Double = stepX

        'ciclos
        Dim contador As Integer
        Dim contadorX As Integer = 0
        Dim contadorY As Integer = 0

        ' Each checked box highlights its kind in its own colour (A red, B blue, C green, D
        ' yellow); unchecked kinds stay black. The four pens are disposed after both passes.
        Dim PenA As Pen
        If chkA.CheckState = CheckState.Checked Then
            PenA = New Pen(Color.Red, 2)
        Else
            PenA = New Pen(Color.Black, 2)
        End If

        Dim PenB As Pen
        If chkB.CheckState = CheckState.Checked Then
            PenB = New Pen(Color.Blue, 2)
        Else
            PenB = New Pen(Color.Black, 2)
        End If

        Dim PenC As Pen
        If chkC.CheckState = CheckState.Checked Then
            PenC = New Pen(Color.Green, 2)
        Else
            PenC = New Pen(Color.Black, 2)
        End If

        Dim PenD As Pen
        If chkD.CheckState = CheckState.Checked Then
            PenD = New Pen(Color.Yellow, 2)
        Else
            PenD = New Pen(Color.Black, 2)
        End If

        'Horizontal
        ' A =  Horizontal superior; 
        '          B =  Horizontal inferior; 
        'Vertical
        '          C =  Vertical Superior; 
        '          D =  Vertical Inferior; 
        For contador = 0 To (NPerfilAlt.Value - 1)
            ' With no columns each row is a single full-width rectangle, 1 pixel high, placed just
            ' above the row line and coloured from Pens.Red or Pens.Black rather than PenA.
            If NPerfilLarg.Value = 0 Then ' Quando a largura for zero
                'Horizontal Superior
                If chkA.CheckState = CheckState.Checked Then
                    graph.DrawRectangle(Pens.Red, 0, CInt(_StepHeight) - 3, Painel.Width, 1)
                Else
                    graph.DrawRectangle(Pens.Black, 0, CInt(_StepHeight) - 3, Painel.Width, 1)
                End If
                If contador < NPerfilAlt.Value Then
                    ' (stepX-6)/2 centres the label in the first column gap, e.g. x=47 for
                    ' stepX=100.
                    graph.DrawString("A", F, Brushes.DarkRed, CSng(((CInt(stepX) - 6) / 2)), CSng(CInt(_StepHeight) - 12))
                End If
            Else
                'Horizontal Superior
                graph.DrawLine(PenA, 0, CInt(_StepHeight), CInt(stepX), CInt(_StepHeight))
                If contador < NPerfilAlt.Value Then
                    graph.DrawString("A", F, Brushes.DarkRed, CSng(((CInt(stepX) - 6) / 2)), CSng(CInt(_StepHeight) - 12))
                End If

                ' For each column interval the inner loop draws one B segment on every row, from
                ' stepY6 to stepY6+stepY4, and stepY6 then moves one column right. Y restarts at
                ' the first row for each column, but stepY6 is not reset here, so it keeps its
                ' value into the next pass of the enclosing row loop. In the example the first
                ' pass gives segments 100–200, 200–300 and 300–400 on both rows.
                For contadorX = 0 To (NPerfilLarg.Value - 1)
                    contadorY = 0
                    Y = stepY
                    For contadorY = 0 To (NPerfilAlt.Value - 1)
                        'Horizontal inferior
                        graph.DrawLine(PenB, CInt(stepY6), CInt(Y), CInt(stepY6) + CInt(stepY4), CInt(Y))
                        ' Only the first NPerfilLarg-1 segments get a B label; the last one
                        ' reaches the right edge, where the right-hand A segment is drawn.
                        If contadorX < Int(NPerfilLarg.Value) - 1 Then
                            graph.DrawString("B", F, Brushes.DarkRed, CSng(CInt(stepY6) + CInt(stepY4) / 2), CSng(CInt(Y) - 12))
                        End If
                        Y = stepY + Y
                    Next
                    stepY6 = stepY4 + stepY6

                Next
                'Horizontal Superior
                graph.DrawLine(PenA, Painel.Width - CInt(stepX), CInt(_StepHeight), Painel.Width, CInt(_StepHeight))
                graph.DrawLine(PenA, Painel.Width - CInt(stepX), CInt(_StepHeight), Painel.Width - CInt(stepY4), CInt(_StepHeight))
                graph.DrawLine(PenA, Painel.Width - CInt(stepX), CInt(_StepHeight), Painel.Width - CInt(stepY4), CInt(_StepHeight))
                ' Width - stepX/2 + 6 puts the label in the last gap, e.g. 400 - 50 + 6 = 356.
                If contador < NPerfilAlt.Value Then
                    graph.DrawString("A", F, Brushes.DarkRed, CSng(Painel.Width - CInt(stepX) / 2 + 6), CSng(CInt(_StepHeight) - 12))
                End If

            End If

            'Avança para a altura seguinte
            _StepHeight = stepY3 + _StepHeight
        Next

        'Verticais
        'Altura
        _StepHeight = Painel.Height / (NPerfilAlt.Value + 1)

        'Horizontal - Parte superior
        stepY = _StepHeight
        ' _StepHeight was advanced past the last row by the horizontal pass, so the row step is
        ' recomputed from the panel before the vertical pass.
        Y = _StepHeight
        stepY3 = _StepHeight
        finalY = stepY3
        stepY2 = stepY3

        'Vertical - Parte superior
        stepX2 = Painel.Width / (NPerfilLarg.Value + 1)
        ' In this pass stepX3 and _DeslocX hold the column step, where the horizontal pass gave
        ' them the row step.
        stepX3 = stepX2
        _DeslocX = stepX2

        'Vertical - Parte inferior
        stepX = stepX2
        stepY4 = stepX
        stepY6 = stepX



        ' Mirrors the horizontal pass with rows and columns swapped: per column, a C segment from
        ' the top to the first row, D segments between rows, and a C segment from the last row to
        ' the bottom.
        For contador = 0 To (NPerfilLarg.Value - 1)
            ' With no rows each column is a full-height rectangle, 1 pixel wide, in YellowGreen
            ' rather than PenC's green.
            If NPerfilAlt.Value = 0 Then ' Quando a altura for zero
                'Vertical Superior
                If chkC.CheckState = CheckState.Checked Then
                    graph.DrawRectangle(Pens.YellowGreen, CInt(stepX2) - 3, 0, 1, Painel.Height)
                Else
                    graph.DrawRectangle(Pens.Black, CInt(stepX2) - 3, 0, 1, Painel.Height)
                End If
            Else
                'Vertical Superior
                graph.DrawLine(PenC, CInt(stepX2), 0, CInt(stepX2), CInt(stepY3))
                graph.DrawString("C", F, Brushes.DarkRed, CSng(CInt(stepX2) + 2), CSng(CInt(stepY3) / 2 - 6))

                ' For each row interval the inner loop draws one D segment in every column, from
                ' stepY2 down by finalY; _DeslocX restarts at the first column each time and
                ' stepY2 moves down one row. Like stepY6 above, stepY2 carries into the next
                ' column's pass. Example: stepY2=100 and finalY=100 give segments 100–200 and
                ' 200–300 at x=100, 200 and 300.
                For contadorX = 0 To (NPerfilAlt.Value - 1)
                    contadorY = 0
                    _DeslocX = stepX3
                    For contadorY = 0 To (NPerfilLarg.Value - 1)

                        'Vertical inferior
                        graph.DrawLine(PenD, CInt(_DeslocX), CInt(stepY2), CInt(_DeslocX), CInt(stepY2) + CInt(finalY))
                        ' Only the first NPerfilAlt-1 row intervals are labelled; the last reaches
                        ' the bottom, where the lower C segment is drawn.
                        If contadorX < Int(NPerfilAlt.Value) - 1 Then
                            graph.DrawString("D", F, Brushes.DarkRed, CSng(CInt(_DeslocX) + 2), CSng(CInt(stepY2) + CInt(stepY) / 2))
                        End If
                        _DeslocX = stepX3 + _DeslocX
                    Next
                    stepY2 = finalY + stepY2

                Next

                'Vertical Superior
                graph.DrawLine(PenC, CInt(stepX2), Painel.Height - CInt(stepY3), CInt(stepX2), Painel.Height)
                graph.DrawString("C", F, Brushes.DarkRed, CSng(CInt(stepX2) + 1), CSng(Painel.Height - CInt(stepY3) / 2 - 6))
            End If
            ' Drawn outside the If, so it also appears with no rows; stepY3 then equals the panel
            ' height and the label sits at mid height, e.g. 300 - 150 - 6 = 144 for a 300-pixel
            ' panel.
            graph.DrawString("C", F, Brushes.DarkRed, CSng(CInt(stepX2) + 1), CSng(Painel.Height - CInt(stepY3) / 2 - 6))

            'Avança para o intervalo seguinte
            stepX2 = stepX + stepX2
        Next
        graph.Dispose()
        PenA.Dispose()
        PenB.Dispose()
        PenC.Dispose()
        PenD.Dispose()
        ' The previous image is disposed only after the new bitmap is assigned, so Painel never
        ' holds a disposed image.
        Dim imagemAnterior As Image = Painel.Image
        Painel.Image = bitMap
        If imagemAnterior IsNot Nothing Then imagemAnterior.Dispose()

        ' Desconto_Cruzetas_C always takes the cruzeta measure of the profile in
        ' Cod_PerfilComboBox; Desconto_Cruzetas_F takes it only when Get_Desconta_Topos returns
        ' True, otherwise 0.
        If Get_Desconta_Topos() = True Then
            Desconto_Cruzetas_F = CInt(Get_Medida_Cruzeta(Cod_PerfilComboBox.Text))
            Desconto_Cruzetas_C = CInt(Get_Medida_Cruzeta(Cod_PerfilComboBox.Text))
        Else
            Desconto_Cruzetas_F = 0
            Desconto_Cruzetas_C = CInt(Get_Medida_Cruzeta(Cod_PerfilComboBox.Text))
        End If

        ' Four cases on the two counts. Each fills a first set of boxes (Med_X, Quant_X) and a
        ' second set (Med_X2, Quant_X2) that deducts 22 instead of Desconto_Topos and uses
        ' Desconto_Cruzetas_C instead of Desconto_Cruzetas_F.
        If NPerfilLarg.Value = 0 And NPerfilAlt.Value > 0 Then
            Med_BTextBox.Text = "0"
            Med_DTextBox.Text = "0"
            ' With only rows every bar is a full-width A bar, so its length is the width less the
            ' end deduction and its count is NPerfilAlt.
            Med_ATextBox.Text = CStr(CDbl(LargVD) - Desconto_Topos) & " mm"
            Med_CTextBox.Text = "0"
            Quant_ATextBox.Text = NPerfilAlt.Value.ToString
            Quant_BTextBox.Text = "0"
            Quant_CTextBox.Text = "0"
            Quant_DTextBox.Text = "0"

            Med_B2TextBox.Text = "0"
            Med_D2TextBox.Text = "0"
            Med_A2TextBox.Text = CStr(CDbl(LargVD) - 22) & " mm"
            Med_C2TextBox.Text = "0"
            Quant_A2TextBox.Text = NPerfilAlt.Value.ToString
            Quant_B2TextBox.Text = "0"
            Quant_C2TextBox.Text = "0"
            Quant_D2TextBox.Text = "0"
            btnOK.Enabled = True
        ElseIf NPerfilLarg.Value > 0 And NPerfilAlt.Value = 0 Then
            Med_BTextBox.Text = "0"
            Med_DTextBox.Text = "0"
            Med_ATextBox.Text = "0"
            ' With only columns every bar is a full-height C bar, counted NPerfilLarg times.
            Med_CTextBox.Text = CStr(CDbl(AltVD) - Desconto_Topos) & " mm"
            Quant_ATextBox.Text = "0"
            Quant_BTextBox.Text = "0"
            Quant_CTextBox.Text = NPerfilLarg.Value.ToString
            Quant_DTextBox.Text = "0"

            Med_B2TextBox.Text = "0"
            Med_D2TextBox.Text = "0"
            Med_A2TextBox.Text = "0"
            Med_C2TextBox.Text = CStr(CDbl(AltVD) - 22) & " mm"
            Quant_A2TextBox.Text = "0"
            Quant_B2TextBox.Text = "0"
            Quant_C2TextBox.Text = NPerfilLarg.Value.ToString
            Quant_D2TextBox.Text = "0"
            btnOK.Enabled = True
        ElseIf NPerfilLarg.Value > 0 And NPerfilAlt.Value > 0 Then
            Dim Larg_Med As Double
            Dim Alt_Med As Double
            ' The width less the end deduction and one cruzeta per column is shared among
            ' NPerfilLarg+1 intervals. Example: LargVD=1000, Desconto_Topos=20,
            ' Desconto_Cruzetas_F=10, NPerfilLarg=3 gives (980-30)/4 = 237.5. A and B take this
            ' length; C and D take the height-based one.
            Larg_Med = ((CDbl(LargVD) - Desconto_Topos) - (Desconto_Cruzetas_F * CDbl(NPerfilLarg.Value))) / (CDbl(NPerfilLarg.Value) + 1)
            Alt_Med = ((CDbl(AltVD) - Desconto_Topos) - (Desconto_Cruzetas_F * CDbl(NPerfilAlt.Value))) / (CDbl(NPerfilAlt.Value) + 1)

            Med_BTextBox.Text = CStr(Math.Round(Larg_Med, 3, MidpointRounding.AwayFromZero)) & " mm"
            Med_DTextBox.Text = CStr(Math.Round(Alt_Med, 3, MidpointRounding.AwayFromZero)) & " mm"
            Med_ATextBox.Text = CStr(Math.Round(Larg_Med, 3, MidpointRounding.AwayFromZero)) & " mm"
            Med_CTextBox.Text = CStr(Math.Round(Alt_Med, 3, MidpointRounding.AwayFromZero)) & " mm"
            ' Each row splits into NPerfilLarg+1 pieces, two end A pieces and NPerfilLarg-1
            ' interior B pieces; columns split the same way into C and D. With NPerfilAlt=2 and
            ' NPerfilLarg=3 this gives A=4, B=4, C=6, D=3.
            Quant_ATextBox.Text = NPerfilAlt.Value * 2
            Quant_BTextBox.Text = (NPerfilLarg.Value - 1) * NPerfilAlt.Value
            Quant_CTextBox.Text = CDbl(NPerfilLarg.Value) * 2
            Quant_DTextBox.Text = (NPerfilAlt.Value - 1) * NPerfilLarg.Value
            ' A kind with zero pieces (e.g. B when NPerfilLarg=1, since (1-1)×NPerfilAlt=0) shows
            ' length 0 instead of the computed measure.
            If Quant_ATextBox.Text = "0" Then Med_ATextBox.Text = "0"
            If Quant_BTextBox.Text = "0" Then Med_BTextBox.Text = "0"
            If Quant_CTextBox.Text = "0" Then Med_CTextBox.Text = "0"
            If Quant_DTextBox.Text = "0" Then Med_DTextBox.Text = "0"

            ' Second set: the same formula and quantities, with the fixed deduction 22 and
            ' Desconto_Cruzetas_C.
            Larg_Med = ((CDbl(LargVD) - 22) - (Desconto_Cruzetas_C * CDbl(NPerfilLarg.Value))) / (CDbl(NPerfilLarg.Value) + 1)
            Alt_Med = ((CDbl(AltVD) - 22) - (Desconto_Cruzetas_C * CDbl(NPerfilAlt.Value))) / (CDbl(NPerfilAlt.Value) + 1)

            Med_B2TextBox.Text = CStr(Math.Round(Larg_Med, 3, MidpointRounding.AwayFromZero)) & " mm"
            Med_D2TextBox.Text = CStr(Math.Round(Alt_Med, 3, MidpointRounding.AwayFromZero)) & " mm"
            Med_A2TextBox.Text = CStr(Math.Round(Larg_Med, 3, MidpointRounding.AwayFromZero)) & " mm"
            Med_C2TextBox.Text = CStr(Math.Round(Alt_Med, 3, MidpointRounding.AwayFromZero)) & " mm"
            Quant_A2TextBox.Text = NPerfilAlt.Value * 2
            Quant_B2TextBox.Text = (NPerfilLarg.Value - 1) * NPerfilAlt.Value
            Quant_C2TextBox.Text = CDbl(NPerfilLarg.Value) * 2
            Quant_D2TextBox.Text = (NPerfilAlt.Value - 1) * NPerfilLarg.Value
            If Quant_A2TextBox.Text = "0" Then Med_A2TextBox.Text = "0"
            If Quant_B2TextBox.Text = "0" Then Med_B2TextBox.Text = "0"
            If Quant_C2TextBox.Text = "0" Then Med_C2TextBox.Text = "0"
            If Quant_D2TextBox.Text = "0" Then Med_D2TextBox.Text = "0"
            btnOK.Enabled = True
        ElseIf NPerfilLarg.Value = 0 And NPerfilAlt.Value = 0 Then
            'CLEAR
            Med_BTextBox.Text = "0"
            Med_DTextBox.Text = "0"
            Med_ATextBox.Text = "0"
            Med_CTextBox.Text = "0"
            Quant_ATextBox.Text = "0"
            Quant_BTextBox.Text = "0"
            Quant_CTextBox.Text = "0"
            Quant_DTextBox.Text = "0"

            Med_B2TextBox.Text = "0"
            Med_D2TextBox.Text = "0"
            Med_A2TextBox.Text = "0"
            Med_C2TextBox.Text = "0"
            Quant_A2TextBox.Text = "0"
            Quant_B2TextBox.Text = "0"
            Quant_C2TextBox.Text = "0"
            Quant_D2TextBox.Text = "0"
            ' With no bars there is nothing to save, so OK is disabled.
            btnOK.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Handles the mode toggle and the four highlight checkboxes, so a highlight change also
    ''' redraws. chkInclinado selects the inclined routines over the _Recto ones, and Modo selects
    ''' 3D over 2D.
    ''' </summary>
    Private Sub Modo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Modo.CheckedChanged, chkA.CheckedChanged, chkB.CheckedChanged, chkD.CheckedChanged, chkC.CheckedChanged
        If chkInclinado.Checked = True Then
            If Modo.CheckState = CheckState.Checked Then
                Calcula_Perfil_Linhas3D()
            Else
                Calcula_Perfil_Linhas2D()
            End If
        Else
            If Modo.CheckState = CheckState.Checked Then
                Calcula_Perfil_Linhas3D_Recto()
            Else
                Calcula_Perfil_Linhas2D_Recto()
            End If

        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        NPerfilLarg.Value = 0
        NPerfilAlt.Value = 0
        btnOK.Enabled = False
        ' DialogResult is set before Close, so ShowDialog returns Cancel to the code that opened
        ' the form.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Imprime_Perfil()
        ' Only es-ES has its own text; the other four listed cultures share one Portuguese
        ' question, and any other value leaves msg as it already was.
        Dim idioma As String = My.Settings.idioma
        Select Case idioma
            Case "it-IT"
                msg = "Deseja imprimir o desenho de perfil ?"
            Case "fr-FR"
                msg = "Deseja imprimir o desenho de perfil ?"
            Case "en-EN"
                msg = "Deseja imprimir o desenho de perfil ?"
            Case "pt-PT"
                msg = "Deseja imprimir o desenho de perfil ?"
            Case "es-ES"
                msg = "Quieres imprimir el diseño de barrotillo ?"
        End Select

        Select Case BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            Case Windows.Forms.DialogResult.Yes

                ' The preview is always shown first, and the document prints only if the print
                ' dialog returns OK; answering No does nothing.
                PrintPreviewDialog1.ShowDialog()
                If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                    PrntDoc1.Print()
                End If
            Case Windows.Forms.DialogResult.No
        End Select
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim QuantidadePerfil As String
        Dim ContadorPerfis As Integer
        ' A count above 0 for CodLinhaDocumento means a profile already exists, so it is updated
        ' with its current quantity; otherwise a new one is created.
        ContadorPerfis = Verifica_Perfil_Existe(CodLinhaDocumento)
        If ContadorPerfis > 0 Then
            QuantidadePerfil = Verifica_Quantidade_Perfil_Existente(CodLinhaDocumento)

            ' Printing, logging and closing with OK follow only a successful update (False);
            ' True means nothing was saved.
            If Actualizar_Perfil(QuantidadePerfil) = False Then
                btnOK.Enabled = False
            Else
                Exit Sub
            End If
            ' Reached only after a successful save; printing is offered before the log line is
            ' written and the form closes with OK.
            Imprime_Perfil()
            'Escreve LoG
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "Actualiza Perfil Decorativo " & CodDocumento)
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else


            ' As in the update branch, only a False result goes on to printing and closing; True
            ' leaves the form open with OK still enabled.
            If Criar_Novo_Perfil() = False Then
                btnOK.Enabled = False
            Else
                Exit Sub
            End If
            Imprime_Perfil()
            'Escreve LoG
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "Criar Perfil Decorativo " & CodDocumento)
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

End Class
