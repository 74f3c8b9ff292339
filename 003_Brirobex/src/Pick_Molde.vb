' Lets the user choose a row of TABELA_MOLDES_CB while Picture1 previews that row's outline,
' scaled to the glass size held by Principal. Load, Activated, GotFocus and the refresh button all
' refill the grid through the typed table adapter. Each selection change runs Desenha, which
' copies Principal.Vidro_Altura and Vidro_Largura into LblAltura and LblLargura and then calls
' Draw. Draw picks a branch from the shape code in cell 1 of the current row and builds the
' drawing from the text boxes. It then overlays the lines and crosses that
' Preenche_Grid_Sub_Moldes loads into DGSMoldes, and only at the end swaps the finished bitmap
' into Picture1. Double-clicking a data row stores its Codigo_Auto in Principal.CodMolde and
' closes the form, and closing writes a log line.
Imports System.Data.SqlClient
Public Class Pick_Molde

    ''' <summary>
    ''' Every time the form is activated, Picture1 gets a blank bitmap the size of the box and the
    ''' grid is reloaded, so any edits made elsewhere show up when the user comes back.
    ''' </summary>
    Private Sub Pick_Molde_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        Dim bmp As New Bitmap(Picture1.Width, Picture1.Height)
        Dim oldImage As Image = Picture1.Image
        ' The new bitmap is assigned before the old one is disposed, so the PictureBox never holds
        ' a disposed image, not even for a moment.
        Picture1.Image = bmp
        If oldImage IsNot Nothing Then oldImage.Dispose()

        TABELA_MOLDES_CBTableAdapter.Fill(BrirobexDataSet.TABELA_MOLDES_CB)

    End Sub

    ''' <summary>
    ''' The log line is built from the user label on Principal, the short date, the long time and
    ''' this form's caption, followed by the fixed word FECHAR.
    ''' </summary>
    Private Sub Pick_Molde_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - FECHAR")
        Principal.Refresh()
    End Sub

    ''' <summary>
    ''' The grid is reloaded again whenever the form itself takes focus, on top of the reload that
    ''' Activated does.
    ''' </summary>
    Private Sub Pick_Molde_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus

        TABELA_MOLDES_CBTableAdapter.Fill(BrirobexDataSet.TABELA_MOLDES_CB)

    End Sub

    ''' <summary>
    ''' Same sequence as Activated: Picture1 is cleared and the grid is filled. Principal is
    ''' refreshed before the first draw.
    ''' </summary>
    Private Sub Pick_Molde_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        BoundControls.Track(Me)

        Principal.Refresh()

        Dim bmp As New Bitmap(Picture1.Width, Picture1.Height)
        Dim oldImage As Image = Picture1.Image
        Picture1.Image = bmp
        If oldImage IsNot Nothing Then oldImage.Dispose()

        TABELA_MOLDES_CBTableAdapter.Fill(BrirobexDataSet.TABELA_MOLDES_CB)

    End Sub

    ''' <summary>
    ''' Manual reload of the grid from the database. The selection changes that follow redraw the
    ''' preview.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        TABELA_MOLDES_CBTableAdapter.Fill(BrirobexDataSet.TABELA_MOLDES_CB)
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Renders the outline for the selected shape code onto an off-screen bitmap. len and wid are
    ''' the glass height and width. Every case maps input units to pixels by multiplying by a single
    ''' scale factor. When a case assigns a scaled product to an Integer, the value is rounded
    ''' implicitly; conversions with CInt or CDbl throw on text that is not numeric.
    ''' </summary>
    Private Sub Draw(ByVal len As Integer, ByVal wid As Integer)
        Dim Diametro As Integer
        Dim Altura As Integer
        Dim altEsq As Integer
        Dim altDir As Integer
        Dim Base As Integer
        Dim angEnt As Double
        Dim angSai As Double

        Dim cx As Double
        Dim cy As Double

        Dim g As Graphics = Nothing
        Try
            Dim bmp As New Bitmap(Picture1.Width, Picture1.Height)
            g = Graphics.FromImage(bmp)

            Dim scale1 As Single
            Dim scale2 As Single
            ' The same factor is worked out for both axes so the shape keeps its proportions. For
            ' example, a box 202 high with len 1002 gives 200/1000 = 0.2, and a box 302 wide with
            ' wid 502 gives 300/500 = 0.6. The smaller value, 0.2, wins, so the whole shape fits
            ' inside the box.
            scale1 = CSng((Picture1.Height - 2) / (len - 2))
            scale2 = CSng((Picture1.Width - 2) / (wid - 2))

            Dim scale As Single = scale1
            If scale > scale2 Then scale = scale2
            ' The bitmap starts transparent. Every pixel that no case paints stays transparent, so
            ' the PictureBox background shows through it.
            g.Clear(Color.Transparent)

            Dim w As Integer = Picture1.Width - 2
            Dim h As Integer = Picture1.Height - 2
            Dim hQuad, wQuad As Integer
            Dim top, bottom, left, right As Integer

            ' Cell 1 of the current row holds the shape code. A code with no Case here draws
            ' nothing in this Select, but the overlay step below still runs.
            Select Case TABELA_MOLDES_CBDataGridView.CurrentRow.Cells(1).Value
                Case 1
                    ' In cases 1 and 2, hQuad and wQuad come from Val, which gives 0 for text that
                    ' cannot be parsed. The frame rectangle, though, is built with CDbl, which
                    ' throws on that same text.
                    hQuad = CInt(Val(AlturaTextBox.Text) * scale)
                    wQuad = CInt(Val(BaseTextBox.Text) * scale)
                    Diametro = CInt(CInt(DiametroTextBox.Text) * scale)
                    top = CInt(CInt(MrgTopTextBox.Text) * scale)
                    bottom = CInt(CInt(MrgBotTextBox.Text) * scale)
                    left = CInt(CInt(MrgEsqTextBox.Text) * scale)
                    right = CInt(CInt(MrgDirTextBox.Text) * scale)
                    ' The circle's bounding box starts at the scaled left and top margins and is
                    ' Diametro square. Cases 2 and 4 get the same size by doubling the radius
                    ' field.
                    Dim rectCircle As New Rectangle(left, top, Diametro, Diametro)
                    Dim rectQuad As New Rectangle(0, 0, CInt(CDbl(BaseTextBox.Text) * scale), CInt(CDbl(AlturaTextBox.Text) * scale))
                    g.FillRectangle(Brushes.White, rectQuad)
                    g.DrawEllipse(Pens.Blue, rectCircle)
                    g.DrawRectangle(Pens.Black, rectQuad)

                Case 2
                    hQuad = CInt(Val(AlturaTextBox.Text) * scale)
                    wQuad = CInt(Val(BaseTextBox.Text) * scale)
                    Diametro = CInt(CInt(RaioTextBox.Text) * 2 * scale)
                    top = CInt(CInt(MrgTopTextBox.Text) * scale)
                    bottom = CInt(CInt(MrgBotTextBox.Text) * scale)
                    left = CInt(CInt(MrgEsqTextBox.Text) * scale)
                    right = CInt(CInt(MrgDirTextBox.Text) * scale)
                    Dim rectCircle As New Rectangle(left, top, Diametro, Diametro)
                    Dim rectQuad As New Rectangle(0, 0, CInt(CDbl(BaseTextBox.Text) * scale), CInt(CDbl(AlturaTextBox.Text) * scale))
                    g.FillRectangle(Brushes.White, rectQuad)
                    g.DrawEllipse(Pens.Blue, rectCircle)
                    g.DrawRectangle(Pens.Black, rectQuad)

                Case 3
                    hQuad = CInt(Val(AlturaTextBox.Text) * scale)
                    wQuad = CInt(Val(BaseTextBox.Text) * scale)
                    Diametro = CInt(CInt(DiametroTextBox.Text) * scale)
                    top = CInt(CInt(MrgTopTextBox.Text) * scale)
                    bottom = CInt(CInt(MrgBotTextBox.Text) * scale)
                    left = CInt(CInt(MrgEsqTextBox.Text) * scale)
                    right = CInt(CInt(MrgDirTextBox.Text) * scale)
                    Dim rectCircle As New Rectangle(left, top, Diametro, Diametro)
                    ' Cases 3 and 4 build the frame from the Val-based wQuad and hQuad, not from
                    ' CDbl.
                    Dim rectQuad As New Rectangle(0, 0, wQuad, hQuad)
                    g.FillRectangle(Brushes.White, rectQuad)
                    g.DrawEllipse(Pens.Blue, rectCircle)
                    g.DrawRectangle(Pens.Black, rectQuad)
                Case 4
                    hQuad = CInt(Val(AlturaTextBox.Text) * scale)
                    wQuad = CInt(Val(BaseTextBox.Text) * scale)
                    Diametro = CInt(CInt(RaioTextBox.Text) * 2 * scale)
                    top = CInt(CInt(MrgTopTextBox.Text) * scale)
                    bottom = CInt(CInt(MrgBotTextBox.Text) * scale)
                    left = CInt(CInt(MrgEsqTextBox.Text) * scale)
                    right = CInt(CInt(MrgDirTextBox.Text) * scale)
                    Dim rectCircle As New Rectangle(left, top, Diametro, Diametro)
                    Dim rectQuad As New Rectangle(0, 0, wQuad, hQuad)
                    g.FillRectangle(Brushes.White, rectQuad)
                    g.DrawEllipse(Pens.Blue, rectCircle)
                    g.DrawRectangle(Pens.Black, rectQuad)
                Case 5
                    hQuad = CInt(CInt(AlturaTextBox.Text) * scale)
                    wQuad = CInt(CInt(BaseTextBox.Text) * scale)
                    ' Isosceles triangle with its apex at the top-centre of the frame. For wQuad
                    ' 100 and hQuad 80 the points are A(50,0), B(0,80) and C(100,80).
                    Dim ptA As New PointF(CSng(wQuad / 2), 0)
                    Dim ptB As New PointF(0, CSng(hQuad))
                    Dim ptC As New PointF(CSng(wQuad), CSng(hQuad))
                    Dim pts() As PointF = {ptA, ptB, ptC}
                    Dim rectQuad As New Rectangle(0, 0, wQuad, hQuad)
                    g.FillRectangle(Brushes.White, rectQuad)
                    g.DrawPolygon(Pens.Blue, pts)
                    g.DrawRectangle(Pens.Black, rectQuad)
                Case 6
                    hQuad = CInt(CInt(AlturaTextBox.Text) * scale)
                    wQuad = CInt(CInt(BaseTextBox.Text) * scale)
                    top = CInt(CInt(MrgTopTextBox.Text) * scale)
                    bottom = CInt(CInt(MrgBotTextBox.Text) * scale)
                    left = CInt(CInt(MrgEsqTextBox.Text) * scale)
                    right = CInt(CInt(MrgDirTextBox.Text) * scale)
                    ' Same triangle as case 5, shifted right by the left margin and down by the
                    ' top margin. The white background grows by the margins on all four sides.
                    Dim ptA As New PointF(CSng(wQuad / 2) + left, top)
                    Dim ptB As New PointF(left, CSng(hQuad) + top)
                    Dim ptC As New PointF(CSng(wQuad) + left, CSng(hQuad) + top)
                    Dim pts() As PointF = {ptA, ptB, ptC}
                    Dim rectFundo As New Rectangle(0, 0, wQuad + right + left, hQuad + top + bottom)
                    g.FillRectangle(Brushes.White, rectFundo)
                    g.DrawPolygon(Pens.Blue, pts)
                    g.DrawRectangle(Pens.Black, rectFundo)
                Case 7
                    top = CInt(MrgTopTextBox.Text) * scale
                    bottom = CInt(MrgBotTextBox.Text) * scale
                    left = CInt(MrgEsqTextBox.Text) * scale
                    right = CInt(MrgDirTextBox.Text) * scale
                    altEsq = CInt(AltEsqTextBox.Text) * scale
                    altDir = CInt(AltDirTextBox.Text) * scale
                    Dim altEsqDir As Integer
                    ' altEsqDir is the taller of the two sides. Its bottom edge lies at altEsqDir
                    ' + top, and each side rises from there by its own height. For example, with
                    ' altEsq 40, altDir 20 and top 0, the left side runs from y 0 to 40 and the
                    ' right side from y 20 to 40, so the taller side reaches the top margin.
                    If altEsq > altDir Then altEsqDir = altEsq Else altEsqDir = altDir
                    Try
                        Base = CInt(Me.BaseTextBox.Text) * scale
                        Dim ptA As New PointF(0, altEsqDir + top - altEsq)
                        Dim ptB As New PointF(0, altEsqDir + top)
                        Dim ptC As New PointF(Base, altEsqDir + top)
                        Dim ptD As New PointF(Base, altEsqDir + top - altDir)
                        Dim pts() As PointF = {ptA, ptB, ptC, ptD}
                        ' The background covers the base plus both side margins, and the taller
                        ' side plus the top and bottom margins. Any exception inside this inner
                        ' Try is swallowed, so the overlay step still runs.
                        Dim rectQuad As New Rectangle(0, 0, Base + right + left, altEsqDir + top + bottom)
                        g.FillRectangle(Brushes.White, rectQuad)
                        g.DrawPolygon(Pens.Blue, pts)
                        g.DrawRectangle(Pens.Black, rectQuad)
                    Catch
                    End Try

                Case 8
                    Try

                        altEsq = CInt(AltEsqTextBox.Text) * scale
                        altDir = CInt(AltDirTextBox.Text) * scale
                        Base = CInt(Me.BaseTextBox.Text) * scale
                        top = CInt(MrgTopTextBox.Text) * scale
                        bottom = CInt(MrgBotTextBox.Text) * scale
                        left = CInt(MrgEsqTextBox.Text) * scale
                        right = CInt(MrgDirTextBox.Text) * scale
                        ' DESENHAR EXPANDIR
                        Dim ptA As New PointF(left - 1, h - altEsq + top)
                        ' Unlike the other polygons, this one is anchored to the picture box edges
                        ' w and h, inset by 5 pixels and by the margins, rather than to the scaled
                        ' base.
                        Dim ptB As New PointF(left - 1, h - 5 - bottom)
                        Dim ptC As New PointF(w - right - 5, h - 5 - bottom)
                        Dim ptD As New PointF(w - right - 5, h - altDir + top)
                        Dim pts() As PointF = {ptA, ptB, ptC, ptD}
                        ' The frame here comes from Val of Base and Altura, so text that cannot be
                        ' parsed gives a zero-size frame instead of an exception.
                        Dim rectQuad As New Rectangle(0, 0, CInt(Val(BaseTextBox.Text) * scale), CInt(Val(AlturaTextBox.Text) * scale))
                        g.FillRectangle(Brushes.White, rectQuad)
                        g.DrawPolygon(Pens.Blue, pts)
                        g.DrawRectangle(Pens.Black, rectQuad)
                    Catch
                    End Try
                Case 9
                    altEsq = CInt(AltEsqTextBox.Text) * scale
                    Base = CInt(Me.BaseTextBox.Text) * scale
                    ' Only the ellipse is drawn, inset 5 pixels from its scaled base and height,
                    ' with no white fill or frame, so the area around it stays transparent.
                    Dim rectCircle As New Rectangle(0, 0, Base - 5, altEsq - 5)
                    g.DrawEllipse(Pens.Blue, rectCircle)
                Case 10
                    altEsq = CInt(AltEsqTextBox.Text) * scale
                    Base = CInt(Me.BaseTextBox.Text) * scale
                    top = CInt(MrgTopTextBox.Text) * scale
                    bottom = CInt(MrgBotTextBox.Text) * scale
                    left = CInt(MrgEsqTextBox.Text) * scale
                    right = CInt(MrgDirTextBox.Text) * scale
                    ' The extra 5 pixels on the bottom and right keep the ellipse's outline inside
                    ' the bitmap. The ellipse spans the whole picture box minus the margins.
                    bottom = bottom + 5
                    right = right + 5
                    ' DESENHAR EXPANDIR
                    Dim rectEllipse As New Rectangle(left, top, w - right - left, h - bottom - top)
                    g.FillRectangle(Brushes.White, rectEllipse)
                    g.DrawRectangle(Pens.Black, rectEllipse)
                    g.DrawEllipse(Pens.Blue, rectEllipse)
                Case 11, 12 ' ANGULO
                    bottom = CInt(CInt(MrgBotTextBox.Text) * scale)
                    top = CInt(CInt(MrgTopTextBox.Text) * scale)
                    left = CInt(CInt(MrgEsqTextBox.Text) * scale)
                    right = CInt(CInt(MrgDirTextBox.Text) * scale)
                    Dim largura As Double = CDbl(LblAltura.Text)
                    Dim alturaVidro As Double = CDbl(LblLargura.Text)
                    Dim d As Double
                    Dim c As Double
                    Dim b As Double
                    Dim a As Double = CDbl(BaseTextBox.Text)
                    Dim r As Double = CDbl(RaioTextBox.Text)
                    ' c is the sagitta of a chord of length a in a circle of radius r, and largura
                    ' = r - c is the distance from the centre to that chord. For example, with r
                    ' 500 and a 600: sqrt(1000000 - 360000) = 800, so c = 100 and largura = 400.
                    c = r - 0.5 * Math.Sqrt(4 * (r * r) - (a * a))
                    largura = (r - c)
                    b = (largura * largura) + ((alturaVidro / 2) * (alturaVidro / 2))
                    ' Because b - largura² equals (alturaVidro/2)², d is the arctangent of largura
                    ' over half the glass height, in degrees. With largura 400 and alturaVidro 800
                    ' the ratio is 1, so d = 45.
                    d = (largura) / Math.Sqrt(b - (largura * largura))
                    d = Math.Atan(d) / Math.PI * 180
                    Dim P As Double = cx
                    Dim Q As Double = w
                    Dim cx2 As Double = P + (Q - P) / 2 - r
                    ' The arc's bounding box overhangs the picture on each side by the scaled
                    ' amount r - a/2. cx and cy are never assigned in Draw, so its origin reduces
                    ' to minus that overhang plus the left margin, and the top margin.
                    Dim Rect As New Rectangle(CInt(cx - (r - (a / 2)) * scale + left), CInt(cy + top), CInt(w + (r - (a / 2)) * scale * 2 + left + right), CInt(h + (r - (a / 2)) * scale * 2 + top + bottom))
                    Dim mang1 As New Single
                    Dim mang2 As New Single
                    ' The sweep is (90 - d) × 2, centred on 270°, which is the top of the ellipse
                    ' in GDI+ clockwise angles. With d = 45 the arc starts at 225 and sweeps 90,
                    ' so it covers 225° to 315°.
                    mang1 = 180 + d
                    mang2 = (180 - (90 + d)) * 2
                    Dim rectFundo As New Rectangle(0, 0, w - 1, h - 1)
                    g.FillRectangle(Brushes.White, rectFundo)
                    g.DrawRectangle(Pens.Black, rectFundo)
                    g.DrawArc(Pens.Blue, Rect, mang1, mang2)
                Case 13
                    Dim largura As Double = CDbl(LblAltura.Text)
                    Dim alturaVidro As Double = CDbl(LblLargura.Text)
                    Dim d As Double
                    Dim c As Double
                    Dim b As Double
                    Dim a As Double = CDbl(BaseTextBox.Text)
                    Dim r As Double = CDbl(RaioTextBox.Text)
                    ' From this point Draw writes back into the form: AlturaTextBox becomes the
                    ' glass height minus both vertical margins. For example, 1000 - 50 - 30 gives
                    ' 920.
                    c = CInt(LblAltura.Text) - CInt(MrgBotTextBox.Text)
                    AlturaTextBox.Text = Int(LblAltura.Text) - Int(MrgTopTextBox.Text) - Int(MrgBotTextBox.Text)
                    largura = (r - c)
                    b = (largura * largura) + ((alturaVidro / 2) * (alturaVidro / 2))
                    d = (largura) / Math.Sqrt(b - (largura * largura))
                    d = Math.Atan(d) / Math.PI * 180
                    Dim P As Double = 0
                    Dim Q As Double = w
                    Dim cx2 As Double = P + (Q - P) / 2 - r
                    Dim Rect As New Rectangle(0, CInt(CInt(MrgTopTextBox.Text) * scale), CInt(w - CInt(MrgEsqTextBox.Text) * scale - CInt(MrgDirTextBox.Text) * scale), CInt(r))
                    Dim x1 As New Single
                    Dim x2 As New Single
                    x1 = 180
                    x2 = 180
                    ' The white background is only half of the scaled total height, which is
                    ' Altura plus both margins.
                    Dim rectFundo As New Rectangle(0, 0, w - 1, CInt((CInt(AlturaTextBox.Text) * scale + CInt(MrgTopTextBox.Text) * scale + CInt(MrgBotTextBox.Text) * scale) / 2))
                    g.FillRectangle(Brushes.White, rectFundo)
                    g.DrawRectangle(Pens.Black, rectFundo)
                    ' A start of 180 and a sweep of 180 trace the upper half of an ellipse bounded
                    ' by the scaled margins inside the full w by h box.
                    g.DrawArc(Pens.Blue, (CInt(MrgEsqTextBox.Text) + 1) * scale, CInt(MrgTopTextBox.Text) * scale, w - 2 - CInt(MrgEsqTextBox.Text) * scale - CInt(MrgDirTextBox.Text) * scale, h - CInt(MrgTopTextBox.Text) * scale - CInt(MrgBotTextBox.Text) * scale, x1, x2)
                Case 14
                    Try
                        top = CInt(MrgTopTextBox.Text) * scale
                        bottom = CInt(MrgBotTextBox.Text) * scale
                        left = CInt(MrgEsqTextBox.Text) * scale
                        right = CInt(MrgDirTextBox.Text) * scale
                        ' The bottom and right margins are padded by 3 pixels so the arc and the
                        ' base line stay inside the bitmap.
                        bottom = bottom + 3
                        right = right + 3

                        altEsq = CInt(AltEsqTextBox.Text) * scale
                        Diametro = CInt(RaioTextBox.Text) * 2 * scale
                        ' A start of 0 and a sweep of -180 run counter-clockwise through 270°,
                        ' giving the upper half of an ellipse whose height is about twice altEsq.
                        ' The rise is therefore roughly altEsq.
                        g.DrawArc(Pens.Blue, left, top, w - right - left, altEsq * 2 - 3, 0, -180)

                        ' Horizontal base line across the width, between the margins, just above
                        ' the padded bottom margin.
                        g.DrawLine(Pens.Blue, left, h - bottom, w - right, h - bottom)
                    Catch
                    End Try ' linha de fundo
                Case 18
                    left = CDbl(MrgEsqTextBox.Text) * scale
                    right = CDbl(MrgDirTextBox.Text) * scale
                    Dim direita, esquerda As Integer
                    ' direita always ends up with the larger of the two side heights and esquerda
                    ' with the smaller, whichever side is taller.
                    If CDbl(AltEsqTextBox.Text) > CDbl(AltDirTextBox.Text) Then
                        direita = CInt(AltEsqTextBox.Text)
                        esquerda = CInt(AltDirTextBox.Text)
                    Else
                        direita = CInt(AltDirTextBox.Text)
                        esquerda = CInt(AltEsqTextBox.Text)
                    End If
                    Dim wu As Double
                    Dim hAltura As Double
                    Dim topu As Double = CDbl(MrgTopTextBox.Text) * scale
                    wu = (CDbl(BaseTextBox.Text))
                    hAltura = CDbl(RaioTextBox.Text)
                    Dim maxG As Double
                    Dim hyp As Double
                    Dim h1, h2, Catx As Double
                    Dim sngHeight As Double = CDbl(direita)
                    Dim sngWidth As Double = CDbl(esquerda)
                    maxG = sngHeight - sngWidth

                    ' h1 and h2 both start as (wu² + maxG²) / (2·wu). For example, wu 100 and maxG
                    ' 20 give 10400 / 200 = 52.
                    h1 = -((-(wu * wu) - (maxG * maxG)) / (2 * wu))
                    h2 = -((-(wu * wu) - (maxG * maxG)) / (2 * wu))

                    ' These lines set up the quadratic Catx·x² + h1·x + hyp = 0. With the numbers
                    ' above, Catx becomes 0.2 and then 1.04, h1 becomes -20.8, and hyp with a Raio
                    ' of 100 is -(10000 - 2704) = -7296.
                    Catx = (2 * maxG) / (2 * wu)
                    h1 = -(h1 * Catx * 2)
                    Catx = (Catx * Catx) + 1
                    hyp = -((hAltura * hAltura) - (h2 * h2))

                    Dim delz As Double

                    ' delz is the root taken with the + square root. Continuing the example: (20.8
                    ' + sqrt(432.64 + 30351.36)) / 2.08 ≈ 94.35. catZ then follows as (2·20·94.35
                    ' - 10400) / 200 ≈ -33.1.
                    delz = ((-h1) + Math.Sqrt(h1 * h1 - 4 * (Catx * hyp))) / (2 * Catx)
                    Dim catZ As Double
                    catZ = ((2 * maxG * delz) - (wu * wu) - (maxG * maxG)) / (2 * wu)
                    Dim catOposto As Double = catZ + wu
                    Dim catAdjacente As Double = delz - maxG
                    ' Z and Zdir are angles in radians. Whether Z is positive decides where the
                    ' arc's bounding box is placed, together with which side is taller.
                    Dim Z As Double = Math.Atan(delz / catZ)
                    Dim Zdir As Double = Math.Atan(catAdjacente / catOposto)
                    ' Diametro holds half the scaled diameter field, so the Diametro * 2 boxes
                    ' below have the full scaled diameter as their side.
                    Diametro = (CInt(DiametroTextBox.Text) * scale / 2)
                    Dim topRaio As Integer = 0
                    topRaio = CInt(direita * scale)
                    wQuad = CInt(CInt(BaseTextBox.Text) * scale)
                    Dim k As Double = topu
                    Dim rretEsq As New Rectangle
                    ' From here on, delz and catZ are in pixels. delz becomes the vertical offset
                    ' of the circle measured from its radius.
                    delz = Diametro - (delz * scale)
                    catZ = catZ * scale
                    ' When the left side is taller, the background is anchored at x 0. Otherwise
                    ' it is pushed against the right edge w, and the arc's box is mirrored around
                    ' w. The arc angles come from Zdir and Z converted to degrees.
                    If CDbl(AltEsqTextBox.Text) > CDbl(AltDirTextBox.Text) Then
                        If Z > 0 Then
                            rretEsq = New Rectangle(CInt(0 - Diametro - catZ), CInt(-delz + k), Diametro * 2, Diametro * 2)
                            Dim r1 As Single = CSng((-Zdir * 180) / Math.PI)
                            Dim r2 As Single = CSng((((Zdir - Z) * 180) / Math.PI))

                            ' The background height is the scaled top margin plus the scaled
                            ' taller side.
                            Dim rectFundo1 As New Rectangle(0, 0, wQuad + left + right, CInt(k + topRaio))
                            g.FillRectangle(Brushes.White, rectFundo1)
                            g.DrawRectangle(Pens.Black, rectFundo1)
                            g.DrawArc(Pens.Blue, rretEsq, r1, r2)

                        Else
                            rretEsq = New Rectangle(CInt(0 - Diametro - catZ), CInt(k), Diametro * 2, Diametro * 2)

                            Dim r1 As Single = CSng((-Zdir * 180) / Math.PI)
                            Dim r2 As Single = CSng(((-(Zdir - Z) * 180) / Math.PI))

                            Dim rectFundo1 As New Rectangle(0, 0, wQuad + left + right, CInt(k + topRaio))
                            g.FillRectangle(Brushes.White, rectFundo1)
                            g.DrawRectangle(Pens.Black, rectFundo1)
                            g.DrawArc(Pens.Blue, rretEsq, r1, r2)
                        End If
                    Else
                        If Z > 0 Then
                            rretEsq = New Rectangle(CInt((0 - Diametro + catZ + w) + left + right), CInt(k), Diametro * 2, Diametro * 2)

                            Dim r1 As Single = CSng((180 + ((Zdir * 180) / Math.PI)))
                            Dim r2 As Single = CSng(((-(Zdir - Z) * 180) / Math.PI))

                            Dim rectFundo1 As New Rectangle(w - wQuad - left - right, 0, left + right + wQuad - 1, CInt(k + topRaio))
                            g.FillRectangle(Brushes.White, rectFundo1)
                            g.DrawRectangle(Pens.Black, rectFundo1)
                            g.DrawArc(Pens.Blue, rretEsq, r1, r2)
                        Else
                            rretEsq = New Rectangle(CInt((0 - Diametro + catZ + w) + left + right), CInt(-delz + k), Diametro * 2, Diametro * 2)

                            Dim r1 As Single = CSng((180 + ((Zdir * 180) / Math.PI)))
                            Dim r2 As Single = CSng((((Zdir - Z) * 180) / Math.PI))

                            Dim rectFundo1 As New Rectangle(w - wQuad - left - right, 0, left + right + wQuad - 1, CInt(k + topRaio))
                            g.FillRectangle(Brushes.White, rectFundo1)
                            g.DrawRectangle(Pens.Black, rectFundo1)
                            g.DrawArc(Pens.Blue, rretEsq, r1, r2)
                        End If

                    End If

                Case 19
                    Dim scale1bis As Single
                    Dim scale2bis As Single
                    ' This case replaces the shared scale with one computed without subtracting 2
                    ' from len and wid. For example, a box 202 high with len 1000 gives 0.2. The
                    ' overlay below also uses this new scale.
                    scale1bis = CSng((Picture1.Height - 2) / len)
                    scale2bis = CSng((Picture1.Width - 2) / wid)

                    scale = scale1bis
                    If scale > scale2bis Then scale = scale2bis


                    top = CInt(MrgTopTextBox.Text) * scale
                    bottom = CInt(MrgBotTextBox.Text) * scale
                    left = CInt(MrgEsqTextBox.Text) * scale
                    right = CInt(MrgDirTextBox.Text) * scale

                    altEsq = CInt(AltEsqTextBox.Text) * scale
                    altDir = CInt(AltDirTextBox.Text) * scale

                    Try
                        Altura = CInt(AlturaTextBox.Text) * scale
                        ' A quadrilateral with a vertical left side of height Altura, a top edge
                        ' altEsq long and a bottom edge ending at altDir.
                        Dim ptA As New PointF(0, 0)
                        Dim ptB As New PointF(altEsq, 0)
                        Dim ptC As New PointF(altDir, Altura)
                        Dim ptD As New PointF(0, Altura)
                        Dim pts() As PointF = {ptA, ptB, ptC, ptD}
                        Dim rectQuad As New Rectangle(0, 0, CInt(CInt(BaseTextBox.Text) * scale), Altura + top + bottom)
                        g.FillRectangle(Brushes.White, rectQuad)
                        g.DrawPolygon(Pens.Blue, pts)
                        g.DrawRectangle(Pens.Black, rectQuad)
                    Catch
                    End Try
                Case 24
                    ' Plain frame: the white rectangle of the scaled base and height, with no blue
                    ' outline.
                    Dim rectQuad As New Rectangle(0, 0, CInt(CDbl(BaseTextBox.Text) * scale), CInt(CDbl(AlturaTextBox.Text) * scale))
                    g.FillRectangle(Brushes.White, rectQuad)
                    g.DrawRectangle(Pens.Black, rectQuad)
                Case 25

                    altEsq = CInt(AltEsqTextBox.Text)
                    altDir = CInt(AltDirTextBox.Text)

                    ' Trapezoid over the full glass size, using LblLargura and LblAltura. The top
                    ' edge runs from AltEsq to the full width, and the bottom edge from 0 to the
                    ' width minus AltDir.
                    Dim ptA As New PointF(0, CDbl(LblAltura.Text) * scale)
                    Dim ptB As New PointF((CDbl(AltEsqTextBox.Text) * scale), 0)
                    Dim ptC As New PointF((CDbl(LblLargura.Text) * scale), 0)
                    Dim ptD As New PointF((CDbl(LblLargura.Text) * scale - (CDbl(AltDirTextBox.Text) * scale)), CDbl(LblAltura.Text) * scale)
                    Dim pts() As PointF = {ptA, ptB, ptC, ptD}

                    Dim rectQuad As New Rectangle(0, 0, CInt(CDbl(BaseTextBox.Text) * scale), CInt(CDbl(AlturaTextBox.Text) * scale))
                    g.FillRectangle(Brushes.White, rectQuad)
                    g.DrawPolygon(Pens.Blue, pts)
                    g.DrawRectangle(Pens.Black, rectQuad)

                Case 26
                    altEsq = CInt(AltEsqTextBox.Text)
                    altDir = CInt(AltDirTextBox.Text)
                    ' Mirror of case 25: the top edge runs from 0 to the width minus AltDir, and
                    ' the bottom edge from AltEsq to the full width.
                    Dim ptA As New PointF(CDbl(AltEsqTextBox.Text) * scale, (CDbl(LblAltura.Text) * scale))
                    Dim ptB As New PointF(0, 0)
                    Dim ptC As New PointF(CDbl(LblLargura.Text) * scale - (CDbl(AltDirTextBox.Text) * scale), 0)
                    Dim ptD As New PointF((CDbl(LblLargura.Text) * scale), (CDbl(LblAltura.Text) * scale))
                    Dim pts() As PointF = {ptA, ptB, ptC, ptD}
                    Dim rectQuad As New Rectangle(0, 0, CInt(CDbl(BaseTextBox.Text) * scale), CInt(CDbl(AlturaTextBox.Text) * scale))
                    g.FillRectangle(Brushes.White, rectQuad)
                    g.DrawPolygon(Pens.Blue, pts)
                    g.DrawRectangle(Pens.Black, rectQuad)

                Case 27
                    altEsq = CInt(AltEsqTextBox.Text)
                    altDir = CInt(AltDirTextBox.Text)
                    Dim e As Double = CDbl(MrgTopTextBox.Text)
                    Dim ptA As New PointF(0, CDbl(LblAltura.Text) * scale)
                    ' The top edge is inset by AltEsq on the left and by AltDir on the right, and
                    ' the bottom edge spans the full width. The frame uses the glass labels, not
                    ' Base and Altura.
                    Dim ptB As New PointF(CDbl(AltEsqTextBox.Text) * scale, 0)
                    Dim ptC As New PointF((CDbl(LblLargura.Text) * scale - (CDbl(AltDirTextBox.Text) * scale)), 0)
                    Dim ptD As New PointF((CDbl(LblLargura.Text) * scale), (CDbl(LblAltura.Text) * scale))
                    Dim pts() As PointF = {ptA, ptB, ptC, ptD}
                    Dim rectQuad As New Rectangle(0, 0, CInt(CDbl(LblLargura.Text) * scale), CInt(CDbl(LblAltura.Text) * scale))
                    g.FillRectangle(Brushes.White, rectQuad)
                    g.DrawPolygon(Pens.Blue, pts)
                    g.DrawRectangle(Pens.Black, rectQuad)


                Case 28
                    altEsq = CInt(AltEsqTextBox.Text)
                    altDir = CInt(AltDirTextBox.Text)
                    Dim e As Double = CDbl(MrgTopTextBox.Text)
                    ' Inverse of case 27: the top edge spans the full width, and the bottom edge
                    ' is inset by AltEsq on the left and AltDir on the right.
                    Dim ptA As New PointF(CDbl(AltEsqTextBox.Text) * scale, (CDbl(LblAltura.Text) * scale))
                    Dim ptB As New PointF(0, 0)
                    Dim ptC As New PointF(CDbl(LblLargura.Text) * scale, 0)
                    Dim ptD As New PointF((CDbl(LblLargura.Text) * scale) - (CDbl(AltDirTextBox.Text) * scale), CDbl(LblAltura.Text) * scale)

                    Dim pts() As PointF = {ptA, ptB, ptC, ptD}
                    Dim rectQuad As New Rectangle(0, 0, CInt(CDbl(LblLargura.Text) * scale), CInt(CDbl(LblAltura.Text) * scale))
                    g.FillRectangle(Brushes.White, rectQuad)
                    g.DrawPolygon(Pens.Blue, pts)
                    g.DrawRectangle(Pens.Black, rectQuad)
            End Select


            ' The overlay rows are reloaded from the database on every redraw, keyed by the
            ' Codigo_Auto of the selected row. They are then drawn in red over whichever outline
            ' the Select produced.
            Preenche_Grid_Sub_Moldes(TABELA_MOLDES_CBDataGridView.CurrentRow.Cells("Codigo_Auto").Value.ToString())
            If DGSMoldes.RowCount > 0 Then
                Dim i As Integer
                Dim CrdX As Integer = 0
                Dim CrdY As Integer = 0
                Dim Diam As Integer = 0

                For i = 0 To DGSMoldes.RowCount - 1
                    CrdX = CInt(DGSMoldes.Rows(i).Cells("CrdX").Value) * scale
                    CrdY = CInt(DGSMoldes.Rows(i).Cells("CrdY").Value) * scale
                    Diam = CInt(DGSMoldes.Rows(i).Cells("Diametro").Value) * scale
                    Dim Altura1, Base1 As Integer
                    ' Altura1 and Base1 are the scaled height and base. The overlay treats Altura1
                    ' as the bottom edge, turning Y measured from the bottom into GDI's downward
                    ' Y.
                    Altura1 = CDbl(AlturaTextBox.Text) * scale
                    Base1 = CDbl(BaseTextBox.Text) * scale


                    Select Case DGSMoldes.Rows(i).Cells("CodForma").Value
                        Case 1000
                            ' Code 1000 draws a vertical line at CrdX across the full scaled
                            ' height.
                            g.DrawLine(Pens.Red, CrdX, 0, CrdX, Altura1)
                        Case 1001
                            ' Code 1001 draws a horizontal line across the base, CrdY above the
                            ' bottom. For example, with Altura1 200 and CrdY 50 the line is at y
                            ' 150.
                            g.DrawLine(Pens.Red, 0, Altura1 - CrdY, Base1, Altura1 - CrdY)
                        Case 1002
                            Dim xsquare As Integer
                            Dim ysquare As Integer
                            Dim wsquare As Integer
                            Dim hsquare As Integer
                            ' Code 1002 draws a cross centred at CrdX and CrdY, with arms Diam
                            ' long. Half of Diam is a Double that is rounded when stored in an
                            ' Integer.
                            xsquare = CrdX - Diam / 2
                            ysquare = CrdY - Diam / 2
                            wsquare = CrdX + Diam / 2
                            hsquare = CrdY + Diam / 2
                            g.DrawLine(Pens.Red, xsquare, Altura1 - CrdY, wsquare, Altura1 - CrdY)
                            g.DrawLine(Pens.Red, CrdX, Altura1 - ysquare, CrdX, Altura1 - hsquare)
                    End Select


                Next i

            End If


            ' The bitmap is swapped in only after every drawing step has succeeded. Any exception
            ' earlier in the Try jumps to the empty Catch and leaves the previous image on screen.
            Dim oldImage As Image = Picture1.Image
            Picture1.Image = bmp
            If oldImage IsNot Nothing Then oldImage.Dispose()
        Catch
        Finally
            ' The Graphics object is released on every path, including when the Select or the
            ' overlay throws.
            If g IsNot Nothing Then g.Dispose()
        End Try

    End Sub
    ''' <summary>
    ''' Refreshes the glass size labels from Principal and then redraws. The label text is converted
    ''' implicitly to the Integer parameters of Draw.
    ''' </summary>
    Private Sub Desenha()
        LblAltura.Text = Principal.Vidro_Altura
        LblLargura.Text = Principal.Vidro_Largura
        Try
            ' Every listed code calls the same Draw, so this Select only filters which codes are
            ' drawn at all. Any other code leaves Picture1 as it was. Code 15 passes this filter
            ' but has no branch in Draw, so only the overlay is drawn for it. Exceptions, such as
            ' a missing current row, are swallowed.
            Select Case TABELA_MOLDES_CBDataGridView.CurrentRow.Cells(1).Value
                Case 1
                    Draw(LblAltura.Text, Me.LblLargura.Text)
                Case 2
                    Draw(LblAltura.Text, Me.LblLargura.Text)
                Case 3
                    Draw(LblAltura.Text, Me.LblLargura.Text)
                Case 4
                    Draw(LblAltura.Text, Me.LblLargura.Text)
                Case 5
                    Draw(LblAltura.Text, Me.LblLargura.Text)
                Case 6
                    Draw(LblAltura.Text, Me.LblLargura.Text)
                Case 7
                    Draw(LblAltura.Text, Me.LblLargura.Text)
                Case 8
                    Draw(LblAltura.Text, Me.LblLargura.Text)
                Case 9
                    Draw(LblAltura.Text, Me.LblLargura.Text)
                Case 10
                    Draw(LblAltura.Text, Me.LblLargura.Text)
                Case 11, 12, 13, 15, 18
                    Draw(LblAltura.Text, Me.LblLargura.Text)
                Case 14
                    Draw(LblAltura.Text, Me.LblLargura.Text)
                Case 19
                    Draw(LblAltura.Text, Me.LblLargura.Text)
                Case 24
                    Draw(LblAltura.Text, Me.LblLargura.Text)
                Case 25, 26, 27, 28
                    Draw(LblAltura.Text, Me.LblLargura.Text)

            End Select
        Catch
        End Try

    End Sub
    ''' <summary>
    ''' Normalises the dimension text boxes. Blank fields become "0" through implicit conversion of
    ''' the integer 0. The margins, AltEsq, Base and Altura are also set to "0" when IsNumeric
    ''' rejects them. Raio, Diametro, AltDir and the two angle fields get only the blank check.
    ''' </summary>
    Private Sub Textaval()
        If AltEsqTextBox.Text = "" Then AltEsqTextBox.Text = 0
        If RaioTextBox.Text = "" Then RaioTextBox.Text = 0
        If DiametroTextBox.Text = "" Then DiametroTextBox.Text = 0
        If AltEsqTextBox.Text = "" Then AltEsqTextBox.Text = 0
        If AltDirTextBox.Text = "" Then AltDirTextBox.Text = 0
        If BaseTextBox.Text = "" Then BaseTextBox.Text = 0
        If AnguloEntTextBox.Text = "" Then AnguloEntTextBox.Text = 0
        If AnguloSaiTextBox.Text = "" Then AnguloSaiTextBox.Text = 0
        If MrgTopTextBox.Text = "" Then MrgTopTextBox.Text = 0
        If MrgDirTextBox.Text = "" Then MrgDirTextBox.Text = 0
        If MrgBotTextBox.Text = "" Then MrgBotTextBox.Text = 0
        If MrgEsqTextBox.Text = "" Then MrgEsqTextBox.Text = 0

        If Not IsNumeric(MrgDirTextBox.Text) Then MrgDirTextBox.Text = 0
        If Not IsNumeric(MrgEsqTextBox.Text) Then MrgEsqTextBox.Text = 0
        If Not IsNumeric(MrgTopTextBox.Text) Then MrgTopTextBox.Text = 0
        If Not IsNumeric(MrgBotTextBox.Text) Then MrgBotTextBox.Text = 0
        If Not IsNumeric(AltEsqTextBox.Text) Then AltEsqTextBox.Text = 0
        If Not IsNumeric(BaseTextBox.Text) Then BaseTextBox.Text = 0

        If Not IsNumeric(MrgDirTextBox.Text) Then MrgDirTextBox.Text = 0
        If Not IsNumeric(MrgEsqTextBox.Text) Then MrgEsqTextBox.Text = 0
        If Not IsNumeric(MrgTopTextBox.Text) Then MrgTopTextBox.Text = 0
        If Not IsNumeric(MrgBotTextBox.Text) Then MrgBotTextBox.Text = 0
        If Not IsNumeric(AltEsqTextBox.Text) Then AltEsqTextBox.Text = 0
        If Not IsNumeric(AlturaTextBox.Text) Then AlturaTextBox.Text = 0


        If Not IsNumeric(BaseTextBox.Text) Then BaseTextBox.Text = 0


    End Sub

    Private Sub TABELA_MOLDES_CBDataGridView_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TABELA_MOLDES_CBDataGridView.CellContentDoubleClick
        'Codigos de Moldes dos Clientes
        If e.RowIndex < 0 OrElse TABELA_MOLDES_CBDataGridView.CurrentRow Is Nothing Then Exit Sub

        ' Hands the selected row's Codigo_Auto back through Principal.CodMolde before closing. The
        ' guard above ignores double-clicks on the header row.
        Principal.CodMolde = TABELA_MOLDES_CBDataGridView.CurrentRow.Cells("Codigo_Auto").Value
        Me.Close()
    End Sub

    ''' <summary>
    ''' Same hand-back as the content double-click, except that focus is moved to Documentos before
    ''' the form closes.
    ''' </summary>
    Private Sub TABELA_MOLDES_CBDataGridView_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TABELA_MOLDES_CBDataGridView.CellDoubleClick
        If e.RowIndex < 0 OrElse TABELA_MOLDES_CBDataGridView.CurrentRow Is Nothing Then Exit Sub
        Principal.CodMolde = TABELA_MOLDES_CBDataGridView.CurrentRow.Cells("Codigo_Auto").Value
        Documentos.Focus()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each change of the current grid row redraws the preview. Desenha swallows any exception
    ''' raised while no row is current.
    ''' </summary>
    Private Sub TABELA_MOLDES_CBDataGridView_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TABELA_MOLDES_CBDataGridView.SelectionChanged
        Desenha()
    End Sub
    ''' <summary>
    ''' Loads the overlay rows for one record from TABELA_MOLDES_LN into DGSMoldes through a
    ''' parameterised query, so CodMolde is passed as a value and not spliced into the SQL.
    ''' SqlDataAdapter.Fill opens and closes the connection itself.
    ''' </summary>
    Private Sub Preenche_Grid_Sub_Moldes(ByVal CodMolde As String)
        Dim ConnectionString As String = My.Settings.BrirobexConnectionString
        Dim MyConnection As New SqlConnection(ConnectionString)
        Dim myAdapter As New SqlDataAdapter("SELECT CodForma,Descricao,CrdX,CrdY,Diametro FROM TABELA_MOLDES_LN WHERE CODIGO = @Codigo", MyConnection)
        myAdapter.SelectCommand.Parameters.AddWithValue("@Codigo", CodMolde)
        Dim MyDataSet As New DataSet
        ' A new DataSet is created and bound on every call, so the column settings below are
        ' applied again after each rebind.
        myAdapter.Fill(MyDataSet, "TABELA_MOLDES_LN")
        Me.DGSMoldes.DataSource = MyDataSet.Tables("TABELA_MOLDES_LN")
        ' CodForma stays in the table because Draw reads it to choose the overlay shape, but it is
        ' hidden from the user.
        Me.DGSMoldes.Columns("CodForma").Visible = False
        Me.DGSMoldes.Columns("Descricao").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Me.DGSMoldes.Columns("CrdX").Width = 50
        Me.DGSMoldes.Columns("CrdY").Width = 50
        Me.DGSMoldes.Columns("Diametro").Width = 50
        Me.DGSMoldes.Columns("Descricao").HeaderText = "Descrição"
        Me.DGSMoldes.Columns("CrdX").HeaderText = "X"
        Me.DGSMoldes.Columns("CrdY").HeaderText = "Y"


    End Sub
    ''' <summary>
    ''' Opens Tabela_Formas as a child of Principal, passing "C" as its argument.
    ''' </summary>
    Private Sub FormaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FormaToolStripMenuItem.Click
        Principal.AddChildFormArgs(GetType(Tabela_Formas), sender, New Object() {"C"}, True, Nothing)

    End Sub

    ''' <summary>
    ''' Opens the same Tabela_Formas form, passing "S" instead of "C".
    ''' </summary>
    Private Sub ParamétricosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ParamétricosToolStripMenuItem.Click
        Principal.AddChildFormArgs(GetType(Tabela_Formas), sender, New Object() {"S"}, True, Nothing)

    End Sub

End Class
