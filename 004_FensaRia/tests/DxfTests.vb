Imports System.Data.SqlClient

''' <summary>
''' Needs the SQL Server stand-in (stubs/SqlServer) named by SQLSERVER_STANDIN=127.0.0.1,port.
''' </summary>
Public Class DxfExportTests

    Friend Shared Function NewCatalog() As String
        Dim server As String = Environment.GetEnvironmentVariable("SQLSERVER_STANDIN")
        If String.IsNullOrEmpty(server) Then
            Throw New InvalidOperationException("SQLSERVER_STANDIN is not set: start stubs/SqlServer and set SQLSERVER_STANDIN=127.0.0.1,<port>.")
        End If
        Return "Data Source=" & server & ";Initial Catalog=fensaria_" & Guid.NewGuid().ToString("N") & ";User Id=sa;Password=sa;Encrypt=False"
    End Function

    Private Shared Sub Run(conn As SqlConnection, sql As String)
        Using cmd As New SqlCommand(sql, conn)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Line 1 of order OP1 (line id 77) with a 400 x 200 drawing: one line along its bottom edge.
    ''' </summary>
    Friend Shared Sub CreateDrawing(cs As String)
        Using conn As New SqlConnection(cs)
            conn.Open()
            Run(conn, "CREATE TABLE documento_cb (codigo_auto BIGINT PRIMARY KEY, codigo NVARCHAR(20))")
            Run(conn, "CREATE TABLE documento_ln (codigo_auto BIGINT PRIMARY KEY, codigo BIGINT, linha INT)")
            Run(conn, "CREATE TABLE DxfDraw (Id BIGINT PRIMARY KEY, Name NVARCHAR(60), X1 DECIMAL(8,3), Y1 DECIMAL(8,3), X2 DECIMAL(8,3), Y2 DECIMAL(8,3), Width DECIMAL(8,3), Height DECIMAL(8,3), IsActive BIT, IsDeleted BIT, CreatedAt DATETIME, CreatedBy NVARCHAR(32))")
            Run(conn, "CREATE TABLE DxfDrawDetail (Id DECIMAL(27,8) PRIMARY KEY, DxfDrawId BIGINT, DxfDrawDetailPolylineId DECIMAL(27,8) NULL, Type CHAR(1), InternalId DECIMAL(8,4), PolylineLinesCount SMALLINT NULL, " &
                      "X1 DECIMAL(8,3) NULL, Y1 DECIMAL(8,3) NULL, X2 DECIMAL(8,3) NULL, Y2 DECIMAL(8,3) NULL, X DECIMAL(8,3) NULL, Y DECIMAL(8,3) NULL, Radius DECIMAL(8,3) NULL, StartAngle DECIMAL(8,3) NULL, StopAngle DECIMAL(8,3) NULL, " &
                      "IsActive BIT, IsDeleted BIT, CreatedAt DATETIME, CreatedBy NVARCHAR(32))")
            Run(conn, "INSERT INTO documento_cb (codigo_auto, codigo) VALUES (1, 'OP1')")
            Run(conn, "INSERT INTO documento_ln (codigo_auto, codigo, linha) VALUES (77, 1, 1)")
            Run(conn, "INSERT INTO DxfDraw (Id, Name, X1, Y1, X2, Y2, Width, Height, IsActive, IsDeleted, CreatedAt, CreatedBy) VALUES (77, 'edge', 0, 0, 400, 200, 400, 200, 1, 0, GETDATE(), 'test')")
            Run(conn, "INSERT INTO DxfDrawDetail (Id, DxfDrawId, Type, InternalId, X1, Y1, X2, Y2, IsActive, IsDeleted, CreatedAt, CreatedBy) VALUES (77.001, 77, 'L', 1, 0, 0, 400, 0, 1, 0, GETDATE(), 'test')")
        End Using
    End Sub

    ''' <summary>
    ''' Line 1 of order OP1 has a 400 x 200 drawing (one line along its bottom edge). Its piece is
    ''' cut 200 wide and 400 tall at 1000,0, so the Bavelloni Syncro export turns the drawing by
    ''' 90°: the shape subroutine runs up the right-hand side of the centred shape, and the piece
    ''' list moves the origin to the piece centre before calling it.
    ''' </summary>
    <Fact>
    Public Sub BavelloniSyncro_TurnsTheDrawingOfAnUprightPiece()
        Dim cs As String = NewCatalog()
        CreateDrawing(cs)

        Dim dir As String = Path.Combine(Path.GetTempPath(), "fensaria_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Dim fr As New FensaRia.FensaRia
        fr.ConfiguracoesHasDxf = True
        fr.DxfSqlConnection = New SqlConnection(cs)
        fr.DxfLogFilename = Path.Combine(dir, "dxf.log")
        fr.ReDim_Pedidos(0)
        fr.Lpedidos(0).Cod_OP = "OP1"
        fr.Lpedidos(0).Cod_Linha = "1"
        Dim cuts = {New FensaRia.Cut(1200, 0, 1200, 2250, 4)}
        Dim pieces = {New FensaRia.Piece(1000, 0, 1200, 400, 5, 0)}
        fr.infoSheet = {New FensaRia.SheetInfo(0, 3210, 2250, 0.8, 1, cuts, 1, pieces, 0, New FensaRia.Waste() {}, "", 0, 0)}
        fr.indexListaDeChapas = {0}

        Dim filename As String = ""
        Using New DialogDriver()
            fr.Bavelloni_Syncro("1/1", dir, "123", 1, 6, "FLOAT6", Nothing, filename)
        End Using

        Dim lines As String() = File.ReadAllLines(filename)
        Assert.Contains("G77N12N14", lines)
        Dim afterEnd As String() = lines.SkipWhile(Function(l) l <> "M02").Skip(1).Take(6).ToArray()
        Assert.Equal({"(Bavelloni.Syncro#Num1040 REF CM)", "N10", "G0X100.0Y-200.0", "G1X100.0Y200.0", "N11", "N12"}, afterEnd)
        Dim placement As String() = lines.SkipWhile(Function(l) Not l.StartsWith("L6=3210.0")).Skip(1).ToArray()
        Assert.Equal({"G59X1100.0Y200.0", "G77N10N11", "G59XY", "N14", Chr(19)}, placement)
    End Sub

End Class

''' <summary>
''' The preview of a piece's drawing (optimisation views and prints): the canvas reads the
''' drawing, is told to turn it for an upright piece and paints it into an image.
''' </summary>
Public Class DxfCanvasTests

    <Fact>
    Public Sub Canvas_PaintsTheTurnedDrawingOfAnUprightPiece()
        Dim cs As String = DxfExportTests.NewCatalog()
        DxfExportTests.CreateDrawing(cs)
        Dim canvas As New BrirobexDXF.BrirobexDXFCanvas With {.Size = New Drawing.Size(100, 200), .SqlConnection = New SqlConnection(cs), .GUIMargins = New BrirobexDXFLib.Geom.PointD(0D, 0D)}

        Assert.True(canvas.loadDatabase(77, "Default Machine", "C"c, "M"c, 1S, 1S, False))
        canvas.DxfMachineDraw.R90Rotated = True
        canvas.RefreshDxfMachineDraw()
        Dim bmp As Drawing.Bitmap = CType(canvas.getImage(), Drawing.Bitmap)

        ' The bottom edge of the landscape drawing becomes the right edge of the upright one.
        Dim painted As New List(Of Drawing.Point)
        For x As Integer = 0 To bmp.Width - 1
            For y As Integer = 0 To bmp.Height - 1
                If bmp.GetPixel(x, y).A > 0 Then painted.Add(New Drawing.Point(x, y))
            Next
        Next
        Assert.NotEmpty(painted)
        Assert.All(painted, Sub(p) Assert.InRange(p.X, 90, 99))
        Assert.Contains(painted, Function(p) p.Y < 10)
        Assert.Contains(painted, Function(p) p.Y > 190)
    End Sub

End Class
