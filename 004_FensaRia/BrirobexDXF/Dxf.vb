' Drawings of the project's own DXF library, written from what FensaRia and the ERP
' call: a drawing read from the DxfDraw / DxfDrawDetail tables, and the same drawing
' placed for a cutting machine, written as CNC text and as SVG.
Imports System.Data.SqlClient
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports BrirobexDXFLib.Geom

Namespace BrirobexDXFLib.Dxf

    ''' <summary>
    ''' One row of DxfDrawDetail. Type is "L" line (X1,Y1)-(X2,Y2), "C" circle and "A" arc
    ''' (centre X,Y, Radius, StartAngle to StopAngle counterclockwise, in degrees) or "P"
    ''' polyline, whose lines are the rows that point at it through DxfDrawDetailPolylineId.
    ''' </summary>
    Public Class DxfDrawDetail
        ''' <summary>
        ''' Load matches this value against DxfDrawDetailPolylineId to nest polyline lines.
        ''' SvgElement also turns it into part of the element id.
        ''' </summary>
        Public Property Id As Decimal
        ''' <summary>
        ''' Load keeps only the first character of the stored Type text. All type checks compare
        ''' against the single characters L, C, A and P.
        ''' </summary>
        Public Property Type As Char
        Public Property InternalId As Decimal
        Public Property X1 As Decimal
        Public Property Y1 As Decimal
        Public Property X2 As Decimal
        Public Property Y2 As Decimal
        Public Property X As Decimal
        Public Property Y As Decimal
        Public Property Radius As Decimal
        Public Property StartAngle As Decimal
        Public Property StopAngle As Decimal
        ''' <summary>
        ''' Load fills this list only for details that other rows point at. Copy and TurnDetail
        ''' rebuild it recursively, so a copy never shares these objects with its source.
        ''' </summary>
        Public Property DxfDrawDetailPolylineList As New List(Of DxfDrawDetail)

        ''' <summary>
        ''' MemberwiseClone copies the value properties but would share the list. Rebuilding the
        ''' list from copies lets TurnDetail change a copy's polyline lines without touching the
        ''' drawing read from the database.
        ''' </summary>
        Friend Function Copy() As DxfDrawDetail
            Dim c As DxfDrawDetail = CType(MemberwiseClone(), DxfDrawDetail)
            c.DxfDrawDetailPolylineList = DxfDrawDetailPolylineList.Select(Function(d) d.Copy()).ToList()
            Return c
        End Function
    End Class

    ''' <summary>
    ''' A drawing stored in the drawing table (row keyed by the document line id) and its
    ''' details in the detail table.
    ''' </summary>
    Public Class DxfDraw
        ''' <summary>
        ''' Load sets this to the drawing's key only after a successful read. DatabaseSave and
        ''' DatabaseDelete use it as the key to write or remove.
        ''' </summary>
        Public Property Id As Long
        Public Property Name As String
        Public Property X1 As Decimal
        Public Property Y1 As Decimal
        Public Property X2 As Decimal
        Public Property Y2 As Decimal
        Public Property Width As Decimal
        Public Property Height As Decimal
        ''' <summary>
        ''' The top-level details in Id order; polyline lines sit in their polyline.
        ''' </summary>
        Public Property DxfDrawDetailList As New List(Of DxfDrawDetail)
        ''' <summary>
        ''' Load sets this True only when the row was found and at least one top-level detail
        ''' exists. It stays False when a lookup or read fails, because the constructors return
        ''' early.
        ''' </summary>
        Public Property IsValid As Boolean

        ''' <summary>
        ''' Init sets these six fields. The two table names are placed between brackets in the SQL
        ''' text of every query.
        ''' </summary>
        Protected AppName As String
        Protected Connection As SqlConnection
        Protected LogFilename As String
        Protected DebugMode As Boolean
        Protected DrawTable As String
        Protected DetailTable As String
        ''' <summary>
        ''' The drawing row as read, written back by DatabaseSave.
        ''' </summary>
        Protected DrawColumns As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        ''' <summary>
        ''' Reads the drawing of line codLinha of the document whose code is codOp.
        ''' </summary>
        Public Sub New(ByVal codOp As String, ByVal codLinha As Integer, ByVal appName As String, ByVal conn As SqlConnection, ByVal logFile As String, ByVal debug As Boolean, ByVal drawTable As String, ByVal detailTable As String)
            ' Init must run first so that Execute has a connection and WriteLog has a file to
            ' write to.
            Init(appName, conn, logFile, debug, drawTable, detailTable)
            Dim id As Object = Nothing
            Try
                Execute(Sub(cmd)
                            ' The drawing's Id equals the codigo_auto of the document line, which
                            ' is found from the header code and the line number. ExecuteScalar
                            ' returns Nothing when nothing matches.
                            cmd.CommandText = "SELECT d.Id FROM [" & drawTable & "] d INNER JOIN documento_ln ln ON ln.codigo_auto = d.Id INNER JOIN documento_cb cb ON cb.codigo_auto = ln.codigo WHERE cb.codigo = @CodOp AND ln.linha = @Linha"
                            cmd.Parameters.AddWithValue("@CodOp", codOp)
                            cmd.Parameters.AddWithValue("@Linha", codLinha)
                            id = cmd.ExecuteScalar()
                        End Sub)
            Catch ex As Exception
                ' Errors are logged and not rethrown. The object is left with empty lists and
                ' IsValid False.
                WriteLog("Error looking up drawing of " & codOp & "/" & codLinha & ": " & ex.Message)
                Return
            End Try
            ' Nothing means no matching line; DBNull means the matched Id column held null.
            If id Is Nothing OrElse IsDBNull(id) Then
                If DebugMode Then WriteLog("No drawing for " & codOp & "/" & codLinha)
                Return
            End If
            Load(Convert.ToInt64(id))
        End Sub

        ''' <summary>
        ''' Reads the drawing whose Id is id.
        ''' </summary>
        Public Sub New(ByVal id As Long, ByVal appName As String, ByVal conn As SqlConnection, ByVal logFile As String, ByVal debug As Boolean, ByVal drawTable As String, ByVal detailTable As String)
            Init(appName, conn, logFile, debug, drawTable, detailTable)
            Load(id)
        End Sub

        ''' <summary>
        ''' DxfMachineDraw uses this copy constructor. It shares the connection but deep-copies the
        ''' details and the column dictionary, keeping the same case-insensitive comparer.
        ''' </summary>
        Protected Sub New(ByVal source As DxfDraw)
            Init(source.AppName, source.Connection, source.LogFilename, source.DebugMode, source.DrawTable, source.DetailTable)
            Id = source.Id
            Name = source.Name
            X1 = source.X1
            Y1 = source.Y1
            X2 = source.X2
            Y2 = source.Y2
            Width = source.Width
            Height = source.Height
            IsValid = source.IsValid
            DxfDrawDetailList = source.DxfDrawDetailList.Select(Function(d) d.Copy()).ToList()
            DrawColumns = New Dictionary(Of String, Object)(source.DrawColumns, StringComparer.OrdinalIgnoreCase)
        End Sub

        Private Sub Init(ByVal appName As String, ByVal conn As SqlConnection, ByVal logFile As String, ByVal debug As Boolean, ByVal drawTable As String, ByVal detailTable As String)
            Me.AppName = appName
            Me.Connection = conn
            Me.LogFilename = logFile
            Me.DebugMode = debug
            Me.DrawTable = drawTable
            Me.DetailTable = detailTable
        End Sub

        ''' <summary>
        ''' Load reads the drawing row and then its details with one command. It collects every
        ''' detail before linking any, so a polyline line is attached even if its polyline comes
        ''' later in the result.
        ''' </summary>
        Private Sub Load(ByVal drawId As Long)
            Dim byId As New Dictionary(Of Decimal, DxfDrawDetail)
            Dim parents As New List(Of KeyValuePair(Of DxfDrawDetail, Decimal?))
            Try
                Execute(Sub(cmd)
                            ' Every column of the row is kept in DrawColumns, not only the
                            ' modelled ones, so DatabaseSave can write them back unchanged.
                            cmd.CommandText = "SELECT * FROM [" & DrawTable & "] WHERE Id = @Id"
                            cmd.Parameters.AddWithValue("@Id", drawId)
                            Using r As SqlDataReader = cmd.ExecuteReader()
                                If r.Read() Then
                                    For i As Integer = 0 To r.FieldCount - 1
                                        DrawColumns(r.GetName(i)) = r.GetValue(i)
                                    Next
                                End If
                            End Using
                            ' This Return only leaves the lambda. The check after the Try then
                            ' logs that the drawing was not found.
                            If DrawColumns.Count = 0 Then Return
                            ' The @Id parameter from the first query is reused. Rows flagged
                            ' IsDeleted are left out.
                            cmd.CommandText = "SELECT Id, DxfDrawDetailPolylineId, Type, InternalId, X1, Y1, X2, Y2, X, Y, Radius, StartAngle, StopAngle FROM [" & DetailTable & "] WHERE DxfDrawId = @Id AND IsDeleted = 0 ORDER BY Id"
                            Using r As SqlDataReader = cmd.ExecuteReader()
                                While r.Read()
                                    Dim d As New DxfDrawDetail With {
                                        .Id = Dec(r("Id")), .Type = CChar(CStr(r("Type"))), .InternalId = Dec(r("InternalId")),
                                        .X1 = Dec(r("X1")), .Y1 = Dec(r("Y1")), .X2 = Dec(r("X2")), .Y2 = Dec(r("Y2")),
                                        .X = Dec(r("X")), .Y = Dec(r("Y")), .Radius = Dec(r("Radius")),
                                        .StartAngle = Dec(r("StartAngle")), .StopAngle = Dec(r("StopAngle"))}
                                    ' A duplicate Id overwrites the earlier entry here, but both
                                    ' rows stay in parents.
                                    byId(d.Id) = d
                                    ' A null DxfDrawDetailPolylineId becomes an empty Decimal?,
                                    ' which marks a top-level detail.
                                    parents.Add(New KeyValuePair(Of DxfDrawDetail, Decimal?)(d, If(IsDBNull(r("DxfDrawDetailPolylineId")), CType(Nothing, Decimal?), Dec(r("DxfDrawDetailPolylineId")))))
                                End While
                            End Using
                        End Sub)
            Catch ex As Exception
                WriteLog("Error reading drawing " & drawId & ": " & ex.Message)
                Return
            End Try
            If DrawColumns.Count = 0 Then
                WriteLog("Drawing " & drawId & " not found")
                Return
            End If

            ' Example: row 42.001 has type P and no parent, and row 42.002 has parent 42.001. Then
            ' 42.002 goes into 42.001's list. A parent id not found among the rows puts the detail
            ' at the top level. The top level keeps the query's Id order.
            For Each p In parents
                If p.Value.HasValue AndAlso byId.ContainsKey(p.Value.Value) Then
                    byId(p.Value.Value).DxfDrawDetailPolylineList.Add(p.Key)
                Else
                    DxfDrawDetailList.Add(p.Key)
                End If
            Next
            Id = drawId
            ' A null Name becomes "". Dec turns null or absent columns into 0.
            Name = If(IsDBNull(Col("Name")), "", CStr(Col("Name")))
            X1 = Dec(Col("X1"))
            Y1 = Dec(Col("Y1"))
            X2 = Dec(Col("X2"))
            Y2 = Dec(Col("Y2"))
            Width = Dec(Col("Width"))
            Height = Dec(Col("Height"))
            IsValid = DxfDrawDetailList.Count > 0
            If DebugMode Then WriteLog("Drawing " & drawId & " read, " & parents.Count & " details")
        End Sub

        ''' <summary>
        ''' Removes the drawing and its details from the database.
        ''' </summary>
        Public Function DatabaseDelete() As Boolean
            ' Both deletes run in one transaction, details first, so either both tables change or
            ' neither does.
            Try
                Execute(Sub(cmd)
                            ' The parameter is added once and serves both statements.
                            cmd.Parameters.AddWithValue("@Id", Id)
                            cmd.CommandText = "DELETE FROM [" & DetailTable & "] WHERE DxfDrawId = @Id"
                            cmd.ExecuteNonQuery()
                            cmd.CommandText = "DELETE FROM [" & DrawTable & "] WHERE Id = @Id"
                            cmd.ExecuteNonQuery()
                        End Sub, True)
            Catch ex As Exception
                WriteLog("Error deleting drawing " & Id & ": " & ex.Message)
                Return False
            End Try
            Return True
        End Function

        ''' <summary>
        ''' Writes the drawing and its details under Id, replacing what is stored there. Detail
        ''' ids keep their fraction and take Id as their whole part (15.003 saved as 42 gives
        ''' 42.003).
        ''' </summary>
        Public Function DatabaseSave() As Boolean
            ' The current values overwrite the ones read, and all other read columns go into the
            ' insert as they were. CreatedAt and CreatedBy are always replaced.
            DrawColumns("Id") = Id
            DrawColumns("Name") = Name
            DrawColumns("X1") = X1
            DrawColumns("Y1") = Y1
            DrawColumns("X2") = X2
            DrawColumns("Y2") = Y2
            DrawColumns("Width") = Width
            DrawColumns("Height") = Height
            DrawColumns("CreatedAt") = DateTime.Now
            DrawColumns("CreatedBy") = AppName
            Try
                Execute(Sub(cmd)
                            cmd.Parameters.AddWithValue("@Id", Id)
                            ' Delete and re-insert share one transaction. On any failure Execute
                            ' rolls back, leaving the stored drawing as it was.
                            cmd.CommandText = "DELETE FROM [" & DetailTable & "] WHERE DxfDrawId = @Id"
                            cmd.ExecuteNonQuery()
                            cmd.CommandText = "DELETE FROM [" & DrawTable & "] WHERE Id = @Id"
                            cmd.ExecuteNonQuery()
                            InsertRow(cmd, DrawTable, DrawColumns)
                            For Each d As DxfDrawDetail In DxfDrawDetailList
                                ' The polyline's new Id is passed to its lines, so they point at
                                ' the row just written. Only one level of polyline lines is
                                ' written.
                                Dim row As Dictionary(Of String, Object) = DetailRow(d, Nothing)
                                InsertRow(cmd, DetailTable, row)
                                For Each l As DxfDrawDetail In d.DxfDrawDetailPolylineList
                                    InsertRow(cmd, DetailTable, DetailRow(l, row("Id")))
                                Next
                            Next
                        End Sub, True)
            Catch ex As Exception
                WriteLog("Error saving drawing " & Id & ": " & ex.Message)
                Return False
            End Try
            Return True
        End Function

        Private Function DetailRow(ByVal d As DxfDrawDetail, ByVal polylineId As Object) As Dictionary(Of String, Object)
            Dim row As New Dictionary(Of String, Object)
            ' The fraction of the detail id is kept and the whole part becomes the drawing's Id:
            ' 15.003 - 15 = 0.003, and 42 + 0.003 = 42.003.
            row("Id") = Id + (d.Id - Decimal.Truncate(d.Id))
            row("DxfDrawId") = Id
            ' Nothing becomes DBNull, so top-level details store a null parent.
            row("DxfDrawDetailPolylineId") = If(polylineId, DBNull.Value)
            row("Type") = d.Type.ToString()
            row("InternalId") = d.InternalId
            ' Only the columns that belong to the type are added. Columns not set here are left
            ' out of the INSERT entirely.
            Select Case d.Type
                Case "L"c
                    row("X1") = d.X1 : row("Y1") = d.Y1 : row("X2") = d.X2 : row("Y2") = d.Y2
                Case "P"c
                    ' CShort throws OverflowException above 32767 lines. Inside DatabaseSave this
                    ' rolls back the whole save.
                    row("PolylineLinesCount") = CShort(d.DxfDrawDetailPolylineList.Count)
                Case "C"c, "A"c
                    row("X") = d.X : row("Y") = d.Y : row("Radius") = d.Radius
                    ' In a single-line If, both statements joined by the colon belong to the Then,
                    ' so only arcs get angles.
                    If d.Type = "A"c Then row("StartAngle") = d.StartAngle : row("StopAngle") = d.StopAngle
            End Select
            row("IsActive") = True
            row("IsDeleted") = False
            row("CreatedAt") = DateTime.Now
            row("CreatedBy") = AppName
            Return row
        End Function

        Private Shared Sub InsertRow(ByVal cmd As SqlCommand, ByVal table As String, ByVal row As Dictionary(Of String, Object))
            ' The column list and @p0, @p1, … follow the dictionary's key order, and the value
            ' loop follows the same order. Passing cmd's connection and transaction makes each
            ' insert part of the caller's transaction.
            Dim ins As New SqlCommand("INSERT INTO [" & table & "] ([" & String.Join("], [", row.Keys) & "]) VALUES (" & String.Join(", ", row.Keys.Select(Function(k, i) "@p" & i)) & ")", cmd.Connection, cmd.Transaction)
            Dim n As Integer = 0
            For Each v In row.Values
                ' Nothing values are sent as DBNull.
                ins.Parameters.AddWithValue("@p" & n, If(v, DBNull.Value))
                n += 1
            Next
            ins.ExecuteNonQuery()
        End Sub

        ''' <summary>
        ''' Runs work on a command of the connection, opening it for the call if it was closed,
        ''' in a transaction when asked.
        ''' </summary>
        Private Sub Execute(ByVal work As Action(Of SqlCommand), Optional ByVal inTransaction As Boolean = False)
            ' The connection is closed again only if this call opened it. A caller that already
            ' holds it open keeps it open.
            Dim opened As Boolean = Connection.State <> ConnectionState.Open
            If opened Then Connection.Open()
            Try
                Using cmd As SqlCommand = Connection.CreateCommand()
                    ' The transaction is committed after work succeeds. On any exception it is
                    ' rolled back and the exception rethrown to the caller's Catch.
                    If inTransaction Then cmd.Transaction = Connection.BeginTransaction()
                    Try
                        work(cmd)
                        If inTransaction Then cmd.Transaction.Commit()
                    Catch
                        If inTransaction Then cmd.Transaction.Rollback()
                        Throw
                    End Try
                End Using
            Finally
                If opened Then Connection.Close()
            End Try
        End Sub

        ''' <summary>
        ''' Returns Nothing for a column the row did not have, which Dec turns into 0.
        ''' </summary>
        Private Function Col(ByVal name As String) As Object
            Dim v As Object = Nothing
            DrawColumns.TryGetValue(name, v)
            Return v
        End Function

        ''' <summary>
        ''' The invariant culture matters when the value arrives as text, for example "12.5".
        ''' </summary>
        Protected Shared Function Dec(ByVal v As Object) As Decimal
            If v Is Nothing OrElse IsDBNull(v) Then Return 0D
            Return Convert.ToDecimal(v, CultureInfo.InvariantCulture)
        End Function

        ''' <summary>
        ''' An empty log file name turns logging off. Write errors are swallowed so logging never
        ''' stops the caller.
        ''' </summary>
        Protected Sub WriteLog(ByVal message As String)
            If String.IsNullOrEmpty(LogFilename) Then Return
            Try
                File.AppendAllText(LogFilename, DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & AppName & ": " & message & Environment.NewLine)
            Catch
            End Try
        End Sub
    End Class

    ''' <summary>
    ''' A drawing made ready for one machine: turned by OptimizationShapeAngle (plus 90° when
    ''' R90Rotated), mirrored where an axis grows negatively, and moved so that its reference
    ''' point (AxisOriginTypeX: L left, C centre, R right; AxisOriginTypeY: B bottom, M middle,
    ''' T top) is at 0,0. The piece it is cut in is OptimizationPiecePos, in sheet coordinates,
    ''' and the same reference point of that piece is where the drawing is placed.
    ''' </summary>
    Public Class DxfMachineDraw
        Inherits DxfDraw

        Public Property MachineName As String
        ''' <summary>
        ''' The defaults are the left, bottom reference with both axes growing positively.
        ''' </summary>
        Public Property AxisOriginTypeX As Char = "L"c
        Public Property AxisOriginTypeY As Char = "B"c
        ''' <summary>
        ''' Only the sign is used: a negative value mirrors the axis, and zero or any positive value
        ''' leaves it.
        ''' </summary>
        Public Property AxisGrowthX As Short = 1
        Public Property AxisGrowthY As Short = 1
        Public Property OptimizationShapeAngle As Decimal
        Public Property OptimizationPieceInternalIndex As Integer
        Public Property OptimizationPieceExternalIndex As Integer
        ''' <summary>
        ''' This may stay Nothing. Then the placement and OptimizationPieceCenterPos remain at 0,0.
        ''' </summary>
        Public Property OptimizationPiecePos As RectangleD
        Public Property R90Rotated As Boolean
        ''' <summary>
        ''' This sets the subroutine labels in ToCNC: shape 1 uses N10 to N11, and shape 2 uses N12
        ''' to N13.
        ''' </summary>
        Public Property OptimizationShapeNr As Short = 1
        ''' <summary>
        ''' Same for every placement of the same machine geometry.
        ''' </summary>
        Public Property UUID As String
        ''' <summary>
        ''' UUID plus the piece's internal index: one per placed shape.
        ''' </summary>
        Public Property OptimizationUUID As String
        Public Property OptimizationPieceCenterPos As New PointD(0D, 0D)
        ''' <summary>
        ''' The machine geometry, relative to the reference point.
        ''' </summary>
        Public Property DxfMachineDrawDetailList As New List(Of DxfDrawDetail)

        ''' <summary>
        ''' The drawing's box as the machine sees it, relative to the reference point.
        ''' </summary>
        Friend MachineBox As New RectangleD(0D, 0D, 0D, 0D)
        ''' <summary>
        ''' placeX and placeY hold the sheet point where the reference point lands, taken from
        ''' OptimizationPiecePos. They are 0 until ProcessDxfFileFinal runs with a piece.
        ''' </summary>
        Private placeX As Decimal
        Private placeY As Decimal

        ''' <summary>
        ''' The base copy constructor copies the parent. Its log file and debug flag are then
        ''' replaced by the arguments.
        ''' </summary>
        Public Sub New(ByVal machineName As String, ByVal parent As DxfDraw, ByVal logFile As String, ByVal debug As Boolean)
            MyBase.New(parent)
            Me.MachineName = machineName
            Me.LogFilename = logFile
            Me.DebugMode = debug
        End Sub

        ''' <summary>
        ''' Builds DxfMachineDrawDetailList and the placement from the current settings.
        ''' </summary>
        Public Sub ProcessDxfFileFinal()
            ' The angle is in degrees, turned counterclockwise before any mirroring.
            Dim angle As Double = CDbl(OptimizationShapeAngle) + If(R90Rotated, 90.0, 0.0)
            Dim gx As Integer = If(AxisGrowthX < 0, -1, 1)
            Dim gy As Integer = If(AxisGrowthY < 0, -1, 1)

            ' The drawing's own box, turned the same way, gives the machine box.
            Dim corners = {TurnPoint(X1, Y1, angle, gx, gy), TurnPoint(X2, Y1, angle, gx, gy), TurnPoint(X1, Y2, angle, gx, gy), TurnPoint(X2, Y2, angle, gx, gy)}
            Dim minX As Decimal = corners.Min(Function(c) c.X), maxX As Decimal = corners.Max(Function(c) c.X)
            Dim minY As Decimal = corners.Min(Function(c) c.Y), maxY As Decimal = corners.Max(Function(c) c.Y)
            ' An unknown code returns 0, which leaves that axis unshifted. In the example above, L
            ' and B give a reference of -50, 0.
            Dim refX As Decimal = Reference(AxisOriginTypeX, "L"c, "C"c, "R"c, minX, maxX)
            Dim refY As Decimal = Reference(AxisOriginTypeY, "B"c, "M"c, "T"c, minY, maxY)

            ' TurnDetail works on copies, so DxfDrawDetailList keeps the stored geometry and this
            ' method can run again with new settings.
            DxfMachineDrawDetailList = DxfDrawDetailList.Select(Function(d) TurnDetail(d, angle, gx, gy, refX, refY)).ToList()
            ' In the example, the result is 0,0 to 50,100. With C and M it would be -25,-50 to
            ' 25,50.
            MachineBox = New RectangleD(minX - refX, minY - refY, maxX - refX, maxY - refY)

            If OptimizationPiecePos IsNot Nothing Then
                Dim p As RectangleD = OptimizationPiecePos
                OptimizationPieceCenterPos = p.Center
                ' Min and Max let the piece corners come in either order. Example: piece 200,300
                ' to 500,100 with L and B gives a placement of 200, 100.
                placeX = Reference(AxisOriginTypeX, "L"c, "C"c, "R"c, Math.Min(p.X1, p.X2), Math.Max(p.X1, p.X2))
                placeY = Reference(AxisOriginTypeY, "B"c, "M"c, "T"c, Math.Min(p.Y1, p.Y2), Math.Max(p.Y1, p.Y2))
            End If

            ' The UUID is the MD5 of the geometry text, as uppercase hex without dashes. It must
            ' be computed after DxfMachineDrawDetailList is built. It does not depend on placeX or
            ' placeY, so equal geometry gives the same UUID wherever it is placed.
            Using md5 As Security.Cryptography.MD5 = Security.Cryptography.MD5.Create()
                UUID = BitConverter.ToString(md5.ComputeHash(Encoding.ASCII.GetBytes(GeometryCNC(Environment.NewLine)))).Replace("-", "")
            End Using
            ' Example: index 3 gives the UUID followed by "_3".
            OptimizationUUID = UUID & "_" & OptimizationPieceInternalIndex
            If DebugMode Then WriteLog(MachineName & ": drawing " & Id & " processed, UUID " & UUID)
        End Sub

        ''' <summary>
        ''' The first three codes are the axis's low, middle and high letters. Example: min -50, max
        ''' 0 and code C give -25.
        ''' </summary>
        Private Shared Function Reference(ByVal type As Char, ByVal low As Char, ByVal mid As Char, ByVal high As Char, ByVal min As Decimal, ByVal max As Decimal) As Decimal
            Select Case type
                Case low : Return min
                Case mid : Return (min + max) / 2D
                Case high : Return max
            End Select
            Return 0D
        End Function

        ''' <summary>
        ''' The point is turned counterclockwise about 0,0, then the signs are flipped by gx and gy,
        ''' then rounded to 3 decimals. Example: (10,0) at 90° with gy = -1 gives (0,-10).
        ''' </summary>
        Private Shared Function TurnPoint(ByVal x As Decimal, ByVal y As Decimal, ByVal angle As Double, ByVal gx As Integer, ByVal gy As Integer) As PointD
            Dim a As Double = angle * Math.PI / 180.0
            Dim rx As Double = CDbl(x) * Math.Cos(a) - CDbl(y) * Math.Sin(a)
            Dim ry As Double = CDbl(x) * Math.Sin(a) + CDbl(y) * Math.Cos(a)
            ' Rounding removes floating noise such as cos 90° not being exactly 0, so the corners
            ' from the same points compare equal.
            Return New PointD(Math.Round(CDec(rx * gx), 3), Math.Round(CDec(ry * gy), 3))
        End Function

        ''' <summary>
        ''' Applies the same turn and mirror to a direction. Mirroring X maps θ to 180-θ, and
        ''' mirroring Y maps θ to -θ. Example: 30° with gx = -1 and gy = -1 gives 150, then -150,
        ''' which normalises to 210.
        ''' </summary>
        Private Shared Function TurnAngle(ByVal t As Decimal, ByVal angle As Double, ByVal gx As Integer, ByVal gy As Integer) As Decimal
            Dim r As Double = CDbl(t) + angle
            If gx < 0 Then r = 180.0 - r
            If gy < 0 Then r = -r
            ' VB's Mod keeps the dividend's sign, so negative results are lifted into 0 to 360 by
            ' the next line.
            r = r Mod 360.0
            If r < 0 Then r += 360.0
            Return Math.Round(CDec(r), 3)
        End Function

        ''' <summary>
        ''' Every coordinate pair is transformed whatever the type. Fields the type does not use are
        ''' changed too but never read for it.
        ''' </summary>
        Private Shared Function TurnDetail(ByVal d As DxfDrawDetail, ByVal angle As Double, ByVal gx As Integer, ByVal gy As Integer, ByVal refX As Decimal, ByVal refY As Decimal) As DxfDrawDetail
            Dim t As DxfDrawDetail = d.Copy()
            Dim p As PointD = TurnPoint(d.X1, d.Y1, angle, gx, gy)
            t.X1 = p.X - refX : t.Y1 = p.Y - refY
            p = TurnPoint(d.X2, d.Y2, angle, gx, gy)
            t.X2 = p.X - refX : t.Y2 = p.Y - refY
            p = TurnPoint(d.X, d.Y, angle, gx, gy)
            t.X = p.X - refX : t.Y = p.Y - refY
            ' Arcs stay counterclockwise: one mirror swaps their ends.
            Dim s As Decimal = TurnAngle(d.StartAngle, angle, gx, gy), e As Decimal = TurnAngle(d.StopAngle, angle, gx, gy)
            ' Example: a 0→90 arc mirrored in X gives s = 180 and e = 90. Swapping them gives
            ' 90→180 counterclockwise, the mirrored quarter. Two mirrors amount to a 180° turn and
            ' need no swap.
            If gx * gy < 0 Then
                t.StartAngle = e : t.StopAngle = s
            Else
                t.StartAngle = s : t.StopAngle = e
            End If
            ' Polyline lines use the same angle, mirror and reference as their polyline.
            t.DxfDrawDetailPolylineList = d.DxfDrawDetailPolylineList.Select(Function(l) TurnDetail(l, angle, gx, gy, refX, refY)).ToList()
            Return t
        End Function

        ''' <summary>
        ''' Rounds to 3 decimals with a dot and at least one decimal: 5 becomes "5.0" and 1.23456
        ''' becomes "1.235".
        ''' </summary>
        Private Shared Function N(ByVal v As Decimal) As String
            Return Math.Round(v, 3).ToString("0.0##", CultureInfo.InvariantCulture)
        End Function

        ''' <summary>
        ''' Gives the point at angle degrees counterclockwise from the centre's +X direction.
        ''' Example: centre 10,0, radius 5 and 90° give (10,5).
        ''' </summary>
        Private Shared Function ArcPoint(ByVal d As DxfDrawDetail, ByVal angle As Decimal) As PointD
            Dim a As Double = CDbl(angle) * Math.PI / 180.0
            Return New PointD(Math.Round(d.X + CDec(CDbl(d.Radius) * Math.Cos(a)), 3), Math.Round(d.Y + CDec(CDbl(d.Radius) * Math.Sin(a)), 3))
        End Function

        ''' <summary>
        ''' The machine moves of the geometry: G0 to the start of each element, G1 along lines,
        ''' G3 (counterclockwise, I J = absolute centre) along arcs and circles.
        ''' </summary>
        Private Function GeometryCNC(ByVal nl As String) As String
            Dim sb As New StringBuilder()
            For Each d As DxfDrawDetail In DxfMachineDrawDetailList
                Select Case d.Type
                    Case "L"c
                        sb.Append("G0X" & N(d.X1) & "Y" & N(d.Y1) & nl)
                        sb.Append("G1X" & N(d.X2) & "Y" & N(d.Y2) & nl)
                    Case "C"c
                        ' A circle starts and ends at its rightmost point. Example: centre 10,20
                        ' and radius 5 give G0X15.0Y20.0, then G3X15.0Y20.0I10.0J20.0.
                        sb.Append("G0X" & N(d.X + d.Radius) & "Y" & N(d.Y) & nl)
                        sb.Append("G3X" & N(d.X + d.Radius) & "Y" & N(d.Y) & "I" & N(d.X) & "J" & N(d.Y) & nl)
                    Case "A"c
                        Dim s As PointD = ArcPoint(d, d.StartAngle)
                        sb.Append("G0X" & N(s.X) & "Y" & N(s.Y) & nl)
                        sb.Append(ArcCNC(d, nl))
                    Case "P"c
                        ' There is one rapid move to the first part's start. After that only each
                        ' part's end is written, so each part starts where the previous one ended.
                        For k As Integer = 0 To d.DxfDrawDetailPolylineList.Count - 1
                            Dim l As DxfDrawDetail = d.DxfDrawDetailPolylineList(k)
                            If k = 0 Then
                                ' The first part starts at its StartAngle point if it is an arc,
                                ' otherwise at X1,Y1.
                                Dim s As PointD = If(l.Type = "A"c, ArcPoint(l, l.StartAngle), New PointD(l.X1, l.Y1))
                                sb.Append("G0X" & N(s.X) & "Y" & N(s.Y) & nl)
                            End If
                            If l.Type = "A"c Then
                                sb.Append(ArcCNC(l, nl))
                            Else
                                sb.Append("G1X" & N(l.X2) & "Y" & N(l.Y2) & nl)
                            End If
                        Next
                End Select
            Next
            Return sb.ToString()
        End Function

        Private Function ArcCNC(ByVal d As DxfDrawDetail, ByVal nl As String) As String
            Dim e As PointD = ArcPoint(d, d.StopAngle)
            Return "G3X" & N(e.X) & "Y" & N(e.Y) & "I" & N(d.X) & "J" & N(d.Y) & nl
        End Function

        ''' <summary>
        ''' CNC text of one part of the machine program: "ChangeOfShapeReference" (the reference
        ''' the shapes are drawn from), "ShapeGeometry" (the shape as subroutine
        ''' N(8+2*OptimizationShapeNr) to N(9+2*OptimizationShapeNr)) or "ShapeListOfCuts" (the
        ''' origin moved to the placement point, the subroutine called, the origin reset).
        ''' lineEnd ends each line; Nothing gives Environment.NewLine.
        ''' </summary>
        Public Function ToCNC(ByVal section As String, ByVal lineEnd As String) As String
            ' Only Nothing is replaced; an empty lineEnd stays empty.
            Dim nl As String = If(lineEnd, Environment.NewLine)
            ' Example: OptimizationShapeNr 3 gives N14 and N15.
            Dim first As String = "N" & (8 + 2 * OptimizationShapeNr)
            Dim last As String = "N" & (9 + 2 * OptimizationShapeNr)
            Select Case section
                Case "ChangeOfShapeReference"
                    ' For axis codes C and M, the text ends "REF CM)".
                    Return "(" & MachineName & " REF " & AxisOriginTypeX & AxisOriginTypeY & ")" & nl
                Case "ShapeGeometry"
                    Return first & nl & GeometryCNC(nl) & last & nl
                Case "ShapeListOfCuts"
                    ' This uses the placement from the last ProcessDxfFileFinal. Example: 200, 100
                    ' with shape 1 gives G59X200.0Y100.0, G77N10N11 and G59XY.
                    Return "G59X" & N(placeX) & "Y" & N(placeY) & nl & "G77" & first & last & nl & "G59XY" & nl
            End Select
            ' Any other section name gives an empty string.
            Return String.Empty
        End Function

        ''' <summary>
        ''' SVG elements of the placed shape in sheet coordinates. withHeader wraps them in an
        ''' svg document. animated draws them one after the other, the first starting when
        ''' idLast ends (at 2s when idLast is empty); idLast is left at the last element's id.
        ''' Ids are Ls_ (lines and polyline parts), Cs_ (circles) and A2s_ (arcs) followed by
        ''' OptimizationUUID and the detail id.
        ''' </summary>
        Public Function ToSVG(ByVal withHeader As Boolean, ByVal animated As Boolean, ByRef idLast As String) As String
            ' Nothing and blank ids both count as empty, so the first element begins at 2s.
            If idLast Is Nothing Then idLast = ""
            idLast = idLast.Trim
            Dim sb As New StringBuilder()
            For Each d As DxfDrawDetail In DxfMachineDrawDetailList
                ' Every polyline part gets the Ls_ prefix, while SvgElement still picks the
                ' element from the part's own Type.
                If d.Type = "P"c Then
                    For Each l As DxfDrawDetail In d.DxfDrawDetailPolylineList
                        sb.Append(SvgElement(l, "Ls_", animated, idLast))
                    Next
                Else
                    sb.Append(SvgElement(d, If(d.Type = "C"c, "Cs_", If(d.Type = "A"c, "A2s_", "Ls_")), animated, idLast))
                End If
            Next
            If withHeader Then
                ' Example: placeX 200 and MachineBox.X2 50 give width 250. The placed shape's
                ' top-right corner then touches the picture's edge.
                Dim w As Decimal = placeX + MachineBox.X2, h As Decimal = placeY + MachineBox.Y2
                ' The group maps y to h - y, so machine y grows upward and y = 0 sits at the
                ' bottom of the picture.
                Return "<svg width=""" & N(w) & """ height=""" & N(h) & """>" & Environment.NewLine & "<g transform=""translate(0 " & N(h) & ") scale(1 -1)"">" & Environment.NewLine & sb.ToString() & "</g>" & Environment.NewLine & "</svg>"
            End If
            Return sb.ToString()
        End Function

        Private Function SvgElement(ByVal d As DxfDrawDetail, ByVal prefix As String, ByVal animated As Boolean, ByRef idLast As String) As String
            ' Example: detail 42.003 gives the OptimizationUUID followed by "_42_003". Commas are
            ' also replaced because Decimal.ToString follows the current culture.
            Dim id As String = OptimizationUUID & "_" & d.Id.ToString.Replace(".", "_").Replace(",", "_")
            ' Each element starts when the one named by idLast has ended, which chains the shapes
            ' one after another.
            Dim begin As String = If(idLast = "", "begin=""2s""", "begin=""" & idLast & ".end""")
            Dim style As String = " style=""stroke:rgb(0, 0, 255); stroke-width:" & If(animated, "5", "1") & "; fill:none"""
            Dim svg As String
            Dim tag As String
            Select Case d.Type
                Case "C"c
                    tag = "circle"
                    svg = "<circle cx=""" & N(placeX + d.X) & """ cy=""" & N(placeY + d.Y) & """ r=""" & N(d.Radius) & """" & style
                Case "A"c
                    tag = "path"
                    Dim s As PointD = ArcPoint(d, d.StartAngle), e As PointD = ArcPoint(d, d.StopAngle)
                    ' Example: 350 to 10 gives -340 and then 20, so the large-arc flag is 0. Equal
                    ' angles give 360. Sweep flag 1 is the positive-angle direction of the flipped
                    ' group, matching counterclockwise arcs.
                    Dim sweep As Decimal = d.StopAngle - d.StartAngle
                    If sweep <= 0 Then sweep += 360D
                    svg = "<path d=""M " & N(placeX + s.X) & " " & N(placeY + s.Y) & " A " & N(d.Radius) & " " & N(d.Radius) & " 0 " & If(sweep > 180D, "1", "0") & " 1 " & N(placeX + e.X) & " " & N(placeY + e.Y) & """" & style
                Case Else
                    tag = "line"
                    Dim x1 As String = N(placeX + d.X1), y1 As String = N(placeY + d.Y1)
                    ' An animated line starts with zero length and grows to its end over 1s. Its
                    ' stroke-width animation then begins when the Ly_ animation ends.
                    If animated Then
                        svg = "<line x1=""" & x1 & """ y1=""" & y1 & """ x2=""" & x1 & """ y2=""" & y1 & """" & style & ">" & Environment.NewLine
                        svg &= "<animate id=""Lx_" & id & """ attributeName=""x2"" from=""" & x1 & """ to=""" & N(placeX + d.X2) & """ dur=""1s"" fill=""freeze"" " & begin & " />" & Environment.NewLine
                        svg &= "<animate id=""Ly_" & id & """ attributeName=""y2"" from=""" & y1 & """ to=""" & N(placeY + d.Y2) & """ dur=""1s"" fill=""freeze"" " & begin & " />" & Environment.NewLine
                        begin = "begin=""Ly_" & id & ".end"""
                    Else
                        svg = "<line x1=""" & x1 & """ y1=""" & y1 & """ x2=""" & N(placeX + d.X2) & """ y2=""" & N(placeY + d.Y2) & """" & style
                    End If
            End Select
            ' Without animation, each element is closed on itself and idLast is left unchanged.
            If Not animated Then Return svg & " />" & Environment.NewLine
            ' The animated line already closed its opening tag above; circles and paths close it
            ' here.
            If tag <> "line" Then svg &= ">" & Environment.NewLine
            ' The caller passes idLast on, so the next element, or the next shape's first element,
            ' waits for this one.
            idLast = prefix & id
            Return svg & "<animate id=""" & idLast & """ attributeType=""CSS"" attributeName=""stroke-width"" from=""5"" to=""1"" dur=""1s"" fill=""freeze"" " & begin & " />" & Environment.NewLine & "</" & tag & ">" & Environment.NewLine
        End Function
    End Class

End Namespace
