' Keeps the shared dimension fields (Altura, Base, AltEsq, AltDir, Raio, Diametro, Flecha,
' AnguloEnt) of a mould-shape form in step with its numeric text boxes, and calls TextaVal after
' most changes. Most boxes follow one pattern: a click selects the whole text, KeyPress drops any
' key that is neither a digit nor a control key, and TextChanged turns an empty box into "0",
' stores the parsed value in a field and then calls TextaVal. The general height and width boxes,
' TxtAltura and TxtLargura, are capped at 6000. When either one loses focus, its values are copied
' into the boxes of the mould type chosen by Tipo_Molde. Several handlers write into other boxes,
' so one assignment can fire another box's TextChanged handler before the first one finishes.
Imports DevComponents.DotNetBar
Imports System.Data.SqlClient
Partial Public Class Tabelaformas3
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Assigning "0" to an empty box raises TextChanged again. That nested run stores Altura = 0
    ''' and calls TextaVal before this outer run goes on with the same "0". SelectAll lets the next
    ''' digit typed replace the zero.
    ''' </summary>
    Private Sub M11_Altura_TextChanged(sender As System.Object, e As System.EventArgs) Handles M11_Altura.TextChanged
        If M11_Altura.Text.Length = 0 Then
            M11_Altura.Text = "0"
            M11_Altura.SelectAll()
        End If
        ' Text that is not numeric is reset to 0, which re-enters this handler. In this outer run
        ' Altura keeps its previous value.
        If IsNumeric(M11_Altura.Text) = True Then
            Altura = CDbl(M11_Altura.Text)
        Else
            M11_Altura.Text = 0
        End If
        ' The value is mirrored into the general height box. TxtAltura_TextChanged is empty, so
        ' the recalculation has to be started here with TextaVal.
        TxtAltura.Text = M11_Altura.Text
        TextaVal()
    End Sub
    ' Tipo 12
    Private Sub M12_Base_Click(sender As System.Object, e As System.EventArgs) Handles M12_Base.Click
        M12_Base.SelectAll()
    End Sub
    ''' <summary>
    ''' Setting Handled discards the key, so only digits and control keys such as Backspace, Enter
    ''' and Ctrl shortcuts reach the box. A minus sign or decimal separator is rejected, so typed
    ''' values are non-negative whole numbers.
    ''' </summary>
    Private Sub M12_Base_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles M12_Base.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Only replaces an empty box with "0" and recalculates. No field is written, so the width of
    ''' type 12 lives only in the box text.
    ''' </summary>
    Private Sub M12_Base_TextChanged(sender As System.Object, e As System.EventArgs) Handles M12_Base.TextChanged
        If M12_Base.Text.Length = 0 Then
            M12_Base.Text = "0"
            M12_Base.SelectAll()
        End If
        TextaVal()

    End Sub
    Private Sub M12_Altura_Click(sender As System.Object, e As System.EventArgs) Handles M12_Altura.Click
        M12_Altura.SelectAll()
    End Sub
    Private Sub M12_Altura_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles M12_Altura.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If
    End Sub
    Private Sub M12_Altura_TextChanged(sender As System.Object, e As System.EventArgs) Handles M12_Altura.TextChanged
        If M12_Altura.Text.Length = 0 Then
            M12_Altura.Text = "0"
            M12_Altura.SelectAll()
        End If
        TextaVal()
    End Sub
    Private Sub TxtAltura_Click(sender As System.Object, e As System.EventArgs) Handles TxtAltura.Click
        TxtAltura.SelectAll()
    End Sub
    ''' <summary>
    ''' KeyPress fires before the typed character is inserted, so the checks below read the text as
    ''' it was before this key. For example, with "600" in the box and "1" typed, Altura becomes 600
    ''' here; the resulting 6001 is only capped and read on the next key press or on LostFocus.
    ''' </summary>
    Private Sub TxtAltura_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtAltura.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If
        If IsNumeric(TxtAltura.Text) = True Then
            ' Values above 6000 are clamped. For example, 7500 is rewritten as 6000 before Altura
            ' is stored.
            If CDbl(TxtAltura.Text) > 6000 Then
                TxtAltura.Text = 6000
            End If
            Altura = CDbl(TxtAltura.Text)
            ' Enter moves focus to the width box. That change of focus raises LostFocus here,
            ' which runs the per-type update.
            If e.KeyChar = Chr(13) Then TxtLargura.Focus()

        End If
    End Sub
    ''' <summary>
    ''' Normalises an empty box to "0", applies the 6000 cap and stores Altura. It then copies the
    ''' height into the fields of the current mould type and finally recalculates.
    ''' </summary>
    Private Sub TxtAltura_LostFocus(sender As Object, e As System.EventArgs) Handles TxtAltura.LostFocus
        If TxtAltura.Text.Length = 0 Then
            TxtAltura.Text = "0"
            TxtAltura.SelectAll()
        End If
        If IsNumeric(TxtAltura.Text) = True Then
            If CDbl(TxtAltura.Text) > 6000 Then
                TxtAltura.Text = 6000
            End If
            Altura = CDbl(TxtAltura.Text)
        End If
        ' Each mould type brings its own fields into line with the height and width. Altura is
        ' read from the box just above, and Base is the value last stored for the width.
        Select Case Tipo_Molde
            ' Type 1 diameter becomes the smaller side. With Altura 300 and Base 200 the diameter
            ' is 200; with 150 and 200 it is 150.
            Case 1
                If Altura > Base Then
                    M1_Diametro.Text = Base
                Else
                    M1_Diametro.Text = Altura
                End If
            ' Type 2 radius is half the smaller side. With Altura 300 and Base 200 it becomes 100,
            ' and an odd side such as 201 gives 100.5.
            Case 2
                If Altura > Base Then
                    M2_Raio.Text = Base / 2
                Else
                    M2_Raio.Text = Altura / 2
                End If
            Case 3
                ' Late-bound comparison: the text on the right is converted to a number before
                ' comparing. The diameter shrinks to the width, then to the height, if either is
                ' smaller. With width 250, height 180 and diameter 400 it becomes 250 and then
                ' 180.
                If CInt(TxtLargura.Text) < M3_Diametro.Text Then
                    M3_Diametro.Text = TxtLargura.Text
                End If
                If CInt(TxtAltura.Text) < M3_Diametro.Text Then
                    M3_Diametro.Text = TxtAltura.Text
                End If
                ' Besides M3_Diametro, this branch also writes M1_Diametro with the smaller of
                ' Altura and Base, as in case 1.
                If Altura > Base Then
                    M1_Diametro.Text = Base
                Else
                    M1_Diametro.Text = Altura
                End If
            Case 4
                ' The radius shrinks until twice its value fits each side. With width 300, height
                ' 200 and radius 200: 400 > 300 gives radius 150, then 300 > 200 gives radius 100.
                If CInt(TxtLargura.Text) < (M4_Raio.Text * 2) Then
                    M4_Raio.Text = TxtLargura.Text / 2
                End If
                If CInt(TxtAltura.Text) < (M4_Raio.Text * 2) Then
                    M4_Raio.Text = TxtAltura.Text / 2
                End If

                If Altura > Base Then
                    M1_Diametro.Text = Base
                Else
                    M1_Diametro.Text = Altura
                End If
            ' Type 5 simply mirrors both general boxes into its own height and base boxes.
            Case 5
                M5_Altura.Text = TxtAltura.Text
                M5_Base.Text = TxtLargura.Text
            ' Writing M12_Base fires M12_Base_TextChanged and so TextaVal, before the two side
            ' heights are both set to the general height. Tipo_Molde values not listed leave every
            ' type field untouched.
            Case 12
                M12_Base.Text = TxtLargura.Text
                AltEsq = CDbl(TxtAltura.Text)
                AltDir = CDbl(TxtAltura.Text)
        End Select
        ' Any exception from TextaVal is discarded, so leaving the box always completes and the
        ' focus change goes ahead.
        Try
            TextaVal()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Left empty, so the many assignments to TxtAltura elsewhere do not recalculate by themselves.
    ''' Those callers invoke TextaVal on their own.
    ''' </summary>
    Private Sub TxtAltura_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtAltura.TextChanged
    End Sub
    Private Sub TxtLargura_Click(sender As System.Object, e As System.EventArgs) Handles TxtLargura.Click
        TxtLargura.SelectAll()
    End Sub
    ''' <summary>
    ''' Mirrors the height box: the same filter and 6000 cap, with the value kept in Base. Enter
    ''' sends focus back to TxtAltura, so Enter alternates between the two boxes.
    ''' </summary>
    Private Sub TxtLargura_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtLargura.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If
        If IsNumeric(TxtLargura.Text) = True Then
            If CDbl(TxtLargura.Text) > 6000 Then
                TxtLargura.Text = 6000
            End If
            Base = CDbl(TxtLargura.Text)
            If e.KeyChar = Chr(13) Then TxtAltura.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Same sequence as TxtAltura_LostFocus: normalise, cap and store Base, then update the fields
    ''' of the current mould type. This list also covers type 7, and type 2 gets an extra fit check.
    ''' </summary>
    Private Sub TxtLargura_LostFocus(sender As Object, e As System.EventArgs) Handles TxtLargura.LostFocus
        If TxtLargura.Text.Length = 0 Then
            TxtLargura.Text = "0"
            TxtLargura.SelectAll()
        End If
        If IsNumeric(TxtLargura.Text) = True Then
            If CDbl(TxtLargura.Text) > 6000 Then
                TxtLargura.Text = 6000
            End If
            Base = CDbl(TxtLargura.Text)
        End If
        Select Case Tipo_Molde
            Case 1
                ' The two checks may shrink the diameter first, but the final If/Else always
                ' overwrites it. M1_Diametro therefore ends equal to the smaller of Altura and
                ' Base.
                If CInt(TxtLargura.Text) < M1_Diametro.Text Then
                    M1_Diametro.Text = TxtLargura.Text
                End If
                If CInt(TxtAltura.Text) < M1_Diametro.Text Then
                    M1_Diametro.Text = TxtLargura.Text
                End If
                If Altura > Base Then
                    M1_Diametro.Text = Base
                Else
                    M1_Diametro.Text = Altura
                End If
            ' The radius is first set to half the smaller side and then checked against each side
            ' using the whole part of the radius. With Base 201 and Altura 400 it is 100.5; Int
            ' gives 100, and since 201 < 200 is false it stays 100.5.
            Case 2
                If Altura > Base Then
                    M2_Raio.Text = Base / 2
                Else
                    M2_Raio.Text = Altura / 2
                End If
                If CInt(TxtLargura.Text) < Int(M2_Raio.Text) * 2 Then
                    M2_Raio.Text = CInt(TxtLargura.Text) / 2
                End If
                If CInt(TxtAltura.Text) < Int(M2_Raio.Text) * 2 Then
                    M2_Raio.Text = CInt(TxtAltura.Text) / 2
                End If
            ' Same fitting of M3_Diametro as in TxtAltura_LostFocus, followed by the same
            ' assignment of M1_Diametro from the smaller side.
            Case 3
                If CInt(TxtLargura.Text) < M3_Diametro.Text Then
                    M3_Diametro.Text = TxtLargura.Text
                End If
                If CInt(TxtAltura.Text) < M3_Diametro.Text Then
                    M3_Diametro.Text = TxtAltura.Text
                End If
                If Altura > Base Then
                    M1_Diametro.Text = Base
                Else
                    M1_Diametro.Text = Altura
                End If
            ' Same halving of M4_Raio to fit width and height as in the height handler.
            Case 4
                If CInt(TxtLargura.Text) < (M4_Raio.Text * 2) Then
                    M4_Raio.Text = TxtLargura.Text / 2
                End If
                If CInt(TxtAltura.Text) < (M4_Raio.Text * 2) Then
                    M4_Raio.Text = TxtAltura.Text / 2
                End If

                If Altura > Base Then
                    M1_Diametro.Text = Base
                Else
                    M1_Diametro.Text = Altura
                End If
            Case 5
                M5_Altura.Text = TxtAltura.Text
                M5_Base.Text = TxtLargura.Text
            ' Type 7 takes the general height as its left height and resets its right height to 0.
            Case 7
                M7_AlturaEsq.Text = TxtAltura.Text
                M7_AlturaDir.Text = 0
            ' Like the height handler: the width goes into M12_Base, which fires that box's
            ' TextChanged, and both side heights get the general height.
            Case 12
                M12_Base.Text = TxtLargura.Text
                AltEsq = CDbl(TxtAltura.Text)
                AltDir = CDbl(TxtAltura.Text)
        End Select
        Try
            TextaVal()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Empty like TxtAltura_TextChanged; changes to the width box recalculate only through the
    ''' other handlers.
    ''' </summary>
    Private Sub TxtLargura_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtLargura.TextChanged
    End Sub
    Private Sub M11_Raio_Click(sender As System.Object, e As System.EventArgs) Handles M11_Raio.Click
        M11_Raio.SelectAll()
    End Sub
    Private Sub M11_Raio_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles M11_Raio.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Stores the radius and derives the diameter from it. For example, 35 gives Raio 35 and
    ''' Diametro 70. The M12, M13 and M14 radius boxes write the same two fields, so whichever box
    ''' changed last determines them.
    ''' </summary>
    Private Sub M11_Raio_TextChanged(sender As System.Object, e As System.EventArgs) Handles M11_Raio.TextChanged
        If M11_Raio.Text.Length = 0 Then
            M11_Raio.Text = "0"
            M11_Raio.SelectAll()
        End If
        If IsNumeric(M11_Raio.Text) = True Then
            Raio = CDbl(M11_Raio.Text)
            Diametro = Raio * 2
        Else
            M11_Raio.Text = 0
        End If
        TextaVal()
    End Sub
    Private Sub M12_Raio_Click(sender As System.Object, e As System.EventArgs) Handles M12_Raio.Click
        M12_Raio.SelectAll()
    End Sub
    Private Sub M12_Raio_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles M12_Raio.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same radius and diameter update as M11_Raio_TextChanged, shared through the same fields.
    ''' </summary>
    Private Sub M12_Raio_TextChanged(sender As System.Object, e As System.EventArgs) Handles M12_Raio.TextChanged
        If M12_Raio.Text.Length = 0 Then
            M12_Raio.Text = "0"
            M12_Raio.SelectAll()
        End If
        If IsNumeric(M12_Raio.Text) = True Then
            Raio = CDbl(M12_Raio.Text)
            Diametro = Raio * 2
        Else
            M12_Raio.Text = 0
        End If
        TextaVal()
    End Sub
    Private Sub M13_Raio_Click(sender As System.Object, e As System.EventArgs) Handles M13_Raio.Click
        M13_Raio.SelectAll()
    End Sub
    Private Sub M13_Raio_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles M13_Raio.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If

    End Sub
    ''' <summary>
    ''' Same radius and diameter update, driven by the type 13 box.
    ''' </summary>
    Private Sub M13_Raio_TextChanged(sender As System.Object, e As System.EventArgs) Handles M13_Raio.TextChanged
        If M13_Raio.Text.Length = 0 Then
            M13_Raio.Text = "0"
            M13_Raio.SelectAll()
        End If
        If IsNumeric(M13_Raio.Text) = True Then
            Raio = CDbl(M13_Raio.Text)
            Diametro = Raio * 2
        Else
            M13_Raio.Text = 0
        End If
        TextaVal()
    End Sub
    Private Sub M14_Raio_Click(sender As System.Object, e As System.EventArgs) Handles M14_Raio.Click
        M14_Raio.SelectAll()
    End Sub
    Private Sub M14_Raio_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles M14_Raio.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If

    End Sub
    ''' <summary>
    ''' Same radius and diameter update, driven by the type 14 box.
    ''' </summary>
    Private Sub M14_Raio_TextChanged(sender As System.Object, e As System.EventArgs) Handles M14_Raio.TextChanged
        If M14_Raio.Text.Length = 0 Then
            M14_Raio.Text = "0"
            M14_Raio.SelectAll()
        End If
        If IsNumeric(M14_Raio.Text) = True Then
            Raio = CDbl(M14_Raio.Text)
            Diametro = Raio * 2
        Else
            M14_Raio.Text = 0
        End If
        TextaVal()
    End Sub
    Private Sub M17_Altura1_Click(sender As System.Object, e As System.EventArgs) Handles M17_Altura1.Click
        M17_Altura1.SelectAll()
    End Sub
    Private Sub M17_Altura1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles M17_Altura1.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Reads both side heights on every change, because either one may have been edited. The larger
    ''' side becomes the general height, so 120 and 90 give 120, and equal values take the second
    ''' box. The width box is also refreshed from M17_Base.
    ''' </summary>
    Private Sub M17_Altura1_TextChanged(sender As System.Object, e As System.EventArgs) Handles M17_Altura1.TextChanged
        If M17_Altura1.Text.Length = 0 Then
            M17_Altura1.Text = "0"
            M17_Altura1.SelectAll()
        End If
        If IsNumeric(M17_Altura1.Text) = True Then
            AltEsq = CDbl(M17_Altura1.Text)
        Else
            M17_Altura1.Text = 0
        End If
        If IsNumeric(M17_Altura2.Text) = True Then
            AltDir = CDbl(M17_Altura2.Text)
        Else
            M17_Altura2.Text = 0
        End If
        ' CInt works here because KeyPress and the resets above leave only whole numbers in both
        ' boxes.
        If CInt(M17_Altura1.Text) > CInt(M17_Altura2.Text) Then
            TxtAltura.Text = M17_Altura1.Text
        Else
            TxtAltura.Text = M17_Altura2.Text
        End If
        TxtLargura.Text = M17_Base.Text
        TextaVal()
    End Sub
    Private Sub M17_Altura2_Click(sender As System.Object, e As System.EventArgs) Handles M17_Altura2.Click
        M17_Altura2.SelectAll()
    End Sub
    Private Sub M17_Altura2_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles M17_Altura2.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same two-sided update as M17_Altura1_TextChanged, but the width box is not refreshed from
    ''' M17_Base here.
    ''' </summary>
    Private Sub M17_Altura2_TextChanged(sender As System.Object, e As System.EventArgs) Handles M17_Altura2.TextChanged
        If M17_Altura2.Text.Length = 0 Then
            M17_Altura2.Text = "0"
            M17_Altura2.SelectAll()
        End If
        If IsNumeric(M17_Altura1.Text) = True Then
            AltEsq = CDbl(M17_Altura1.Text)
        Else
            M17_Altura1.Text = 0
        End If
        If IsNumeric(M17_Altura2.Text) = True Then
            AltDir = CDbl(M17_Altura2.Text)
        Else
            M17_Altura2.Text = 0
        End If
        If CInt(M17_Altura1.Text) > CInt(M17_Altura2.Text) Then
            TxtAltura.Text = M17_Altura1.Text
        Else
            TxtAltura.Text = M17_Altura2.Text
        End If
        TextaVal()
    End Sub
    Private Sub M18_Altura1_Click(sender As System.Object, e As System.EventArgs) Handles M18_Altura1.Click
        M18_Altura1.SelectAll()
    End Sub
    Private Sub M18_Altura1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles M18_Altura1.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' The type 18 pair behaves like type 17: both sides go into AltEsq and AltDir, and the larger
    ''' one becomes the general height.
    ''' </summary>
    Private Sub M18_Altura1_TextChanged(sender As System.Object, e As System.EventArgs) Handles M18_Altura1.TextChanged
        If M18_Altura1.Text.Length = 0 Then
            M18_Altura1.Text = "0"
            M18_Altura1.SelectAll()
        End If
        If IsNumeric(M18_Altura1.Text) = True Then
            AltEsq = CDbl(M18_Altura1.Text)
        Else
            M18_Altura1.Text = 0
        End If
        If IsNumeric(M18_Altura2.Text) = True Then
            AltDir = CDbl(M18_Altura2.Text)
        Else
            M18_Altura2.Text = 0
        End If
        If CInt(M18_Altura1.Text) > CInt(M18_Altura2.Text) Then
            TxtAltura.Text = M18_Altura1.Text
        Else
            TxtAltura.Text = M18_Altura2.Text
        End If
        TextaVal()
    End Sub
    Private Sub M18_Altura2_Click(sender As System.Object, e As System.EventArgs) Handles M18_Altura2.Click
        M18_Altura2.SelectAll()
    End Sub
    Private Sub M18_Altura2_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles M18_Altura2.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Mirror of M18_Altura1_TextChanged, run when the second side changes.
    ''' </summary>
    Private Sub M18_Altura2_TextChanged(sender As System.Object, e As System.EventArgs) Handles M18_Altura2.TextChanged
        If M18_Altura2.Text.Length = 0 Then
            M18_Altura2.Text = "0"
            M18_Altura2.SelectAll()
        End If
        If IsNumeric(M18_Altura1.Text) = True Then
            AltEsq = CDbl(M18_Altura1.Text)
        Else
            M18_Altura1.Text = 0
        End If
        If IsNumeric(M18_Altura2.Text) = True Then
            AltDir = CDbl(M18_Altura2.Text)
        Else
            M18_Altura2.Text = 0
        End If
        If CInt(M18_Altura1.Text) > CInt(M18_Altura2.Text) Then
            TxtAltura.Text = M18_Altura1.Text
        Else
            TxtAltura.Text = M18_Altura2.Text
        End If
        TextaVal()
    End Sub
    Private Sub M19_LargSup_Click(sender As System.Object, e As System.EventArgs) Handles M19_LargSup.Click
        M19_LargSup.SelectAll()
    End Sub
    Private Sub M19_LargSup_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles M19_LargSup.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' The upper width is kept in AltEsq, the same field other types use for a left height.
    ''' </summary>
    Private Sub M19_LargSup_TextChanged(sender As System.Object, e As System.EventArgs) Handles M19_LargSup.TextChanged
        If M19_LargSup.Text.Length = 0 Then
            M19_LargSup.Text = "0"
            M19_LargSup.SelectAll()
        End If
        If IsNumeric(M19_LargSup.Text) = True Then
            AltEsq = CDbl(M19_LargSup.Text)
        Else
            M19_LargSup.Text = 0
        End If
        TextaVal()
    End Sub
    Private Sub M19_LargInf_Click(sender As System.Object, e As System.EventArgs) Handles M19_LargInf.Click
        M19_LargInf.SelectAll()
    End Sub
    Private Sub M19_LargInf_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles M19_LargInf.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' The lower width is kept in AltDir, the field other types use for a right height.
    ''' </summary>
    Private Sub M19_LargInf_TextChanged(sender As System.Object, e As System.EventArgs) Handles M19_LargInf.TextChanged
        If M19_LargInf.Text.Length = 0 Then
            M19_LargInf.Text = "0"
            M19_LargInf.SelectAll()
        End If
        If IsNumeric(M19_LargInf.Text) = True Then
            AltDir = CDbl(M19_LargInf.Text)
        Else
            M19_LargInf.Text = 0
        End If
        TextaVal()
    End Sub
    Private Sub M20_AngEnt_Click(sender As System.Object, e As System.EventArgs) Handles M20_AngEnt.Click
        M20_AngEnt.SelectAll()
    End Sub
    Private Sub M20_AngEnt_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles M20_AngEnt.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' An angle outside 0 to 180 resets the box to 0. That nested TextChanged run stores AnguloEnt
    ''' = 0, so this outer run also computes with 0.
    ''' </summary>
    Private Sub M20_AngEnt_TextChanged(sender As System.Object, e As System.EventArgs) Handles M20_AngEnt.TextChanged
        Dim senoent As Double

        If M20_AngEnt.Text.Length = 0 Then
            M20_AngEnt.Text = "0"
            M20_AngEnt.SelectAll()
        End If
        If IsNumeric(M20_AngEnt.Text) = True Then
            AnguloEnt = CDbl(M20_AngEnt.Text)
            If AnguloEnt < 0 Or AnguloEnt > 180 Then
                M20_AngEnt.Text = 0
            End If
        Else
            M20_AngEnt.Text = 0
        End If
        ' Converts degrees to radians, then keeps the sine rounded to three decimals.
        senoent = AnguloEnt * Math.PI / 180
        senoent = Math.Round(Math.Sin(senoent), 3, MidpointRounding.AwayFromZero)
        ' Height is the entry measure times the rounded sine. Angle 30 with entry 500 gives 0.5 ×
        ' 500 = 250; angle 45 gives 0.707 × 500 = 353.5.
        TxtAltura.Text = M20_Med_Entrada.Text * senoent
        TextaVal()

    End Sub
    Private Sub M20_Base_Click(sender As System.Object, e As System.EventArgs) Handles M20_Base.Click
        M20_Base.SelectAll()
    End Sub
    ''' <summary>
    ''' The Handles clause attaches this handler and the next one to M20_Base, whatever their names
    ''' suggest.
    ''' </summary>
    Private Sub M20_AngSaida_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles M20_Base.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Only replaces an empty M20_Base with "0" and recalculates; no field is stored.
    ''' </summary>
    Private Sub M20_AngSaida_TextChanged(sender As System.Object, e As System.EventArgs) Handles M20_Base.TextChanged
        If M20_Base.Text.Length = 0 Then
            M20_Base.Text = "0"
            M20_Base.SelectAll()
        End If
        TextaVal()
    End Sub
    Private Sub M21_Flecha_Click(sender As System.Object, e As System.EventArgs) Handles M21_Flecha.Click
        M21_Flecha.SelectAll()
    End Sub
    Private Sub M21_Flecha_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles M21_Flecha.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Stores the value in Flecha, falling back to 0 for non-numeric text.
    ''' </summary>
    Private Sub M21_Flecha_TextChanged(sender As System.Object, e As System.EventArgs) Handles M21_Flecha.TextChanged
        If M21_Flecha.Text.Length = 0 Then
            M21_Flecha.Text = "0"
            M21_Flecha.SelectAll()
        End If
        If IsNumeric(M21_Flecha.Text) = True Then
            Flecha = CDbl(M21_Flecha.Text)
        Else
            M21_Flecha.Text = 0
        End If
        TextaVal()
    End Sub
    Private Sub M21_Altura1_Click(sender As System.Object, e As System.EventArgs) Handles M21_Altura1.Click
        M21_Altura1.SelectAll()
    End Sub
    Private Sub M21_Altura1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles M21_Altura1.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Stores both side heights like M17, but leaves the general height box unchanged.
    ''' </summary>
    Private Sub M21_Altura1_TextChanged(sender As System.Object, e As System.EventArgs) Handles M21_Altura1.TextChanged
        If M21_Altura1.Text.Length = 0 Then
            M21_Altura1.Text = "0"
            M21_Altura1.SelectAll()
        End If
        If IsNumeric(M21_Altura1.Text) = True Then
            AltEsq = CDbl(M21_Altura1.Text)
        Else
            M21_Altura1.Text = 0
        End If
        If IsNumeric(M21_Altura2.Text) = True Then
            AltDir = CDbl(M21_Altura2.Text)
        Else
            M21_Altura2.Text = 0
        End If
        TextaVal()
    End Sub
    Private Sub M21_Altura2_Click(sender As System.Object, e As System.EventArgs) Handles M21_Altura2.Click
        M21_Altura2.SelectAll()
    End Sub
    ''' <summary>
    ''' Converts with no IsNumeric check, so the text must already be numeric for CDbl to succeed;
    ''' otherwise it throws InvalidCastException.
    ''' </summary>
    Private Sub M21_Altura2_TextChanged(sender As System.Object, e As System.EventArgs) Handles M21_Altura2.TextChanged
        If M21_Altura2.Text.Length = 0 Then
            M21_Altura2.Text = "0"
            M21_Altura2.SelectAll()
        End If
        AltDir = CDbl(M21_Altura2.Text)
        TextaVal()
    End Sub
    Private Sub M22_LargSup_Click(sender As System.Object, e As System.EventArgs) Handles M22_LargSup.Click
        M22_LargSup.SelectAll()
    End Sub
    ''' <summary>
    ''' Same digits-and-control-keys filter as the other boxes.
    ''' </summary>
    Private Sub M22_LargSup_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles M22_LargSup.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If
    End Sub
End Class
