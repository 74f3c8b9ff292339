' The project's own DXF canvas: a control that reads a drawing from the database, makes it
' ready for a machine and paints it fitted to its size (or into an image with getImage).
Imports System.Data.SqlClient
Imports BrirobexDXFLib.Dxf
Imports BrirobexDXFLib.Geom

Namespace BrirobexDXF

    Public Class BrirobexDXFCanvas
        Inherits UserControl

        Public Property LogFilename As String
        Public Property DebugMode As Boolean
        Public Property SqlConnection As SqlConnection
        ''' <summary>
        ''' Space left free at each side, X left and right, Y top and bottom, in pixels.
        ''' </summary>
        Public Property GUIMargins As New PointD(0D, 0D)
        Public Property DxfDraw As DxfDraw
        Public Property DxfMachineDraw As DxfMachineDraw

        Public Sub New()
            DoubleBuffered = True
        End Sub

        ''' <summary>
        ''' Reads drawing id from the DxfDraw / DxfDrawDetail tables and prepares it for
        ''' machineName with the given reference point, axis growth and 90° turn. False when the
        ''' drawing cannot be read.
        ''' </summary>
        Public Function loadDatabase(ByVal id As Long, ByVal machineName As String, ByVal originTypeX As Char, ByVal originTypeY As Char, ByVal growthX As Short, ByVal growthY As Short, ByVal r90Rotated As Boolean) As Boolean
            DxfDraw = New DxfDraw(id, "DXFCanvas", SqlConnection, LogFilename, DebugMode, "DxfDraw", "DxfDrawDetail")
            If Not DxfDraw.IsValid Then
                DxfMachineDraw = Nothing
                Return False
            End If
            DxfMachineDraw = New DxfMachineDraw(machineName, DxfDraw, LogFilename, DebugMode)
            DxfMachineDraw.AxisOriginTypeX = originTypeX
            DxfMachineDraw.AxisOriginTypeY = originTypeY
            DxfMachineDraw.AxisGrowthX = growthX
            DxfMachineDraw.AxisGrowthY = growthY
            DxfMachineDraw.R90Rotated = r90Rotated
            RefreshDxfMachineDraw()
            Return True
        End Function

        ''' <summary>
        ''' Prepares the machine drawing again after its settings changed, and repaints.
        ''' </summary>
        Public Sub RefreshDxfMachineDraw()
            If DxfMachineDraw IsNot Nothing Then DxfMachineDraw.ProcessDxfFileFinal()
            Invalidate()
        End Sub

        ''' <summary>
        ''' The drawing painted on a transparent image of the control's size.
        ''' </summary>
        Public Function getImage() As Image
            Dim bmp As New Bitmap(Math.Max(1, Width), Math.Max(1, Height))
            Using g As Graphics = Graphics.FromImage(bmp)
                PaintDraw(g)
            End Using
            Return bmp
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            PaintDraw(e.Graphics)
        End Sub

        ''' <summary>
        ''' Fits the machine drawing's box into the control inside the margins, keeping its
        ''' proportions, with Y growing upwards.
        ''' </summary>
        Private Sub PaintDraw(ByVal g As Graphics)
            Dim md As DxfMachineDraw = DxfMachineDraw
            If md Is Nothing Then Return
            Dim box As RectangleD = md.MachineBox
            Dim w As Double = CDbl(box.X2 - box.X1), h As Double = CDbl(box.Y2 - box.Y1)
            Dim mx As Double = CDbl(GUIMargins.X), my As Double = CDbl(GUIMargins.Y)
            Dim availW As Double = Width - 2 * mx - 1, availH As Double = Height - 2 * my - 1
            If w <= 0 OrElse h <= 0 OrElse availW <= 0 OrElse availH <= 0 Then Return
            Dim scale As Double = Math.Min(availW / w, availH / h)
            Dim offX As Double = mx + (availW - w * scale) / 2, offY As Double = my + (availH - h * scale) / 2
            Dim toScreen = Function(x As Decimal, y As Decimal) New PointF(CSng(offX + (CDbl(x - box.X1)) * scale), CSng(offY + (CDbl(box.Y2 - y)) * scale))

            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Using pen As New Pen(ForeColor, 1)
                For Each d As DxfDrawDetail In md.DxfMachineDrawDetailList
                    Dim parts As List(Of DxfDrawDetail) = If(d.Type = "P"c, d.DxfDrawDetailPolylineList, New List(Of DxfDrawDetail) From {d})
                    For Each p As DxfDrawDetail In parts
                        Select Case p.Type
                            Case "L"c
                                g.DrawLine(pen, toScreen(p.X1, p.Y1), toScreen(p.X2, p.Y2))
                            Case "C"c, "A"c
                                Dim r As Single = CSng(CDbl(p.Radius) * scale)
                                Dim c As PointF = toScreen(p.X, p.Y)
                                Dim square As New RectangleF(c.X - r, c.Y - r, 2 * r, 2 * r)
                                If r <= 0 Then Continue For
                                If p.Type = "C"c Then
                                    g.DrawEllipse(pen, square)
                                Else
                                    ' Screen angles run clockwise, so the counterclockwise arc
                                    ' from StartAngle to StopAngle starts at -StopAngle.
                                    Dim sweep As Single = CSng(p.StopAngle - p.StartAngle)
                                    If sweep <= 0 Then sweep += 360.0F
                                    g.DrawArc(pen, square, -CSng(p.StopAngle), sweep)
                                End If
                        End Select
                    Next
                Next
            End Using
        End Sub
    End Class

End Namespace
