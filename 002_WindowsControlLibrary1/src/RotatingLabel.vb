Public Class RotatingLabel
    Inherits System.Windows.Forms.Control
    Private bPaintOnce As Boolean = False
    Private _rotationAngle As Integer
    Private _quadrantMode As Boolean
    Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
        'Remove background painting
        ' Under Mono the label is an X window of its own, and hiding it does not bring back what
        ' lies under it: its area keeps what the screen held before the controls under it were
        ' painted, black. So there it paints its parent and the controls behind it itself.
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso Me.Parent IsNot Nothing Then
            For i As Integer = Me.Parent.Controls.Count To Me.Parent.Controls.GetChildIndex(Me) + 1 Step -1
                Dim c As Control = If(i = Me.Parent.Controls.Count, Me.Parent, Me.Parent.Controls(i))
                If c Is Me.Parent OrElse (c.Visible AndAlso Not TypeOf c Is RotatingLabel AndAlso c.Bounds.IntersectsWith(Me.Bounds)) Then
                    Dim origin As Point = c.PointToClient(Me.PointToScreen(Point.Empty))
                    Dim clip As Rectangle = e.ClipRectangle
                    clip.Offset(origin)
                    clip.Intersect(c.ClientRectangle)
                    Dim state As Drawing2D.GraphicsState = e.Graphics.Save()
                    e.Graphics.TranslateTransform(-origin.X, -origin.Y)
                    e.Graphics.IntersectClip(clip)
                    InvokePaintBackground(c, New PaintEventArgs(e.Graphics, clip))
                    InvokePaint(c, New PaintEventArgs(e.Graphics, clip))
                    e.Graphics.Restore(state)
                End If
            Next
        End If
    End Sub
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        ' Each repaint takes two passes. The first lets the parent repaint the area under the
        ' control, and the second draws the text over it. The flag alternates, so every other call
        ' draws.
        If (Not bPaintOnce) Then
            bPaintOnce = True
            'To make sure we never draw out of our boundaries (especially
            'when the label is located at the very edge of the screen, the
            'clipping region is set to the parent's canvas
            'We have to use this undocumented trick to draw outside
            'our canvas (to avoid clipping). This won't work during the
            'design time, since the Designer will hide all controls that are
            'not children of the ParentControl, but it will work during the runtime.

            Me.Visible = False
            Me.Parent.Invalidate(Me.Bounds)
            Me.Parent.Update()
            ' Becoming visible again raises the drawing pass.
            Me.Visible = True
        Else

            bPaintOnce = False


            Dim drawBrush As New SolidBrush(Me.ForeColor)
            Dim textWidth As Double = e.Graphics.MeasureString(Me.Text, Me.Font).Width
            Dim textHeight As Double = e.Graphics.MeasureString(Me.Text, Me.Font).Height
            ' Radians, with the sign kept: -450 Mod 360 is -90, giving -π/2.
            Dim angle As Double = ((_rotationAngle Mod 360) / 180) * Math.PI

            If _quadrantMode Then
                ' These ranges only cover -360 to 359. Other angles take the last branch.
                If (_rotationAngle >= 0 AndAlso _rotationAngle < 90) OrElse _
                    (_rotationAngle >= -360 AndAlso _rotationAngle < -270) Then
                    ' Shifts right by the rotated text height's reach, so the text stays inside.
                    ' At 30° with a height of 20, that is 10 px.
                    e.Graphics.TranslateTransform(CInt(Math.Sin(angle) * textHeight), 0)
                ElseIf (_rotationAngle >= 90 AndAlso _rotationAngle < 180) OrElse _
                    (_rotationAngle >= -270 AndAlso _rotationAngle < -180) Then
                    e.Graphics.TranslateTransform(Me.ClientRectangle.Width, CInt(textHeight - Math.Sin(angle) * textHeight))
                ElseIf (_rotationAngle >= 180 AndAlso _rotationAngle < 270) OrElse _
                    (_rotationAngle >= -180 AndAlso _rotationAngle < -90) Then
                    e.Graphics.TranslateTransform(Me.ClientRectangle.Width + CInt(Math.Sin(angle) * textHeight), Me.ClientRectangle.Height)
                Else
                    e.Graphics.TranslateTransform(0, Me.ClientRectangle.Height - CInt(Math.Cos(angle) * textHeight))
                End If
            Else
                ' Centres the rotated text box. At 0° this is ((W - textWidth)/2, (H -
                ' textHeight)/2).
                e.Graphics.TranslateTransform(CInt((Me.ClientRectangle.Width + textHeight * Math.Sin(angle) - textWidth * Math.Cos(angle)) / 2), CInt((Me.ClientRectangle.Height - textHeight * Math.Cos(angle) - textWidth * Math.Sin(angle)) / 2))
            End If

            ' Rotates about the translated origin, so the text pivots on its top-left corner.
            e.Graphics.RotateTransform(_rotationAngle)
            e.Graphics.DrawString(Me.Text, Me.Font, drawBrush, 0, 0)
            e.Graphics.ResetTransform()
            drawBrush.Dispose()
        End If
    End Sub

    Public Property rotationAngle() As Integer
        Get
            Return _rotationAngle
        End Get
        Set(ByVal value As Integer)
            _rotationAngle = value
            MyBase.Refresh()
        End Set
    End Property
    Public Property quadrantMode() As Boolean
        Get
            Return _quadrantMode
        End Get
        Set(ByVal value As Boolean)
            _quadrantMode = value
            MyBase.Refresh()
        End Set
    End Property
End Class
