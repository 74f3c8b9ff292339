' Draws a grid preview of decorative profile pieces and fills the cut list for them.
' Calcula_Perfil_Linhas2D paints rows (pieces A and B) and columns (pieces C and D) on a new
' bitmap sized to Painel, and swaps that bitmap into the control. It then fills two parallel sets
' of measure and quantity boxes from LargVD, AltVD, Desconto_Topos and the two counters. btnOK is
' enabled only when at least one counter is above zero. Get_Desconta_Topos separately reads one
' flag from the configuracoes table.
Imports System.Data.SqlClient

Partial Public Class Draw_Perfil
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' ExecuteScalar returns the first column of the first row. An empty table yields Nothing,
    ''' which CType turns into False. Any exception shows a warning and leaves the result False.
    ''' </summary>
    Private Function Get_Desconta_Topos()
        Dim cn As SqlConnection = Nothing
        Dim desc As Boolean = False
        Dim connectionString = My.Settings.BrirobexConnectionString
        Try
            cn = New SqlConnection(connectionString)
            Dim cmd As New SqlCommand
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "SELECT Desconta_Topos_Perfil from configuracoes"
            cmd.Connection = cn
            'Abrindo Conexão
            cn.Open()
            desc = CType(cmd.ExecuteScalar(), Boolean)
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao verificar se desconta topos ao perfil decorativo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            cn.Close()
        End Try
        Return desc
    End Function

    ''' <summary>
    ''' NPerfilAlt sets how many rows are drawn and NPerfilLarg how many columns. Lines sit at equal
    ''' spacing, so n lines split the panel into n+1 cells.
    ''' </summary>
    Private Sub Calcula_Perfil_Linhas2D()

        Dim bmp As New Bitmap(Me.Painel.Width, Me.Painel.Height) ' Create the image.
        Dim grx As Graphics = Graphics.FromImage(bmp) ' Make a Graphics object for the result Bitmap.

        grx.Clear(Color.White)
        Dim VDY As Double
        Dim VDX As Double

        ' The spacing divides by count + 1. For example, a 300 px panel with 2 rows gives VDY =
        ' 100, so rows fall at y = 100 and y = 200.
        VDY = CDec(Me.Painel.Height) / (Me.NPerfilAlt.Value + 1)
        Dim a As Double = VDY
        Dim b As Double = VDY

        Dim c As Double = VDY
        Dim c2 As Double = c
        Dim a2 As Double = c

        VDX = CDec(Me.Painel.Width) / (Me.NPerfilLarg.Value + 1)

        Dim d As Double = VDY
        Dim e As Double = VDY
        Dim f1 As Double = VDX
        Dim f2 As Double = f1
        Dim d2 As Double = f1

        Dim x As Integer = 0
        Dim k As Integer = 0
        Dim y As Integer = 0


        Dim PenHorizontalUm As Pen
        If Me.chkA.CheckState = CheckState.Checked Then
            PenHorizontalUm = New Pen(Color.Red, 2)
        Else
            PenHorizontalUm = New Pen(Color.Black, 2)
        End If

        Dim PenHorizontalDois As Pen
        If Me.chkB.CheckState = CheckState.Checked Then
            PenHorizontalDois = New Pen(Color.Blue, 2)
        Else
            PenHorizontalDois = New Pen(Color.Black, 2)
        End If

        Dim PenVerticalUm As Pen
        If Me.chkC.CheckState = CheckState.Checked Then
            PenVerticalUm = New Pen(Color.Green, 2)
        Else
            PenVerticalUm = New Pen(Color.Black, 2)
        End If

        Dim PenVerticalDois As Pen
        If Me.chkD.CheckState = CheckState.Checked Then
            PenVerticalDois = New Pen(Color.Yellow, 2)
        Else
            PenVerticalDois = New Pen(Color.Black, 2)
        End If

        ' Each pass draws one row at height VDY and then steps VDY down by one cell (c).
        For x = 0 To Me.NPerfilAlt.Value - 1
            ' With no columns, each row is one full-width thin rectangle, red when chkA is
            ' checked, with a single A label.
            If Me.NPerfilLarg.Value = 0 Then
                If Me.chkA.CheckState = CheckState.Checked Then
                    grx.DrawRectangle(Pens.Red, 0, CInt(VDY) - 3, Me.Painel.Width, 1)
                Else
                    grx.DrawRectangle(Pens.Black, 0, CInt(VDY) - 3, Me.Painel.Width, 1)
                End If
                If x < Me.NPerfilAlt.Value Then grx.DrawString("A", Me.F, Brushes.DarkRed, (CInt(f1) - 6) / 2, CInt(VDY) - 12)
            Else
                ' The row's first cell, from 0 to f1, is drawn with the A pen. Its mirror in the
                ' last cell is drawn after the inner loops.
                grx.DrawLine(PenHorizontalUm, 0, CInt(VDY), CInt(f1), CInt(VDY))
                If x < Me.NPerfilAlt.Value Then grx.DrawString("A", Me.F, Brushes.DarkRed, (CInt(f1) - 6) / 2, CInt(VDY) - 12)
                ' The inner segments go column by column, and each column walks every row height
                ' b, starting again from a. The B pen covers from d2 to d2 + f2.
                For y = 0 To Me.NPerfilLarg.Value - 1
                    k = 0
                    b = a
                    For k = 0 To Me.NPerfilAlt.Value - 1
                        grx.DrawLine(PenHorizontalDois, CInt(d2), CInt(b), CInt(d2) + CInt(f2), CInt(b))
                        ' The last column pass gets no B labels.
                        If y < Int(Me.NPerfilLarg.Value) - 1 Then grx.DrawString("B", Me.F, Brushes.DarkRed, CInt(d2) + CInt(f2) / 2, CInt(b) - 12)
                        b = a + b
                    Next
                    d2 = f2 + d2
                Next
                ' This is the closing A segment, from Width - f1 to the right edge of the panel.
                grx.DrawLine(PenHorizontalUm, Me.Painel.Width - CInt(f1), CInt(VDY), Me.Painel.Width, CInt(VDY))
                grx.DrawLine(PenHorizontalUm, Me.Painel.Width - CInt(f1), CInt(VDY), Me.Painel.Width - CInt(f2), CInt(VDY))
                grx.DrawLine(PenHorizontalUm, Me.Painel.Width - CInt(f1), CInt(VDY), Me.Painel.Width - CInt(f2), CInt(VDY))
                If x < Me.NPerfilAlt.Value Then grx.DrawString("A", Me.F, Brushes.DarkRed, Me.Painel.Width - CInt(f1) / 2 + 6, CInt(VDY) - 12)
            End If
            VDY = c + VDY

        Next

        ' Both loops change the spacing variables, so they are reset from the panel size before
        ' the vertical pass.
        VDY = CDec(Me.Painel.Height) / (Me.NPerfilAlt.Value + 1)
        a = VDY
        b = VDY
        c = VDY
        c2 = c
        a2 = c

        VDX = CDec(Me.Painel.Width) / (Me.NPerfilLarg.Value + 1)

        d = VDX
        e = VDX
        f1 = VDX
        f2 = f1
        d2 = f1



        ' This mirrors the row pass for columns. The C pen is used at the top and bottom cells of
        ' each column, and the D pen between them.
        For x = 0 To Me.NPerfilLarg.Value - 1
            If Me.NPerfilAlt.Value = 0 Then
                If Me.chkC.CheckState = CheckState.Checked Then
                    grx.DrawRectangle(Pens.YellowGreen, CInt(VDX) - 3, 0, 1, Me.Painel.Height)
                Else
                    grx.DrawRectangle(Pens.Black, CInt(VDX) - 3, 0, 1, Me.Painel.Height)
                End If
            Else
                grx.DrawLine(PenVerticalUm, CInt(VDX), 0, CInt(VDX), CInt(c))
                grx.DrawString("C", Me.F, Brushes.DarkRed, CInt(VDX) + 2, CInt(c) / 2 - 6)
                For y = 0 To Me.NPerfilAlt.Value - 1
                    k = 0
                    e = d
                    For k = 0 To Me.NPerfilLarg.Value - 1
                        grx.DrawLine(PenVerticalDois, CInt(e), CInt(a2), CInt(e), CInt(a2) + CInt(c2))
                        If y < Int(Me.NPerfilAlt.Value) - 1 Then grx.DrawString("D", Me.F, Brushes.DarkRed, CInt(e) + 2, CInt(a2) + CInt(a) / 2)
                        e = d + e
                    Next
                    a2 = c2 + a2
                Next

                grx.DrawLine(PenVerticalUm, CInt(VDX), Me.Painel.Height - CInt(c), CInt(VDX), Me.Painel.Height)
                grx.DrawString("C", Me.F, Brushes.DarkRed, CInt(VDX) + 1, Me.Painel.Height - CInt(c) / 2 - 6)
            End If
            ' The bottom C label is drawn for every column, including when there are no rows.
            grx.DrawString("C", Me.F, Brushes.DarkRed, CInt(VDX) + 1, Me.Painel.Height - CInt(c) / 2 - 6)
            VDX = f1 + VDX
        Next


        ' The Graphics object and the four pens are released once drawing is finished. The bitmap
        ' itself is kept because Painel now shows it.
        grx.Dispose()
        PenHorizontalUm.Dispose()
        PenHorizontalDois.Dispose()
        PenVerticalUm.Dispose()
        PenVerticalDois.Dispose()
        ' The new image is assigned before the old one is disposed, so Painel never holds a
        ' disposed image.
        Dim oldImage As Image = Me.Painel.Image
        Me.Painel.Image = bmp
        If oldImage IsNot Nothing Then oldImage.Dispose()

        ' With rows only, each A piece spans the full width less Desconto_Topos. For example,
        ' LargVD 1000 and Desconto_Topos 20 give "980 mm".
        If Me.NPerfilLarg.Value = 0 And Me.NPerfilAlt.Value > 0 Then
            Me.Med_BTextBox.Text = "0"
            Me.Med_DTextBox.Text = "0"


            Me.Med_ATextBox.Text = CStr(CDbl(Me.LargVD) - Me.Desconto_Topos) & " mm"
            Me.Med_CTextBox.Text = "0"


            Me.Quant_ATextBox.Text = Me.NPerfilAlt.Value.ToString
            Me.Quant_BTextBox.Text = "0"
            Me.Quant_CTextBox.Text = "0"
            Me.Quant_DTextBox.Text = "0"


            Me.Med_B2TextBox.Text = "0"
            Me.Med_D2TextBox.Text = "0"


            ' The second set takes a fixed 26 off instead of Desconto_Topos. With LargVD 1000 that
            ' gives "974 mm".
            Me.Med_A2TextBox.Text = CStr(Me.LargVD - 26.0) & " mm"
            Me.Med_C2TextBox.Text = "0"

            Me.Quant_A2TextBox.Text = Me.NPerfilAlt.Value.ToString
            Me.Quant_B2TextBox.Text = "0"
            Me.Quant_C2TextBox.Text = "0"
            Me.Quant_D2TextBox.Text = "0"

            Me.btnOK.Enabled = True
            Exit Sub
        End If
        ' With columns only, the C pieces span the full height, mirroring the rows-only case.
        If Me.NPerfilLarg.Value > 0 And Me.NPerfilAlt.Value = 0 Then
            Me.Med_BTextBox.Text = "0"
            Me.Med_DTextBox.Text = "0"

            Me.Med_ATextBox.Text = "0"
            Me.Med_CTextBox.Text = CStr(CDbl(Me.AltVD) - Me.Desconto_Topos) & " mm"

            Me.Quant_ATextBox.Text = "0"
            Me.Quant_BTextBox.Text = "0"
            Me.Quant_CTextBox.Text = Me.NPerfilLarg.Value.ToString
            Me.Quant_DTextBox.Text = "0"

            Me.Med_B2TextBox.Text = "0"
            Me.Med_D2TextBox.Text = "0"


            Me.Med_A2TextBox.Text = "0"
            Me.Med_C2TextBox.Text = CStr(Me.AltVD - 26.0) & " mm"

            Me.Quant_A2TextBox.Text = "0"
            Me.Quant_B2TextBox.Text = "0"
            Me.Quant_C2TextBox.Text = Me.NPerfilLarg.Value.ToString
            Me.Quant_D2TextBox.Text = "0"

            Me.btnOK.Enabled = True
            Exit Sub
        End If

        ' With both counters above zero, B is one cell width and D is one cell height, each
        ' rounded to 3 decimals. For example, LargVD 1000 with 3 columns gives B = 250 mm.
        If Me.NPerfilLarg.Value > 0 And Me.NPerfilAlt.Value > 0 Then
            Me.Med_BTextBox.Text = CStr(Math.Round(Me.LargVD / CDbl(Me.NPerfilLarg.Value + 1), 3, MidpointRounding.AwayFromZero)) & " mm"
            Me.Med_DTextBox.Text = CStr(Math.Round(Me.AltVD / CDbl(Me.NPerfilAlt.Value + 1), 3, MidpointRounding.AwayFromZero)) & " mm"

            ' A and C parse the B and D text back, so B and D must be written first. Removing "mm"
            ' leaves "250 ", which CDbl still reads. With Desconto_Topos 20, A becomes 240 mm.
            Me.Med_ATextBox.Text = CStr(CDbl(Me.Med_BTextBox.Text.Replace("mm", "")) - (Me.Desconto_Topos / 2)) & " mm"
            Me.Med_CTextBox.Text = CStr(CDbl(Me.Med_DTextBox.Text.Replace("mm", "")) - (Me.Desconto_Topos / 2)) & " mm"

            ' Each row has two end pieces (A) and columns - 1 inner pieces (B), and each column
            ' works the same way for C and D. With 3 columns and 2 rows this gives A=4, B=4, C=6,
            ' D=3.
            Me.Quant_ATextBox.Text = Me.NPerfilAlt.Value * 2
            Me.Quant_BTextBox.Text = (Me.NPerfilLarg.Value - 1) * Me.NPerfilAlt.Value
            Me.Quant_CTextBox.Text = CDbl(Me.NPerfilLarg.Value) * 2
            Me.Quant_DTextBox.Text = (Me.NPerfilAlt.Value - 1) * Me.NPerfilLarg.Value

            ' These zeroing checks must come after A and C are computed. With one row, Quant_D is
            ' 0 and Med_D becomes "0", but C was already taken from the real D value.
            If Me.Quant_ATextBox.Text = "0" Then Me.Med_ATextBox.Text = "0"
            If Me.Quant_BTextBox.Text = "0" Then Me.Med_BTextBox.Text = "0"
            If Me.Quant_CTextBox.Text = "0" Then Me.Med_CTextBox.Text = "0"
            If Me.Quant_DTextBox.Text = "0" Then Me.Med_DTextBox.Text = "0"


            Me.Med_B2TextBox.Text = CStr(Math.Round(Me.LargVD / CDbl(Me.NPerfilLarg.Value + 1), 3, MidpointRounding.AwayFromZero)) & " mm"
            Me.Med_D2TextBox.Text = CStr(Math.Round(Me.AltVD / CDbl(Me.NPerfilAlt.Value + 1), 3, MidpointRounding.AwayFromZero)) & " mm"


            ' The second set takes half of 26 from each cell measure, so 250 mm becomes 237 mm.
            Me.Med_A2TextBox.Text = (CDbl(CStr(Me.Med_B2TextBox.Text.Replace("mm", ""))) - 13) & " mm"
            Me.Med_C2TextBox.Text = (CDbl(CStr(Me.Med_D2TextBox.Text.Replace("mm", ""))) - 13) & " mm"

            Me.Quant_A2TextBox.Text = Me.NPerfilAlt.Value * 2
            Me.Quant_B2TextBox.Text = (Me.NPerfilLarg.Value - 1) * Me.NPerfilAlt.Value
            Me.Quant_C2TextBox.Text = CDbl(Me.NPerfilLarg.Value) * 2
            Me.Quant_D2TextBox.Text = (Me.NPerfilAlt.Value - 1) * Me.NPerfilLarg.Value

            If Me.Quant_A2TextBox.Text = "0" Then Me.Med_A2TextBox.Text = "0"
            If Me.Quant_B2TextBox.Text = "0" Then Me.Med_B2TextBox.Text = "0"
            If Me.Quant_C2TextBox.Text = "0" Then Me.Med_C2TextBox.Text = "0"
            If Me.Quant_D2TextBox.Text = "0" Then Me.Med_D2TextBox.Text = "0"

            Me.btnOK.Enabled = True

            Exit Sub
        End If

        ' With neither rows nor columns there is nothing to cut, so every box is zeroed and OK is
        ' disabled.
        If Me.NPerfilLarg.Value = 0 And Me.NPerfilAlt.Value = 0 Then
            Me.Med_BTextBox.Text = "0"
            Me.Med_DTextBox.Text = "0"
            Me.Med_ATextBox.Text = "0"
            Me.Med_CTextBox.Text = "0"
            Me.Quant_ATextBox.Text = "0"
            Me.Quant_BTextBox.Text = "0"
            Me.Quant_CTextBox.Text = "0"
            Me.Quant_DTextBox.Text = "0"
            Me.Med_B2TextBox.Text = "0"
            Me.Med_D2TextBox.Text = "0"
            Me.Med_A2TextBox.Text = "0"
            Me.Med_C2TextBox.Text = "0"
            Me.Quant_A2TextBox.Text = "0"
            Me.Quant_B2TextBox.Text = "0"
            Me.Quant_C2TextBox.Text = "0"
            Me.Quant_D2TextBox.Text = "0"
            Me.btnOK.Enabled = False
        End If

    End Sub

End Class
