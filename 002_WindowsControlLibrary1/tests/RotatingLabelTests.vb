Public Class RotatingLabelTests

    ' Gives the test access to the control's own OnPaint.
    Private Class PaintableLabel
        Inherits WindowsControlLibrary1.RotatingLabel

        ' The control paints in two passes (the first hides it so the parent repaints), so the
        ' second call is the one that draws the text.
        Public Function PaintToBitmap() As Bitmap
            Dim bmp As New Bitmap(Width, Height)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.White)
            End Using
            OnPaint(New PaintEventArgs(Graphics.FromImage(bmp), ClientRectangle))
            OnPaint(New PaintEventArgs(Graphics.FromImage(bmp), ClientRectangle))
            Return bmp
        End Function
    End Class

    ' Width and height of the box around the pixels the text darkened.
    Private Shared Function InkSize(bmp As Bitmap) As Size
        Dim minX = bmp.Width, minY = bmp.Height, maxX = -1, maxY = -1
        For x = 0 To bmp.Width - 1
            For y = 0 To bmp.Height - 1
                If bmp.GetPixel(x, y).GetBrightness() < 0.5 Then
                    minX = Math.Min(minX, x) : maxX = Math.Max(maxX, x)
                    minY = Math.Min(minY, y) : maxY = Math.Max(maxY, y)
                End If
            Next
        Next
        Return New Size(maxX - minX + 1, maxY - minY + 1)
    End Function

    <Fact>
    Public Sub PaintsTheTextTurnedByTheRotationAngle()
        Using parent As New Form()
            Dim label As New PaintableLabel With {.Text = "ROTATED TEXT", .ForeColor = Color.Black,
                .Font = New Font(FontFamily.GenericSansSerif, 12), .Bounds = New Rectangle(0, 0, 200, 200)}
            parent.Controls.Add(label)

            Dim flat = InkSize(label.PaintToBitmap())
            label.rotationAngle = 90
            Dim turned = InkSize(label.PaintToBitmap())

            Assert.True(flat.Width > 2 * flat.Height, "horizontal text expected, ink " & flat.ToString())
            Assert.True(turned.Height > 2 * turned.Width, "vertical text expected, ink " & turned.ToString())

            ' On screen, over a coloured control behind it, the label keeps that colour around its text.
            parent.Controls.Add(New Panel With {.BackColor = Color.Khaki, .Bounds = label.Bounds})
            parent.Show()
            For i = 1 To 50
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            Next
            Using screen As New Bitmap(1, 1)
                Using g As Graphics = Graphics.FromImage(screen)
                    g.CopyFromScreen(label.PointToScreen(New Point(2, 2)), Point.Empty, screen.Size)
                End Using
                Assert.Equal(Color.Khaki.ToArgb(), screen.GetPixel(0, 0).ToArgb())
            End Using
        End Using
    End Sub
End Class
