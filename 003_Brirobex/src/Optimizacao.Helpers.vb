Imports System.Data.SqlClient
Imports FensaRia

' Drawing, export and stock helpers of the optimisation form that Optimizacao.Start, .Campos,
' .Imprimir, .OnFinish, .BotteroModulinea, .BotteroBKM, .GravarOpt, .InserirOptimizacoes call.
Partial Class Optimizacao

#Region "Ecrã"

    ''' <summary>
    ''' Clears the previous result before a new run: sheet picture, offcut list, yield and sheet
    ''' navigation, progress bar.
    ''' </summary>
    Private Sub RefreshDisplay()
        Picture1.Image = Nothing
        lbWaste.Items.Clear()
        tbUtilizedSurface.Text = ""
        lblLenxWid.Text = ""
        lblChapa.Text = ""
        btnNext.Visible = False
        btnPrevious.Visible = False
        lblChapa.Visible = False
        curentSheet = 0
        iteration = 0
        tsPrgBar1.Value = 0
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Ends a run, whether it finished or failed: the start button is usable again and the
    ''' cursor and progress bar are reset.
    ''' </summary>
    Private Sub cbStartFinish()
        cbStart.Enabled = True
        Cursor.Current = Cursors.Default
        Me.Cursor = Cursors.Default
        tsPrgBar1.Value = 0
    End Sub

    ''' <summary>
    ''' Draws one sheet of the result into Picture1: the sheet outline, each piece (filled, with
    ''' its size), the offcuts (hatched and listed in lbWaste) and the cuts; shows the sheet's
    ''' yield and size.
    ''' </summary>
    Private Sub Draw(ByVal Sheet As SheetInfo)
        If Sheet Is Nothing Then Exit Sub
        Dim Length As Integer = Sheet.getLength
        Dim Width As Integer = Sheet.getWidth
        If Length <= 0 OrElse Width <= 0 OrElse Picture1.Width <= 3 OrElse Picture1.Height <= 3 Then Exit Sub

        Dim objBitmap As New Bitmap(Picture1.Width, Picture1.Height)
        Using g As Graphics = Graphics.FromImage(objBitmap)
            g.Clear(Color.White)
            Dim ratio As Single = Math.Min(CSng((Picture1.Width - 3) / Length), CSng((Picture1.Height - 3) / Width))
            g.DrawRectangle(myPen, 0, 0, Length * ratio, Width * ratio)

            For i As Integer = 0 To Sheet.getNoPieces - 1
                Dim objPiece As Piece = Sheet.getUsed(i)
                Dim rect As New RectangleF(objPiece.getTx * ratio, objPiece.getTy * ratio, (objPiece.getBx - objPiece.getTx) * ratio, (objPiece.getBy - objPiece.getTy) * ratio)
                g.FillRectangle(Brushes.LightSkyBlue, rect)
                g.DrawRectangle(MyPenBlue, rect.X, rect.Y, rect.Width, rect.Height)
                g.DrawString((objPiece.getBx - objPiece.getTx) & " x " & (objPiece.getBy - objPiece.getTy), FMedidas, Brushes.Black, rect.X + 2, rect.Y + 2)
            Next

            lbWaste.Items.Clear()
            Using hatch As New Drawing2D.HatchBrush(Drawing2D.HatchStyle.BackwardDiagonal, Color.Gray, Color.White)
                For i As Integer = 0 To Sheet.getNoWastes - 1
                    Dim objWaste As Waste = Sheet.getWaste(i)
                    g.FillRectangle(hatch, objWaste.getTx * ratio, objWaste.getTy * ratio, (objWaste.getBx - objWaste.getTx) * ratio, (objWaste.getBy - objWaste.getTy) * ratio)
                    lbWaste.Items.Add((objWaste.getBx - objWaste.getTx) & " x " & (objWaste.getBy - objWaste.getTy))
                Next
            End Using

            For i As Integer = 0 To Sheet.getNoCuttings - 1
                Dim objCut As Cut = Sheet.getCut(i)
                g.DrawLine(MyPenRed, objCut.getTx * ratio, objCut.getTy * ratio, objCut.getBx * ratio, objCut.getBy * ratio)
            Next
        End Using

        Picture1.Image = objBitmap
        tbUtilizedSurface.Text = Math.Round(CInt(Sheet.getCoveredSurface * 1000) / 1000, 2, MidpointRounding.AwayFromZero) & " %"
        lblLenxWid.Text = Length + Sheet.getEsbY & " x " & Width + Sheet.getEsbX
    End Sub

    ''' <summary>
    ''' The "n/total" label of a piece: which of its order line's pieces this one is. Counts
    ''' down LinhasVidros for the piece's order line (its key is "OP/line", as in
    ''' Conta_Vidros_Linha); "" when the line is not counted.
    ''' </summary>
    Private Function MostrarQTD(ByVal vd As Integer) As String
        Dim OP As String = If(inf_vidros(vd).CodOP, "")
        Dim codLinha As String = If(inf_vidros(vd).CodLinha, "")
        Dim separador As Integer = OP.IndexOfAny(New Char() {"/"c, "-"c})
        If separador >= 0 Then OP = OP.Substring(separador + 1)
        Dim fim As Integer = OP.IndexOf("-")
        If fim > 0 Then OP = OP.Substring(0, fim)
        OP = OP.TrimStart("0"c)
        Dim chave As String = OP & "/" & codLinha

        For j As Integer = 0 To LinhasVidros.Length - 1
            If LinhasVidros(j).Vidro = chave Then
                Dim texto As String = CStr((LinhasVidros(j).Total - LinhasVidros(j).Actual) + 1) & "/" & CStr(LinhasVidros(j).Total)
                LinhasVidros(j).Actual -= 1
                If LinhasVidros(j).Actual = 0 Then LinhasVidros(j).Actual = LinhasVidros(j).Total
                Return texto
            End If
        Next
        Return String.Empty
    End Function

#End Region

#Region "Exportação"

    ''' <summary>
    ''' Writes the machine file of the optimisation with the driver that the chosen machine's
    ''' maker and model name in FensaRia (e.g. Optima_Optima, Bavelloni_Syncro), keeps its text
    ''' in OptCNC (so that the export can be fetched again) and marks the lot as cut.
    ''' </summary>
    Private Sub Exportar_Opt()
        If View_MaquinasDataGridView.CurrentRow Is Nothing Then Exit Sub
        Dim linha As DataGridViewRow = View_MaquinasDataGridView.CurrentRow
        Dim maquina As String = (linha.Cells("DataGridViewTextBoxColumn11").Value & "_" & linha.Cells("DataGridViewTextBoxColumn12").Value).Replace(" ", "")
        Dim pasta As String = linha.Cells("PastaOPT").Value.ToString
        Dim espessura As Integer = CInt(Val(PRODUTOSDataGridView.Rows(0).Cells("Espessura").Value & ""))
        Dim codChapa As String = PRODUTOSDataGridView.Rows(0).Cells("Cod_Produto").Value & ""
        Dim descricao As String = PRODUTOSDataGridView.Rows(0).Cells("Descricao").Value & ""
        Dim lowE As Boolean = CBool(If(IsDBNull(PRODUTOSDataGridView.Rows(0).Cells("LowE").Value), False, PRODUTOSDataGridView.Rows(0).Cells("LowE").Value))
        Dim ficheiro As String = String.Empty

        Try
            Select Case maquina.ToUpperInvariant
                Case "OPTIMA_OPTIMA"
                    draw_Dll.Optima_Optima(lblChapa.Text, pasta, CodLote, NoUsedSheets, espessura, codChapa, descricao, lowE, lblVersao.Text, ficheiro)
                Case "TUROMAS_TUROMAS"
                    draw_Dll.Turomas_Turomas(lblChapa.Text, pasta, CodLote, NoUsedSheets, espessura, codChapa, ficheiro)
                Case "TECNOMETAL_TECNOMETAL"
                    draw_Dll.TecnoMetal(lblChapa.Text, pasta, CodLote, NoUsedSheets, espessura, codChapa, ficheiro)
                Case "BAVELLONI_SYNCRO"
                    draw_Dll.Bavelloni_Syncro(lblChapa.Text, pasta, CodLote, NoUsedSheets, espessura, codChapa, Nothing, ficheiro)
                Case "BAVELLONI_REV372PR"
                    draw_Dll.Bavelloni_REV372PR(lblChapa.Text, pasta, CodLote, NoUsedSheets, espessura, codChapa, ficheiro)
                Case "INTERMAC_INTERMAC"
                    draw_Dll.Intermac_Intermac(lblChapa.Text, pasta, CodLote, NoUsedSheets, espessura, codChapa, descricao, lowE, lblVersao.Text, ficheiro)
                Case Else
                    BrirobexComponents.MessageBox.Show("Máquina sem exportação: " & maquina, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
            End Select
        Catch ex As Exception
            LogException(ex)
            BrirobexComponents.MessageBox.Show("Erro ao exportar optimização!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        Dim cnc As String = If(ficheiro <> "" AndAlso IO.File.Exists(ficheiro), IO.File.ReadAllText(ficheiro), "")
        Dim values As New Dictionary(Of SqlParameter, Object)
        Dim pId As New SqlParameter("@ID", SqlDbType.Int)
        Dim pCnc As New SqlParameter("@CNC", SqlDbType.NVarChar)
        Dim pFile As New SqlParameter("@Filename", SqlDbType.NVarChar)
        values.Add(pId, CInt(Val(CodLote)))
        values.Add(pCnc, cnc)
        values.Add(pFile, ficheiro)
        Dim success As Boolean = False
        _modelContext.ExecuteNonQuery("DELETE OptCNC WHERE ID = @ID INSERT INTO OptCNC (ID, CNC, Filename) VALUES (@ID, @CNC, @Filename) " &
                                      "UPDATE Lotes_Cb SET Cortado = 1 WHERE Cod_Lote = @ID", values, success)
        If Not success Then
            BrirobexComponents.MessageBox.Show("Erro ao gravar exportação da optimização!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            BrirobexComponents.MessageBox.Show("Optimização exportada: " & ficheiro, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

#End Region

#Region "Stock"

    ''' <summary>
    ''' Puts an offcut back into stock: the product size DimX × DimY of the glass gets Qnt more
    ''' units, and is created (a copy of the glass's product under the new size) when it does not
    ''' exist. Returns the size's Cod_Auto, or Nothing with Err_string set on error.
    ''' </summary>
    Private Function ReIntroduzStock(ByVal CodProduto As String, ByVal DimX As Integer, ByVal DimY As Integer, ByVal Qnt As Integer, ByVal modelContext As Model.ModelContext, ByRef Err_string As String, ByVal MostraMensagens As Boolean) As String
        Dim values As New Dictionary(Of SqlParameter, Object)
        Dim pCod As New SqlParameter("@Codigo", If(CodProduto, ""))
        Dim pX As New SqlParameter("@MedX", DimX)
        Dim pY As New SqlParameter("@MedY", DimY)
        Dim pQ As New SqlParameter("@Quant", Qnt)
        values.Add(pCod, pCod.Value)
        values.Add(pX, pX.Value)
        values.Add(pY, pY.Value)
        values.Add(pQ, pQ.Value)

        Dim success As Boolean = False
        Dim id As Object = modelContext.ExecuteScalar(
            "DECLARE @Id BIGINT = (SELECT TOP 1 Cod_Auto FROM PRODUTOS WHERE Codigo = @Codigo AND ((MED_X = @MedX AND MED_Y = @MedY) OR (MED_X = @MedY AND MED_Y = @MedX))) " &
            "IF @Id IS NULL BEGIN " &
            "INSERT INTO PRODUTOS (Codigo, Descricao, Categoria, Tipo, TipoProd, Espessura, Fornecedor, Armazem, Move_Stock, Activo, Med_X, Med_Y, Existencias, Existen_Dispon) " &
            "SELECT TOP 1 Codigo, Descricao, Categoria, Tipo, TipoProd, Espessura, Fornecedor, Armazem, Move_Stock, Activo, @MedX, @MedY, @Quant, @Quant FROM PRODUTOS WHERE Codigo = @Codigo " &
            "SET @Id = SCOPE_IDENTITY() END " &
            "ELSE UPDATE PRODUTOS SET Existencias = ISNULL(Existencias,0) + @Quant, Existen_Dispon = ISNULL(Existen_Dispon,0) + @Quant WHERE Cod_Auto = @Id " &
            "SELECT @Id", values, success)

        If Not success OrElse id Is Nothing OrElse IsDBNull(id) Then
            Err_string = "Erro ao reintroduzir retalho " & DimX & " x " & DimY & " no stock!"
            If MostraMensagens Then BrirobexComponents.MessageBox.Show(Err_string, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return Nothing
        End If
        Return id.ToString
    End Function

#End Region

#Region "Impressão"

    ' Code 39: each character is 9 elements (bar, space, bar...), "1" wide and "0" narrow.
    Private Shared ReadOnly Code39 As New Dictionary(Of Char, String) From {
        {"0"c, "000110100"}, {"1"c, "100100001"}, {"2"c, "001100001"}, {"3"c, "101100000"}, {"4"c, "000110001"},
        {"5"c, "100110000"}, {"6"c, "001110000"}, {"7"c, "000100101"}, {"8"c, "100100100"}, {"9"c, "001100100"},
        {"A"c, "100001001"}, {"B"c, "001001001"}, {"C"c, "101001000"}, {"D"c, "000011001"}, {"E"c, "100011000"},
        {"F"c, "001011000"}, {"G"c, "000001101"}, {"H"c, "100001100"}, {"I"c, "001001100"}, {"J"c, "000011100"},
        {"K"c, "100000011"}, {"L"c, "001000011"}, {"M"c, "101000010"}, {"N"c, "000010011"}, {"O"c, "100010010"},
        {"P"c, "001010010"}, {"Q"c, "000000111"}, {"R"c, "100000110"}, {"S"c, "001000110"}, {"T"c, "000010110"},
        {"U"c, "110000001"}, {"V"c, "011000001"}, {"W"c, "111000000"}, {"X"c, "010010001"}, {"Y"c, "110010000"},
        {"Z"c, "011010000"}, {"-"c, "010000101"}, {"."c, "110000100"}, {" "c, "011000100"}, {"*"c, "010010100"}}

    ''' <summary>
    ''' Prints the lot number as a Code 39 barcode, with the number under it, at the top right of
    ''' the page.
    ''' </summary>
    Private Sub print_barcode(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim texto As String = "*" & If(CodLote, "").ToUpperInvariant & "*"
        Dim x As Single = e.PageBounds.Width - 60 - texto.Length * 16
        Dim y As Single = 20
        Const estreita As Single = 1.2F
        Const larga As Single = 3.0F
        For Each c As Char In texto
            Dim padrao As String = Nothing
            If Not Code39.TryGetValue(c, padrao) Then Continue For
            For k As Integer = 0 To 8
                Dim largura As Single = If(padrao(k) = "1"c, larga, estreita)
                If k Mod 2 = 0 Then e.Graphics.FillRectangle(Brushes.Black, x, y, largura, 40)
                x += largura
            Next
            x += estreita
        Next
        e.Graphics.DrawString(If(CodLote, ""), TitleFont, Brushes.Black, e.PageBounds.Width - 60 - texto.Length * 16, y + 42)
    End Sub

#End Region

End Class
