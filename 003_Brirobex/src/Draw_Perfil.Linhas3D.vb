' Draws a preview of a grid of profile bars into an off-screen bitmap, then fills in lengths and
' piece counts for that grid. Calcula_Perfil_Linhas3D spaces NPerfilAlt rows and NPerfilLarg
' columns evenly across Painel. A first pass draws the horizontal pieces: A at the left and right
' edges and B between columns. A second pass draws the vertical pieces: C at the top and bottom
' and D between rows. chkA to chkD switch each kind between filled colored shapes and black
' outlines. The finished bitmap replaces Painel's image, and the same two counts, with LargVD,
' AltVD and Desconto_Topos, then set the Med_/Quant_ text boxes and btnOK.
#Region "Imports"

Imports Brirobex.Ferramentas
Imports Brirobex.DesignerFerramentas

Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.SuperGrid

Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.Drawing

#End Region

Partial Public Class Draw_Perfil : Inherits DevComponents.DotNetBar.Office2007Form

#Region "Desenhar Perfil 3D"

    ''' <summary>
    ''' Redraws the whole grid from scratch on every call and rewrites all sixteen measurement and
    ''' quantity boxes, so it can be called again whenever a count, a checkbox or the panel changes.
    ''' </summary>
    Private Sub Calcula_Perfil_Linhas3D()
        ' In the horizontal pass, i is the y of the row being drawn and l is the fixed row step
        ' added to it. n is the running y of the inner B rows, restarted from k.
        Dim i As Double
        Dim j As Double
        Dim k As Double
        Dim l As Double
        Dim n As Double
        Dim p As Double
        Dim q As Double

        ' w is the column spacing. In the vertical pass it is also the running x of the column
        ' being drawn, advanced by z.
        Dim w As Double

        Dim x As Double
        Dim y As Double
        Dim z As Double
        ' by and z keep the column spacing while cm advances across columns in the horizontal
        ' pass. In the vertical pass x is the spacing and y the running x.
        Dim by As Double
        Dim cm As Double

        ' The bitmap matches the panel's current client size. A zero width or height makes the
        ' Bitmap constructor throw.
        Dim bit As System.Drawing.Bitmap = New System.Drawing.Bitmap(Painel.Width, Painel.Height)
        Dim g As Graphics = Graphics.FromImage(bit)
        Dim aa As Integer = 0
        Dim ab As Integer = 0
        Dim ut As Integer = 0

        g.Clear(Color.White)
        ' The `/` operator gives floating division, so rows sit at multiples of Height/(count+1).
        ' For example, a height of 300 with 2 rows gives a spacing of 100, and rows are drawn at
        ' y=100 and y=200.
        i = CDbl(Painel.Height / (NPerfilAlt.Value + 1))
        j = i
        k = i
        l = i
        n = l
        p = l
        q = p
        ' Width/(columns+1) works the same way. A width of 400 with 3 columns puts the columns at
        ' x=100, 200 and 300.
        w = CDbl(Painel.Width / (NPerfilLarg.Value + 1))
        x = i
        y = i
        z = w
        by = z
        cm = z
        Dim mAL As Pen = New Pen(Color.Black, 1)
        Dim mT As Pen = New Pen(Color.Black, 1)
        Dim mL As Pen = New Pen(Color.Black, 1)
        Dim mP As Pen = New Pen(Color.Black, 1)
        ' The black pen created just above is released before mAL is recreated in a color chosen
        ' by chkA.
        mAL.Dispose()
        If chkA.CheckState = CheckState.Checked Then mAL = New Pen(Color.Red, 1) Else mAL = New Pen(Color.Black, 1)
        ' With zero rows the range is 0 To -1, so no horizontal pieces are drawn.
        For aa = 0 To (NPerfilAlt.Value - 1)
            ' With no columns, each row becomes a single bar across the full panel width, 6 px
            ' tall and centered on the row.
            If NPerfilLarg.Value = 0 Then
                If chkA.CheckState = CheckState.Checked Then
                    g.FillRectangle(Brushes.Red, 0, CInt(i) - 3, Painel.Width, 6)
                Else
                    g.DrawRectangle(Pens.Black, 0, CInt(i) - 3, Painel.Width, 6)
                End If
                If aa < NPerfilAlt.Value Then
                    g.DrawString("A", F, Brushes.DarkRed, (CInt(z) - 6) / 2, CInt(i) - 12)
                End If
            Else
                If chkA.CheckState = CheckState.Checked Then
                    ' A small red triangle whose tip touches (z, i) marks the end of the left A
                    ' piece at the first column.
                    Dim Seta_Ponta11 As New PointF(CInt(z) - 4, CInt(i) - 4)
                    Dim Seta_Ponta12 As New PointF(CInt(z) - 3, CInt(i) + 3)
                    Dim Seta_Ponta13 As New PointF(CInt(z), CInt(i))
                    Dim SetaPonta_1() As PointF = New PointF() {Seta_Ponta11, Seta_Ponta12, Seta_Ponta13}
                    g.FillPolygon(System.Drawing.Brushes.Red, SetaPonta_1, Drawing.Drawing2D.FillMode.Alternate)

                    ' From the second row on, and only when chkD is also checked, a blue triangle
                    ' is added at the same tip.
                    If aa <> 0 Then
                        Dim Seta_Ponta14 As New PointF(CInt(z) + 3, CInt(i) - 3)
                        Dim SetaPonta_2() As PointF = New PointF() {Seta_Ponta11, Seta_Ponta14, Seta_Ponta13}
                        If chkD.CheckState = CheckState.Checked Then g.FillPolygon(System.Drawing.Brushes.Blue, SetaPonta_2, Drawing.Drawing2D.FillMode.Alternate)
                    End If

                    If aa < NPerfilAlt.Value Then
                        ' The filled left piece stops 3 px short of the column so the arrow tip
                        ' stays visible.
                        g.FillRectangle(Brushes.Red, 0, CInt(i) - 3, CInt(w) - 3, 6)
                    End If
                Else
                    g.DrawLine(mAL, 0, CInt(i) - 3, CInt(z) - 3, CInt(i) - 3)
                    g.DrawLine(mAL, 0, CInt(i) + 3, CInt(z) - 3, CInt(i) + 3)
                    g.DrawLine(mAL, CInt(z) - 3, CInt(i) - 3, CInt(z), CInt(i))
                    g.DrawLine(mAL, CInt(z) - 3, CInt(i) + 3, CInt(z), CInt(i))
                End If
                If aa < NPerfilAlt.Value Then
                    g.DrawString("A", F, Brushes.DarkRed, (CInt(z) - 6) / 2, CInt(i) - 12)
                End If
                ' For each column, n restarts at the first row, and a B piece is drawn from column
                ' cm to the next column at cm+by for every row.
                For ut = 0 To (NPerfilLarg.Value - 1)
                    ab = 0
                    n = k
                    For ab = 0 To (NPerfilAlt.Value - 1)
                        If chkB.CheckState = CheckState.Checked Then
                            ' Arrowhead at the far end of the B piece, at x = cm + by.
                            Dim Seta_Ponta4 As New PointF(CInt(cm) + CInt(by) - 4, CInt(n) - 4)
                            Dim Seta_Ponta5 As New PointF(CInt(cm) + CInt(by) + 3, CInt(n) - 3)
                            Dim Seta_Ponta6 As New PointF(CInt(cm) + CInt(by) + 1, CInt(n))
                            Dim SetaPonta_2() As PointF = New PointF() {Seta_Ponta4, Seta_Ponta5, Seta_Ponta6}

                            ' The green marker is placed only on the first row of each column, and
                            ' only when chkC is checked.
                            If ab = 0 Then
                                If chkC.CheckState = CheckState.Checked Then g.FillPolygon(Brushes.Green, SetaPonta_2, Drawing.Drawing2D.FillMode.Alternate)
                            End If

                            ' Only the first NPerfilLarg-1 columns start a B piece. Three columns
                            ' therefore give two B pieces per row.
                            If ut < Int(NPerfilLarg.Value) - 1 Then
                                g.DrawString("B", F, Brushes.DarkRed, CInt(cm) + CInt(by) / 2, CInt(n) - 12)
                            End If

                            If ut < Int(NPerfilLarg.Value) - 1 Then
                                g.FillRectangle(Brushes.Yellow, CInt(cm) + 3, CInt(n) - 3, CInt(by) - 5, 7)
                            End If

                            ' Triangles pointing into column cm from both sides. The left one is
                            ' skipped at the first column and the right one at the last column.
                            If ut > 0 Then
                                Dim Seta_Ponta01 As New PointF(CInt(cm - 3), CInt(n) + 3)
                                Dim Seta_Ponta02 As New PointF(CInt(cm - 3), CInt(n) - 3)
                                Dim Seta_Ponta03 As New PointF(CInt(cm), CInt(n))
                                Dim SetaPonta_0() As PointF = New PointF() {Seta_Ponta01, Seta_Ponta02, Seta_Ponta03}
                                g.FillPolygon(Brushes.Yellow, SetaPonta_0, Drawing.Drawing2D.FillMode.Alternate)
                            End If

                            If ut < Int(NPerfilLarg.Value) - 1 Then
                                Dim Seta_Ponta7 As New PointF(CInt(cm + 3), CInt(n) + 3)
                                Dim Seta_Ponta8 As New PointF(CInt(cm + 3), CInt(n) - 3)
                                Dim Seta_Ponta9 As New PointF(CInt(cm), CInt(n))
                                Dim SetaPonta_4() As PointF = New PointF() {Seta_Ponta7, Seta_Ponta8, Seta_Ponta9}
                                g.FillPolygon(Brushes.Yellow, SetaPonta_4, Drawing.Drawing2D.FillMode.Alternate)
                            End If
                        Else
                            ' Outline form of a B piece: a pointed start at cm, two parallel
                            ' edges, and a pointed end 3 px before the next column.
                            If ut < Int(NPerfilLarg.Value) - 1 Then
                                g.DrawLine(mT, CInt(cm), CInt(n), CInt(cm) + 3, CInt(n) - 3)
                                g.DrawLine(mT, CInt(cm), CInt(n), CInt(cm) + 3, CInt(n) + 3)
                                g.DrawLine(mT, CInt(cm) + 3, CInt(n) - 3, CInt(cm) + CInt(by) - 4, CInt(n) - 3)
                                g.DrawLine(mT, CInt(cm) + 3, CInt(n) + 3, CInt(cm) + CInt(by) - 4, CInt(n) + 3)
                                g.DrawLine(mT, CInt(cm) + CInt(by) - 3, CInt(n) - 3, CInt(cm) + CInt(by), CInt(n))
                                g.DrawLine(mT, CInt(cm) + CInt(by) - 3, CInt(n) + 3, CInt(cm) + CInt(by), CInt(n))
                            End If
                        End If
                        If ut < Int(NPerfilLarg.Value) - 1 Then
                            g.DrawString("B", F, Brushes.DarkRed, CInt(cm) + CInt(by) / 2, CInt(n) - 12)
                        End If
                        ' Step to the next row's y using the fixed spacing k.
                        n = k + n
                    Next
                    ' Move cm to the next column.
                    cm = z + cm
                Next

                If chkA.CheckState = CheckState.Checked Then
                    ' Painel.Width - z is the last column's x, because the width is (columns+1)
                    ' spacings. The right A piece runs from there to the panel's right edge.
                    Dim Seta_Ponta5 As New PointF(Painel.Width - CInt(z) + 3, CInt(i) - 5)
                    Dim Seta_Ponta6 As New PointF(Painel.Width - CInt(z) + 5, CInt(i) + 5)
                    Dim Seta_Ponta7 As New PointF(Painel.Width - CInt(z) + 1, CInt(i))
                    Dim SetaPonta_3() As PointF = New PointF() {Seta_Ponta5, Seta_Ponta6, Seta_Ponta7}
                    g.FillPolygon(Brushes.Red, SetaPonta_3, Drawing.Drawing2D.FillMode.Alternate)

                    If aa < NPerfilAlt.Value Then
                        g.DrawString("A", F, Brushes.DarkRed, Painel.Width - CInt(z) / 2 + 6, CInt(i) - 12)
                        g.FillRectangle(Brushes.Red, CInt(Painel.Width - CInt(z) + 4), CInt(i) - 3, CInt(w), 7)
                    End If
                Else
                    ' Outline of the right A piece, with its point drawn back toward the last
                    ' column.
                    g.DrawLine(mAL, CInt(Painel.Width - CInt(z) + 3), CInt(i) - 3, CInt(Painel.Width), CInt(i) - 3)
                    g.DrawLine(mAL, CInt(Painel.Width - CInt(z) + 3), CInt(i) + 3, CInt(Painel.Width), CInt(i) + 3)
                    g.DrawLine(mAL, CInt(Painel.Width - CInt(z)), CInt(i), CInt(Painel.Width - CInt(by) + 3), CInt(i) - 3)
                    g.DrawLine(mAL, CInt(Painel.Width - CInt(z)), CInt(i), CInt(Painel.Width - CInt(by) + 3), CInt(i) + 3)
                End If
                If aa < NPerfilAlt.Value Then
                    g.DrawString("A", F, Brushes.DarkRed, Painel.Width - CInt(z) / 2 + 6, CInt(i) - 12)
                End If
            End If
            ' Advance to the next row.
            i = l + i
        Next

        ' The spacings are recomputed so the vertical pass starts from the first row and first
        ' column again.
        i = CDbl(Painel.Height / (NPerfilAlt.Value + 1))
        j = i
        k = i
        l = i
        n = l
        p = l
        q = p
        w = CDbl(Painel.Width / (NPerfilLarg.Value + 1))
        ' From here on, x holds the column spacing and y becomes the running column x.
        x = w
        y = w
        z = w
        by = z
        cm = z
        ' One pass per column. Zero columns draws no vertical pieces.
        For aa = 0 To (NPerfilLarg.Value - 1)
            ' With no rows, each column is a full-height bar.
            If NPerfilAlt.Value = 0 Then
                If chkC.CheckState = CheckState.Checked Then
                    g.FillRectangle(Brushes.YellowGreen, CInt(w) - 3, 0, 6, Painel.Height)
                Else
                    g.DrawRectangle(Pens.Black, CInt(w) - 3, 0, 6, Painel.Height)
                End If
            Else
                ' The top C piece runs from y=0 down to 3 px above the first row at p.
                If chkC.CheckState = CheckState.Unchecked Then
                    g.DrawLine(mL, CInt(w) - 3, 0, CInt(w) - 3, CInt(p) - 3)
                    g.DrawLine(mL, CInt(w) + 3, 0, CInt(w) + 3, CInt(p) - 3)
                End If

                g.DrawString("C", F, Brushes.DarkRed, CInt(w) + 2, (CInt(p) / 2) - 6)
                If chkC.CheckState = CheckState.Checked Then
                    g.FillRectangle(Brushes.Green, CInt(w) - 3, 0, 6, CInt(p) - 3)
                    ' A downward green triangle whose tip touches (w, p), the first row.
                    Dim Seta_Ponta11 As New PointF(CInt(w) + 3, CInt(p) - 3)
                    Dim Seta_Ponta12 As New PointF(CInt(w) - 3, CInt(p) - 3)
                    Dim Seta_Ponta13 As New PointF(CInt(w), CInt(p))
                    Dim SetaPonta_10() As PointF = New PointF() {Seta_Ponta11, Seta_Ponta12, Seta_Ponta13}
                    g.FillPolygon(Brushes.Green, SetaPonta_10, Drawing.Drawing2D.FillMode.Alternate)
                End If

                ' For each row, y restarts at the first column and a D piece is drawn below row q
                ' for every column. q then advances by the row spacing p.
                For ab = 0 To (NPerfilAlt.Value - 1)
                    ut = 0
                    y = x

                    For ut = 0 To (NPerfilLarg.Value - 1)
                        If chkD.CheckState = CheckState.Checked Then
                            ' Only the first NPerfilAlt-1 rows start a D piece, running from q+4
                            ' down to 3 px above the next row.
                            If ab < Int(NPerfilAlt.Value) - 1 Then
                                g.FillRectangle(Brushes.Blue, CInt(y) - 3, CInt(q) + 4, 7, CInt(j) - 7)
                                g.DrawString("D", F, Brushes.DarkRed, CInt(y) + 2, CInt(q) + (CInt(j) / 2))

                                Dim Seta_Ponta8 As New PointF(CInt(y) + 3, CInt(q) + 4)
                                Dim Seta_Ponta9 As New PointF(CInt(y) - 3, CInt(q) + 4)
                                Dim Seta_Ponta10 As New PointF(CInt(y), CInt(q))
                                Dim SetaPonta() As PointF = New PointF() {Seta_Ponta8, Seta_Ponta9, Seta_Ponta10}
                                g.FillPolygon(Brushes.Blue, SetaPonta, Drawing.Drawing2D.FillMode.Alternate)
                            End If

                            ' From the second row on, an upward triangle marks where the previous
                            ' D piece ends at row q.
                            If ab > 0 Then
                                Dim Seta_Ponta1 As New PointF(CInt(y), CInt(q))
                                Dim Seta_Ponta2 As New PointF(CInt(y) - 3, CInt(q) - 4)
                                Dim Seta_Ponta3 As New PointF(CInt(y) + 3, CInt(q) - 4)
                                Dim SetaPonta_0() As PointF = New PointF() {Seta_Ponta2, Seta_Ponta3, Seta_Ponta1}
                                g.FillPolygon(Brushes.Blue, SetaPonta_0, Drawing.Drawing2D.FillMode.Alternate)
                            End If
                        Else
                            If ab < Int(NPerfilAlt.Value) - 1 Then
                                g.DrawLine(mP, CInt(y) - 3, CInt(q) + 4, CInt(y) - 3, CInt(q) + CInt(p) - 3)
                                g.DrawLine(mP, CInt(y) + 3, CInt(q) + 4, CInt(y) + 3, CInt(q) + CInt(p) - 3)
                            End If
                            If ab < Int(NPerfilAlt.Value) - 1 Then
                                g.DrawString("D", F, Brushes.DarkRed, CInt(y) + 2, CInt(q) + (CInt(j) / 2))
                            End If
                        End If
                        y = x + y
                    Next

                    q = p + q
                Next
                ' The bottom C piece runs from Height - p (the last row) to the bottom edge.
                If chkC.CheckState = CheckState.Checked Then
                    g.DrawString("C", F, Brushes.DarkRed, CInt(w) + 1, Painel.Height - (CInt(p) / 2) - 6)

                    g.FillRectangle(Brushes.Green, CInt(w) - 3, CInt(Painel.Height) - CInt(p) + 3, 7, CInt(p))
                    Dim Seta_Ponta11 As New PointF(CInt(w) + 3, CInt(Painel.Height) - CInt(p) + 3)
                    Dim Seta_Ponta12 As New PointF(CInt(w) - 3, CInt(Painel.Height) - CInt(p) + 3)
                    Dim Seta_Ponta13 As New PointF(CInt(w), CInt(Painel.Height) - CInt(p))
                    Dim SetaPonta_10() As PointF = New PointF() {Seta_Ponta11, Seta_Ponta12, Seta_Ponta13}
                    g.FillPolygon(Brushes.Green, SetaPonta_10, Drawing.Drawing2D.FillMode.Alternate)
                Else
                    g.DrawLine(mL, CInt(w) - 3, CInt(Painel.Height) - CInt(p) + 3, CInt(w) - 3, CInt(Painel.Height))
                    g.DrawLine(mL, CInt(w) + 3, CInt(Painel.Height) - CInt(p) + 3, CInt(w) + 3, CInt(Painel.Height))
                End If
                g.DrawString("C", F, Brushes.DarkRed, CInt(w) + 1, Painel.Height - (CInt(p) / 2) - 6)
            End If
            g.DrawString("C", F, Brushes.DarkRed, CInt(w) + 1, Painel.Height - (CInt(p) / 2) - 6)
            w = z + w
        Next

        ' The four pens and the Graphics are released once drawing is finished.
        mAL.Dispose()
        mT.Dispose()
        mL.Dispose()
        mP.Dispose()
        g.Dispose()
        ' The new bitmap is assigned before the old one is disposed, so the panel never holds a
        ' disposed image.
        Dim imagemAnterior As Image = Painel.Image
        Painel.Image = bit
        If imagemAnterior IsNot Nothing Then imagemAnterior.Dispose()

        ' Exactly one branch below matches any pair of non-negative counts. Its case decides which
        ' pieces exist and their lengths.
        If NPerfilLarg.Value = 0 And NPerfilAlt.Value > 0 Then

            Med_BTextBox.Text = "0"
            Med_DTextBox.Text = "0"
            ' With rows only, each A piece spans the full width minus Desconto_Topos, and there is
            ' one piece per row.
            Med_ATextBox.Text = (LargVD - Desconto_Topos) & " mm"
            Med_CTextBox.Text = "0"

            Quant_ATextBox.Text = NPerfilAlt.Value.ToString
            Quant_BTextBox.Text = "0"
            Quant_CTextBox.Text = "0"
            Quant_DTextBox.Text = "0"

            Med_B2TextBox.Text = "0"
            Med_D2TextBox.Text = "0"
            ' The second set of boxes applies a fixed 26 in place of Desconto_Topos.
            Med_A2TextBox.Text = (LargVD - 26) & " mm"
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
            ' With columns only, each C piece spans the full height minus Desconto_Topos, and
            ' there is one piece per column.
            Med_CTextBox.Text = (AltVD - Desconto_Topos) & " mm"

            Quant_ATextBox.Text = "0"
            Quant_BTextBox.Text = "0"
            Quant_CTextBox.Text = NPerfilLarg.Value.ToString
            Quant_DTextBox.Text = "0"

            Med_B2TextBox.Text = "0"
            Med_D2TextBox.Text = "0"
            Med_A2TextBox.Text = "0"
            Med_C2TextBox.Text = (AltVD - 26) & " mm"

            Quant_A2TextBox.Text = "0"
            Quant_B2TextBox.Text = "0"
            Quant_C2TextBox.Text = NPerfilLarg.Value.ToString
            Quant_D2TextBox.Text = "0"

            btnOK.Enabled = True

        ElseIf NPerfilLarg.Value > 0 And NPerfilAlt.Value > 0 Then

            ' Width divided into columns+1 bays, rounded to 3 decimals with halves away from zero.
            ' For example, LargVD 1000 with 3 columns gives 250 mm.
            Med_BTextBox.Text = Math.Round(CDbl(LargVD / (CDbl(NPerfilLarg.Value + 1))), 3, MidpointRounding.AwayFromZero) & " mm"
            Med_DTextBox.Text = Math.Round(CDbl(AltVD / (CDbl(NPerfilAlt.Value + 1))), 3, MidpointRounding.AwayFromZero) & " mm"
            ' The A length is read back from the B text just written, so B must be set first. With
            ' Desconto_Topos 20, 250 - 10 gives 240 mm.
            Med_ATextBox.Text = CDbl(Med_BTextBox.Text.Replace(" mm", "")) - (CDbl(Desconto_Topos) / 2) & " mm"
            Med_CTextBox.Text = CDbl(Med_DTextBox.Text.Replace(" mm", "")) - (CDbl(Desconto_Topos) / 2) & " mm"

            ' Each row has two edge A pieces. With 2 rows and 3 columns this gives A=4,
            ' B=(3-1)*2=4, C=6 and D=(2-1)*3=3.
            Quant_ATextBox.Text = CStr((NPerfilAlt.Value) * 2)
            Quant_BTextBox.Text = CStr((NPerfilLarg.Value - 1) * NPerfilAlt.Value)
            ' An integral Double converts to text without decimals, so the "0" comparisons below
            ' still match.
            Quant_CTextBox.Text = CDbl((NPerfilLarg.Value)) * 2
            Quant_DTextBox.Text = CStr((NPerfilAlt.Value - 1) * NPerfilLarg.Value)

            ' A zero count clears its length. For example, one column gives B=0, so Med_B becomes
            ' "0".
            If Quant_ATextBox.Text = "0" Then Med_ATextBox.Text = "0"
            If Quant_BTextBox.Text = "0" Then Med_BTextBox.Text = "0"
            If Quant_CTextBox.Text = "0" Then Med_CTextBox.Text = "0"
            If Quant_DTextBox.Text = "0" Then Med_DTextBox.Text = "0"

            Med_B2TextBox.Text = Math.Round(CDbl(LargVD / (CDbl(NPerfilLarg.Value + 1))), 3, MidpointRounding.AwayFromZero) & " mm"
            Med_D2TextBox.Text = Math.Round(CDbl(AltVD / (CDbl(NPerfilAlt.Value + 1))), 3, MidpointRounding.AwayFromZero) & " mm"
            ' In the second set, 13 is taken from each bay length, so 250 mm gives 237 mm.
            Med_A2TextBox.Text = CDbl(Med_B2TextBox.Text.Replace(" mm", "")) - 13 & " mm"
            Med_C2TextBox.Text = CDbl(Med_D2TextBox.Text.Replace(" mm", "")) - 13 & " mm"

            Quant_A2TextBox.Text = CStr((NPerfilAlt.Value) * 2)
            Quant_B2TextBox.Text = CStr((NPerfilLarg.Value - 1) * NPerfilAlt.Value)
            Quant_C2TextBox.Text = CDbl((NPerfilLarg.Value)) * 2
            Quant_D2TextBox.Text = CStr((NPerfilAlt.Value - 1) * NPerfilLarg.Value)

            If Quant_A2TextBox.Text = "0" Then Med_A2TextBox.Text = "0"
            If Quant_B2TextBox.Text = "0" Then Med_B2TextBox.Text = "0"
            If Quant_C2TextBox.Text = "0" Then Med_C2TextBox.Text = "0"
            If Quant_D2TextBox.Text = "0" Then Med_D2TextBox.Text = "0"

            btnOK.Enabled = True
        ElseIf NPerfilLarg.Value = 0 And NPerfilAlt.Value = 0 Then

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

            ' btnOK is disabled only when both counts are zero.
            btnOK.Enabled = False

        End If
    End Sub

#End Region

End Class
