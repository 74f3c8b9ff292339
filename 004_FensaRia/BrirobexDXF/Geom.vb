' Geometry types of the project's own DXF library, written from what FensaRia and the
' ERP call: a point and a rectangle with Decimal coordinates.
Namespace BrirobexDXFLib.Geom

    ''' <summary>
    ''' A point in drawing units (mm).
    ''' </summary>
    Public Class PointD
        Public Property X As Decimal
        Public Property Y As Decimal

        Public Sub New(ByVal x As Decimal, ByVal y As Decimal)
            Me.X = x
            Me.Y = y
        End Sub
    End Class

    ''' <summary>
    ''' A rectangle given by two opposite corners (X1, Y1) and (X2, Y2), in any order.
    ''' </summary>
    Public Class RectangleD
        Public Property X1 As Decimal
        Public Property Y1 As Decimal
        Public Property X2 As Decimal
        Public Property Y2 As Decimal

        Public Sub New(ByVal x1 As Decimal, ByVal y1 As Decimal, ByVal x2 As Decimal, ByVal y2 As Decimal)
            Me.X1 = x1
            Me.Y1 = y1
            Me.X2 = x2
            Me.Y2 = y2
        End Sub

        Public ReadOnly Property Center As PointD
            Get
                Return New PointD((X1 + X2) / 2D, (Y1 + Y2) / 2D)
            End Get
        End Property
    End Class

End Namespace
