' Renders a scaled preview of the shape picked in the current DataRepeater item into a new bitmap,
' then shows it in Picture1. Draw derives one scale factor from its two size arguments and applies
' it to the form's dimension fields. Unless CMolde is "S", it then whites out the area outside the
' base rectangle, draws the outline chosen by the item's shape code and frames the base rectangle,
' with any error in that section swallowed. Each row of DGSMoldes then adds red marks measured
' from the bottom-left corner of the base. Shape code 20 writes into TxtLargura, and code 12 reads
' that box, so a code-20 draw changes what a later code-12 draw uses unless the box is edited in
' between.
Imports System.Drawing.Drawing2D
Imports Brirobex.Report
Imports System.Drawing.Text

Partial Public Class Tabelaformas3
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Builds a fresh bitmap for the given extents and assigns it to Picture1. Every other input is
    ''' read from the form's fields, text boxes and grids at call time.
    ''' </summary>
    Private Sub Draw(ByVal len As Integer, ByVal wid As Integer)
        Dim screenScalex, screenScaley As Single

        ' The / operator on integers gives a floating result, so each extent is mapped onto 296
        ' units. For example, len 592 and wid 1184 give 0.5 and 0.25. A zero extent yields
        ' Infinity instead of raising an error.
        screenScalex = 296 / len
        screenScaley = 296 / wid
        Dim screenScale As Single
        screenScale = screenScalex

        ' The bitmap matches the picture box size. Clearing it to transparent leaves every pixel
        ' that is not painted see-through.
        Dim newImage = New Bitmap(Me.Picture1.Width, Me.Picture1.Height)
        Using gfx As Graphics = Graphics.FromImage(newImage)
        gfx.Clear(Color.Transparent)

        ' Keeping the smaller ratio makes the longer side exactly 296 units and fits the other
        ' inside. In the example the scale is 0.25, so the shape becomes 148 by 296.
        If screenScale > screenScaley Then screenScale = screenScaley

        Dim scw, sh As Integer
        sh = Me.Picture1.Height
        scw = Me.Picture1.Width
        ' All lengths use the same factor, which keeps the proportions. The two angles stay
        ' unscaled in degrees. Passing these Doubles to Rectangle or integer parameters rounds
        ' them.
        Dim MargemTopo As Double = MrgTop * screenScale
        Dim MargemBaixo As Double = MrgBot * screenScale
        Dim MargemEsq As Double = MrgEsq * screenScale
        Dim MargemDir As Double = MrgDir * screenScale
        Dim Dia As Double = (Diametro) * screenScale
        Dim Rio As Double = (Raio) * screenScale
        Dim Alt As Double = Altura * screenScale
        Dim AltE As Double = AltEsq * screenScale
        Dim AltD As Double = AltDir * screenScale
        Dim BaseF As Double = Base * screenScale
        Dim AngEnt As Double = AnguloEnt
        Dim AngSai As Double = AnguloSai

        Dim fch As Decimal = Flecha

        '' desmarcar para nao desenhar molde


        Try


            ' With "S", control jumps past every shape, both white fills and the frame, so only
            ' the extra commands below are drawn on the transparent bitmap.
            If CMolde = "S" Then GoTo SKIPBASE
            Dim r As Rectangle

            ' The two white fills, at a fixed 1000-unit size, cover everything to the right of
            ' BaseF and below Alt. Only the BaseF by Alt area stays transparent for the shape.
            r = New Rectangle(BaseF + 1, 0, 1000, 1000)
            gfx.FillRectangle(Brushes.White, r)

            r = New Rectangle(0, Alt + 1, 1000, 1000)
            gfx.FillRectangle(Brushes.White, r)


            Dim ssq As String
            ' The shape code is the text of the repeater item's first control. Select Case
            ' compares it against numbers. Text that is not numeric raises a conversion error,
            ' which the empty Catch swallows, skipping the shape and the frame but not the extra
            ' commands.
            ssq = Me.DataRepeater1.CurrentItem.Controls(0).Text
            Select Case ssq
                Case 1, 2, 3, 4 ' circulo
                    ' The circle's bounding square starts at the left and top margins.
                    r = New Rectangle(MargemEsq, MargemTopo, Dia, Dia)
                    gfx.DrawEllipse(Pens.Blue, r)

                Case 5, 6 ' trapezio
                    ' Only three points are given, so the figure is a triangle whose apex sits
                    ' centred over the base, shifted by the left and top margins.
                    Dim p1 As New PointF(BaseF / 2 + MargemEsq, MargemTopo)
                    Dim p2 As New PointF(MargemEsq, Alt + MargemTopo)
                    Dim p3 As New PointF(BaseF + MargemEsq, Alt + MargemTopo)
                    Dim pnts() As PointF = New PointF() {p1, p2, p3}
                    gfx.DrawPolygon(Pens.Blue, pnts)

                Case 7, 8 ' trapezio invertido
                    ' The left and right edges rise AltE and AltD above the bottom line. No
                    ' margins are added here.
                    Dim p1 As New PointF(0, Alt - AltE)
                    Dim p2 As New PointF(0, Alt)
                    Dim p3 As New PointF(BaseF, Alt)
                    Dim p4 As New PointF(BaseF, Alt - AltD)
                    Dim pnts() As PointF = New PointF() {p1, p2, p3, p4}
                    gfx.DrawPolygon(Pens.Blue, pnts)

                ' Codes 9 to 11 draw no outline, only the closing frame.
                Case 9, 10, 11 ' trapezio gota

                Case 12 ' rec gota
                    Dim Ht As Double
                    Dim Lt As Double

                    ' Implicit conversion of the text boxes fails on text that is not numeric,
                    ' which ends the shape section through the outer Catch. Ht is overwritten
                    ' below, and both Lt and x2 come from the width box.
                    Ht = TxtAltura.Text
                    Lt = TxtLargura.Text
                    Dim qr As Double
                    Dim x2 As Double
                    Dim np As Double
                    x2 = TxtLargura.Text
                    qr = Raio
                    Dim fr As Double
                    ' fr is the chord's arc height, and Ht becomes the distance from the centre to
                    ' the chord. For qr 100 and x2 160, the square root is 120, so fr = 100 - 60 =
                    ' 40 and Ht = 60. A chord wider than the diameter takes the root of a negative
                    ' number and gives NaN.
                    fr = qr - (0.5 * Math.Sqrt((4 * qr * qr) - x2 * x2))
                    Ht = qr - fr
                    Dim a As Double
                    Dim b As Double
                    ' Subtracting Ht squared leaves (Lt/2) squared, so b becomes atan(Ht / (Lt/2))
                    ' in degrees. With Lt 160 and Ht 60, that is atan(0.75), about 36.87.
                    a = (Ht * Ht) + (Lt / 2 * (Lt / 2))
                    b = (Ht) / Math.Sqrt(a - (Ht * Ht))
                    b = (Math.Atan(b) / Math.PI) * 180
                    ' gota
                    Dim x, y As Double
                    y = scw
                    x = 0

                    np = (x + ((y - x) / 2)) - qr


                    ' The circle's bounding box is a square of side twice the scaled radius,
                    ' starting the scaled qr - x2/2 left of the picture, so the chord starts at x 0.
                    r = New Rectangle(-(Rio - (x2 * screenScale / 2)), MargemTopo, Rio * 2, Rio * 2)
                    Dim st As Single
                    Dim ext As Single
                    ' GDI+ angles run clockwise from +x with y pointing down. The start 180 + b
                    ' lies left of the centre and above it. The sweep 180 - 2b passes over the top
                    ' and ends at 360 - b, so only the arc above the chord is drawn. The example
                    ' gives a start of 216.87 and a sweep of 106.26.
                    st = 180 + b
                    ext = (180 - (90 + b)) * 2
                    Dim rb As Rectangle
                    ' The whole picture is repainted white with a black border before the arc,
                    ' covering the earlier white fills. The closing frame is skipped for this
                    ' code.
                    rb = New Rectangle(0, 0, scw - 2, sh - 1)
                    gfx.FillRectangle(Brushes.White, rb)
                    gfx.DrawRectangle(Pens.Black, rb)
                    gfx.DrawArc(Pens.Blue, r, st, ext)



                Case 13 'gota estreita
                    Dim Ang As Double
                    Dim Ht As Double
                    Dim Lt As Double

                    Lt = Base
                    Dim qr As Double
                    Dim a As Double
                    Dim b As Double
                    a = 0
                    qr = Raio
                    Ht = Altura
                    Ht = qr - Ht
                    If Ht < 0 Then Ht = -Ht
                    a = (Ht * Ht) + (Base / 2 * (Base / 2))
                    b = (Ht) / Math.Sqrt(a - (Ht * Ht))
                    b = (Math.Atan(b) / Math.PI)
                    Ang = b

                    Dim x As Double
                    Dim y As Double
                    y = scw
                    x = 0
                    Dim np As Double
                    np = (x + ((y - x) / 2)) - qr


                    r = New Rectangle(0, MargemTopo, scw - MargemEsq - MargemDir, qr)
                    Dim st As Single


                    st = 180

                    Dim xl As Single
                    xl = 180
                    ' The bounding box is the picture less its margins, not the scaled base. A
                    ' start of 180 with a sweep of 180 traces the upper half of that ellipse from
                    ' left to right.
                    gfx.DrawArc(Pens.Blue, CSng(MargemEsq + 1), CSng(MargemTopo), CSng(scw - 2 - MargemEsq - MargemDir), CSng(sh - MargemTopo - MargemBaixo), st, xl)

                ' Codes 14 to 17 draw nothing but the frame.
                Case 14, 15 'nao uctiliza
                    '
                Case 16, 17 'nao utiliza
                Case 18 'arco estreito completo

                    'desenhar 4 arcos
                    Dim Lt As Double
                    Dim qr As Double
                    Dim Ht1 As Double
                    Dim AHMax As Double

                    Lt = Base
                    qr = Raio
                    Ht1 = AltEsq
                    AHMax = AltDir

                    Dim Ht As Double
                    ' Ht is the signed difference between the left and right heights.
                    Ht = Ht1 - AHMax
                    Dim xA As Double
                    ' xA starts as the slope m = Ht / Lt.
                    xA = ((Ht * 2) / (2 * Lt))
                    Dim xb As Double
                    Dim xc As Double
                    Dim xBase As Double
                    xBase = Lt
                    ' xb and xc both start as -(Lt² + Ht²) / (2·Lt). xb is then turned into the
                    ' linear coefficient -2·m·xc, and xA into 1 + m².
                    xb = (-(xBase * xBase) - Ht * Ht) / (2 * xBase)
                    xc = (-(xBase * xBase) - Ht * Ht) / (2 * xBase)

                    xb = -(xb * xA * 2)
                    xA = (xA * xA) + 1
                    Dim Aux As Double
                    Aux = -(qr * qr - xc * xc)
                    Dim rf As Double
                    ' rf is the larger root of (1+m²)t² - 2·m·xc·t + (xc² - qr²) = 0. For Lt 100,
                    ' equal heights and qr 130: m = 0, xc = -50, Aux = -14400, so rf = 120 and LL
                    ' = -50, which satisfies LL² + rf² = qr².
                    rf = (-xb + Math.Sqrt(xb * xb - 4 * (xA * Aux))) / (2 * xA) 'media
                    Dim LL As Double
                    LL = (2 * Ht * rf - xBase * xBase - Ht * Ht) / (2 * xBase)
                    Dim CH As Double
                    Dim Fh As Double

                    CH = LL + xBase
                    Fh = rf - Ht
                    Dim Cl As Double
                    Dim hp As Double
                    ' Both angles are in radians, within ±π/2. With rf positive, the sign of LL
                    ' sets the sign of Cl. In the example Cl ≈ -67.38° and hp ≈ 67.38°.
                    Cl = Math.Atan(rf / LL)
                    hp = Math.Atan(Fh / CH)
                    Dim at As Integer
                    at = AltEsq * screenScale

                    ' rf becomes a scaled vertical offset for the circle's box, measured against
                    ' the scaled radius. LL becomes a scaled horizontal offset.
                    rf = Rio - (rf * screenScale)
                    LL = LL * screenScale

                    ' Exactly one of the four DrawArc calls runs. A taller left side places the
                    ' circle's box to the left of the origin; otherwise it goes right, past the
                    ' picture width plus margins. The sign of Cl picks the box's vertical
                    ' placement and the sign of the sweep.
                    If AltEsq > AltDir Then
                        If Cl > 0 Then
                            r = New Rectangle(-Rio - LL, -rf + MargemTopo, Rio * 2, Rio * 2)
                            Dim ss As Single
                            Dim ee As Single
                            ' The results are converted to degrees. A negative start lies above
                            ' the +x axis on screen.
                            ss = (-(hp * 180 / Math.PI))
                            ee = ((hp - Cl) * 180 / Math.PI)
                            gfx.DrawArc(Pens.Blue, r, ss, ee)
                        Else
                            r = New Rectangle(-Rio - LL, MargemTopo, Rio * 2, Rio * 2)
                            Dim ss As Single
                            Dim ee As Single
                            ss = (-(hp * 180 / Math.PI))
                            ee = (-((hp - Cl) * 180) / Math.PI)
                            gfx.DrawArc(Pens.Blue, r, ss, ee)
                        End If
                    Else
                        If Cl > 0 Then
                            r = New Rectangle(-Rio + LL + scw + MargemEsq + MargemDir, MargemTopo, Rio * 2, Rio * 2)
                            Dim ss As Single
                            Dim ee As Single
                            ss = (180 + hp * 180 / Math.PI)
                            ee = (-((hp - Cl) * 180) / Math.PI)
                            gfx.DrawArc(Pens.Blue, r, ss, ee)
                        Else
                            ' Equal heights reach this branch. In the example the start is 180 +
                            ' 67.38 = 247.38 and the sweep is 134.76.
                            r = New Rectangle(-Rio + LL + scw + MargemEsq + MargemDir, -rf + MargemTopo, Rio * 2, Rio * 2)
                            Dim ss As Single
                            Dim ee As Single
                            ss = (180 + hp * 180 / Math.PI)
                            ee = ((hp - Cl) * 180 / Math.PI)
                            gfx.DrawArc(Pens.Blue, r, ss, ee)
                        End If


                    End If

                Case 19

                    Try
                        ' trapezio
                        Dim p1 As New PointF(0, 0)
                        ' Here AltE and AltD act as horizontal lengths of the top and bottom
                        ' edges, measured from the left side. The inner Catch discards any error.
                        Dim p2 As New PointF(AltE, 0)
                        Dim p3 As New PointF(AltD, Alt)
                        Dim p4 As New PointF(0, Alt)

                        Dim pnts() As PointF = New PointF() {p1, p2, p3, p4}
                        gfx.DrawPolygon(Pens.Blue, pnts)
                    Catch

                    End Try

                Case 20
                    Dim larga As Integer = 0
                    Dim recuo As Integer = 0
                    Dim gota As Integer = 0
                    ' Integer assignments here round the values.
                    gota = Altura

                    If AnguloEnt = 90 Then
                        recuo = 0
                    Else
                        ' Pythagoras gives the horizontal run of the slanted entry side. For an
                        ' entry of 50 and Altura of 30, recuo is 40. An entry of exactly 90
                        ' degrees gives no run.
                        recuo = Math.Sqrt((M20_Med_Entrada.Text * M20_Med_Entrada.Text) - (Altura * Altura))
                    End If

                    ' Because recuo is numeric, + adds the base text as a number. A base of 100
                    ' gives larga = 140, which is then written back into the width box.
                    larga = recuo + M20_Base.Text
                    TxtLargura.Text = larga

                    ' When both angles exceed 45, the bottom edge runs from recuo to larga and the
                    ' top from 0 to larga - recuo. Otherwise the lean is mirrored. These unscaled
                    ' lengths are multiplied by screenScale here, while Alt is already scaled.
                    If AnguloEnt > 45 And AnguloSai > 45 Then
                        'prisma
                        Dim p1 As New PointF(recuo * screenScale, Alt)
                        Dim p2 As New PointF(larga * screenScale, Alt)
                        Dim p3 As New PointF((larga - recuo) * screenScale, 0)
                        Dim p4 As New PointF(0, 0)
                        Dim pnts() As PointF = New PointF() {p1, p2, p3, p4}

                        gfx.FillPolygon(Brushes.LightSkyBlue, pnts)
                        gfx.DrawPolygon(Pens.Blue, pnts)
                    Else
                        'prisma
                        Dim p11 As New PointF(0, Alt)
                        Dim p22 As New PointF((larga - recuo) * screenScale, Alt)
                        Dim p33 As New PointF(larga * screenScale, 0)
                        Dim p44 As New PointF(recuo * screenScale, 0)
                        Dim pntss() As PointF = New PointF() {p11, p22, p33, p44}
                        gfx.FillPolygon(Brushes.LightSkyBlue, pntss)
                        gfx.DrawPolygon(Pens.Blue, pntss)
                    End If

                Case 21 'gota m20

                Case 22
                    Try
                        ' trapezio
                        Dim p1 As New PointF(BaseF, 0)
                        Dim p2 As New PointF(BaseF - AltE, 0)
                        Dim p3 As New PointF(BaseF - AltD, Alt)
                        Dim p4 As New PointF(BaseF, Alt)

                        Dim pnts() As PointF = New PointF() {p1, p2, p3, p4}
                        gfx.DrawPolygon(Pens.Blue, pnts)
                    Catch

                    End Try

                Case 23, 24 'nao defenido
                    '
                Case 25
                    ' trapezio 45
                    Dim p1 As New PointF(0, Alt)
                    Dim p2 As New PointF(AltE, 0)
                    Dim p3 As New PointF(BaseF, 0)
                    Dim p4 As New PointF(BaseF - AltD, Alt)

                    Dim pnts() As PointF = New PointF() {p1, p2, p3, p4}
                    gfx.DrawPolygon(Pens.Blue, pnts)
                Case 26
                    'trapezio 315 
                    Dim p1 As New PointF(AltE, Alt)
                    Dim p2 As New PointF(0, 0)
                    Dim p3 As New PointF(BaseF - AltD, 0)
                    Dim p4 As New PointF(BaseF, Alt)

                    Dim pnts() As PointF = New PointF() {p1, p2, p3, p4}
                    gfx.DrawPolygon(Pens.Blue, pnts)
                Case 27
                    'trapezio 225
                    Dim p1 As New PointF(0, Alt)
                    Dim p2 As New PointF(AltE, 0)
                    Dim p3 As New PointF(BaseF - AltD, 0)
                    Dim p4 As New PointF(BaseF, Alt)

                    Dim pnts() As PointF = New PointF() {p1, p2, p3, p4}
                    gfx.DrawPolygon(Pens.Blue, pnts)
                Case 28
                    'trapezio 135  
                    Dim p1 As New PointF(AltE, Alt)
                    Dim p2 As New PointF(0, 0)
                    Dim p3 As New PointF(BaseF, 0)
                    Dim p4 As New PointF(BaseF - AltD, Alt)

                    Dim pnts() As PointF = New PointF() {p1, p2, p3, p4}
                    gfx.DrawPolygon(Pens.Blue, pnts)
                Case 29

                    ' dir 0
                    r = New Rectangle(0, 0, Raio * 2 * screenScale, Raio * 2 * screenScale)
                    Dim st As Single
                    Dim xl As Single
                    st = 180
                    xl = 90
                    gfx.DrawArc(Pens.Blue, r, st, xl)

                    '  dir 1
                    r = New Rectangle(BaseF - (Raio * 2 * screenScale), 0, Raio * 2 * screenScale, Raio * 2 * screenScale)

                    st = 270
                    xl = 90
                    gfx.DrawArc(Pens.Blue, r, st, xl)

                    ' dir  2
                    r = New Rectangle(BaseF - (Raio * 2 * screenScale), Alt - Raio * 2 * screenScale, Raio * 2 * screenScale, Raio * 2 * screenScale)

                    st = 0
                    xl = 90
                    gfx.DrawArc(Pens.Blue, r, st, xl)

                    ' dir 3
                    r = New Rectangle(0, Alt - Raio * 2 * screenScale, Raio * 2 * screenScale, Raio * 2 * screenScale)
                    st = 90
                    xl = 90
                    gfx.DrawArc(Pens.Blue, r, st, xl)

                Case 30 'esquerda

                    ' dir 0
                    r = New Rectangle(0, 0, Raio * 2 * screenScale, Raio * 2 * screenScale)
                    Dim st As Single
                    Dim xl As Single
                    st = 180
                    xl = 90
                    gfx.DrawArc(Pens.Blue, r, st, xl)

                    '  dir 1
                    r = New Rectangle(BaseF - (Raio * 2 * screenScale), 0, Raio * 2 * screenScale, Raio * 2 * screenScale)

                    st = 270
                    xl = 90
                    gfx.DrawArc(Pens.Blue, r, st, xl)


                Case 31

                    ' dir  2
                    r = New Rectangle(BaseF - (Raio * 2 * screenScale), Alt - Raio * 2 * screenScale, Raio * 2 * screenScale, Raio * 2 * screenScale)
                    Dim st As Single
                    Dim xl As Single

                    st = 0
                    xl = 90
                    gfx.DrawArc(Pens.Blue, r, st, xl)

                    ' dir 3
                    r = New Rectangle(0, Alt - Raio * 2 * screenScale, Raio * 2 * screenScale, Raio * 2 * screenScale)
                    st = 90
                    xl = 90
                    gfx.DrawArc(Pens.Blue, r, st, xl)

                Case 32
                    ' canto 0 esquerda
                    r = New Rectangle(0, 0, Raio * 2 * screenScale, Raio * 2 * screenScale)
                    Dim st As Single
                    Dim xl As Single
                    st = 180
                    xl = 90
                    gfx.DrawArc(Pens.Blue, r, st, xl)

                Case 33
                    'dir 1 canto direito
                    r = New Rectangle(BaseF - (Raio * 2 * screenScale), 0, Raio * 2 * screenScale, Raio * 2 * screenScale)
                    Dim st As Single
                    Dim xl As Single
                    st = 270
                    xl = 90
                    gfx.DrawArc(Pens.Blue, r, st, xl)
                Case 34
                    ' dir 3
                    r = New Rectangle(0, Alt - Raio * 2 * screenScale, Raio * 2 * screenScale, Raio * 2 * screenScale)
                    Dim st As Single
                    Dim xl As Single
                    st = 90
                    xl = 90
                    gfx.DrawArc(Pens.Blue, r, st, xl)
                Case 35
                    ' dir  2
                    r = New Rectangle(BaseF - (Raio * 2 * screenScale), Alt - Raio * 2 * screenScale, Raio * 2 * screenScale, Raio * 2 * screenScale)
                    Dim st As Single
                    Dim xl As Single

                    st = 0
                    xl = 90
                    gfx.DrawArc(Pens.Blue, r, st, xl)
                Case 36
                    ' dir 0 dir 2 arco
                    r = New Rectangle(0, 0, Raio * 2 * screenScale, Raio * 2 * screenScale)
                    Dim st As Single
                    Dim xl As Single
                    st = 180
                    xl = 90
                    gfx.DrawArc(Pens.Blue, r, st, xl)

                    r = New Rectangle(BaseF - (Raio * 2 * screenScale), Alt - Raio * 2 * screenScale, Raio * 2 * screenScale, Raio * 2 * screenScale)
                    st = 0
                    xl = 90
                    gfx.DrawArc(Pens.Blue, r, st, xl)

                Case 37
                    ' dir 3 dir 1 arco
                    r = New Rectangle(BaseF - (Raio * 2 * screenScale), 0, Raio * 2 * screenScale, Raio * 2 * screenScale)
                    Dim st As Single
                    Dim xl As Single
                    st = 270
                    xl = 90
                    gfx.DrawArc(Pens.Blue, r, st, xl)

                    r = New Rectangle(0, Alt - Raio * 2 * screenScale, Raio * 2 * screenScale, Raio * 2 * screenScale)
                    st = 90
                    xl = 90
                    gfx.DrawArc(Pens.Blue, r, st, xl)

                Case 38
                    ' dir 0 dir 1 dir 2 // arco
                    ' dir 0
                    r = New Rectangle(0, 0, Raio * 2 * screenScale, Raio * 2 * screenScale)
                    Dim st As Single
                    Dim xl As Single
                    st = 180
                    xl = 90
                    gfx.DrawArc(Pens.Blue, r, st, xl)

                    '  dir 1
                    r = New Rectangle(BaseF - (Raio * 2 * screenScale), 0, Raio * 2 * screenScale, Raio * 2 * screenScale)
                    st = 270
                    xl = 90
                    gfx.DrawArc(Pens.Blue, r, st, xl)

                    ' dir  2
                    r = New Rectangle(BaseF - (Raio * 2 * screenScale), Alt - Raio * 2 * screenScale, Raio * 2 * screenScale, Raio * 2 * screenScale)
                    st = 0
                    xl = 90
                    gfx.DrawArc(Pens.Blue, r, st, xl)

                Case 39
                    ' dir 0 dir 1 dir 3 // arco
                    r = New Rectangle(0, 0, Raio * 2 * screenScale, Raio * 2 * screenScale)
                    Dim st As Single
                    Dim xl As Single
                    st = 180
                    xl = 90
                    gfx.DrawArc(Pens.Blue, r, st, xl)

                    '  dir 1
                    r = New Rectangle(BaseF - (Raio * 2 * screenScale), 0, Raio * 2 * screenScale, Raio * 2 * screenScale)
                    st = 270
                    xl = 90
                    gfx.DrawArc(Pens.Blue, r, st, xl)

                    ' dir 3
                    r = New Rectangle(0, Alt - Raio * 2 * screenScale, Raio * 2 * screenScale, Raio * 2 * screenScale)
                    st = 90
                    xl = 90
                    gfx.DrawArc(Pens.Blue, r, st, xl)

                Case 40
                    ' dir 0 dir 2 dir 3 // arco
                    r = New Rectangle(0, 0, Raio * 2 * screenScale, Raio * 2 * screenScale)
                    Dim st As Single
                    Dim xl As Single
                    st = 180
                    xl = 90
                    gfx.DrawArc(Pens.Blue, r, st, xl)

                    ' dir 2
                    r = New Rectangle(BaseF - (Raio * 2 * screenScale), Alt - Raio * 2 * screenScale, Raio * 2 * screenScale, Raio * 2 * screenScale)
                    st = 0
                    xl = 90
                    gfx.DrawArc(Pens.Blue, r, st, xl)

                    ' dir 3
                    r = New Rectangle(0, Alt - Raio * 2 * screenScale, Raio * 2 * screenScale, Raio * 2 * screenScale)
                    st = 90
                    xl = 90
                    gfx.DrawArc(Pens.Blue, r, st, xl)

                Case 41
                    ' dir 1 dir 2 dir 3 // arco
                    r = New Rectangle(BaseF - (Raio * 2 * screenScale), 0, Raio * 2 * screenScale, Raio * 2 * screenScale)
                    Dim st As Single
                    Dim xl As Single
                    st = 270
                    xl = 90
                    gfx.DrawArc(Pens.Blue, r, st, xl)

                    ' dir  2
                    r = New Rectangle(BaseF - (Raio * 2 * screenScale), Alt - Raio * 2 * screenScale, Raio * 2 * screenScale, Raio * 2 * screenScale)
                    st = 0
                    xl = 90
                    gfx.DrawArc(Pens.Blue, r, st, xl)

                    ' dir 3
                    r = New Rectangle(0, Alt - Raio * 2 * screenScale, Raio * 2 * screenScale, Raio * 2 * screenScale)
                    st = 90
                    xl = 90
                    gfx.DrawArc(Pens.Blue, r, st, xl)

                Case 42
                    ' dir 0 dir 3 // arco
                    r = New Rectangle(0, 0, Raio * 2 * screenScale, Raio * 2 * screenScale)
                    Dim st As Single
                    Dim xl As Single
                    st = 180
                    xl = 90
                    gfx.DrawArc(Pens.Blue, r, st, xl)

                    ' dir 3
                    r = New Rectangle(0, Alt - Raio * 2 * screenScale, Raio * 2 * screenScale, Raio * 2 * screenScale)
                    st = 90
                    xl = 90
                    gfx.DrawArc(Pens.Blue, r, st, xl)

                Case 43
                    ' dir 1 dir 2 // arco
                    r = New Rectangle(BaseF - (Raio * 2 * screenScale), 0, Raio * 2 * screenScale, Raio * 2 * screenScale)
                    Dim st As Single
                    Dim xl As Single
                    st = 270
                    xl = 90
                    gfx.DrawArc(Pens.Blue, r, st, xl)

                    ' dir  2
                    r = New Rectangle(BaseF - (Raio * 2 * screenScale), Alt - Raio * 2 * screenScale, Raio * 2 * screenScale, Raio * 2 * screenScale)
                    st = 0
                    xl = 90
                    gfx.DrawArc(Pens.Blue, r, st, xl)


            End Select
