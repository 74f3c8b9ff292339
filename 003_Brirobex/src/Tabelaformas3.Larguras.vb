' Keeps the form's dimension fields in step with its text boxes as the user types. Each box
' selects all its text on click and drops any keystroke that is neither a digit nor a control key.
' On each text change, an empty value becomes 0, a numeric value is copied into a shared form
' field such as AltEsq, AltDir, Altura, Base or Raio, and TextaVal is called. Height and base
' boxes also copy their value into TxtAltura and TxtLargura, which are passed to Draw. The four
' margin boxes work in top/bottom and left/right pairs: editing one recomputes its partner from
' Altura or Base minus Diametro, and the chain of TextChanged events ends in a Draw call.
Imports DevComponents.DotNetBar

Partial Public Class Tabelaformas3
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Only AltEsq is refreshed from this box. AltDir keeps whatever M22_LargInf last stored,
    ''' unlike the M25 to M28 pairs, which reload both sides on every change.
    ''' </summary>
    Private Sub M22_LargSup_TextChanged(sender As Object, e As EventArgs) Handles M22_LargSup.TextChanged
        ' Assigning "0" raises TextChanged again, so the nested call stores 0 and calls TextaVal
        ' before this outer call goes on with the same "0" and calls TextaVal a second time.
        ' SelectAll afterwards means the next digit typed replaces the zero instead of being
        ' appended to it.
        If M22_LargSup.Text.Length = 0 Then
            M22_LargSup.Text = "0" : M22_LargSup.SelectAll()
        End If
        ' IsNumeric guards the implicit text-to-number conversion into AltEsq. Text that fails it,
        ' such as a paste that bypassed KeyPress, is overwritten with 0, which re-enters this
        ' handler with a valid value.
        If IsNumeric(M22_LargSup.Text) Then
            AltEsq = M22_LargSup.Text
        Else
            M22_LargSup.Text = 0
        End If
        ' TextaVal is called after the field update, so it reads the AltEsq just stored.
        TextaVal()
    End Sub

    ''' <summary>
    ''' Selecting all on click lets a new number replace the old one in a single typing pass.
    ''' </summary>
    Private Sub M22_LargInf_Click(sender As Object, e As EventArgs) Handles M22_LargInf.Click
        M22_LargInf.SelectAll()
    End Sub

    Private Sub M22_LargInf_KeyPress(sender As Object, e As KeyPressEventArgs) Handles M22_LargInf.KeyPress
        ' Char.IsNumber admits digits, so signs, decimal separators and spaces are rejected, while
        ' Char.IsControl keeps Backspace and clipboard shortcuts working. Typed values are
        ' therefore non-negative whole numbers.
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Mirrors the upper-width handler above, but only AltDir is refreshed here.
    ''' </summary>
    Private Sub M22_LargInf_TextChanged(sender As Object, e As EventArgs) Handles M22_LargInf.TextChanged
        If M22_LargInf.Text.Length = 0 Then
            M22_LargInf.Text = "0" : M22_LargInf.SelectAll()
        End If
        If IsNumeric(M22_LargInf.Text) Then
            AltDir = M22_LargInf.Text
        Else
            M22_LargInf.Text = 0
        End If
        TextaVal()
    End Sub

    Private Sub M25_LargSup_Click(sender As Object, e As EventArgs) Handles M25_LargSup.Click
        M25_LargSup.SelectAll()
    End Sub

    Private Sub M25_LargSup_KeyPress(sender As Object, e As KeyPressEventArgs) Handles M25_LargSup.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then e.Handled = True
    End Sub

    ''' <summary>
    ''' AltEsq and AltDir are both reloaded from the M25 pair, so whichever box of the pair is
    ''' edited, the two fields describe the same pair of boxes before TextaVal runs.
    ''' </summary>
    Private Sub M25_LargSup_TextChanged(sender As Object, e As EventArgs) Handles M25_LargSup.TextChanged
        If M25_LargSup.Text.Length = 0 Then
            M25_LargSup.Text = "0" : M25_LargSup.SelectAll()
        End If
        If IsNumeric(M25_LargSup.Text) Then
            AltEsq = M25_LargSup.Text
        Else
            M25_LargSup.Text = 0
        End If

        ' The partner box is validated too. A non-numeric partner is reset to 0, which raises
        ' M25_LargInf's own TextChanged and runs TextaVal from there before this handler's call.
        If IsNumeric(M25_LargInf.Text) Then
            AltDir = M25_LargInf.Text
        Else
            M25_LargInf.Text = 0
        End If
        TextaVal()
    End Sub
    Private Sub M25_LargInf_Click(sender As Object, e As EventArgs) Handles M25_LargInf.Click
        M25_LargInf.SelectAll()
    End Sub

    Private Sub M25_LargInf_KeyPress(sender As Object, e As KeyPressEventArgs) Handles M25_LargInf.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Uses the same two-field refresh as M25_LargSup, so the order in which the pair is edited
    ''' does not change the stored values.
    ''' </summary>
    Private Sub M25_LargInf_TextChanged(sender As Object, e As EventArgs) Handles M25_LargInf.TextChanged
        If M25_LargInf.Text.Length = 0 Then
            M25_LargInf.Text = "0" : M25_LargInf.SelectAll()
        End If
        If IsNumeric(M25_LargSup.Text) Then
            AltEsq = M25_LargSup.Text
        Else
            M25_LargSup.Text = 0
        End If

        If IsNumeric(M25_LargInf.Text) Then
            AltDir = M25_LargInf.Text
        Else
            M25_LargInf.Text = 0
        End If
        TextaVal()
    End Sub

    Private Sub M26_LargInf_Click(sender As Object, e As EventArgs) Handles M26_LargInf.Click
        M26_LargInf.SelectAll()
    End Sub

    Private Sub M26_LargInf_KeyPress(sender As Object, e As KeyPressEventArgs) Handles M26_LargInf.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Reloads both M26 fields, like the M25 pair, so editing the lower box also re-reads the upper
    ''' one.
    ''' </summary>
    Private Sub M26_LargInf_TextChanged(sender As Object, e As EventArgs) Handles M26_LargInf.TextChanged
        If M26_LargInf.Text.Length = 0 Then
            M26_LargInf.Text = "0" : M26_LargInf.SelectAll()
        End If
        If IsNumeric(M26_LargSup.Text) Then
            AltEsq = M26_LargSup.Text
        Else
            M26_LargSup.Text = 0
        End If

        If IsNumeric(M26_LargInf.Text) Then
            AltDir = M26_LargInf.Text
        Else
            M26_LargInf.Text = 0
        End If
        TextaVal()
    End Sub

    Private Sub M26_LargSup_Click(sender As Object, e As EventArgs) Handles M26_LargSup.Click
        M26_LargSup.SelectAll()
    End Sub

    Private Sub M26_LargSup_KeyPress(sender As Object, e As KeyPressEventArgs) Handles M26_LargSup.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Does the same as M26_LargInf_TextChanged, so either box leaves AltEsq and AltDir matching
    ''' the pair.
    ''' </summary>
    Private Sub M26_LargSup_TextChanged(sender As Object, e As EventArgs) Handles M26_LargSup.TextChanged
        If M26_LargSup.Text.Length = 0 Then
            M26_LargSup.Text = "0" : M26_LargSup.SelectAll()
        End If
        If IsNumeric(M26_LargSup.Text) Then
            AltEsq = M26_LargSup.Text
        Else
            M26_LargSup.Text = 0
        End If

        If IsNumeric(M26_LargInf.Text) Then
            AltDir = M26_LargInf.Text
        Else
            M26_LargInf.Text = 0
        End If
        TextaVal()
    End Sub

    Private Sub M27_LargEsq_Click(sender As Object, e As EventArgs) Handles M27_LargEsq.Click
        M27_LargEsq.SelectAll()
    End Sub

    Private Sub M27_LargEsq_KeyPress(sender As Object, e As KeyPressEventArgs) Handles M27_LargEsq.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then e.Handled = True
    End Sub

    ''' <summary>
    ''' For the M27 pair, the left box feeds AltEsq and the right box feeds AltDir, and both are
    ''' re-read whichever one changed.
    ''' </summary>
    Private Sub M27_LargEsq_TextChanged(sender As Object, e As EventArgs) Handles M27_LargEsq.TextChanged
        If M27_LargEsq.Text.Length = 0 Then
            M27_LargEsq.Text = "0" : M27_LargEsq.SelectAll()
        End If
        If IsNumeric(M27_LargEsq.Text) Then
            AltEsq = M27_LargEsq.Text
        Else
            M27_LargEsq.Text = 0
        End If

        If IsNumeric(M27_LargDir.Text) Then
            AltDir = M27_LargDir.Text
        Else
            M27_LargDir.Text = 0
        End If
        TextaVal()
    End Sub

    Private Sub M27_LargDir_Click(sender As Object, e As EventArgs) Handles M27_LargDir.Click
        M27_LargDir.SelectAll()
    End Sub

    Private Sub M27_LargDir_KeyPress(sender As Object, e As KeyPressEventArgs) Handles M27_LargDir.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Uses the same two-field refresh as M27_LargEsq_TextChanged.
    ''' </summary>
    Private Sub M27_LargDir_TextChanged(sender As Object, e As EventArgs) Handles M27_LargDir.TextChanged
        If M27_LargDir.Text.Length = 0 Then
            M27_LargDir.Text = "0" : M27_LargDir.SelectAll()
        End If
        If IsNumeric(M27_LargEsq.Text) Then
            AltEsq = M27_LargEsq.Text
        Else
            M27_LargEsq.Text = 0
        End If

        If IsNumeric(M27_LargDir.Text) Then
            AltDir = M27_LargDir.Text
        Else
            M27_LargDir.Text = 0
        End If
        TextaVal()
    End Sub

    Private Sub M28_LargEsq_Click(sender As Object, e As EventArgs) Handles M28_LargEsq.Click
        M28_LargEsq.SelectAll()
    End Sub

    Private Sub M28_LargEsq_KeyPress(sender As Object, e As KeyPressEventArgs) Handles M28_LargEsq.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then e.Handled = True
    End Sub

    ''' <summary>
    ''' For the M28 pair, the left box feeds AltEsq and the right box feeds AltDir, and both are
    ''' re-read on each change.
    ''' </summary>
    Private Sub M28_LargEsq_TextChanged(sender As Object, e As EventArgs) Handles M28_LargEsq.TextChanged
        If M28_LargEsq.Text.Length = 0 Then
            M28_LargEsq.Text = "0" : M28_LargEsq.SelectAll()
        End If
        If IsNumeric(M28_LargEsq.Text) Then
            AltEsq = M28_LargEsq.Text
        Else
            M28_LargEsq.Text = 0
        End If

        If IsNumeric(M28_LargDir.Text) Then
            AltDir = M28_LargDir.Text
        Else
            M28_LargDir.Text = 0
        End If
        TextaVal()
    End Sub

    Private Sub M28_LargDir_Click(sender As Object, e As EventArgs) Handles M28_LargDir.Click
        M28_LargDir.SelectAll()
    End Sub

    Private Sub M28_LargDir_KeyPress(sender As Object, e As KeyPressEventArgs) Handles M28_LargDir.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Uses the same two-field refresh as M28_LargEsq_TextChanged.
    ''' </summary>
    Private Sub M28_LargDir_TextChanged(sender As Object, e As EventArgs) Handles M28_LargDir.TextChanged
        If M28_LargDir.Text.Length = 0 Then
            M28_LargDir.Text = "0" : M28_LargDir.SelectAll()
        End If
        If IsNumeric(M28_LargEsq.Text) Then
            AltEsq = M28_LargEsq.Text
        Else
            M28_LargEsq.Text = 0
        End If

        If IsNumeric(M28_LargDir.Text) Then
            AltDir = M28_LargDir.Text
        Else
            M28_LargDir.Text = 0
        End If
        TextaVal()
    End Sub

    Private Sub M13_Altura_Click(sender As Object, e As EventArgs) Handles M13_Altura.Click
        M13_Altura.SelectAll()
    End Sub

    Private Sub M13_Altura_KeyPress(sender As Object, e As KeyPressEventArgs) Handles M13_Altura.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Instead of storing a field, this height box sets the top margin to the overall height minus
    ''' its own value. With TxtAltura at 120 and 30 typed here, TxtTop becomes 90, and TxtTop's own
    ''' TextChanged then recomputes TxtBot and redraws.
    ''' </summary>
    Private Sub M13_Altura_TextChanged(sender As Object, e As EventArgs) Handles M13_Altura.TextChanged
        If M13_Altura.Text.Length = 0 Then
            M13_Altura.Text = "0" : M13_Altura.SelectAll()
        End If
        If IsNumeric(M13_Altura.Text) Then
            ' TxtAltura is checked with IsNumeric first, so the subtraction only converts valid
            ' text. If the check fails, TxtTop is left unchanged.
            If IsNumeric(TxtAltura.Text) Then TxtTop.Text = TxtAltura.Text - M13_Altura.Text
        Else
            M13_Altura.Text = 0
        End If
        TextaVal()
    End Sub

    Private Sub M14_Altura_Click(sender As Object, e As EventArgs) Handles M14_Altura.Click
        M14_Altura.SelectAll()
    End Sub

    Private Sub M14_Altura_KeyPress(sender As Object, e As KeyPressEventArgs) Handles M14_Altura.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Stores Altura, the total used by the top/bottom margin handlers, and copies the text into
    ''' TxtAltura, the height passed to Draw.
    ''' </summary>
    Private Sub M14_Altura_TextChanged(sender As Object, e As EventArgs) Handles M14_Altura.TextChanged
        If M14_Altura.Text.Length = 0 Then
            M14_Altura.Text = "0" : M14_Altura.SelectAll()
        End If
        If IsNumeric(M14_Altura.Text) Then
            Altura = M14_Altura.Text
        Else
            M14_Altura.Text = 0
        End If
        ' The copy happens after the fallback, so TxtAltura receives the text as it stands after
        ' any reset to 0.
        TxtAltura.Text = M14_Altura.Text
        TextaVal()
    End Sub

    Private Sub M15_Base_Click(sender As Object, e As EventArgs) Handles M15_Base.Click
        M15_Base.SelectAll()
    End Sub

    Private Sub M15_Base_KeyPress(sender As Object, e As KeyPressEventArgs) Handles M15_Base.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Base feeds the left/right margin calculation, and TxtLargura is the width handed to Draw.
    ''' Both are updated from this box.
    ''' </summary>
    Private Sub M15_Base_TextChanged(sender As Object, e As EventArgs) Handles M15_Base.TextChanged
        If M15_Base.Text.Length = 0 Then
            M15_Base.Text = "0" : M15_Base.SelectAll()
        End If
        If IsNumeric(M15_Base.Text) Then
            Base = M15_Base.Text
        Else
            M15_Base.Text = 0
        End If
        TxtLargura.Text = M15_Base.Text
        TextaVal()
    End Sub

    Private Sub M15_Altura_Click(sender As Object, e As EventArgs) Handles M15_Altura.Click
        M15_Altura.SelectAll()
    End Sub

    Private Sub M15_Altura_KeyPress(sender As Object, e As KeyPressEventArgs) Handles M15_Altura.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Does the same as M14_Altura_TextChanged: it sets Altura and copies the text into TxtAltura.
    ''' </summary>
    Private Sub M15_Altura_TextChanged(sender As Object, e As EventArgs) Handles M15_Altura.TextChanged
        If M15_Altura.Text.Length = 0 Then
            M15_Altura.Text = "0" : M15_Altura.SelectAll()
        End If
        If IsNumeric(M15_Altura.Text) Then
            Altura = M15_Altura.Text
        Else
            M15_Altura.Text = 0
        End If
        TxtAltura.Text = M15_Altura.Text
        TextaVal()
    End Sub

    Private Sub M16_Base_Click(sender As Object, e As EventArgs) Handles M16_Base.Click
        M16_Base.SelectAll()
    End Sub

    Private Sub M16_Base_KeyPress(sender As Object, e As KeyPressEventArgs) Handles M16_Base.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Does the same as M15_Base_TextChanged: it sets Base and copies the text into TxtLargura.
    ''' </summary>
    Private Sub M16_Base_TextChanged(sender As Object, e As EventArgs) Handles M16_Base.TextChanged
        If M16_Base.Text.Length = 0 Then
            M16_Base.Text = "0" : M16_Base.SelectAll()
        End If
        If IsNumeric(M16_Base.Text) Then
            Base = M16_Base.Text
        Else
            M16_Base.Text = 0
        End If
        TxtLargura.Text = M16_Base.Text
        TextaVal()
    End Sub

    Private Sub M16_Altura_Click(sender As Object, e As EventArgs) Handles M16_Altura.Click
        M16_Altura.SelectAll()
    End Sub

    Private Sub M16_Altura_KeyPress(sender As Object, e As KeyPressEventArgs) Handles M16_Altura.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Sets Altura and copies the text into TxtAltura, the same as the other Altura boxes, so the
    ''' box edited last sets the height.
    ''' </summary>
    Private Sub M16_Altura_TextChanged(sender As Object, e As EventArgs) Handles M16_Altura.TextChanged
        If M16_Altura.Text.Length = 0 Then
            M16_Altura.Text = "0" : M16_Altura.SelectAll()
        End If
        If IsNumeric(M16_Altura.Text) Then
            Altura = M16_Altura.Text
        Else
            M16_Altura.Text = 0
        End If
        TxtAltura.Text = M16_Altura.Text
        TextaVal()
    End Sub

    Private Sub M17_Base_Click(sender As Object, e As EventArgs) Handles M17_Base.Click
        M17_Base.SelectAll()
    End Sub

    Private Sub M17_Base_KeyPress(sender As Object, e As KeyPressEventArgs) Handles M17_Base.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Sets Base and copies the text into TxtLargura, so the Base box edited last sets the width
    ''' used by Draw.
    ''' </summary>
    Private Sub M17_Base_TextChanged(sender As Object, e As EventArgs) Handles M17_Base.TextChanged
        If M17_Base.Text.Length = 0 Then
            M17_Base.Text = "0" : M17_Base.SelectAll()
        End If
        If IsNumeric(M17_Base.Text) Then
            Base = M17_Base.Text
        Else
            M17_Base.Text = 0
        End If
        TxtLargura.Text = M17_Base.Text
        TextaVal()
    End Sub
    Private Sub M18_Raio_Click(sender As Object, e As EventArgs) Handles M18_Raio.Click
        M18_Raio.SelectAll()
    End Sub

    ''' <summary>
    ''' Filters keystrokes for M18_Raio, as its Handles clause shows.
    ''' </summary>
    Private Sub M18_Base_KeyPress(sender As Object, e As KeyPressEventArgs) Handles M18_Raio.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Diametro is kept at twice Raio, so a radius of 15 gives 30. The margin handlers subtract
    ''' Diametro from Altura and Base, so the margins they compute depend on this value.
    ''' </summary>
    Private Sub M18_Raio_TextChanged(sender As Object, e As EventArgs) Handles M18_Raio.TextChanged
        If M18_Raio.Text.Length = 0 Then
            M18_Raio.Text = "0" : M18_Raio.SelectAll()
        End If
        If IsNumeric(M18_Raio.Text) Then
            Raio = M18_Raio.Text
            Diametro = Raio * 2
        Else
            M18_Raio.Text = 0
        End If
        TextaVal()
    End Sub

    ''' <summary>
    ''' Does the same radius-to-diameter update as M18_Raio, so whichever box was edited last sets
    ''' Raio and Diametro.
    ''' </summary>
    Private Sub M29_Raio_TextChanged(sender As Object, e As EventArgs) Handles M29_Raio.TextChanged
        If M29_Raio.Text.Length = 0 Then
            M29_Raio.Text = "0" : M29_Raio.SelectAll()
        End If
        If IsNumeric(M29_Raio.Text) Then
            Raio = M29_Raio.Text
            Diametro = Raio * 2
        Else
            M29_Raio.Text = 0
        End If
        TextaVal()
    End Sub

    Private Sub TxtTop_Click(sender As Object, e As EventArgs) Handles TxtTop.Click
        TxtTop.SelectAll()
    End Sub

    Private Sub TxtTop_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTop.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Keeps MrgTop + Diametro + MrgBot equal to Altura by rewriting TxtBot. With Altura 100,
    ''' Diametro 20 and 30 typed here, TxtBot becomes 50. Its TextChanged then sets MrgBot to 50 and
    ''' writes 100 - 20 - 50 = 30 back to TxtTop, the value already there.
    ''' </summary>
    Private Sub TxtTop_TextChanged(sender As Object, e As EventArgs) Handles TxtTop.TextChanged
        If TxtTop.Text.Length = 0 Then
            TxtTop.Text = "0" : TxtTop.SelectAll()
        End If
        ' CInt throws on text it cannot convert or on values beyond Integer range. The Catch then
        ' leaves without drawing.
        Try
            ' KeyPress rejects '-', so a negative value here comes from code, such as the
            ' subtraction in TxtBot_TextChanged. It is cleared by writing TxtTop minus TxtBot into
            ' TxtBot, which re-enters TxtBot_TextChanged, and then resetting TxtTop to 0, which
            ' re-enters this handler.
            If CInt(TxtTop.Text) < 0 Then
                TxtBot.Text = CInt(TxtTop.Text) - CInt(TxtBot.Text)
                TxtTop.Text = 0
            End If
            MrgTop = TxtTop.Text

            ' Altura and Diametro are form fields set by the height and radius boxes, not read
            ' from text here, so they need to be current for this subtraction to fit the shape.
            TxtBot.Text = Altura - Diametro - MrgTop
        Catch
            Exit Sub
        End Try

        Try
            ' Draw receives the copied width and height texts. Any exception it throws is
            ' discarded and the handler simply returns.
            Draw(TxtLargura.Text, TxtAltura.Text)
        Catch
        End Try

    End Sub

    Private Sub TxtDir_Click(sender As Object, e As EventArgs) Handles TxtDir.Click
        TxtDir.SelectAll()
    End Sub

    Private Sub TxtDir_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDir.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Sets the right margin. Unlike its partners, the empty-text check sits inside the Try, so a
    ''' failure there also skips Draw. TxtEsq is set to Base - Diametro - MrgDir: with Base 200,
    ''' Diametro 20 and 50 here, TxtEsq becomes 130, and its handler writes 200 - 20 - 130 = 50
    ''' back.
    ''' </summary>
    Private Sub TxtDir_TextChanged(sender As Object, e As EventArgs) Handles TxtDir.TextChanged
        Try

            If TxtDir.Text.Length = 0 Then
                TxtDir.Text = "0" : TxtDir.SelectAll()
            End If
            ' A negative value is moved to the partner as TxtDir minus TxtEsq, and then this box
            ' is reset to 0. Each assignment re-enters the matching TextChanged handler before the
            ' next line runs.
            If CInt(TxtDir.Text) < 0 Then
                TxtEsq.Text = CInt(TxtDir.Text) - CInt(TxtEsq.Text)
                TxtDir.Text = 0
            End If
            MrgDir = TxtDir.Text
            TxtEsq.Text = Base - Diametro - MrgDir
        Catch
            Exit Sub
        End Try

        Try
            Draw(TxtLargura.Text, TxtAltura.Text)
        Catch

        End Try
    End Sub

    Private Sub TxtEsq_Click(sender As Object, e As EventArgs) Handles TxtEsq.Click
        TxtEsq.SelectAll()
    End Sub

    Private Sub TxtEsq_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtEsq.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Sets the left margin and keeps MrgEsq + Diametro + MrgDir equal to Base by rewriting TxtDir,
    ''' mirroring TxtDir_TextChanged.
    ''' </summary>
    Private Sub TxtEsq_TextChanged(sender As Object, e As EventArgs) Handles TxtEsq.TextChanged
        If TxtEsq.Text.Length = 0 Then
            TxtEsq.Text = "0" : TxtEsq.SelectAll()
        End If
        Try
            ' Clears a negative left margin the same way TxtDir clears a negative right margin,
            ' through the partner box, with a reset to 0 that re-enters this handler.
            If CInt(TxtEsq.Text) < 0 Then
                TxtDir.Text = CInt(TxtEsq.Text) - CInt(TxtDir.Text)
                TxtEsq.Text = 0
            End If
            MrgEsq = TxtEsq.Text
            TxtDir.Text = Base - Diametro - MrgEsq
        Catch
            Exit Sub
        End Try
        Try
            Draw(TxtLargura.Text, TxtAltura.Text)
        Catch
        End Try
    End Sub

    Private Sub TxtBot_Click(sender As Object, e As EventArgs) Handles TxtBot.Click
        TxtBot.SelectAll()
    End Sub

    Private Sub TxtBot_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtBot.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Sets the bottom margin and rewrites TxtTop as Altura - Diametro - MrgBot, closing the loop
    ''' with TxtTop_TextChanged. For example, with Altura 100, Diametro 20 and 60 here, TxtTop
    ''' becomes 20.
    ''' </summary>
    Private Sub TxtBot_TextChanged(sender As Object, e As EventArgs) Handles TxtBot.TextChanged
        If TxtBot.Text.Length = 0 Then
            TxtBot.Text = "0" : TxtBot.SelectAll()
        End If
        Try
            ' A negative bottom margin is moved into TxtTop as TxtBot minus TxtTop, and then
            ' TxtBot is reset to 0, which re-enters this handler with a non-negative value.
            If CInt(TxtBot.Text) < 0 Then
                TxtTop.Text = CInt(TxtBot.Text) - CInt(TxtTop.Text)
                TxtBot.Text = 0
            End If

            MrgBot = TxtBot.Text
            TxtTop.Text = Altura - Diametro - MrgBot
        Catch
            Exit Sub
        End Try


        ' Redraws only when the margin arithmetic above completed, because the first Catch exits
        ' before reaching this point.
        Try
            Draw(TxtLargura.Text, TxtAltura.Text)
        Catch
        End Try

    End Sub


    Private Sub DiametroLabel_Click(sender As Object, e As EventArgs)

    End Sub
End Class
