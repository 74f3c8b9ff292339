' Reconfigures the shape-dimension inputs whenever the user moves to another entry in
' DataRepeater2. The handler first restores both height captions and zeroes every dimension box.
' If the class-level flag CMolde is not "S", it reads a numeric shape code from the current
' repeater item and makes only the fields that shape uses editable. It prefills some of those
' fields from Principal.Vidro_Altura and Principal.Vidro_Largura. Desenha is then called on either
' path.
Partial Public Class Tabela_Formas
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Runs on every current-item change, so nothing set here for the previous shape carries over
    ''' except ReadOnly states and FlechaTextBox's text, which are not reset up front.
    ''' </summary>
    Private Sub DataRepeater2_CurrentItemIndexChanged(sender As Object, e As EventArgs) Handles DataRepeater2.CurrentItemIndexChanged
        ' Codes 19, 20 and 22 rename these two captions, so they are restored first; otherwise a
        ' later shape would keep labels such as "Ang. Entrada".
        AltEsqLabel.Text = "Altura Esq."
        AltDirLabel.Text = "Altura Dir."
        ' Every dimension box except FlechaTextBox starts at "0", so any field a branch does not
        ' prefill shows zero rather than the previous shape's value.
        MrgTopTextBox.Text = "0"
        MrgEsqTextBox.Text = "0"
        MrgDirTextBox.Text = "0"
        MrgBotTextBox.Text = "0"
        DiametroTextBox.Text = "0"
        RaioTextBox.Text = "0"
        AltEsqTextBox.Text = "0"
        AltDirTextBox.Text = "0"
        BaseTextBox.Text = "0"
        AlturaTextBox.Text = "0"

        ' When CMolde is "S", the code is not read and ReadOnly states are left as they were.
        ' Desenha runs on the zeroed fields, outside the Try, so an exception it raises reaches
        ' the caller.
        If CMolde = "S" Then
            Desenha()
            Exit Sub
        Else
            Dim cod As String
            ' The shape code is the text of the fourth control (index 3) in the current repeater
            ' item, so reordering that item's controls changes which value is read. A code with no
            ' branch below (for example 16, 17, 23 or 24) changes no ReadOnly state and prefills
            ' nothing.
            cod = DataRepeater2.CurrentItem.Controls.Item(3).Text
            ' Codes 1 to 4 share the same prefill: the diameter is the smaller of the two glass
            ' dimensions and the radius is half of it. For height 800 and width 600, 800 > 600
            ' gives diameter 600 and radius 300. When the two are equal, the height is used, which
            ' is the same number.
            If cod = "1" Then
                FlechaTextBox.ReadOnly = True
                DiametroTextBox.ReadOnly = False
                RaioTextBox.ReadOnly = True
                AltEsqTextBox.ReadOnly = True
                AltDirTextBox.ReadOnly = True
                BaseTextBox.ReadOnly = True
                MrgTopTextBox.ReadOnly = True
                MrgEsqTextBox.ReadOnly = True
                MrgDirTextBox.ReadOnly = True
                MrgBotTextBox.ReadOnly = True
                AlturaTextBox.ReadOnly = True
                ' Both glass values go through CDbl here, so they must be numeric text; this runs
                ' before the Try, and a conversion failure escapes the handler.
                If CDbl(Principal.Vidro_Altura) > CDbl(Principal.Vidro_Largura) Then
                    DiametroTextBox.Text = Principal.Vidro_Largura
                    RaioTextBox.Text = Principal.Vidro_Largura / 2
                Else
                    DiametroTextBox.Text = Principal.Vidro_Altura
                    RaioTextBox.Text = Principal.Vidro_Altura / 2
                End If

            ElseIf cod = "2" Then
                ' Code 2 prefills like code 1 but makes the radius editable instead of the
                ' diameter.
                FlechaTextBox.ReadOnly = True
                DiametroTextBox.ReadOnly = True
                RaioTextBox.ReadOnly = False
                AltEsqTextBox.ReadOnly = True
                AltDirTextBox.ReadOnly = True
                BaseTextBox.ReadOnly = True
                MrgTopTextBox.ReadOnly = True
                MrgEsqTextBox.ReadOnly = True
                MrgDirTextBox.ReadOnly = True
                MrgBotTextBox.ReadOnly = True
                AlturaTextBox.ReadOnly = True
                If CDbl(Principal.Vidro_Altura) > CDbl(Principal.Vidro_Largura) Then
                    DiametroTextBox.Text = Principal.Vidro_Largura
                    RaioTextBox.Text = Principal.Vidro_Largura / 2
                Else
                    DiametroTextBox.Text = Principal.Vidro_Altura
                    RaioTextBox.Text = Principal.Vidro_Altura / 2
                End If
            ElseIf cod = "3" Then
                ' Code 3 is code 1 plus four editable margins (top, left, right, bottom); the
                ' margins start at 0 from the reset above.
                FlechaTextBox.ReadOnly = True
                DiametroTextBox.ReadOnly = False
                RaioTextBox.ReadOnly = True
                AltEsqTextBox.ReadOnly = True
                AltDirTextBox.ReadOnly = True
                BaseTextBox.ReadOnly = True
                MrgTopTextBox.ReadOnly = False
                MrgEsqTextBox.ReadOnly = False
                MrgDirTextBox.ReadOnly = False
                MrgBotTextBox.ReadOnly = False
                AlturaTextBox.ReadOnly = True
                If CDbl(Principal.Vidro_Altura) > CDbl(Principal.Vidro_Largura) Then
                    DiametroTextBox.Text = Principal.Vidro_Largura
                    RaioTextBox.Text = Principal.Vidro_Largura / 2
                Else
                    DiametroTextBox.Text = Principal.Vidro_Altura
                    RaioTextBox.Text = Principal.Vidro_Altura / 2
                End If
            ElseIf cod = "4" Then
                ' Code 4 combines the editable radius of code 2 with the four editable margins of
                ' code 3.
                FlechaTextBox.ReadOnly = True
                DiametroTextBox.ReadOnly = True
                RaioTextBox.ReadOnly = False
                AltEsqTextBox.ReadOnly = True
                AltDirTextBox.ReadOnly = True
                BaseTextBox.ReadOnly = True
                MrgTopTextBox.ReadOnly = False
                MrgEsqTextBox.ReadOnly = False
                MrgDirTextBox.ReadOnly = False
                MrgBotTextBox.ReadOnly = False
                AlturaTextBox.ReadOnly = True
                If CDbl(Principal.Vidro_Altura) > CDbl(Principal.Vidro_Largura) Then
                    DiametroTextBox.Text = Principal.Vidro_Largura
                    RaioTextBox.Text = Principal.Vidro_Largura / 2
                Else
                    DiametroTextBox.Text = Principal.Vidro_Altura
                    RaioTextBox.Text = Principal.Vidro_Altura / 2
                End If
            ElseIf cod = "5" Then
                ' Code 5 opens only base and height and prefills nothing, so both stay "0" until
                ' the user types them.
                FlechaTextBox.ReadOnly = True
                DiametroTextBox.ReadOnly = True
                RaioTextBox.ReadOnly = True
                AltEsqTextBox.ReadOnly = True
                AltDirTextBox.ReadOnly = True
                BaseTextBox.ReadOnly = False
                MrgTopTextBox.ReadOnly = True
                MrgEsqTextBox.ReadOnly = True
                MrgDirTextBox.ReadOnly = True
                MrgBotTextBox.ReadOnly = True
                AlturaTextBox.ReadOnly = False
            ElseIf cod = "6" Then
                ' Code 6 adds the four margins to code 5's editable base and height; none of these
                ' values are prefilled.
                FlechaTextBox.ReadOnly = True
                DiametroTextBox.ReadOnly = True
                RaioTextBox.ReadOnly = True
                AltEsqTextBox.ReadOnly = True
                AltDirTextBox.ReadOnly = True
                BaseTextBox.ReadOnly = False
                MrgTopTextBox.ReadOnly = False
                MrgEsqTextBox.ReadOnly = False
                MrgDirTextBox.ReadOnly = False
                MrgBotTextBox.ReadOnly = False
                AlturaTextBox.ReadOnly = False
            ElseIf cod = "7" Then
                ' Code 7 opens the left and right heights only.
                FlechaTextBox.ReadOnly = True
                DiametroTextBox.ReadOnly = True
                RaioTextBox.ReadOnly = True
                AltEsqTextBox.ReadOnly = False
                AltDirTextBox.ReadOnly = False
                BaseTextBox.ReadOnly = True
                MrgTopTextBox.ReadOnly = True
                MrgEsqTextBox.ReadOnly = True
                MrgDirTextBox.ReadOnly = True
                MrgBotTextBox.ReadOnly = True
                AlturaTextBox.ReadOnly = True

                ' Code 7 seeds the left height at 0 and the right height at the full glass height.
                ' The base gets the glass width and the read-only diameter box gets the glass
                ' height. For 600 x 800 this gives base 600, left 0, right 800.
                BaseTextBox.Text = Principal.Vidro_Largura
                AltEsqTextBox.Text = 0
                AltDirTextBox.Text = Principal.Vidro_Altura
                DiametroTextBox.Text = Principal.Vidro_Altura
            ElseIf cod = "8" Then
                ' Code 8 opens both side heights, the base and all margins, with nothing
                ' prefilled.
                FlechaTextBox.ReadOnly = True
                DiametroTextBox.ReadOnly = True
                RaioTextBox.ReadOnly = True
                AltEsqTextBox.ReadOnly = False
                AltDirTextBox.ReadOnly = False
                BaseTextBox.ReadOnly = False
                MrgTopTextBox.ReadOnly = False
                MrgEsqTextBox.ReadOnly = False
                MrgDirTextBox.ReadOnly = False
                MrgBotTextBox.ReadOnly = False
                AlturaTextBox.ReadOnly = True
            ElseIf cod = "9" Then
                ' Code 9 opens only the left height and the base; the right height stays read-only
                ' at "0".
                FlechaTextBox.ReadOnly = True
                DiametroTextBox.ReadOnly = True
                RaioTextBox.ReadOnly = True
                AltEsqTextBox.ReadOnly = False
                AltDirTextBox.ReadOnly = True
                BaseTextBox.ReadOnly = False
                MrgTopTextBox.ReadOnly = True
                MrgEsqTextBox.ReadOnly = True
                MrgDirTextBox.ReadOnly = True
                MrgBotTextBox.ReadOnly = True
                AlturaTextBox.ReadOnly = True
            ElseIf cod = "10" Then
                ' Code 10 is code 9 plus all four margins.
                FlechaTextBox.ReadOnly = True
                DiametroTextBox.ReadOnly = True
                RaioTextBox.ReadOnly = True
                AltEsqTextBox.ReadOnly = False
                AltDirTextBox.ReadOnly = True
                BaseTextBox.ReadOnly = False
                MrgTopTextBox.ReadOnly = False
                MrgEsqTextBox.ReadOnly = False
                MrgDirTextBox.ReadOnly = False
                MrgBotTextBox.ReadOnly = False
                AlturaTextBox.ReadOnly = True
            ElseIf cod = "11" Then
                ' Codes 11 and 12 open the radius.
                FlechaTextBox.ReadOnly = True
                DiametroTextBox.ReadOnly = True
                RaioTextBox.ReadOnly = False
                AltEsqTextBox.ReadOnly = True
                AltDirTextBox.ReadOnly = True
                BaseTextBox.ReadOnly = True
                MrgTopTextBox.ReadOnly = True
                MrgEsqTextBox.ReadOnly = True
                MrgDirTextBox.ReadOnly = True
                MrgBotTextBox.ReadOnly = True
                AlturaTextBox.ReadOnly = True
                ' The radius gets the full glass width, not half of it. Height and both side
                ' heights get the glass height, although those three boxes stay read-only.
                RaioTextBox.Text = Principal.Vidro_Largura
                AlturaTextBox.Text = Principal.Vidro_Altura
                AltEsqTextBox.Text = Principal.Vidro_Altura
                AltDirTextBox.Text = Principal.Vidro_Altura
            ElseIf cod = "12" Then
                ' Code 12 has the same prefill as code 11 but also opens the top margin.
                FlechaTextBox.ReadOnly = True
                DiametroTextBox.ReadOnly = True
                RaioTextBox.ReadOnly = False
                AltEsqTextBox.ReadOnly = True
                AltDirTextBox.ReadOnly = True
                BaseTextBox.ReadOnly = True
                MrgTopTextBox.ReadOnly = False
                MrgEsqTextBox.ReadOnly = True
                MrgDirTextBox.ReadOnly = True
                MrgBotTextBox.ReadOnly = True
                AlturaTextBox.ReadOnly = True
                RaioTextBox.Text = Principal.Vidro_Largura
                AlturaTextBox.Text = Principal.Vidro_Altura
                AltEsqTextBox.Text = Principal.Vidro_Altura
                AltDirTextBox.Text = Principal.Vidro_Altura
            ElseIf cod = "13" Then
                ' Code 13 opens the radius and the top, left and right margins; the bottom margin
                ' stays read-only.
                FlechaTextBox.ReadOnly = True
                DiametroTextBox.ReadOnly = True
                RaioTextBox.ReadOnly = False
                AltEsqTextBox.ReadOnly = True
                AltDirTextBox.ReadOnly = True
                BaseTextBox.ReadOnly = True
                MrgTopTextBox.ReadOnly = False
                MrgEsqTextBox.ReadOnly = False
                MrgDirTextBox.ReadOnly = False
                MrgBotTextBox.ReadOnly = True
                AlturaTextBox.ReadOnly = True
                ' Unlike codes 11 and 12, the radius here is half the width: a 600-wide glass
                ' gives radius 300, base 600 and height equal to the glass height.
                BaseTextBox.Text = Principal.Vidro_Largura
                AlturaTextBox.Text = Principal.Vidro_Altura
                RaioTextBox.Text = CDbl(Principal.Vidro_Largura) / 2
            ElseIf cod = "14" Then
                ' Code 14 opens the radius and all four margins and prefills nothing, so the
                ' radius starts at "0".
                FlechaTextBox.ReadOnly = True
                DiametroTextBox.ReadOnly = True
                RaioTextBox.ReadOnly = False
                AltEsqTextBox.ReadOnly = True
                AltDirTextBox.ReadOnly = True
                BaseTextBox.ReadOnly = True
                MrgTopTextBox.ReadOnly = False
                MrgEsqTextBox.ReadOnly = False
                MrgDirTextBox.ReadOnly = False
                MrgBotTextBox.ReadOnly = False
                AlturaTextBox.ReadOnly = True
            ElseIf cod = "15" Then
                ' Code 15 opens the radius, both side heights and the top margin. The radius, like
                ' the base, gets the full glass width, while the side heights stay at "0".
                FlechaTextBox.ReadOnly = True
                DiametroTextBox.ReadOnly = True
                RaioTextBox.ReadOnly = False
                AltEsqTextBox.ReadOnly = False
                AltDirTextBox.ReadOnly = False
                BaseTextBox.ReadOnly = True
                MrgTopTextBox.ReadOnly = False
                MrgEsqTextBox.ReadOnly = True
                MrgDirTextBox.ReadOnly = True
                MrgBotTextBox.ReadOnly = True
                AlturaTextBox.ReadOnly = True
                BaseTextBox.Text = Principal.Vidro_Largura
                AlturaTextBox.Text = Principal.Vidro_Altura
                RaioTextBox.Text = Principal.Vidro_Largura
            ElseIf cod = "18" Then
                ' Codes 18, 21 and 25 to 28 end with the same prefill: radius and base equal the
                ' glass width, and height and both side heights equal the glass height. The right
                ' height is written twice with the same value.
                FlechaTextBox.ReadOnly = True
                DiametroTextBox.ReadOnly = True
                RaioTextBox.ReadOnly = False
                AltEsqTextBox.ReadOnly = False
                AltDirTextBox.ReadOnly = False
                BaseTextBox.ReadOnly = True
                MrgTopTextBox.ReadOnly = True
                MrgEsqTextBox.ReadOnly = True
                MrgDirTextBox.ReadOnly = True
                MrgBotTextBox.ReadOnly = True
                AlturaTextBox.ReadOnly = True
                RaioTextBox.Text = Principal.Vidro_Largura
                BaseTextBox.Text = Principal.Vidro_Largura
                AltDirTextBox.Text = Principal.Vidro_Altura
                AlturaTextBox.Text = Principal.Vidro_Altura
                AltEsqTextBox.Text = Principal.Vidro_Altura
                AltDirTextBox.Text = Principal.Vidro_Altura

            ElseIf cod = "19" Or cod = "22" Then
                ' Codes 19 and 22 reuse the two side-height boxes for widths, as the new captions
                ' show.
                FlechaTextBox.ReadOnly = True
                DiametroTextBox.ReadOnly = True
                RaioTextBox.ReadOnly = True
                AltEsqTextBox.ReadOnly = False
                AltDirTextBox.ReadOnly = False
                ' These captions last only until the next item change, when the first lines of the
                ' handler restore them.
                AltEsqLabel.Text = "Largura Sup."
                AltDirLabel.Text = "Largura Inf."
                BaseTextBox.ReadOnly = True
                MrgTopTextBox.ReadOnly = True
                MrgEsqTextBox.ReadOnly = True
                MrgDirTextBox.ReadOnly = True
                MrgBotTextBox.ReadOnly = True
                AlturaTextBox.ReadOnly = True
                BaseTextBox.Text = Principal.Vidro_Largura
                AltEsqTextBox.Text = Principal.Vidro_Largura
                AltDirTextBox.Text = Principal.Vidro_Largura
                DiametroTextBox.Text = Principal.Vidro_Altura
            ElseIf cod = "20" Then
                ' Code 20 reuses the side-height boxes for two angles, with base and height taken
                ' from the glass.
                FlechaTextBox.ReadOnly = True
                DiametroTextBox.ReadOnly = True
                RaioTextBox.ReadOnly = True
                AltEsqTextBox.ReadOnly = False
                AltDirTextBox.ReadOnly = False
                AltEsqLabel.Text = "Ang. Entrada"
                AltDirLabel.Text = "Ang. Saida"
                BaseTextBox.ReadOnly = True
                MrgTopTextBox.ReadOnly = True
                MrgEsqTextBox.ReadOnly = True
                MrgDirTextBox.ReadOnly = True
                MrgBotTextBox.ReadOnly = True
                AlturaTextBox.ReadOnly = True
                BaseTextBox.Text = Principal.Vidro_Largura
                AlturaTextBox.Text = Principal.Vidro_Altura
                ' Both angles default to 45 whatever the glass size; the user may edit them.
                AltEsqTextBox.Text = 45
                AltDirTextBox.Text = 45
            ElseIf cod = "21" Then
                ' Code 21 is the only branch that makes FlechaTextBox editable. Every other branch
                ' sets it read-only, and its text is never reset here.
                FlechaTextBox.ReadOnly = False
                DiametroTextBox.ReadOnly = False
                ' This later assignment wins, so the diameter ends up read-only for code 21.
                DiametroTextBox.ReadOnly = True
                RaioTextBox.ReadOnly = False
                AltEsqTextBox.ReadOnly = False
                AltDirTextBox.ReadOnly = False
                BaseTextBox.ReadOnly = True
                MrgTopTextBox.ReadOnly = False
                MrgEsqTextBox.ReadOnly = True
                MrgDirTextBox.ReadOnly = True
                MrgBotTextBox.ReadOnly = True
                AlturaTextBox.ReadOnly = True
                RaioTextBox.Text = Principal.Vidro_Largura
                BaseTextBox.Text = Principal.Vidro_Largura
                AltDirTextBox.Text = Principal.Vidro_Altura
                AlturaTextBox.Text = Principal.Vidro_Altura
                AltEsqTextBox.Text = Principal.Vidro_Altura
                AltDirTextBox.Text = Principal.Vidro_Altura
            ElseIf cod = "25" Or cod = "26" Or cod = "27" Or cod = "28" Then
                ' Codes 25 to 28 end with the diameter read-only and both side heights editable.
                FlechaTextBox.ReadOnly = True
                DiametroTextBox.ReadOnly = False
                DiametroTextBox.ReadOnly = True
                RaioTextBox.ReadOnly = True
                AltEsqTextBox.ReadOnly = False
                AltDirTextBox.ReadOnly = False
                ' These zeros are replaced a few lines below by the glass height, so both side
                ' heights end up equal to the glass height.
                AltEsqTextBox.Text = 0
                AltDirTextBox.Text = 0
                BaseTextBox.ReadOnly = True
                MrgTopTextBox.ReadOnly = True
                MrgEsqTextBox.ReadOnly = True
                MrgDirTextBox.ReadOnly = True
                MrgBotTextBox.ReadOnly = True
                AlturaTextBox.ReadOnly = True
                RaioTextBox.Text = Principal.Vidro_Largura
                BaseTextBox.Text = Principal.Vidro_Largura
                AltDirTextBox.Text = Principal.Vidro_Altura
                AlturaTextBox.Text = Principal.Vidro_Altura
                AltEsqTextBox.Text = Principal.Vidro_Altura
                AltDirTextBox.Text = Principal.Vidro_Altura
            End If

        End If

        ' On this path, any exception raised inside Desenha is caught and ignored, so the ReadOnly
        ' states and prefilled values set above stay in place.
        Try
            Desenha()
        Catch ex As Exception

        End Try

    End Sub


End Class
