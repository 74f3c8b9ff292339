' Keeps a drawn preview of a shape in step with its dimension boxes, redrawing it through Draw.
' Desenha copies Principal.Vidro_Altura and Vidro_Largura into LblAltura and LblLargura. Unless
' CMolde is "S", it then reads a shape code from the fourth control of DataRepeater2's current
' item, and adjusts or derives box values for that code before drawing. The margin boxes accept
' only digits from the keyboard and turn an emptied box back into 0 before calling Textaval. On
' key release they recompute the margins or side heights that depend on them for the current
' shape, then call Desenha.
Partial Public Class Tabela_Formas
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' The labels are refreshed first, so every branch, and the KeyUp handlers that read the
    ''' labels, measure against the current Principal values. The shape code is text compared with
    ''' numbers, so VB converts it before comparing. A code with no Case here, such as 15, 16, 17 or
    ''' 23, draws nothing. Any conversion failure inside the Try, such as a box holding text that is
    ''' not a number, ends the method without drawing.
    ''' </summary>
    Private Sub Desenha()
        LblAltura.Text = Principal.Vidro_Altura
        LblLargura.Text = Principal.Vidro_Largura
        If CMolde = "S" Then
            Draw(LblAltura.Text, LblLargura.Text)
        Else
            Try
                Dim l As String = CType(DataRepeater2.CurrentItem, Control).Controls(3).Text
                Select Case l
                    Case Is = 1, 2, 3, 4 'circulos
                        ' A circle's diameter may not exceed either side. With width 400 and
                        ' height 300, a diameter of 500 is cut to 400 by the first test and then
                        ' to 300 by the second.
                        If CType(DiametroTextBox.Text, Integer) > CType(LblLargura.Text, Integer) Then DiametroTextBox.Text = LblLargura.Text
                        If CType(DiametroTextBox.Text, Integer) > CType(LblAltura.Text, Integer) Then DiametroTextBox.Text = LblAltura.Text
                        Draw(LblAltura.Text, LblLargura.Text)
                    Case Is = 5
                        Draw(LblAltura.Text, LblLargura.Text)
                    Case Is = 6
                        Draw(LblAltura.Text, LblLargura.Text)
                    Case Is = 7
                        Draw(LblAltura.Text, LblLargura.Text)
                    Case Is = 8
                        Draw(LblAltura.Text, LblLargura.Text)
                    Case Is = 9
                        ' Codes 9 to 14 write a non-numeric side box or base box back as 0 before
                        ' drawing, so later conversions of these boxes find a number.
                        If Not IsNumeric(AltEsqTextBox.Text) Then AltEsqTextBox.Text = 0
                        If Not IsNumeric(BaseTextBox.Text) Then BaseTextBox.Text = 0
                        Draw(LblAltura.Text, LblLargura.Text)
                    Case Is = 10
                        If Not IsNumeric(AltEsqTextBox.Text) Then AltEsqTextBox.Text = 0
                        If Not IsNumeric(BaseTextBox.Text) Then BaseTextBox.Text = 0
                        Dim AltTotal As Integer = CType(AltEsqTextBox.Text, Integer) + CType(MrgTopTextBox.Text, Integer) + CType(MrgBotTextBox.Text, Integer)
                        Dim LargTotal As Integer = CType(MrgEsqTextBox.Text, Integer) + CType(MrgDirTextBox.Text, Integer) + CType(BaseTextBox.Text, Integer)
                        Draw(LblAltura.Text, LblLargura.Text)
                    Case Is = 11
                        If Not IsNumeric(AltEsqTextBox.Text) Then AltEsqTextBox.Text = 0
                        If Not IsNumeric(BaseTextBox.Text) Then BaseTextBox.Text = 0

                        Draw(LblAltura.Text, LblLargura.Text)
                    Case Is = 12
                        If Not IsNumeric(AltEsqTextBox.Text) Then AltEsqTextBox.Text = 0
                        If Not IsNumeric(BaseTextBox.Text) Then BaseTextBox.Text = 0
                        Draw(LblAltura.Text, LblLargura.Text)
                    Case Is = 13 'Arco
                        If Not IsNumeric(AltEsqTextBox.Text) Then AltEsqTextBox.Text = 0
                        ' d is the arc's rise, the height less the bottom margin, and e is its
                        ' chord, the width less both side margins. The radius of the circle
                        ' through the chord's ends and the apex is r = (4d² + e²) / (8d). Example:
                        ' d = 50 and e = 200 give (10000 + 40000) / 400 = 125, so RaioTextBox
                        ' shows 125 and DiametroTextBox 250.
                        Dim d As Double = CType(LblAltura.Text, Integer) - CType(MrgBotTextBox.Text, Integer)
                        Dim e As Double = CType(LblLargura.Text, Integer) - CType(MrgEsqTextBox.Text, Integer) - CType(MrgDirTextBox.Text, Integer)
                        Dim r As Double = 0
                        r = 4 * (d * d)
                        r += e * e
                        r /= 8 * d
                        RaioTextBox.Text = r
                        DiametroTextBox.Text = r * 2

                        Draw(LblAltura.Text, LblLargura.Text)
                    Case Is = 14 'Circulo
                        If Not IsNumeric(AltEsqTextBox.Text) Then AltEsqTextBox.Text = 0
                        Draw(LblAltura.Text, LblLargura.Text)
                    Case Is = 18, 21

                        ' Codes 18 and 21 draw an outline enlarged by the margins: the top margin
                        ' is added to the height, and both side margins to the width.
                        Draw(CType(LblAltura.Text, Integer) + CType(MrgTopTextBox.Text, Integer), CType(LblLargura.Text, Integer) + CType(MrgEsqTextBox.Text, Integer) + CType(MrgDirTextBox.Text, Integer))
                    Case Is = 19, 22
                        Draw(LblAltura.Text, LblLargura.Text)
                    Case Is = 20
                        ' Each slanted side adds its horizontal run, its height divided by the
                        ' tangent of its angle, to the drawn width, together with both margins. At
                        ' 45 degrees a side 100 tall adds 100; at 60 degrees it adds about 57.7.
                        Dim Altura As Double = CType(AltDirTextBox.Text, Double)
                        ' The boxes hold the exit (Ang. Saida) and entry (Ang. Entrada) angles in
                        ' degrees; Math.Tan takes radians, so each is converted first.
                        Dim RetoAlt As Double = CType(AlturaTextBox.Text, Double) / Math.Tan(Altura * Math.PI / 180)
                        Dim Base As Double = CType(AltEsqTextBox.Text, Double)
                        Dim RetoBase As Double = CType(BaseTextBox.Text, Double) / Math.Tan(Base * Math.PI / 180)
                        Draw(CType(LblAltura.Text, Integer), CType(LblLargura.Text, Integer) + RetoBase + RetoAlt + CType(MrgDirTextBox.Text, Integer) + CType(MrgEsqTextBox.Text, Integer))


                    Case Is = 24
                        Draw(LblAltura.Text, LblLargura.Text)
                    Case Is = 25, 26, 27, 28
                        Draw(LblAltura.Text, LblLargura.Text)
                End Select

            Catch
            End Try
        End If

    End Sub


    Private Sub MrgTopTextBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MrgTopTextBox.KeyPress
        ' Any key that is not a digit is blocked, but control keys such as Backspace pass; setting
        ' Handled keeps the character out of the box.
        Const digitos As String = "0123456789" ' Definindo os digitos 
        If digitos.IndexOf(e.KeyChar) = -1 And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub MrgTopTextBox_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MrgTopTextBox.KeyUp

        ' For circles, the two vertical margins plus the diameter must fill the height. The first
        ' line centres the circle, and the second sets bottom = 2 × centred − top. Example: height
        ' 500 and diameter 300 give 100; with a top margin of 50 the bottom becomes 150, and 50 +
        ' 300 + 150 = 500.
        Select Case CType(DataRepeater2.CurrentItem, Control).Controls(3).Text
            Case Is = 1, 2, 3, 4 'circulos
                MrgBotTextBox.Text = (CType(LblAltura.Text, Integer) - CType(DiametroTextBox.Text, Integer)) / 2
                MrgBotTextBox.Text = CType(MrgBotTextBox.Text, Integer) - CType(MrgTopTextBox.Text, Integer) + CType(MrgBotTextBox.Text, Integer)
            ' For codes 11, 12, 17 and 18, both side heights become the Principal height less the
            ' top margin, e.g. 800 − 50 = 750.
            Case Is = 11, 12, 17, 18
                AltEsqTextBox.Text = CType(Principal.Vidro_Altura, Double) - CType(MrgTopTextBox.Text, Integer)
                AltDirTextBox.Text = CType(Principal.Vidro_Altura, Double) - CType(MrgTopTextBox.Text, Integer)
        End Select

        Desenha()
    End Sub

    Private Sub MrgTopTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MrgTopTextBox.TextChanged
        ' An emptied box is set to 0 so that the Integer conversions elsewhere still find a
        ' number. This assignment raises TextChanged again, and that second call finds the box no
        ' longer empty.
        If MrgTopTextBox.Text.Length = 0 Then MrgTopTextBox.Text = 0
        Textaval()

    End Sub

    Private Sub MrgEsqTextBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MrgEsqTextBox.KeyPress
        Const digitos As String = "0123456789" ' Definindo os digitos 
        If digitos.IndexOf(e.KeyChar) = -1 And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub MrgEsqTextBox_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MrgEsqTextBox.KeyUp
        ' The width is balanced the same way as the height in the top-margin handler. Width 600
        ' and diameter 400 give 100 per side, so a left margin of 50 makes the right margin 150. A
        ' left margin above 200 would make the right margin negative, which the check below
        ' handles.
        Select Case CType(DataRepeater2.CurrentItem, Control).Controls(3).Text
            Case Is = 1, 2, 3, 4 'circulos
                MrgDirTextBox.Text = (CType(LblLargura.Text, Integer) - CType(DiametroTextBox.Text, Integer)) / 2
                MrgDirTextBox.Text = CType(MrgDirTextBox.Text, Integer) - CType(MrgEsqTextBox.Text, Integer) + CType(MrgDirTextBox.Text, Integer)

                ' If the left margin leaves no room, the right margin is pinned to 0. The left
                ' margin is then recomputed as Principal.Vidro_Largura minus the diameter.
                If CType(MrgDirTextBox.Text, Integer) < 0 Then
                    MrgEsqTextBox.Text = CType(Principal.Vidro_Largura, Integer) - CType(DiametroTextBox.Text, Integer)
                    MrgDirTextBox.Text = 0
                    MrgEsqTextBox.Text = CType(Principal.Vidro_Largura, Integer) - CType(DiametroTextBox.Text, Integer)
                End If
                ' After these adjustments, the diameter plus both margins equals the full width,
                ' and that sum is stored in BaseTextBox.
                BaseTextBox.Text = CType(DiametroTextBox.Text, Integer) + CType(MrgEsqTextBox.Text, Integer) + CType(MrgDirTextBox.Text, Integer)
            Case Is = 6 'Triangulo
                ' For the triangle, the right margin is what Principal.Vidro_Largura leaves after
                ' the base and the left margin. If that is negative, it is pinned to 0 and the
                ' left margin takes the rest.
                MrgDirTextBox.Text = CType(Principal.Vidro_Largura, Integer) - CType(BaseTextBox.Text, Integer) - CType(MrgEsqTextBox.Text, Integer)
                ' Example: width 600, base 400 and left margin 250 give a right margin of −50, so
                ' the right margin becomes 0 and the left margin 200.
                If CType(MrgDirTextBox.Text, Integer) < 0 Then
                    MrgDirTextBox.Text = 0
                    MrgEsqTextBox.Text = CType(Principal.Vidro_Largura, Integer) - CType(BaseTextBox.Text, Integer)
                End If
            ' Codes 8, 10 and 12 change no other box and only redraw.
            Case Is = 8
            Case Is = 10
            Case Is = 12
        End Select

        Desenha()

    End Sub


    Private Sub MrgEsqTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MrgEsqTextBox.TextChanged
        ' As with the top margin, an emptied left margin becomes 0 before Textaval runs.
        If MrgEsqTextBox.Text.Length = 0 Then MrgEsqTextBox.Text = 0
        Textaval()
    End Sub

    ''' <summary>
    ''' The right margin box uses the same digit-only filter as the top and left margin boxes.
    ''' </summary>
    Private Sub MrgDirTextBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MrgDirTextBox.KeyPress
        Const digitos As String = "0123456789" ' Definindo os digitos 
        If digitos.IndexOf(e.KeyChar) = -1 And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If

    End Sub

End Class
