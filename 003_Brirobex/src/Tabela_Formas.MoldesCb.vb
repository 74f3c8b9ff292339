' Reconfigures the shape-measurement fields whenever the current row of DataRepeater1 changes,
' based on the shape name shown in that row. Default values come from the glass size in
' Principal.Vidro_Altura and Principal.Vidro_Largura, or, for the parametric shape, from the
' LblAltura and LblLargura labels. Every matched case ends by calling Desenha, so the redraw
' happens only after the new shape's field values and locks are in place.
Partial Public Class Tabela_Formas
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Each shape choice first locks all nine measurement and margin fields, then its case unlocks
    ''' the ones that shape lets the user edit, fills in defaults and redraws. AlturaTextBox is not
    ''' part of this reset, so it keeps whatever the last shape set.
    ''' </summary>
    Private Sub DataRepeater1_CurrentItemIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DataRepeater1.CurrentItemIndexChanged

        DiametroTextBox.ReadOnly = True
        RaioTextBox.ReadOnly = True
        AltEsqTextBox.ReadOnly = True
        AltDirTextBox.ReadOnly = True
        BaseTextBox.ReadOnly = True
        MrgTopTextBox.ReadOnly = True
        MrgEsqTextBox.ReadOnly = True
        MrgDirTextBox.ReadOnly = True
        MrgBotTextBox.ReadOnly = True
        AltEsqLabel.Text = "Altura Esq:"
        AltDirLabel.Text = "Altura Dir:"

        ' The shape name is the text of the first control inside the current repeater item and
        ' must match a case exactly, accents and spaces included. A name with no matching case
        ' leaves all nine fields locked, keeps their old values and skips the redraw.
        Select Case DataRepeater1.CurrentItem.Controls.Item(0).Text
            Case "Circulo"
                ' Every shape except Paramétrico zeroes all four margins before its own settings
                ' are applied.
                MrgTopTextBox.Text = 0
                MrgEsqTextBox.Text = 0
                MrgDirTextBox.Text = 0
                MrgBotTextBox.Text = 0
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
                ' The diameter is the smaller glass side, so the circle fits inside the glass. For
                ' example, height 800 and width 600 give diameter 600 and radius 300. When both
                ' sides are equal, the height is used. Val compares the two values as numbers
                ' rather than as text.
                If Val(Principal.Vidro_Altura) > Val(Principal.Vidro_Largura) Then
                    DiametroTextBox.Text = Principal.Vidro_Largura
                    RaioTextBox.Text = Principal.Vidro_Largura / 2
                Else
                    DiametroTextBox.Text = Principal.Vidro_Altura
                    RaioTextBox.Text = Principal.Vidro_Altura / 2
                End If
                Call Desenha()
            Case "Triangulo"
                DiametroTextBox.ReadOnly = True
                RaioTextBox.ReadOnly = True
                AltEsqTextBox.ReadOnly = True
                AltDirTextBox.ReadOnly = True
                BaseTextBox.ReadOnly = True
                ' Every field stays locked for a triangle. The case ends with base equal to the
                ' glass width, Altura equal to the glass height and all four margins at 0, because
                ' the zeroing below runs after the side margins are set.
                BaseTextBox.Text = Principal.Vidro_Largura
                MrgTopTextBox.ReadOnly = True
                MrgEsqTextBox.ReadOnly = True
                MrgDirTextBox.ReadOnly = True
                MrgEsqTextBox.Text = Principal.Vidro_Altura
                MrgDirTextBox.Text = Principal.Vidro_Altura
                MrgBotTextBox.ReadOnly = True
                AlturaTextBox.ReadOnly = True
                AlturaTextBox.Text = Principal.Vidro_Altura
                MrgTopTextBox.Text = 0
                MrgEsqTextBox.Text = 0
                MrgDirTextBox.Text = 0
                MrgBotTextBox.Text = 0
                Call Desenha()
            Case "Assotado"
                MrgTopTextBox.Text = 0
                MrgEsqTextBox.Text = 0
                MrgDirTextBox.Text = 0
                MrgBotTextBox.Text = 0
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
                BaseTextBox.Text = Principal.Vidro_Largura
                ' Assotado starts with a left height of 0 and a right height equal to the glass
                ' height, and the user may change both. Base and diameter are filled even though
                ' they stay locked.
                AltEsqTextBox.Text = 0
                AltDirTextBox.Text = Principal.Vidro_Altura
                DiametroTextBox.Text = Principal.Vidro_Altura
                Call Desenha()
            Case "Elipse"
                MrgTopTextBox.Text = 0
                MrgEsqTextBox.Text = 0
                MrgDirTextBox.Text = 0
                MrgBotTextBox.Text = 0
                ' Only base and left height become editable. No defaults are written for them, so
                ' both keep whatever value the previous shape left.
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
                Call Desenha()
            Case "Capela"
                MrgTopTextBox.Text = 0
                MrgEsqTextBox.Text = 0
                MrgDirTextBox.Text = 0
                MrgBotTextBox.Text = 0
                DiametroTextBox.ReadOnly = True
                ' Capela lets the user edit the radius and the top margin. The radius defaults to
                ' the full glass width, not half of it.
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
                Call Desenha()
            Case "Meia Lua"
                MrgTopTextBox.Text = 0
                MrgEsqTextBox.Text = 0
                MrgDirTextBox.Text = 0
                MrgBotTextBox.Text = 0
                DiametroTextBox.ReadOnly = True
                RaioTextBox.ReadOnly = True
                AltEsqTextBox.ReadOnly = True
                AltDirTextBox.ReadOnly = True
                BaseTextBox.ReadOnly = True
                ' Meia Lua unlocks the top, left and right margins while the bottom margin stays
                ' locked. The radius is set to the glass width even though it remains read-only.
                MrgTopTextBox.ReadOnly = False
                MrgEsqTextBox.ReadOnly = False
                MrgDirTextBox.ReadOnly = False
                MrgBotTextBox.ReadOnly = True
                AlturaTextBox.ReadOnly = True
                RaioTextBox.Text = Principal.Vidro_Largura

                Call Desenha()
            Case "Losango"
                MrgTopTextBox.Text = 0
                MrgEsqTextBox.Text = 0
                MrgDirTextBox.Text = 0
                MrgBotTextBox.Text = 0
                DiametroTextBox.ReadOnly = True
                RaioTextBox.ReadOnly = True
                AltEsqTextBox.ReadOnly = False
                AltDirTextBox.ReadOnly = False
                ' For Losango the two side-height fields hold the entry and exit angles instead,
                ' each 45 by default. Other shapes get the original captions back from the reset above.
                AltEsqLabel.Text = "Ang. Entrada"
                AltDirLabel.Text = "Ang. Saida"
                BaseTextBox.ReadOnly = True
                MrgTopTextBox.ReadOnly = True
                ' The side margins become editable along with the two angle fields. Base and
                ' Altura are taken from the glass width and height.
                MrgEsqTextBox.ReadOnly = False
                MrgDirTextBox.ReadOnly = False
                MrgBotTextBox.ReadOnly = True
                AlturaTextBox.ReadOnly = True
                BaseTextBox.Text = Principal.Vidro_Largura
                AlturaTextBox.Text = Principal.Vidro_Altura
                AltEsqTextBox.Text = 45
                AltDirTextBox.Text = 45
                Call Desenha()

            Case "Paramétrico"
                ' Paramétrico unlocks nothing and leaves the margins as they were, so all nine
                ' fields stay locked from the reset with their previous values. Only height and
                ' base are copied from the LblAltura and LblLargura labels before the redraw.
                AlturaTextBox.Text = LblAltura.Text
                BaseTextBox.Text = LblLargura.Text
                Call Desenha()
        End Select
    End Sub


End Class
