' Keeps the dimension boxes of Tabela_Formas consistent with each other and within
' Principal.Vidro_Largura and Principal.Vidro_Altura. KeyPress handlers filter what can be typed.
' KeyUp handlers derive dependent values such as margins, radius, diameter and side heights from
' the edited box, then call Desenha. TextChanged handlers recentre the margins and then call
' Textaval, which zeroes empty or negative fields, caps sizes and applies per-shape rules. The
' shape code is read fresh each time from the fourth control of DataRepeater2's current item.
' Textaval writes to boxes whose own TextChanged handlers call Textaval again, so one edit can
' cascade through several handlers.
Imports System.Xml.XPath
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar
Imports FensaRia

Partial Public Class Tabela_Formas
   Inherits DevComponents.DotNetBar.Office2007Form

   ''' <summary>
   ''' First turns every empty or negative field into "0", so the later Int and CInt calls get text
   ''' to parse. Then, inside the Try, it caps base and height and applies the rule for the current
   ''' shape. Any exception there, such as non-numeric text or no current item, is swallowed and
   ''' ends the rest of the method.
   ''' </summary>
   Private Sub Textaval()
      ' Val reads only the leading number, so "-5" is reset to "0". Text that Val cannot read
      ' yields 0, which is neither negative nor empty, so it is left as it is.
      If Val(MrgTopTextBox.Text) < 0 Or MrgTopTextBox.Text = "" Then MrgTopTextBox.Text = "0"
      If Val(MrgDirTextBox.Text) < 0 Or MrgDirTextBox.Text = "" Then MrgDirTextBox.Text = "0"
      If Val(MrgBotTextBox.Text) < 0 Or MrgBotTextBox.Text = "" Then MrgBotTextBox.Text = "0"
      If Val(MrgEsqTextBox.Text) < 0 Or MrgEsqTextBox.Text = "" Then MrgEsqTextBox.Text = "0"

      If Val(AltEsqTextBox.Text) < 0 Or AltEsqTextBox.Text = "" Then AltEsqTextBox.Text = "0"
      If Val(AltDirTextBox.Text) < 0 Or AltDirTextBox.Text = "" Then AltDirTextBox.Text = "0"

      If Val(RaioTextBox.Text) < 0 Or RaioTextBox.Text = "" Then RaioTextBox.Text = "0"
      If Val(DiametroTextBox.Text) < 0 Or DiametroTextBox.Text = "" Then DiametroTextBox.Text = "0"

      If Val(BaseTextBox.Text) < 0 Or BaseTextBox.Text = "" Then BaseTextBox.Text = "0"

      If Val(AnguloEntTextBox.Text) < 0 Or AnguloEntTextBox.Text = "" Then AnguloEntTextBox.Text = "0"
      If Val(AnguloSaiTextBox.Text) < 0 Or AnguloSaiTextBox.Text = "" Then AnguloSaiTextBox.Text = "0"

      If Val(FlechaTextBox.Text) < 0 Or FlechaTextBox.Text = "" Then FlechaTextBox.Text = "0"

      If Val(AlturaTextBox.Text) < 0 Or AlturaTextBox.Text = "" Then AlturaTextBox.Text = "0"

      Try

         If CInt(BaseTextBox.Text) > Principal.Vidro_Largura Then BaseTextBox.Text = Principal.Vidro_Largura
         If CInt(AlturaTextBox.Text) > Principal.Vidro_Altura Then AlturaTextBox.Text = Principal.Vidro_Altura

         ' Controls(3) of the current repeater item holds the shape code as text; the Case values
         ' below compare it as a number.
         Dim Forma As String = CType(DataRepeater2.CurrentItem, Control).Controls(3).Text

         Select Case Forma

            ' Diameter follows the glass height, and the top margin is whatever the taller side
            ' leaves. With Vidro_Altura 1000, AltEsq 600 and AltDir 400, MrgTop becomes 400.
            Case 7
               DiametroTextBox.Text = Principal.Vidro_Altura
               If Val(AltEsqTextBox.Text) > Val(AltDirTextBox.Text) Then
                  MrgTopTextBox.Text = Principal.Vidro_Altura - Val(AltEsqTextBox.Text)
               Else
                  MrgTopTextBox.Text = Principal.Vidro_Altura - Val(AltDirTextBox.Text)
               End If

            Case 11, 12 'Curva Painel 90º

            Case 13

               ' Side heights come from the margins, and the radius is half the width left between
               ' the side margins. With base 1000 and side margins of 100 each, Raio is 400 and
               ' Diametro is 800.
               AltEsqTextBox.Text = Int(LblAltura.Text) - Int(MrgTopTextBox.Text) - Int(MrgBotTextBox.Text)
               AltDirTextBox.Text = AltEsqTextBox.Text

               RaioTextBox.Text = (Int(BaseTextBox.Text) - Int(MrgEsqTextBox.Text) - Int(MrgDirTextBox.Text)) / 2
               DiametroTextBox.Text = Int(RaioTextBox.Text) * 2

            Case 15

               ' Side heights track AlturaTextBox less the top margin, e.g. 900 - 100 = 800.
               AltEsqTextBox.Text = Int(AlturaTextBox.Text) - Int(MrgTopTextBox.Text)
               AltDirTextBox.Text = AltEsqTextBox.Text

            Case 19
               ' Same rule as case 7, but measured against Principal.Vidro_Largura: side heights
               ' are capped at the width, and the top margin is the width minus the taller side.
               If Val(AltEsqTextBox.Text) > Principal.Vidro_Largura Then AltEsqTextBox.Text = Principal.Vidro_Largura
               If Val(AltDirTextBox.Text) > Principal.Vidro_Largura Then AltDirTextBox.Text = Principal.Vidro_Largura

               DiametroTextBox.Text = Principal.Vidro_Largura

               If Val(AltEsqTextBox.Text) > Val(AltDirTextBox.Text) Then
                  MrgTopTextBox.Text = Principal.Vidro_Largura - Val(AltEsqTextBox.Text)
               Else
                  MrgTopTextBox.Text = Principal.Vidro_Largura - Val(AltDirTextBox.Text)
               End If

            Case 22
               If Val(AltEsqTextBox.Text) > Principal.Vidro_Largura Then AltEsqTextBox.Text = Principal.Vidro_Largura
               If Val(AltDirTextBox.Text) > Principal.Vidro_Largura Then AltDirTextBox.Text = Principal.Vidro_Largura

               ' As in case 19, but the bottom margin is also forced to 0.
               DiametroTextBox.Text = Principal.Vidro_Largura
               If Val(AltEsqTextBox.Text) > Val(AltDirTextBox.Text) Then
                  MrgTopTextBox.Text = Principal.Vidro_Largura - Val(AltEsqTextBox.Text)
                  MrgBotTextBox.Text = 0
               Else
                  MrgTopTextBox.Text = Principal.Vidro_Largura - Val(AltDirTextBox.Text)
                  MrgBotTextBox.Text = 0
               End If

            ' These shapes, like 11 and 12, get only the general zeroing and caps above.
            Case 25, 26, 27, 28

            Case Else
               ' All other shapes cap each side height at the glass height.
               If Val(AltEsqTextBox.Text) > Principal.Vidro_Altura Then AltEsqTextBox.Text = Principal.Vidro_Altura
               If Val(AltDirTextBox.Text) > Principal.Vidro_Altura Then AltDirTextBox.Text = Principal.Vidro_Altura

         End Select

      Catch ex As Exception

      End Try

   End Sub

   ''' <summary>
   ''' For shapes 1 to 4, the left margin is set so that left plus right equals width minus
   ''' diameter. With LblLargura 1000 and Diametro 600 the centred value is 200; a right margin of
   ''' 150 gives 2*200 - 150 = 250.
   ''' </summary>
   Private Sub MrgDirTextBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MrgDirTextBox.KeyUp

      Dim Forma As String = CType(DataRepeater2.CurrentItem, Control).Controls(3).Text

      Select Case Forma
         Case 1, 2, 3, 4 ' SemiCirculo
            MrgEsqTextBox.Text = (CInt(LblLargura.Text) - CInt(DiametroTextBox.Text)) / 2
            MrgEsqTextBox.Text = CInt(MrgEsqTextBox.Text) - CInt(MrgDirTextBox.Text) + CInt(MrgEsqTextBox.Text)

      End Select

      Desenha()
   End Sub

   Private Sub MrgDirTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MrgDirTextBox.TextChanged
      ' An emptied box becomes "0"; this assignment raises TextChanged once more before Textaval
      ' runs.
      If MrgDirTextBox.Text.Length = 0 Then MrgDirTextBox.Text = 0
      Textaval()
   End Sub

   Private Sub MrgBotTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MrgBotTextBox.KeyPress
      ' Only ASCII digits and control keys such as Backspace get through; anything else is marked
      ' handled and dropped.
      If "0123456789".IndexOf(e.KeyChar) = -1 And Not Char.IsControl(e.KeyChar) Then e.Handled = True
   End Sub

   ''' <summary>
   ''' Vertical counterpart of the right-margin rule: top = 2*((LblAltura - Diametro)/2) - bottom,
   ''' so top plus bottom equals height minus diameter.
   ''' </summary>
   Private Sub MrgBotTextBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MrgBotTextBox.KeyUp

      Dim Forma As String = CType(DataRepeater2.CurrentItem, Control).Controls(3).Text

      Select Case Forma
         Case 1, 2, 3, 4 ' SemiCirculo
            MrgTopTextBox.Text = (CInt(LblAltura.Text) - CInt(DiametroTextBox.Text)) / 2
            MrgTopTextBox.Text = CInt(MrgTopTextBox.Text) - CInt(MrgBotTextBox.Text) + CInt(MrgTopTextBox.Text)

      End Select

      Desenha()
   End Sub

   Private Sub MrgBotTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MrgBotTextBox.TextChanged

   End Sub

   Private Sub DiametroTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DiametroTextBox.KeyPress
      ' Char.IsNumber accepts any Unicode numeric character, a wider set than the digit list used
      ' for the bottom margin.
      If Not Char.IsNumber(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then e.Handled = True
   End Sub

   ''' <summary>
   ''' Except for shape 18, both side heights are reset to the label height. The radius becomes half
   ''' the typed diameter, and the base becomes the label width. Failures while reading the shape
   ''' are ignored.
   ''' </summary>
   Private Sub DiametroTextBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DiametroTextBox.KeyUp

      Try
         If CType(DataRepeater2.CurrentItem, Control).Controls(3).Text <> 18 Then
            Try
               AltEsqTextBox.Text = LblAltura.Text
               AltDirTextBox.Text = LblAltura.Text
            Catch

            End Try
         End If
      Catch

      End Try

      RaioTextBox.Text = CInt(DiametroTextBox.Text) / 2
      BaseTextBox.Text = LblLargura.Text

      Desenha()
   End Sub

   Private Sub DiametroTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DiametroTextBox.TextChanged

      If DiametroTextBox.Text.Length = 0 Then DiametroTextBox.Text = 0

      Try
         If CType(DataRepeater2.CurrentItem, Control).Controls(3).Text <> 13 Then
            Try
               ' Centres the circle: with LblLargura 1000, LblAltura 800 and Diametro 600, the
               ' left and right margins become 200 and the top and bottom margins 100. Shape 13 is
               ' skipped because Textaval derives its diameter from the margins instead.
               MrgEsqTextBox.Text = (CInt(LblLargura.Text) - CInt(DiametroTextBox.Text)) / 2
               MrgDirTextBox.Text = MrgEsqTextBox.Text
               MrgTopTextBox.Text = (CInt(LblAltura.Text) - CInt(DiametroTextBox.Text)) / 2
               MrgBotTextBox.Text = MrgTopTextBox.Text
            Catch

            End Try
         End If
      Catch

      End Try

      ' If the diameter exceeds the width or height, the margins just computed are negative, and
      ' Textaval resets them to "0".
      Textaval()
   End Sub

   Private Sub RaioTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RaioTextBox.KeyPress
      If Not Char.IsNumber(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then e.Handled = True
   End Sub

   ''' <summary>
   ''' Writing the diameter as Raio * 2 fires DiametroTextBox_TextChanged, which recentres the
   ''' margins for the new size.
   ''' </summary>
   Private Sub RaioTextBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RaioTextBox.KeyUp
      Try
         If CType(DataRepeater2.CurrentItem, Control).Controls(3).Text <> 18 Then
            Try
               AltEsqTextBox.Text = LblAltura.Text
               AltDirTextBox.Text = LblAltura.Text
            Catch

            End Try
         End If
      Catch

      End Try

      BaseTextBox.Text = LblLargura.Text
      DiametroTextBox.Text = CInt(RaioTextBox.Text) * 2

      Desenha()
   End Sub

   Private Sub RaioTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RaioTextBox.TextChanged

      If RaioTextBox.Text.Length = 0 Then RaioTextBox.Text = 0

      Try
         ' Margins here come from the diameter box, which the KeyUp handler only updates
         ' afterwards; that later update recomputes them.
         If CType(DataRepeater2.CurrentItem, Control).Controls(3).Text <> 13 Then
            Try
               MrgEsqTextBox.Text = (CInt(LblLargura.Text) - CInt(DiametroTextBox.Text)) / 2
               MrgDirTextBox.Text = MrgEsqTextBox.Text
               MrgTopTextBox.Text = (CInt(LblAltura.Text) - CInt(DiametroTextBox.Text)) / 2
               MrgBotTextBox.Text = MrgTopTextBox.Text
            Catch

            End Try
         End If
      Catch

      End Try

      Textaval()
   End Sub

   Private Sub AltEsqTextBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles AltEsqTextBox.KeyPress
      ' For shape 20 every key is accepted, and any periods already in the text become commas. The
      ' caret is restored because assigning Text moves it.
      If CType(DataRepeater2.CurrentItem, Control).Controls(3).Text = 20 Then
         Dim Pos As Integer = AltEsqTextBox.SelectionStart
         AltEsqTextBox.Text = AltEsqTextBox.Text.Replace(".", ",")
         AltEsqTextBox.SelectionStart = Pos
      Else
         If Not Char.IsNumber(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then e.Handled = True
      End If
   End Sub

   ''' <summary>
   ''' Empty text becomes "0" before the CInt calls below. Shapes 13, 20 and 22 skip all adjustment.
   ''' Shape 19 caps the left height at the glass width; shapes 25 to 28 are left alone; every other
   ''' shape caps it at the glass height. Desenha runs in every case.
   ''' </summary>
   Private Sub AltEsqTextBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles AltEsqTextBox.KeyUp
      Dim Forma As String

      If AltEsqTextBox.Text = "" Then AltEsqTextBox.Text = 0

      Forma = CType(DataRepeater2.CurrentItem, Control).Controls(3).Text

      If Forma <> 13 AndAlso Forma <> 20 AndAlso Forma <> 22 Then

         If Forma = 19 OrElse Forma = 22 Then
            ' ********************************************************************************* ParaGeral
            If CInt(AltEsqTextBox.Text) > CInt(Principal.Vidro_Largura) Then AltEsqTextBox.Text = CInt(Principal.Vidro_Largura)

            ' AlturaTextBox takes the taller of the two sides: AltEsq 700 and AltDir 500 give 700.
            If CInt(AltEsqTextBox.Text) > CInt(AltDirTextBox.Text) Then
               AlturaTextBox.Text = CInt(AltEsqTextBox.Text)
            Else
               AlturaTextBox.Text = CInt(AltDirTextBox.Text)
            End If
         ElseIf Forma <> 25 AndAlso Forma <> 26 AndAlso Forma <> 27 AndAlso Forma <> 28 Then
            ' ********************************************************************************* ParaGeral
            If CInt(AltEsqTextBox.Text) > CInt(Principal.Vidro_Altura) Then AltEsqTextBox.Text = CInt(Principal.Vidro_Altura)

            If CInt(AltEsqTextBox.Text) > CInt(AltDirTextBox.Text) Then
               AlturaTextBox.Text = CInt(AltEsqTextBox.Text)
            Else
               AlturaTextBox.Text = CInt(AltDirTextBox.Text)
            End If
         End If
      End If


      ' ********************************************************************************* ParaGeral
      Desenha()
   End Sub

End Class