SKIPALL:
            ' The black frame outlines the scaled base. The exact text "12" is compared here, so a
            ' code with spaces that still matched case 12 numerically would also get the frame.
            If Me.DataRepeater1.CurrentItem.Controls(0).Text = "12" Then GoTo SKIPBASE
            r = New Rectangle(0, 0, BaseF, Alt)
            gfx.DrawRectangle(Pens.Black, r)
SKIPBASE:

        Catch

        End Try

        ' ------------ comandos extra-----------------
        If DGSMoldes.RowCount > 0 Then
            Dim i As Integer
            Dim lx As Integer = 0
            Dim ly As Integer = 0
            Dim rx As Integer = 0
            Dim ry As Integer = 0
            Dim diam As Integer = 0

            ' Cells 2 to 6 go through CInt before scaling, so fractional inputs are rounded first,
            ' and an empty cell gives 0. This loop is outside the Try, so text that is not numeric
            ' raises out of Draw and Picture1 is not updated.
            For i = 0 To DGSMoldes.RowCount - 1
                lx = CInt(DGSMoldes.Rows(i).Cells(2).Value) * screenScale
                ly = CInt(DGSMoldes.Rows(i).Cells(3).Value) * screenScale
                rx = CInt(DGSMoldes.Rows(i).Cells(4).Value) * screenScale
                ry = CInt(DGSMoldes.Rows(i).Cells(5).Value) * screenScale
                diam = CInt(DGSMoldes.Rows(i).Cells(6).Value) * screenScale
                Dim alto As Integer
                Dim largo As Integer
                ' alto and largo are rounded integer copies of the scaled height and base.
                alto = Alt
                largo = BaseF
                ' Vertical positions are measured upward from the bottom of the base, so screen y
                ' is alto minus the value.
                Select Case DGSMoldes.Rows(i).Cells(0).Value
                    Case 1000
                        ' posicao a partir esquerda
                        gfx.DrawLine(Pens.Red, lx, 0, lx, alto)
                    Case 1001
                        ' A horizontal line across the base width, ly above the bottom.
                        gfx.DrawLine(Pens.Red, 0, alto - ly, largo, alto - ly)
                    Case 1002
                        Dim lpx, lpy, lfx, lfy As Integer


                        ' A cross centred at (lx, ly) with arms of diam/2. For lx 50, ly 20 and
                        ' diam 10, it spans x 45 to 55 and heights 15 to 25.
                        lpx = lx - (diam / 2)
                        lpy = ly - (diam / 2)
                        lfx = lx + (diam / 2)
                        lfy = ly + (diam / 2)


                        gfx.DrawLine(Pens.Red, lpx, alto - ly, lfx, alto - ly)
                        gfx.DrawLine(Pens.Red, lx, alto - lpy, lx, alto - lfy)
                    Case 1003
                        ' A segment from (lx, ly) to (rx, ry) in bottom-up coordinates.
                        gfx.DrawLine(Pens.Red, lx, alto - ly, rx, alto - ry)
                End Select

            Next

        End If
        End Using


        Try
            ' The bitmap outlives the disposed Graphics and becomes the picture's image. Any error
            ' here is discarded.
            Me.Picture1.Image = newImage
        Catch
        End Try

    End Sub



End Class
