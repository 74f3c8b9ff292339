' Draws one optimised cutting sheet into a fresh bitmap and shows it in Picture1, together with
' the text controls and rotating labels around it. Draw first builds a chain of grouping
' collections, where each call takes the results of the calls before it, and it reads the last two
' only at the end to place labels. The controls whose names start with "GLabel_" are the labels
' from the previous call, and they are removed before new ones are added. Pieces come first, with
' fills, markers, optional DXF images and shape outlines chosen by a grid lookup. Wastes, CNC
' text, cut lines and labels follow. The method also reads and overwrites form-level state such as
' tx/ty/bx/by, text_size, File_Linhas_Dat and CNC_Dados.
Imports Brirobex.Microemp
Imports FensaRia

Partial Public Class fmOptiview
    Inherits System.Windows.Forms.Form

    'DESENHA OPTIVIEW IMAGEM POR IMAGEM
    Private Sub Draw(ByVal Sheet As SheetInfo)
        ' The three product lookups are used only in the waste loop. The minimum sizes are strings
        ' and are converted to numbers implicitly when they are multiplied by ratio there, so they
        ' must hold numeric text whenever Guardar_Retalhos is True.
        Dim Guardar_Retalhos As Boolean = Verifica_Guarda_Retalhos(lblProduto.Text, Nothing).Value
        Dim Largura_Min_Retalho As String = Verifica_Largura_Min_Retalhos(lblProduto.Text, Nothing)
        Dim Altura_Min_Retalho As String = Verifica_Altura_Min_Retalhos(lblProduto.Text, Nothing)
        ' The colours are reloaded from settings on every call, so a colour changed in settings
        ' shows on the next redraw without reopening the form.
        Cor_Medidas = My.Settings.Cor_Medidas 'Normal 
        Cor_OF = My.Settings.Cor_OF 'Normal 
        Cor_Vidro_Inicio = My.Settings.Cor_Vidro_Inicio 'Normal 
        Cor_Vidro_Fim = My.Settings.Cor_Vidro_Fim 'Normal 
        Cor_Contador = My.Settings.Cor_Contador 'Normal 
        Cor_Desp_Inicio = My.Settings.Cor_Desp_Inicio 'Normal 
        Cor_Desp_Fim = My.Settings.Cor_Desp_Fim 'Normal 
        ' The grouping calls must run in this order, because each one receives the collections
        ' built by the earlier ones. X_In_Sheet_coll, Keys_In_X_coll, VH_Groups_In_Key_X_coll and
        ' VH_Groups_In_Key_X_Size_coll are read again when the labels are placed near the end of
        ' the method.
        Dim X_In_Sheet_coll As Collection = X_In_Sheet(Sheet)
        Dim Keys_In_X_coll As Collection = Keys_In_X(Sheet, X_In_Sheet_coll)
        Dim Pieces_In_Key_X_coll As Collection = Pieces_In_Key_X(Sheet, X_In_Sheet_coll, Keys_In_X_coll)
        Dim Sort_Pieces_In_Key_X_coll As Collection = Sort_Pieces_In_Key_X(X_In_Sheet_coll, Keys_In_X_coll, Pieces_In_Key_X_coll)
        Dim H_Groups_In_Key_X_coll As Collection = H_Groups_In_Key_X(X_In_Sheet_coll, Keys_In_X_coll, Sort_Pieces_In_Key_X_coll)
        Dim H_Groups_In_Key_X_Size_coll As Collection = H_Groups_In_Key_X_Size(X_In_Sheet_coll, Keys_In_X_coll, H_Groups_In_Key_X_coll)
        Dim VH_Groups_In_Key_X_coll As Collection = VH_Groups_In_Key_X(X_In_Sheet_coll, Keys_In_X_coll, H_Groups_In_Key_X_coll, H_Groups_In_Key_X_Size_coll)
        Dim VH_Groups_In_Key_X_Size_coll As Collection = VH_Groups_In_Key_X_Size(X_In_Sheet_coll, Keys_In_X_coll, VH_Groups_In_Key_X_coll)

        ' Removing a control shifts the next control down into index k, so k advances only when
        ' nothing was removed. Otherwise every second label would be skipped.
        Dim k As Integer = 0

        ' goNext is declared False on each pass, so a name shorter than seven characters always
        ' advances k. A name of seven or more characters either is removed or advances k in the
        ' inner Else.
        While k < Controls.Count
            Dim goNext As Boolean = False
            If (Controls.Item(k).Name.Length > 6) Then
                ' The comparison is case-sensitive and uses only the first seven characters, so
                ' any control named "GLabel_…", and nothing else, is treated as a label from the
                ' previous Draw.
                If String.Compare((Controls.Item(k).Name.ToString().Substring(0, 7)), "GLabel_") = 0 Then
                    Dim removido As Control = Controls.Item(k)
                    Controls.Remove(removido)
                    ' The control is disposed after it leaves the collection so that its window
                    ' handle is released. Without this, repeated redraws would keep accumulating
                    ' label handles.
                    removido.Dispose()
                Else
                    k = k + 1
                    goNext = True
                End If
            Else
                If goNext = False Then
                    k = k + 1
                End If
            End If


        End While
        ' The display flags are read from settings each time. Mostra_Numeracao, MostraQtd and
        ' MostraFimPedido gate the per-piece text, and Mostra_Medidas gates the measurement labels
        ' near the end.
        Mostra_Medidas = My.Settings.Mostra_Medidas
        Mostra_Numeracao = My.Settings.Mostra_Numeracao
        Mostra_Posicao = My.Settings.Mostra_Posicao
        MostraQtd = My.Settings.MostraQtd
        MostraFimPedido = My.Settings.MostraFimPedido

        ' CInt rounds to the nearest whole number, with ties going to the even number, so the
        ' value is rounded to three decimals and then to two. For example, 72.34567 becomes
        ' 72345.67, then 72346, then 72.346, and is shown as "72.35 %".
        Dim Percentage As Double = Sheet.getCoveredSurface
        Percentage = CInt(Percentage * 1000) / 1000
        tbUtilizedSurface.Text = Math.Round(Percentage, 2, MidpointRounding.AwayFromZero) & " %"
        Dim Length As Integer = Sheet.getLength
        Dim Width As Integer = Sheet.getWidth
        ' The bitmap is sized to the picture box, so the scale computed below maps the whole sheet
        ' into the visible area.
        Dim objBitmap As Bitmap = New Bitmap(Picture1.Width, Picture1.Height)
        Dim Sheet_g As Graphics = System.Drawing.Graphics.FromImage(objBitmap)
        Sheet_g.Clear(System.Drawing.Color.White)

        'Limpa a CNC ******************************************************************************
        txtCnc.Text = ""

        'calcula rácio de desenho
        Dim ratio_l As Single = CSng((Picture1.Width - 3) / Length)
        Dim ratio_w As Single = CSng((Picture1.Height - 3) / Width)
        Dim ratio As Single = ratio_l
        ' Together these two checks leave ratio equal to the smaller scale, so the sheet fits both
        ' dimensions without distortion. In the example, 0.1558 is kept.
        If ratio > ratio_w Then ratio = ratio_w
        If ratio > ratio_l Then ratio = ratio_l
        ' `+` binds tighter than `&`, so each side is a numeric sum. The label shows the sheet
        ' length and width with getEsbX and getEsbY added, not the drawn size.
        lblLenxWid.Text = Length + Sheet.getEsbX & " x " & Width + Sheet.getEsbY
        ' The sheet outline starts at the bitmap origin, and every piece, waste and cut below is
        ' placed relative to it using the same ratio.
        Sheet_g.DrawRectangle(myPen, 0, 0, Length * ratio, Width * ratio)

        Dim nrof_cuts As Integer = Sheet.getNoCuttings
        Dim CNC As String = Sheet.getCNC().Replace("V", "").Replace("N", "").Replace("L0C", " X ").Replace("L1C", " Y ").Replace("L2C", " Z ").Replace("L3C", " W ").Replace("L4C", " Q ").Replace("L5C", " R ")
        Dim NrOf_pieces As Integer = Sheet.getNoPieces

        Dim objCut As Cut

        lbWaste.Items.Clear()

        ' The While loop exits only when k equals Controls.Count, so Limpa_Moldes receives the
        ' number of controls left after the old labels were removed.
        Limpa_Moldes = k

        Dim Sheet_Width As Integer = Sheet.getWidth
        ' The names are crossed: bXClip holds getEsbY and bYClip holds getEsbX. In the shape cases
        ' below, bYClip is added to the x coordinates and bXClip to the y coordinates.
        Dim bXClip As Integer = Sheet.getEsbY
        Dim bYClip As Integer = Sheet.getEsbX

        Dim font_Pos As New Font("Arial", 7.0!, FontStyle.Regular)
        Dim font_Num As New Font("Arial", 15.0!, FontStyle.Regular)
        ' x_v is the write index into File_Linhas_Dat. It starts at zero on every Draw and
        ' advances by two for each shaped piece.
        Contador_File_N_Dat = 0
        Dim x_v As Integer = 0
        ' i is the piece's position on this sheet. It is shown 1-based as the number and is used
        ' 0-based to index the quantity and end-of-order lists.
        For i = 0 To NrOf_pieces - 1
            Dim objPiece As Piece = Sheet.getUsed(i)

            ' The piece's external ID is the index used for Lpedidos and inf_vidros, which links
            ' the placed piece to its order line.
            Dim Searching_sn_file As Integer = objPiece.getExternalID
            '---------------------------------------------------------------
            Dim Cod_Forma As Integer
            Dim MrgT As Integer
            Dim MrgB As Integer
            Dim MrgE As Integer
            Dim MrgD As Integer
            Dim Raio As Integer
            Dim Diametro As Integer
            Dim Ang_Entrada As Integer
            Dim Ang_Saida As Integer
            Dim Altura_E As Integer
            Dim Altura_D As Integer
            Dim Base_F As Integer


            ' The dimensions are converted to pixels and rounded by CInt. For example, a top
            ' margin of 25 at ratio 0.1558 gives 3.895, which becomes 4. The unscaled originals
            ' are read again below where shapes are compared with sheet units.
            Cod_Forma = CInt(Lpedidos(Searching_sn_file).CodForma)
            MrgT = CInt(Lpedidos(Searching_sn_file).MrgT * ratio)
            MrgB = CInt(Lpedidos(Searching_sn_file).MrgB * ratio)
            MrgE = CInt(Lpedidos(Searching_sn_file).MrgE * ratio)
            MrgD = CInt(Lpedidos(Searching_sn_file).MrgD * ratio)
            Raio = CInt(Lpedidos(Searching_sn_file).Raio * ratio)
            Diametro = CInt(Lpedidos(Searching_sn_file).Diametro * ratio)
            Ang_Entrada = CInt(Lpedidos(Searching_sn_file).AnguloEntrada * ratio)
            Ang_Saida = CInt(Lpedidos(Searching_sn_file).AnguloSaida * ratio)
            Altura_E = CInt(Lpedidos(Searching_sn_file).AlturaEsq * ratio)
            Altura_D = CInt(Lpedidos(Searching_sn_file).AlturaDir * ratio)
            Base_F = CInt(Lpedidos(Searching_sn_file).Base * ratio)


            '------------pOSIÇÃO DA PEÇA-------------------------------------

            tx = objPiece.getTx
            ty = objPiece.getTy
            bx = objPiece.getBx
            by = objPiece.getBy
            ty = CInt((Sheet_Width - ty) * ratio)
            by = CInt((Sheet_Width - by) * ratio)
            tx = CInt(tx * ratio)
            bx = CInt(bx * ratio)
            Dim Y1_aux As Integer = ty
            ty = by
            by = Y1_aux

            Dim wx As Integer = tx
            Dim wy As Integer = ty
            Dim ww As Integer = bx - tx
            Dim wh As Integer = by - ty
            '----------------------------------------------------------------
            Dim rect As Rectangle = New Rectangle(wx, wy, ww, wh)
            ' The check skips zero-size pieces, because a LinearGradientBrush cannot be built on
            ' an empty rectangle. The brush is disposed as soon as the fill is done.
            If wh <> 0 And ww <> 0 Then
                Dim br As Brush = New System.Drawing.Drawing2D.LinearGradientBrush(rect, Cor_Vidro_Inicio, Cor_Vidro_Fim, System.Drawing.Drawing2D.LinearGradientMode.Vertical)
                Sheet_g.FillRectangle(br, rect)
                br.Dispose()
            End If
            '----------------------------------------------------------------
            text_size = Sheet_g.MeasureString(i.ToString(), font_Pos)
            Dim Largura As Double = (objPiece.getBx - objPiece.getTx) * ratio
            Dim Altura As Double = (objPiece.getBy - objPiece.getTy) * ratio
            Dim Largura_Orig As Double = objPiece.getBx - objPiece.getTx
            Dim Altura_Orig As Double = objPiece.getBy - objPiece.getTy

            Dim fontName As String = "Arial"
            Dim Height_Pos As Double = 12 * Altura / 119.750000536442
            Dim Height_M As Double = 9 * Altura / 119.750000536442
            Dim Width_Pos As Double = 12 * Largura / 119.750000536442
            Dim Width_M As Double = 9 * Largura / 119.750000536442
            Dim Font_Pos_Height As Integer = Math.Max(1.0, Math.Round((Height_Pos + Width_Pos) / 2, 0, MidpointRounding.AwayFromZero))
            Dim Font_M_Height As Integer = Math.Max(1.0, Math.Round((Height_M + Width_M) / 2, 0, MidpointRounding.AwayFromZero))
            Dim font_Pos_l As New Font(fontName, Font_Pos_Height, System.Drawing.FontStyle.Bold)
            Dim font_M_l As New Font(fontName, Font_M_Height, System.Drawing.FontStyle.Regular)
            ''------------------------------------------------------------------------------------------------------------------------------------ 
            If Mostra_Numeracao = True Then
                text_size = Sheet_g.MeasureString((i + 1).ToString(), font_Num)
                Sheet_g.DrawString((i + 1).ToString(), font_Num, Brushes.Black, CSng(tx + 3), CSng(ty + 3))
            End If
            ' The quantity comes from the sheet's own entry in InfoLinhasVidros at position i.
            ' Subtracting the measured text height from by places the text just inside the
            ' bottom-left corner.
            If MostraQtd = True Then
                Dim Font1 As New Font("Arial", 11.0!, FontStyle.Bold)
                Dim Obra As Integer
                Obra = CInt(Sheet.getSheetIndex)
                Dim Qtd As String = InfoLinhasVidros(Obra).ActualTotal(i).ToString()
                text_size = Sheet_g.MeasureString(Qtd, Font1)
                Sheet_g.DrawString(Qtd, Font1, Brushes.DarkBlue, CSng(tx), CSng(by - text_size.Height))
                Font1.Dispose()
            End If
            ' A "+" marker is drawn at 22 points, tucked into the bottom-right corner and nudged
            ' 10 pixels down. Any other marker is drawn at 30 points and centred vertically on the
            ' bottom edge. Comparing with "+" decides both the font and the position.
            If MostraFimPedido = True Then
                Dim Font1 As New Font("Arial", 12.0!, FontStyle.Bold)
                Dim Obra As Integer
                Obra = CInt(Sheet.getSheetIndex)
                Dim Fim_Ped1 As String = InfoLinhasVidros(Obra).InicioFim(i).ToString()
                ' The first font is disposed before the variable is reassigned to the
                ' size-specific font, so only one font object is alive when the text is drawn.
                Font1.Dispose()
                If String.Compare(Fim_Ped1, "+", False) = 0 Then
                    Font1 = New Font("Arial", 22.0!, FontStyle.Bold)
                Else
                    Font1 = New Font("Arial", 30.0!, FontStyle.Bold)
                End If
                text_size = Sheet_g.MeasureString(Fim_Ped1, Font1)
                If String.Compare(Fim_Ped1, "+", False) = 0 Then
                    Sheet_g.DrawString(Fim_Ped1, Font1, Brushes.DarkBlue, CSng(bx - text_size.Width + 3), CSng(by - text_size.Height + 10))
                Else
                    Sheet_g.DrawString(Fim_Ped1, Font1, Brushes.DarkBlue, CSng(bx - text_size.Width + 5), CSng(by - (text_size.Height / 2)))
                End If
                Font1.Dispose()
            End If
            ' The DXF lookup is a chain of three queries: document header by order code, then
            ' document line, then the DXF row. Each result must be positive for the next query to
            ' run. Single quotes in the codes are doubled before they are placed in the SQL text.
            If CBool(_configuracoesHasDxf) Then
                Dim codigoAutoDocumento As Long = Executa_Query_Retorna_Scalar_Long("SELECT codigo_auto FROM documento_cb WHERE codigo = '" & Replace(inf_vidros(Searching_sn_file).CodOP, "'", "''") & "'", "", "Erro ao obter Id de documento", 0)
                If codigoAutoDocumento > 0 Then
                    Dim codigoAutoDocumentoLinha As Long = Executa_Query_Retorna_Scalar_Long("SELECT codigo_auto FROM documento_ln WHERE codigo = " & codigoAutoDocumento.ToString() & " AND linha = '" & Replace(inf_vidros(Searching_sn_file).CodLinha, "'", "''") & "'", "", "Erro ao obter Id de linha", 0)
                    If codigoAutoDocumentoLinha > 0 Then
                        Dim dxfId As Long = Executa_Query_Retorna_Scalar_Long("SELECT Id FROM DxfDraw WHERE Id = " & codigoAutoDocumentoLinha.ToString(), "", "Erro ao obter Id de dxf", 0)
                        If dxfId > 0 Then
                            Dim existeVidro As Boolean = False
                            ' The canvas is never added to Controls. It only renders the DXF into
                            ' an image, sized to the piece and positioned inside the piece's left
                            ' and top margins.
                            Dim utilizacao As BrirobexDXF.BrirobexDXFCanvas = New BrirobexDXF.BrirobexDXFCanvas()
                            utilizacao.Location = New System.Drawing.Point(wx + MrgE, wy + MrgT)
                            utilizacao.MinimumSize = New System.Drawing.Size(5, 5)
                            utilizacao.Name = "brirobexDXFCanvas"
                            utilizacao.Size = New System.Drawing.Size(ww, wh)
                            utilizacao.TabIndex = 5
                            utilizacao.LogFilename = System.IO.Path.Combine(Application.StartupPath, "BrirobexDxf.log")
                            utilizacao.DebugMode = True

                            utilizacao.SqlConnection = New System.Data.SqlClient.SqlConnection((My.Settings.BrirobexConnectionString))

                            utilizacao.GUIMargins = New BrirobexDXFLib.Geom.PointD(0, 0)

                            ' loadDatabase fills existeVidro and returns False when the drawing
                            ' cannot be read. In that case an error box is shown for this piece
                            ' and the loop carries on with the next one.
                            If utilizacao.loadDatabase(dxfId, "Default Machine", "C"c, "M"c, CType(1, Short), CType(1, Short), existeVidro) Then

                                ' The drawing is rotated by 90° when the placed piece and the DXF
                                ' disagree on which side is longer. For example, a piece of 80×40
                                ' pixels with a 300×600 drawing is rotated. A square piece is
                                ' never rotated.
                                If (ww > wh And utilizacao.DxfDraw.Width < utilizacao.DxfDraw.Height) Or (ww < wh And utilizacao.DxfDraw.Width > utilizacao.DxfDraw.Height) Then
                                    utilizacao.DxfMachineDraw.R90Rotated = True
                                End If
                                utilizacao.RefreshDxfMachineDraw()
                                Dim bmp As Image = utilizacao.getImage()
                                ' The rendered image is drawn at its own size, offset by the
                                ' scaled left and top margins, over the gradient fill.
                                Sheet_g.DrawImage(bmp, wx + MrgE, wy + MrgT)

                            Else
                                BrirobexComponents.MessageBox.Show("Erro ao ler Dxf da base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                        End If
                    End If
                End If
            End If
            ' A non-zero shape code marks a shaped piece. Two File_Linhas_Dat entries are written
            ' for it: the first holds twice the unscaled radius in both P_X and P_Y (for example,
            ' a radius of 350 gives 700), and the next one has P_Molde set to 1.
            If Cod_Forma <> 0 Then

                File_Linhas_Dat(x_v).P_X = Lpedidos(Searching_sn_file).Raio * 2
                File_Linhas_Dat(x_v).P_Y = Lpedidos(Searching_sn_file).Raio * 2
                x_v += 1
                File_Linhas_Dat(x_v).P_Molde = 1
                x_v += 1

                Dim q As Integer = 0
                Dim Contador_Vidro_Molde As Integer = 0
                ' Rows are searched from index 1, and column 0 is matched against the shape code.
                ' Setting q to RowCount ends the loop after the first match. If no row matches,
                ' Contador_Vidro_Molde stays 0, no Case applies and no outline is drawn.
                For q = 1 To GridFormaLinha.RowCount - 1
                    If GridFormaLinha.Rows(q).Cells(0).Value = Cod_Forma Then
                        Contador_Vidro_Molde = CInt(GridFormaLinha.Rows(q).Cells(2).Value)
                        q = GridFormaLinha.RowCount
                    End If
                Next

                ' The unscaled order values are kept here because the orientation tests and the
                ' arc geometry below work in sheet units, not pixels.
                Dim MrgT_Orig As Double = Lpedidos(Searching_sn_file).MrgT
                Dim MrgB_Orig As Double = Lpedidos(Searching_sn_file).MrgB
                Dim MrgE_Orig As Double = Lpedidos(Searching_sn_file).MrgE
                Dim MrgD_Orig As Double = Lpedidos(Searching_sn_file).MrgD
                Dim Raio_Orig As Double = Lpedidos(Searching_sn_file).Raio
                Dim Diametro_Orig As Double = Lpedidos(Searching_sn_file).Diametro
                Dim Ang_Entrada_Orig As Double = Lpedidos(Searching_sn_file).AnguloEntrada
                Dim Ang_Saida_Orig As Double = Lpedidos(Searching_sn_file).AnguloSaida
                Dim Altura_E_Orig As Double = Lpedidos(Searching_sn_file).AlturaEsq
                Dim Altura_D_Orig As Double = Lpedidos(Searching_sn_file).AlturaDir
                Dim Base_F_Orig As Double = Lpedidos(Searching_sn_file).Base

                ' Each case works out whether the piece was placed in the order's orientation by
                ' comparing the order's base and height with the piece's size in sheet units. It
                ' then draws the outline in red inside the piece's pixel rectangle.
                Select Case Contador_Vidro_Molde

                    Case = 1 'Circulo
                        ww = Diametro
                        wh = Diametro
                        Dim Altura_E_O As Double = Lpedidos(Searching_sn_file).AlturaEsq
                        Dim Base_F_O As Double = Lpedidos(Searching_sn_file).Base

                        ' The Esb offsets and the flip cancel out in the differences: WWv is
                        ' getBx−getTx and WHv is getBy−getTy. These assignments also overwrite the
                        ' form-level tx/ty/bx/by for the rest of the piece.
                        tx = CInt(objPiece.getTx + bYClip)
                        ty = CInt(objPiece.getTy + bXClip)
                        bx = CInt(objPiece.getBx + bYClip)
                        by = CInt(objPiece.getBy + bXClip)
                        ty = CInt(Sheet_Width - ty)
                        by = CInt(Sheet_Width - by)
                        Dim Y1_aux1 As Integer = ty
                        ty = by
                        by = Y1_aux1
                        Dim WWv As Integer = bx - tx
                        Dim WHv As Integer = by - ty
                        ' If the base matches the placed width and the left height matches the
                        ' placed height, the piece is unrotated and the circle is offset by the
                        ' left and top margins. Otherwise the two offsets are swapped. For
                        ' example, an 800×600 order placed as 600×800 uses the swapped branch.
                        If Base_F_O = WWv And Altura_E_O = WHv Then
                            Dim rect1 As Rectangle = New Rectangle(wx + MrgE, wy + MrgT, ww, wh)
                            Sheet_g.DrawEllipse(Pens.Red, rect1)
                        Else
                            Dim rect1 As Rectangle = New Rectangle(wx + MrgT, wy + MrgE, wh, ww)
                            Sheet_g.DrawEllipse(Pens.Red, rect1)
                        End If

                    ' Shape types 2, 3 and 4 draw the same diameter-sized ellipse as type 1, with
                    ' the same orientation test.
                    Case = 2

                        ww = Diametro
                        wh = Diametro
                        Dim Altura_E_O As Double = Lpedidos(Searching_sn_file).AlturaEsq
                        Dim Base_F_O As Double = Lpedidos(Searching_sn_file).Base

                        tx = CInt(objPiece.getTx + bYClip)
                        ty = CInt(objPiece.getTy + bXClip)
                        bx = CInt(objPiece.getBx + bYClip)
                        by = CInt(objPiece.getBy + bXClip)
                        ty = CInt(Sheet_Width - ty)
                        by = CInt(Sheet_Width - by)
                        Dim Y1_aux2 As Integer = ty
                        ty = by
                        by = Y1_aux2
                        Dim WWr As Integer = bx - tx
                        Dim WHr As Integer = by - ty
                        If Base_F_O = WWr And Altura_E_O = WHr Then
                            Dim rect1 As Rectangle = New Rectangle(wx + MrgE, wy + MrgT, ww, wh)
                            Sheet_g.DrawEllipse(Pens.Red, rect1)
                        Else
                            Dim rect1 As Rectangle = New Rectangle(wx + MrgT, wy + MrgE, wh, ww)
                            Sheet_g.DrawEllipse(Pens.Red, rect1)
                        End If
                    Case = 3

                        ww = Diametro
                        wh = Diametro
                        Dim Altura_E_O As Double = Lpedidos(Searching_sn_file).AlturaEsq
                        Dim Base_F_O As Double = Lpedidos(Searching_sn_file).Base

                        tx = CInt(objPiece.getTx + bYClip)
                        ty = CInt(objPiece.getTy + bXClip)
                        bx = CInt(objPiece.getBx + bYClip)
                        by = CInt(objPiece.getBy + bXClip)
                        ty = CInt(Sheet_Width - ty)
                        by = CInt(Sheet_Width - by)
                        Dim Y1_aux2 As Integer = ty
                        ty = by
                        by = Y1_aux2
                        Dim WWr As Integer = bx - tx
                        Dim WHr As Integer = by - ty
                        If Base_F_O = WWr And Altura_E_O = WHr Then
                            Dim rect1 As Rectangle = New Rectangle(wx + MrgE, wy + MrgT, ww, wh)
                            Sheet_g.DrawEllipse(Pens.Red, rect1)
                        Else
                            Dim rect1 As Rectangle = New Rectangle(wx + MrgT, wy + MrgE, wh, ww)
                            Sheet_g.DrawEllipse(Pens.Red, rect1)
                        End If

                    Case = 4

                        ww = Diametro
                        wh = Diametro
                        Dim Altura_E_O As Double = Lpedidos(Searching_sn_file).AlturaEsq
                        Dim Base_F_O As Double = Lpedidos(Searching_sn_file).Base

                        tx = CInt(objPiece.getTx + bYClip)
                        ty = CInt(objPiece.getTy + bXClip)
                        bx = CInt(objPiece.getBx + bYClip)
                        by = CInt(objPiece.getBy + bXClip)
                        ty = CInt(Sheet_Width - ty)
                        by = CInt(Sheet_Width - by)
                        Dim Y1_aux2 As Integer = ty
                        ty = by
                        by = Y1_aux2
                        Dim WWr As Integer = bx - tx
                        Dim WHr As Integer = by - ty
                        If Base_F_O = WWr And Altura_E_O = WHr Then
                            Dim rect1 As Rectangle = New Rectangle(wx + MrgE, wy + MrgT, ww, wh)
                            Sheet_g.DrawEllipse(Pens.Red, rect1)
                        Else
                            Dim rect1 As Rectangle = New Rectangle(wx + MrgT, wy + MrgE, wh, ww)
                            Sheet_g.DrawEllipse(Pens.Red, rect1)
                        End If


                    ' Mirroring tx and bx around a fixed offset makes bx−tx equal getTx−getBx,
                    ' which is negative. Taking its absolute value restores the piece width, so
                    ' the comparison below still works.
                    Case = 5 'Triangulo 
                        Dim Altura_E_O As Double = Lpedidos(Searching_sn_file).AlturaEsq
                        Dim Base_F_O As Double = Lpedidos(Searching_sn_file).Base

                        tx = CInt(6000 * ratio - objPiece.getTx + bYClip)
                        ty = CInt(objPiece.getTy + bXClip)
                        bx = CInt(6000 * ratio - objPiece.getBx + bYClip)
                        by = CInt(objPiece.getBy + bXClip)
                        ty = CInt(Sheet_Width - ty)
                        by = CInt(Sheet_Width - by)
                        Dim Y1_aux3 As Integer = ty
                        ty = by
                        by = Y1_aux3

                        Dim WWt As Integer = bx - tx
                        Dim WHt As Integer = by - ty
                        If WWt < 0 Then
                            WWt = 0 - WWt
                        End If
                        ' Unrotated, the apex is at the top centre and the base runs across at the
                        ' scaled left height. Rotated, the apex sits at the left middle and the
                        ' base is the vertical line at wx+Altura_E. No margins are applied in this
                        ' case.
                        If Base_F_O = WWt And Altura_E_O = WHt Then
                            Dim P1_v As PointF = New PointF(CType(wx + (Base_F / 2), Single), CType(wy, Single))
                            Dim P2_v As PointF = New PointF(CType(wx, Single), CType(wy + Altura_E, Single))
                            Dim P3_v As PointF = New PointF(CType(wx + Base_F, Single), CType(wy + Altura_E, Single))
                            Dim points As PointF() = New PointF() {P1_v, P2_v, P3_v}

                            Sheet_g.DrawPolygon(Pens.Red, points)
                        Else
                            Dim P1_v As PointF = New PointF(CType(wx, Single), CType(wy + (Base_F / 2), Single))
                            Dim P2_v As PointF = New PointF(CType(wx + Altura_E, Single), CType(wy, Single))
                            Dim P3_v As PointF = New PointF(CType(wx + Altura_E, Single), CType(wy + Base_F, Single))
                            Dim points As PointF() = New PointF() {P1_v, P2_v, P3_v}
                            Sheet_g.DrawPolygon(Pens.Red, points)
                        End If

                    Case = 6

                        Dim Altura_E_O As Double = Lpedidos(Searching_sn_file).AlturaEsq
                        Dim Base_F_O As Double = Lpedidos(Searching_sn_file).Base

                        tx = CInt(objPiece.getTx + bYClip)
                        ty = CInt(objPiece.getTy + bXClip)
                        bx = CInt(objPiece.getBx + bYClip)
                        by = CInt(objPiece.getBy + bXClip)
                        ty = CInt(Sheet_Width - ty)
                        by = CInt(Sheet_Width - by)
                        Dim Y1_aux3 As Integer = ty
                        ty = by
                        by = Y1_aux3

                        Dim WWt As Integer = bx - tx
                        Dim WHt As Integer = by - ty
                        ' This is the same triangle as type 5, shifted by the scaled left and top
                        ' margins. The two margins change places when the piece is rotated, just
                        ' as the circle offsets do.
                        If Base_F_O = WWt And Altura_E_O = WHt Then
                            Dim P1_v As PointF = New PointF(CType(wx + (Base_F / 2) + MrgE, Single), CType(wy + MrgT, Single))
                            Dim P2_v As PointF = New PointF(CType(wx + MrgE, Single), CType(wy + Altura_E + MrgT, Single))
                            Dim P3_v As PointF = New PointF(CType(wx + MrgE + Base_F, Single), CType(wy + MrgT + Altura_E, Single))
                            Dim points As PointF() = New PointF() {P1_v, P2_v, P3_v}
                            Sheet_g.DrawPolygon(Pens.Red, points)
                        Else
                            Dim P1_v As PointF = New PointF(CType(wx + MrgT, Single), CType(wy + (Base_F / 2) + MrgE, Single))
                            Dim P2_v As PointF = New PointF(CType(wx + Altura_E + MrgT, Single), CType(wy + MrgE, Single))
                            Dim P3_v As PointF = New PointF(CType(wx + MrgT + Altura_E, Single), CType(wy + MrgE + Base_F, Single))
                            Dim points As PointF() = New PointF() {P1_v, P2_v, P3_v}
                            Sheet_g.DrawPolygon(Pens.Red, points)
                        End If

                    Case = 7 'TRAPÉZIO

                        Dim Diametro_O As Double = Lpedidos(Searching_sn_file).Diametro
                        Dim Base_F_O As Double = Lpedidos(Searching_sn_file).Base

                        tx = CInt(objPiece.getTx + bYClip)
                        ty = CInt(objPiece.getTy + bXClip)
                        bx = CInt(objPiece.getBx + bYClip)
                        by = CInt(objPiece.getBy + bXClip)
                        ty = CInt(Sheet_Width - ty)
                        by = CInt(Sheet_Width - by)
                        Dim Y1_aux3 As Integer = ty
                        ty = by
                        by = Y1_aux3
                        Dim WWt As Integer = bx - tx
                        Dim WHt As Integer = by - ty
                        ' The order's base and diameter are compared with the placed size. A
                        ' two-point polygon draws a single line segment. In the non-square matched
                        ' branch, the line's ends are measured up from the bottom by the left and
                        ' right heights.
                        If Base_F_O = WWt And Diametro_O = WHt Then
                            If WWt = WHt Then
                                Dim P1_v As PointF = New PointF(CType(wx + Altura_E, Single), CType(wy, Single))
                                ' ww and wh are still the piece's scaled size from before the
                                ' Select, because this case does not overwrite them.
                                Dim P2_v As PointF = New PointF(CType(wx + Altura_D, Single), CType(wy + wh, Single))
                                Dim points As PointF() = New PointF() {P1_v, P2_v}
                                Sheet_g.DrawPolygon(Pens.Red, points)

                            Else
                                Dim P1_v As PointF = New PointF(CType(wx, Single), CType(wy + wh - Altura_E, Single))
                                Dim P2_v As PointF = New PointF(CType(wx + ww, Single), CType(wy + wh - Altura_D, Single))
                                Dim points As PointF() = New PointF() {P1_v, P2_v}
                                Sheet_g.DrawPolygon(Pens.Red, points)
                            End If

                        Else
                            Dim P1_v As PointF = New PointF(CType(wx + Altura_E, Single), CType(wy, Single))
                            Dim P2_v As PointF = New PointF(CType(wx + Altura_D, Single), CType(wy + wh, Single))
                            Dim points As PointF() = New PointF() {P1_v, P2_v}
                            Sheet_g.DrawPolygon(Pens.Red, points)
                        End If
                    Case = 11, 12

                        Dim Esq As Double = Lpedidos(Searching_sn_file).AlturaEsq
                        Dim Dir As Double = Lpedidos(Searching_sn_file).AlturaEsq
                        Dim Esq_O As Double = Lpedidos(Searching_sn_file).Base
                        Dim Dir_O As Double = Lpedidos(Searching_sn_file).Base
                        Dim Raio_O As Double = Lpedidos(Searching_sn_file).Raio

                        tx = CInt(objPiece.getTx + bYClip)
                        ty = CInt(objPiece.getTy + bXClip)
                        bx = CInt(objPiece.getBx + bYClip)
                        by = CInt(objPiece.getBy + bXClip)
                        ty = CInt(Sheet_Width - ty)
                        by = CInt(Sheet_Width - by)

                        Dim Y1_aux3 As Integer = ty
                        ty = by
                        by = Y1_aux3
                        Dim WWa As Integer = bx - tx
                        Dim WHa As Integer = by - ty


                        Dim alfa As Double
                        Dim R1 As Double
                        Dim R2 As Double

                        ' R2 is the sagitta of a chord of length Base in a circle of radius Raio,
                        ' R−√(R²−(B/2)²). For example, radius 1000 and base 1200 give √640000 =
                        ' 800, so R2 is 200. If the base is more than twice the radius, the square
                        ' root and every angle derived from it are NaN.
                        R2 = Raio_O - 0.5 * Math.Sqrt(4 * (Raio_O * Raio_O) - Dir_O * Dir_O)


                        If Esq_O = WWa And Dir = WHa Then
                            ' Both branches compute the same value. With AlturaEsq equal to the
                            ' base (1200), Esq becomes 1000−200+0 = 800, which is the distance
                            ' from the circle's centre to the chord.
                            Esq = Raio_O - R2 + (Esq - Esq_O) / 2
                        Else
                            Esq = Raio_O - R2 + (Esq - Esq_O) / 2
                        End If

                        ' R1−Esq² is (B/2)², so alfa = atan(Esq/(B/2)) in degrees. In the example
                        ' this is atan(800/600) ≈ 53.13°.
                        R1 = Esq * Esq + (Dir_O / 2) * (Dir_O / 2)
                        alfa = Esq / Math.Sqrt(R1 - Esq * Esq)
                        alfa = Math.Atan(alfa) / Math.PI * 180

                        If Esq_O = WWa And (Dir + MrgT_Orig) = WHa Then
                            ' Widening the box by Raio−Base_F/2 on each side makes it the full
                            ' circle's width, centred on the piece. GDI+ angles run clockwise, so
                            ' a start of 180+alfa and a sweep of 2(90−alfa) give an arc symmetric
                            ' about the top. In the example that is a start of 233.13° and a sweep
                            ' of 73.74°.
                            Dim rect1t As Rectangle = New Rectangle(CInt(wx - (Raio - Base_F / 2)), wy + 1 + MrgT, CInt(ww + ((Raio - Base_F / 2) * 2)), CInt(wh + ((Raio - Base_F / 2) * 2) - MrgT))
                            Dim Angulo_Inicial1t As Single = CSng(180 + alfa)
                            Dim Angulo_final1t As Single = CSng(((180 - (90 + alfa)) * 2))
                            Sheet_g.DrawArc(Pens.Red, rect1t, Angulo_Inicial1t, Angulo_final1t)

                        Else
                            Dim rect1t As Rectangle = New Rectangle(CInt(wx + 1 + (MrgT_Orig * ratio)), CInt(wy - (Raio - Base_F / 2) + 1), CInt(ww + ((Raio - Base_F / 2) * 2) - MrgT), CInt(wh + ((Raio - Base_F / 2) * 2)))
                            ' For a rotated piece the arc runs from 90+alfa to 270−alfa, which is
                            ' symmetric about 180°, so it bulges to the left instead of upward.
                            Dim Angulo_Inicial1t As Single = CSng(90 + alfa)
                            Dim Angulo_final1t As Single = CSng(((90 - alfa) * 2))
                            Sheet_g.DrawArc(Pens.Red, rect1t, Angulo_Inicial1t, Angulo_final1t)
                        End If

                    Case = 13, 15


                        Dim Esq As Double = Lpedidos(Searching_sn_file).AlturaEsq
                        Dim Dir As Double = Lpedidos(Searching_sn_file).AlturaEsq
                        Dim Dir_O As Double = Lpedidos(Searching_sn_file).Base
                        Dim Esq_O As Double = Lpedidos(Searching_sn_file).Base
                        Dim Raio_O As Double = Lpedidos(Searching_sn_file).Raio
                        tx = CInt(objPiece.getTx + bYClip)
                        ty = CInt(objPiece.getTy + bXClip)
                        bx = CInt(objPiece.getBx + bYClip)
                        by = CInt(objPiece.getBy + bXClip)
                        ty = CInt(Sheet_Width - ty)
                        by = CInt(Sheet_Width - by)
                        Dim Y1_aux3 As Integer = ty
                        ty = by
                        by = Y1_aux3

                        Dim Largura_Esq As Double
                        Dim altura_1 As Double
                        Dim Altura_t As Double
                        Dim alfa1 As Double

                        Dim WWa As Integer = bx - tx
                        Dim WHa As Integer = by - ty

                        Largura_Esq = Esq
                        altura_1 = Base_F_Orig - MrgE_Orig - MrgD_Orig
                        ' The radius comes from the chord–sagitta formula R = (4h²+c²)/(8h), with
                        ' h the left height and c the base less both side margins. For example, h
                        ' 200 and c 1200 give 1600000/1600 = 1000. Each step is rounded by CInt,
                        ' and an h of 0 makes CInt throw an OverflowException.
                        Raio = CInt(4 * (Largura_Esq * Largura_Esq))
                        Raio = CInt(Raio + (altura_1 * altura_1))
                        Raio = CInt(Raio / (8 * Largura_Esq))


                        ' Here Esq is the distance from the centre to the chord, so alfa1 =
                        ' atan(Esq/(Base/2)). For example, 1000−200 = 800 and a base of 1200 give
                        ' about 53.13°. Only after the angle has been computed is Raio rescaled to
                        ' pixels, and it replaces the radius scaled at the top of the loop.
                        Esq = Raio - Largura_Esq
                        Altura_t = Esq * Esq + (Base_F_Orig / 2) * (Base_F_Orig / 2)
                        alfa1 = Esq / Math.Sqrt(Altura_t - Esq * Esq)
                        alfa1 = Math.Atan(alfa1) / Math.PI * 180
                        Raio = CInt(Raio * ratio)

                        If (Dir_O = WWa) And (Dir + MrgT_Orig = WHa) Then
                            ' The box is widened symmetrically to the circle's width, as in types
                            ' 11 and 12, but its height is set directly to twice the pixel radius.
                            ' The same clockwise angle scheme draws the arc over the top, or over
                            ' the left side when the piece is rotated.
                            Dim rect1t As Rectangle = New Rectangle(CInt(wx - (Raio - Base_F / 2)), wy + MrgT, CInt(ww + ((Raio - Base_F / 2) * 2)), Raio * 2)
                            Dim Angulo_Inicial1t As Single = CSng(180 + alfa1)
                            Dim Angulo_final1t As Single = CSng(((180 - (90 + alfa1)) * 2))
                            Sheet_g.DrawArc(Pens.Red, rect1t, Angulo_Inicial1t, Angulo_final1t)
                        Else
                            Dim rect1t As Rectangle = New Rectangle(CInt(wx + 2 + MrgT + MrgT / 2 + (bYClip * ratio)), CInt(wy - (Raio - Base_F / 2) + 1), (Raio - (MrgT * 2)) * 2, CInt(wh + ((Raio - Base_F / 2) * 2)))
                            Dim Angulo_Inicial1t As Single = CSng(90 + alfa1)
                            Dim Angulo_final1t As Single = CSng(((90 - alfa1) * 2))
                            Sheet_g.DrawArc(Pens.Red, rect1t, Angulo_Inicial1t, Angulo_final1t)
                        End If

                    Case = 18
                        Dim Largura_Esq As Double
                        Dim Largura_Esq1 As Double
                        Dim Largura_Dir As Double
                        Dim Largura_Dir1 As Double
                        Dim Raio_O As Double
                        Dim Diametro_O As Double


                        Largura_Esq1 = Lpedidos(Searching_sn_file).Base - Lpedidos(Searching_sn_file).MrgE - Lpedidos(Searching_sn_file).MrgD
                        Largura_Dir1 = Lpedidos(Searching_sn_file).Base - Lpedidos(Searching_sn_file).MrgE - Lpedidos(Searching_sn_file).MrgD
                        Raio_O = Lpedidos(Searching_sn_file).Raio
                        Diametro_O = Lpedidos(Searching_sn_file).Diametro
                        ' Largura_Esq always takes the larger of the two heights and Largura_Dir
                        ' the smaller, so DimorcAltura below is their difference less the side
                        ' margins.
                        If (Lpedidos(Searching_sn_file).AlturaEsq > Lpedidos(Searching_sn_file).AlturaDir) Then
                            Largura_Esq = Lpedidos(Searching_sn_file).AlturaEsq
                            Largura_Dir = Lpedidos(Searching_sn_file).AlturaDir
                        Else
                            Largura_Esq = Lpedidos(Searching_sn_file).AlturaDir
                            Largura_Dir = Lpedidos(Searching_sn_file).AlturaEsq
                        End If
                        If Lpedidos(Searching_sn_file).AlturaEsq > Lpedidos(Searching_sn_file).AlturaDir Then
                            MrgT = CInt(Lpedidos(Searching_sn_file).Altura - Largura_Esq)
                        Else
                            MrgT = CInt(Lpedidos(Searching_sn_file).Altura - Largura_Dir)
                        End If
                        tx = CInt(objPiece.getTx + bYClip)
                        ty = CInt(objPiece.getTy + bXClip)
                        bx = CInt(objPiece.getBx + bYClip)
                        by = CInt(objPiece.getBy + bXClip)
                        ty = CInt(Sheet_Width - ty)
                        by = CInt(Sheet_Width - by)
                        Dim Y1_aux3 As Integer = ty
                        ty = by
                        by = Y1_aux3

                        Dim WWc As Integer = bx - tx
                        Dim WHc As Integer = by - ty

                        Dim CatetoAdjacente As Double = Largura_Dir1
                        Dim CatetoOposto As Double = Raio_O

                        Dim OutroCatOposto As Double = Largura_Esq

                        Dim OutroCatAdjac As Double = Largura_Dir

                        ' CatetoAdjacente is the usable width a, and DimorcAltura is the height
                        ' difference d. The coefficients below form the quadratic (k²+1)y² − 2kiy
                        ' + i² − R² = 0, with k = d/a and i = (a²+d²)/(2a).
                        Dim DimorcAltura As Double = OutroCatOposto - OutroCatAdjac - MrgE_Orig - MrgD_Orig

                        Dim ktAltura As Double = 2 * DimorcAltura / (2 * CatetoAdjacente)
                        Dim iiAltura As Double = -(-(CatetoAdjacente * CatetoAdjacente) - (DimorcAltura * DimorcAltura)) / (2 * CatetoAdjacente)
                        Dim kiAltura As Double = -(-(CatetoAdjacente * CatetoAdjacente) - (DimorcAltura * DimorcAltura)) / (2 * CatetoAdjacente)
                        iiAltura = -(iiAltura * ktAltura * 2)
                        ktAltura = ktAltura * ktAltura + 1
                        kiAltura = -((CatetoOposto * CatetoOposto) - kiAltura * kiAltura)
                        ' Mao1t is the larger root y, and Mao2t = k·y − i is the matching x. This
                        ' point is at distance R from both (0,0) and (−a,d), so it is the centre
                        ' of the arc through those two corners. For example, a 600, d 200 and R
                        ' 1000 give a centre of about (0, 1000).
                        Dim Mao1t As Double = (-iiAltura + Math.Sqrt(iiAltura * iiAltura - 4 * (ktAltura * kiAltura))) / (2 * ktAltura)
                        Dim Mao2t As Double = ((2 * DimorcAltura * Mao1t) - CatetoAdjacente * CatetoAdjacente - DimorcAltura * DimorcAltura) / (2 * CatetoAdjacente)
                        Dim CatetoAdjacente2 As Double = Mao2t + CatetoAdjacente
                        Dim CatetoOposto2 As Double = Mao1t - DimorcAltura
                        'ângulo de arco
                        Dim Angulo1 As Double = Math.Atan(Mao1t / Mao2t)
                        Dim Angulo2 As Double = Math.Atan(CatetoOposto2 / CatetoAdjacente2)
                        If Angulo2 < 0 Then
                            Angulo2 = Angulo2 + Math.PI
                        End If
                        If Angulo1 < 0 Then
                            Angulo1 = Angulo1 + Math.PI
                        End If
                        ' From here the pixel radius is half the scaled diameter, not the radius
                        ' used to find the centre. The centre offsets are then rescaled, and Mao1t
                        ' becomes the distance from the radius to the scaled centre height.
                        Raio = CInt((Diametro_O * ratio) / 2)
                        Base_F = CInt(Diametro_O * ratio)
                        Mao1t = Raio - Mao1t * ratio
                        Mao2t = Mao2t * ratio

                        ' The four branches cover which side is taller and whether the piece is
                        ' rotated. They mirror the arc by changing the start angle and the sign of
                        ' the sweep while keeping the same circle size.
                        If Lpedidos(Searching_sn_file).AlturaEsq > Lpedidos(Searching_sn_file).AlturaDir Then
                            'Primeira largura
                            If (Largura_Esq1 = WWc) And (Largura_Esq + MrgT_Orig = WHc) Then
                                Dim rect1t As Rectangle = New Rectangle(CInt(wx - Raio - Mao2t), CInt(wy + MrgE_Orig * ratio + MrgD_Orig * ratio - Mao1t + 1), Raio * 2, Raio * 2)
                                Dim Angulo_Inicial1t As Single = CSng(-(Angulo2 * 180 / Math.PI))
                                Dim Angulo_final1t As Single = CSng(((Angulo2 - Angulo1) * 180 / Math.PI))
                                Sheet_g.DrawArc(Pens.Red, rect1t, Angulo_Inicial1t, Angulo_final1t)
                            Else
                                Dim rect1t As Rectangle = New Rectangle(CInt(wx - Mao1t + MrgE_Orig * ratio + MrgD_Orig * ratio), CInt(wy + Mao2t - Raio + WHc * ratio), Raio * 2, Raio * 2)
                                Dim Angulo_Inicial1t As Single = CSng(-90 - (Angulo2 * 180 / Math.PI))
                                Dim Angulo_final1t As Single = CSng(((Angulo2 - Angulo1) * 180 / Math.PI))
                                Sheet_g.DrawArc(Pens.Red, rect1t, Angulo_Inicial1t, Angulo_final1t)
                            End If
                        Else
                            If Largura_Esq1 + Lpedidos(Searching_sn_file).MrgE + Lpedidos(Searching_sn_file).MrgD = WWc And (Largura_Esq + MrgT_Orig = WHc) Then
                                Dim rect1t As Rectangle = New Rectangle(CInt(wx - Raio + Mao2t + ww + (MrgE_Orig * ratio + MrgD_Orig * ratio) / 2), CInt(wy + MrgT_Orig * ratio - Mao1t), CInt(-(MrgE_Orig * ratio) - MrgD_Orig * ratio + (Raio * 2)), Raio * 2)
                                Dim Angulo_Inicial1t As Single = CSng(180 + (Angulo2 * 180 / Math.PI))
                                Dim Angulo_final1t As Single = CSng(-(((Angulo2 - Angulo1) * 180) / Math.PI))
                                Sheet_g.DrawArc(Pens.Red, rect1t, Angulo_Inicial1t, Angulo_final1t)
                            Else
                                Dim rect1t As Rectangle = New Rectangle(CInt(wx - Mao1t + MrgE_Orig * ratio + MrgD_Orig * ratio), CInt(wy - Mao2t - Raio), Raio * 2, Raio * 2)
                                Dim Angulo_Inicial1t As Single = CSng(90 + (Angulo2 * 180 / Math.PI))
                                Dim Angulo_final1t As Single = CSng(-(((Angulo2 - Angulo1) * 180) / Math.PI))
                                Sheet_g.DrawArc(Pens.Red, rect1t, Angulo_Inicial1t, Angulo_final1t)
                            End If
                        End If

                    Case = 19

                        Dim Largura_O As Double = Lpedidos(Searching_sn_file).Base
                        Dim Altura_O As Double = Lpedidos(Searching_sn_file).Altura

                        tx = CInt(objPiece.getTx + bYClip)
                        ty = CInt(objPiece.getTy + bXClip)
                        bx = CInt(objPiece.getBx + bYClip)
                        by = CInt(objPiece.getBy + bXClip)
                        ty = CInt(Sheet_Width - ty)
                        by = CInt(Sheet_Width - by)
                        Dim Y1_aux3 As Integer = ty
                        ty = by
                        by = Y1_aux3
                        Dim WWp As Integer = bx - tx
                        Dim WHp As Integer = by - ty

                        ' Here the order height is compared with the placed width and the base
                        ' with the placed height. The matched branch draws a left-to-right line
                        ' whose ends sit up from the bottom by the left and right heights.
                        ' Otherwise the line runs top to bottom, with ends at those x offsets.
                        If Altura_O = WWp And Largura_O = WHp Then
                            Dim P1_v As PointF = New PointF(CType(wx, Single), CType(wy + wh - Altura_E, Single))
                            Dim P2_v As PointF = New PointF(CType(wx + ww, Single), CType(wy + wh - Altura_D, Single))
                            Dim points As PointF() = New PointF() {P1_v, P2_v}
                            Sheet_g.DrawPolygon(Pens.Red, points)
                        Else
                            Dim P1_v As PointF = New PointF(CType(wx + Altura_E, Single), CType(wy, Single))
                            Dim P2_v As PointF = New PointF(CType(wx + Altura_D, Single), CType(wy + wh, Single))

                            Dim points As PointF() = New PointF() {P1_v, P2_v}
                            Sheet_g.DrawPolygon(Pens.Red, points)
                        End If
                    Case = 25

                        Dim Largura_O As Double = Lpedidos(Searching_sn_file).Base
                        Dim Altura_O As Double = Lpedidos(Searching_sn_file).Altura

                        tx = CInt(objPiece.getTx + bYClip)
                        ty = CInt(objPiece.getTy + bXClip)
                        bx = CInt(objPiece.getBx + bYClip)
                        by = CInt(objPiece.getBy + bXClip)
                        ty = CInt(Sheet_Width - ty)
                        by = CInt(Sheet_Width - by)
                        Dim Y1_aux3 As Integer = ty
                        ty = by
                        by = Y1_aux3
                        Dim WWp As Integer = bx - tx
                        Dim WHp As Integer = by - ty
                        Dim Esq As Integer = Lpedidos(Searching_sn_file).AlturaEsq
                        Dim Dir As Integer = Lpedidos(Searching_sn_file).AlturaDir
                        Dim Base As Integer = Lpedidos(Searching_sn_file).Base
                        Dim Altura_p As Double = Lpedidos(Searching_sn_file).Altura

                        ' In the unrotated outline, the bottom runs from the left corner to
                        ' Base−Dir and the top from Esq to the right corner. For example, base
                        ' 1000, height 500, Esq 200, Dir 300 at ratio 0.1 give (0,50), (20,0),
                        ' (100,0) and (70,50) from the piece's corner.
                        If Altura_O = WHp And Largura_O = WWp Then
                            Dim P1_v As PointF = New PointF(CType(wx + 0, Single), CType(wy + Altura_p * ratio, Single))
                            Dim P2_v As PointF = New PointF(CType(wx + Esq * ratio, Single), CType(wy + 0, Single))
                            Dim P3_v As PointF = New PointF(CType(wx + Base * ratio, Single), CType(wy + 0, Single))
                            Dim P4_v As PointF = New PointF(CType(wx + (Base - Dir) * ratio, Single), CType(wy + Altura_p * ratio, Single))
                            Dim points As PointF() = New PointF() {P1_v, P2_v, P3_v, P4_v}
                            Sheet_g.DrawPolygon(Pens.Red, points)
                        Else
                            ' Rotated, the same quadrilateral is laid along the vertical axis: the
                            ' base runs down the y direction and the height runs across x, with
                            ' Esq and Dir measured along y.
                            Dim P1_v As PointF = New PointF(CType(wx + 0, Single), CType(wy + Base * ratio - Esq * ratio, Single))
                            Dim P2_v As PointF = New PointF(CType((wx + 0), Single), CType(wy + 0, Single))
                            Dim P3_v As PointF = New PointF(CType(wx + Altura_p * ratio, Single), CType(wy + Dir * ratio, Single))
                            Dim P4_v As PointF = New PointF(CType(wx + Altura_p * ratio, Single), CType(wy + Base * ratio, Single))
                            Dim points As PointF() = New PointF() {P1_v, P2_v, P3_v, P4_v}
                            Sheet_g.DrawPolygon(Pens.Red, points)
                        End If
                    Case = 26

                        Dim Largura_O As Double = Lpedidos(Searching_sn_file).Base
                        Dim Altura_O As Double = Lpedidos(Searching_sn_file).Altura

                        tx = CInt(objPiece.getTx + bYClip)
                        ty = CInt(objPiece.getTy + bXClip)
                        bx = CInt(objPiece.getBx + bYClip)
                        by = CInt(objPiece.getBy + bXClip)
                        ty = CInt(Sheet_Width - ty)
                        by = CInt(Sheet_Width - by)
                        Dim Y1_aux3 As Integer = ty
                        ty = by
                        by = Y1_aux3
                        Dim WWp As Integer = bx - tx
                        Dim WHp As Integer = by - ty
                        Dim Esq As Integer = Lpedidos(Searching_sn_file).AlturaEsq
                        Dim Dir As Integer = Lpedidos(Searching_sn_file).AlturaDir
                        Dim Base As Integer = Lpedidos(Searching_sn_file).Base
                        Dim Altura_p As Double = Lpedidos(Searching_sn_file).Altura

                        ' In type 26 the top spans from 0 to Base−Dir and the bottom from Esq to
                        ' Base, so both slanted sides lean the same way. The rotated branch
                        ' mirrors this onto the vertical axis.
                        If Altura_O = WHp And Largura_O = WWp Then

                            Dim P1_v As PointF = New PointF(CType(wx + Esq * ratio, Single), CType(wy + Altura_p * ratio, Single))
                            Dim P2_v As PointF = New PointF(CType(wx + 0, Single), CType(wy + 0, Single))
                            Dim P3_v As PointF = New PointF(CType(wx + (Base - Dir) * ratio, Single), CType(wy + 0, Single))
                            Dim P4_v As PointF = New PointF(CType(wx + Base * ratio, Single), CType(wy + Altura_p * ratio, Single))

                            Dim points As PointF() = New PointF() {P1_v, P2_v, P3_v, P4_v}
                            Sheet_g.DrawPolygon(Pens.Red, points)

                        Else

                            Dim P1_v As PointF = New PointF(CType(wx + Altura_p * ratio, Single), CType(wy + Base * ratio - Esq * ratio, Single))
                            Dim P2_v As PointF = New PointF(CType(wx + Altura_p * ratio, Single), CType(wy + 0, Single))
                            Dim P3_v As PointF = New PointF(CType(wx + 0, Single), CType(wy + Dir * ratio, Single))
                            Dim P4_v As PointF = New PointF(CType(wx + 0, Single), CType(wy + Base * ratio, Single))
                            Dim points As PointF() = New PointF() {P1_v, P2_v, P3_v, P4_v}
                            Sheet_g.DrawPolygon(Pens.Red, points)

                        End If
                    Case = 27

                        Dim Largura_O As Double = Lpedidos(Searching_sn_file).Base
                        Dim Altura_O As Double = Lpedidos(Searching_sn_file).Altura

                        tx = CInt(objPiece.getTx + bYClip)
                        ty = CInt(objPiece.getTy + bXClip)
                        bx = CInt(objPiece.getBx + bYClip)
                        by = CInt(objPiece.getBy + bXClip)
                        ty = CInt(Sheet_Width - ty)
                        by = CInt(Sheet_Width - by)
                        Dim Y1_aux3 As Integer = ty
                        ty = by
                        by = Y1_aux3
                        Dim WWp As Integer = bx - tx
                        Dim WHp As Integer = by - ty
                        Dim Esq As Integer = Lpedidos(Searching_sn_file).AlturaEsq
                        Dim Dir As Integer = Lpedidos(Searching_sn_file).AlturaDir
                        Dim Base As Integer = Lpedidos(Searching_sn_file).Base
                        Dim Altura_p As Double = Lpedidos(Searching_sn_file).Altura

                        ' In type 27 the bottom spans the full base and the top is inset by Esq on
                        ' the left and Dir on the right.
                        If Altura_O = WHp And Largura_O = WWp Then

                            Dim P1_v As PointF = New PointF(CType(wx + 0, Single), CType(wy + Altura_p * ratio, Single))
                            Dim P2_v As PointF = New PointF(CType(wx + Esq * ratio, Single), CType(wy + 0, Single))
                            Dim P3_v As PointF = New PointF(CType(wx + (Base - Dir) * ratio, Single), CType(wy + 0, Single))
                            Dim P4_v As PointF = New PointF(CType(wx + Base * ratio, Single), CType(wy + Altura_p * ratio, Single))
                            Dim points As PointF() = New PointF() {P1_v, P2_v, P3_v, P4_v}
                            Sheet_g.DrawPolygon(Pens.Red, points)

                        Else

                            Dim P1_v As PointF = New PointF(CType(wx + Altura_p * ratio, Single), CType(wy + 0, Single))
                            Dim P2_v As PointF = New PointF(CType(wx + Altura_p * ratio, Single), CType(wy + Base * ratio, Single))
                            Dim P3_v As PointF = New PointF(CType(wx + 0, Single), CType(wy + Base * ratio - Esq * ratio, Single))
                            Dim P4_v As PointF = New PointF(CType(wx + 0, Single), CType(wy + Dir * ratio, Single))
                            Dim points As PointF() = New PointF() {P1_v, P2_v, P3_v, P4_v}
                            Sheet_g.DrawPolygon(Pens.Red, points)

                        End If
                    Case = 28

                        Dim Largura_O As Double = Lpedidos(Searching_sn_file).Base
                        Dim Altura_O As Double = Lpedidos(Searching_sn_file).Altura

                        tx = CInt(objPiece.getTx + bYClip)
                        ty = CInt(objPiece.getTy + bXClip)
                        bx = CInt(objPiece.getBx + bYClip)
                        by = CInt(objPiece.getBy + bXClip)
                        ty = CInt(Sheet_Width - ty)
                        by = CInt(Sheet_Width - by)
                        Dim Y1_aux3 As Integer = ty
                        ty = by
                        by = Y1_aux3
                        Dim WWp As Integer = bx - tx
                        Dim WHp As Integer = by - ty
                        Dim Esq As Integer = Lpedidos(Searching_sn_file).AlturaEsq
                        Dim Dir As Integer = Lpedidos(Searching_sn_file).AlturaDir
                        Dim Base As Integer = Lpedidos(Searching_sn_file).Base
                        Dim Altura_p As Double = Lpedidos(Searching_sn_file).Altura

                        ' In type 28 the top spans the full base and the bottom is inset by Esq on
                        ' the left and Dir on the right. The rotated branch puts the full side at
                        ' x = 0.
                        If Altura_O = WHp And Largura_O = WWp Then

                            Dim P1_v As PointF = New PointF(CType(wx + Esq * ratio, Single), CType(wy + Altura_p * ratio, Single))
                            Dim P2_v As PointF = New PointF(CType(wx + 0, Single), CType(wy + 0, Single))
                            Dim P3_v As PointF = New PointF(CType(wx + Base * ratio, Single), CType(wy + 0, Single))
                            Dim P4_v As PointF = New PointF(CType(wx + (Base - Dir) * ratio, Single), CType(wy + Altura_p * ratio, Single))
                            Dim points As PointF() = New PointF() {P1_v, P2_v, P3_v, P4_v}
                            Sheet_g.DrawPolygon(Pens.Red, points)

                        Else

                            Dim P1_v As PointF = New PointF(CType(wx + 0, Single), CType(wy + 0, Single))
                            Dim P2_v As PointF = New PointF(CType(wx + 0, Single), CType(wy + Base * ratio, Single))
                            Dim P3_v As PointF = New PointF(CType(wx + Altura_p * ratio, Single), CType(wy + Base * ratio - Esq * ratio, Single))
                            Dim P4_v As PointF = New PointF(CType(wx + Altura_p * ratio, Single), CType(wy + Dir * ratio, Single))
                            Dim points As PointF() = New PointF() {P1_v, P2_v, P3_v, P4_v}
                            Sheet_g.DrawPolygon(Pens.Red, points)

                        End If
                End Select

            End If
            ' The per-piece fonts are created for every piece, so they are disposed at the end of
            ' every iteration.
            font_Pos_l.Dispose()
            font_M_l.Dispose()
        Next

        'RETALHOS ******************************************************************************************************************************************************************
        Dim NoWastes As Integer = Sheet.getNoWastes
        ' Wastes go through the same scale-flip-swap transform as pieces, so their rectangles line
        ' up with the piece fills already drawn.
        For n = 0 To NoWastes - 1
            Dim _Waste As Waste = Sheet.getWaste(n)
            tx = _Waste.getTx
            ty = _Waste.getTy
            bx = _Waste.getBx
            by = _Waste.getBy
            ty = CInt((Sheet_Width - ty) * ratio)
            by = CInt((Sheet_Width - by) * ratio)
            tx = CInt(tx * ratio)
            bx = CInt(bx * ratio)
            Dim wy_auxw As Integer = ty
            ty = by
            by = wy_auxw
            Dim wx1w As Integer = tx
            Dim wy1w As Integer = ty
            Dim ww1w As Integer = bx - tx
            Dim wh1w As Integer = by - ty
            Dim rect1w As Rectangle = New Rectangle(wx1w, wy1w, ww1w, wh1w)

            If wh1w <> 0 And ww1w <> 0 Then
                Dim wasteBrush As Brush
                If Guardar_Retalhos = True Then
                    ' And binds tighter than Or, so a waste is kept if it meets the minimums in
                    ' either orientation. For example, with minimums 300×200 at ratio 0.1, a 25×35
                    ' pixel waste fails the first test but passes the second (25≥20 and 35≥30).
                    If ww1w >= Largura_Min_Retalho * ratio And wh1w >= Altura_Min_Retalho * ratio Or ww1w >= Altura_Min_Retalho * ratio And wh1w >= Largura_Min_Retalho * ratio Then
                        wasteBrush = New System.Drawing.Drawing2D.LinearGradientBrush(rect1w, Cor_Desp_Inicio, Cor_Desp_Fim, System.Drawing.Drawing2D.LinearGradientMode.Vertical)
                    Else
                        ' A waste below the minimum, or any waste when keeping is switched off,
                        ' gets the grey hatch, so only keepable wastes show the gradient.
                        wasteBrush = New System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.DashedUpwardDiagonal, Color.DarkGray, Color.White)
                    End If
                Else
                    wasteBrush = New System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.DashedUpwardDiagonal, Color.DarkGray, Color.White)
                End If
                Sheet_g.FillRectangle(wasteBrush, rect1w)
                wasteBrush.Dispose()
            End If

            'Draw the waste field in the wastelist
            tx = _Waste.getTx
            ty = _Waste.getTy
            bx = _Waste.getBx
            by = _Waste.getBy
            lbWaste.Items.Add(Math.Abs(by - ty) & "x" & Math.Abs(bx - tx))
        Next n

        'Varre para obter a CNC
        Dim wi As Integer = 0
        txtCnc.Text = ""
        ' Each CNC_Dados entry is appended and then blanked. A second Draw without the array being
        ' refilled therefore leaves txtCnc empty.
        While wi < NoCuttings_CNC

            txtCnc.Text = txtCnc.Text & CNC_Dados(wi).Var & CNC_Dados(wi).medida & CNC_Dados(wi).P_Molde
            CNC_Dados(wi).P_Molde = ""
            CNC_Dados(wi).Var = ""
            CNC_Dados(wi).medida = ""
            wi = wi + 1
        End While

        ' Cuts are drawn last among the bitmap content, with a 2-pixel red pen, so they lie on top
        ' of the piece and waste fills. The same y flip against the sheet width is applied.
        Dim cutpen As Pen = New Pen(Color.Red, 2)

        For j = 0 To nrof_cuts - 1
            objCut = Sheet.getCut(j)
            tx = CInt(objCut.getTx)
            ty = CInt(objCut.getTy)
            bx = CInt(objCut.getBx)
            by = CInt(objCut.getBy)
            Sheet_g.DrawLine(cutpen, tx * ratio, (Sheet.getWidth - ty) * ratio, bx * ratio, (Sheet.getWidth - by) * ratio)
        Next
        cutpen.Dispose()

        ' Labels are built for each x-position key pair. iw counts the groups of the current key
        ' so that the measurement labels further down are added only for its first group.
        For Each a_sn As String In X_In_Sheet_coll

            If Keys_In_X_coll.Contains(a_sn) Then
                For Each key_sn As String In Keys_In_X_coll(a_sn)
                    Dim iw As Integer = 0

                    For Each Gw As Collection In VH_Groups_In_Key_X_Size_coll.Item(a_sn).Item(key_sn)

                        iw = iw + 1
                        Dim Molde_Larg As String = String.Empty
                        ' InStr is 1-based and Substring is 0-based, so an InStr result used as a
                        ' start index skips the separator itself.
                        Dim loc_P_C_1w As Long = InStr(key_sn, Chr(32))
                        Dim V_Alt As String = String.Empty
                        Dim loc_P_C_2 As Int32 = InStr(key_sn, "/")
                        Dim loc_P_L_C As Integer = 0
                        Dim NumAltura As String = String.Empty

                        ' For keys that contain a space, NumAltura is the text before the space
                        ' and Molde_Larg and V_Alt are the two parts after the first "/". For
                        ' example, "12 X/450/3" gives NumAltura "12", Molde_Larg "450" and V_Alt
                        ' "3".
                        If loc_P_C_1w > 0 Then
                            loc_P_C_2 = InStr(key_sn, "/")
                            Dim ProdId_a As String = key_sn.Substring(loc_P_C_2, (key_sn.Length) - loc_P_C_2)
                            loc_P_C_2 = InStr(ProdId_a, "/")
                            V_Alt = ProdId_a.Substring(loc_P_C_2, ProdId_a.Length - loc_P_C_2)
                            loc_P_C_2 = InStr(key_sn, "/")
                            loc_P_L_C = InStr(key_sn, Chr(32))
                            NumAltura = key_sn.Substring(0, loc_P_L_C - 1)
                            loc_P_C_2 = InStr(key_sn.Substring(loc_P_C_2, (key_sn.Length) - loc_P_C_2), "/")
                            Molde_Larg = ProdId_a.Substring(0, (loc_P_C_2) - 1)
                        Else

                            ' A key without "/" gives V_Alt the whole key. A key without "-"
                            ' throws at NumAltura, which the empty Catch swallows, leaving
                            ' NumAltura and Molde_Larg empty and loc_P_C_2 at 0, so the caption
                            ' shows only V_Alt.
                            Try
                                V_Alt = key_sn.Substring(loc_P_C_2, key_sn.Length - loc_P_C_2)
                                loc_P_C_2 = InStr(key_sn, "-")
                                NumAltura = key_sn.Substring(0, loc_P_C_2 - 1)
                                Molde_Larg = key_sn.Substring(loc_P_C_2, (key_sn.Length) - loc_P_C_2)
                                loc_P_C_2 = InStr(Molde_Larg, "-")

                            Catch

                            End Try


                            ' Molde_Larg is cut at its own '-' and stripped of leading zeros. For
                            ' example, "7-0045-B/3" gives NumAltura "7", Molde_Larg "45" and V_Alt
                            ' "3". A field of zeros only keeps one '0'.
                            If loc_P_C_2 > 0 Then
                                Molde_Larg = Molde_Larg.Substring(0, loc_P_C_2 - 1)
                                Dim Chars() As Char = Molde_Larg.ToCharArray
                                While Chars.Length > 1 AndAlso Chars(0) = "0"
                                    Chars = Molde_Larg.Remove(0, 1).ToCharArray
                                    Molde_Larg = New String(Chars)
                                End While
                            End If
                        End If
                        ' The group's bounds are read by name from the size collection in sheet
                        ' units. The pixel values size the font, and the unscaled ones decide the
                        ' rotation.
                        Dim Largura_G As Double = (Gw.Item("BX") - Gw.Item("TX")) * ratio
                        Dim Altura_G As Double = (Gw.Item("BY") - Gw.Item("TY")) * ratio
                        Dim Largura_Var As Double = (Gw.Item("BX") - Gw.Item("TX"))
                        Dim Altura_Var As Double = (Gw.Item("BY") - Gw.Item("TY"))
                        Dim Xww As Double = Gw.Item("TX") * ratio
                        Dim Xwh As Double = Gw.Item("BX") * ratio
                        Dim Yww As Double = (Sheet_Width - Gw.Item("TY")) * ratio
                        Dim Ywh As Double = (Sheet_Width - Gw.Item("BY")) * ratio
                        Dim fontName As String = "Arial"
                        Dim Height_Pos As Double = 18 * Altura_G / 119.750000536442
                        Dim Height_M As Double = 9 * Altura_G / 119.750000536442
                        Dim Width_Pos As Double = 18 * Largura_G / 119.750000536442
                        Dim Width_M As Double = 9 * Largura_G / 119.750000536442
                        ' The font size is the rounded mean of the two scaled terms, with a
                        ' minimum of 1. For example, a 120×60 pixel group gives 18·60/119.75 ≈
                        ' 9.02 and 18·120/119.75 ≈ 18.04, so the size is 14.
                        Dim Font_Pos_Height As Integer = Math.Max(1.0, Math.Round((Height_Pos + Width_Pos) / 2, 0, MidpointRounding.AwayFromZero))
                        Dim Font_M_Height As Integer = Math.Max(1.0, Math.Round((Height_M + Width_M) / 2, 0, MidpointRounding.AwayFromZero))
                        Dim font_Pos_l As New Font(fontName, Font_Pos_Height, System.Drawing.FontStyle.Bold)
                        Dim font_M_l As New Font(fontName, Font_M_Height, System.Drawing.FontStyle.Regular)
                        Dim CALayout_caption As New WindowsControlLibrary1.RotatingLabel

                        ' The "GLabel_" prefix is what the cleanup loop at the top of Draw looks
                        ' for. Without it, captions would pile up on every redraw.
                        CALayout_caption.Name = "GLabel_" & Me.Controls.Count.ToString
                        CALayout_caption.Parent = Me
                        CALayout_caption.AutoSize = False
                        CALayout_caption.BackColor = Color.Empty
                        CALayout_caption.ForeColor = Cor_OF
                        ' The parts are joined without a separator before the slash. For example,
                        ' NumAltura "7", Molde_Larg "45" and V_Alt "3" give "745/ 3".
                        CALayout_caption.Text = NumAltura & Molde_Larg.ToString() & "/ " & V_Alt.ToString()
                        text_size = Sheet_g.MeasureString(NumAltura & Molde_Larg.ToString() & "/ " & V_Alt.ToString(), font_Pos_l)
                        ' A group taller than it is wide gets a 270° caption, so the measured text
                        ' width becomes the label's height. Either way the label is centred on the
                        ' group's midpoint.
                        If Altura_Var > Largura_Var Then
                            CALayout_caption.rotationAngle = 270
                            CALayout_caption.Height = CInt(text_size.Width)
                            CALayout_caption.Width = CInt(text_size.Height)
                            CALayout_caption.Location = New System.Drawing.Point(CInt(Xww + ((Xwh - Xww) / 2) - (text_size.Height / 2)), CInt(Yww + ((Ywh - Yww) / 2) - (text_size.Width / 2)))
                        Else
                            CALayout_caption.rotationAngle = 0
                            CALayout_caption.Height = CInt(text_size.Height)
                            CALayout_caption.Width = CInt(text_size.Width)
                            CALayout_caption.Location = New System.Drawing.Point(CInt(Xww + ((Xwh - Xww) / 2) - (text_size.Width / 2)), CInt(Yww + ((Ywh - Yww) / 2) - (text_size.Height / 2)))
                        End If
                        CALayout_caption.Font = font_Pos_l

                        Me.Controls.Add(CALayout_caption)

                        ' BringToFront, together with Picture1.SendToBack at the end, keeps the
                        ' caption above the bitmap.
                        CALayout_caption.BringToFront()


                        For Each ky2_sn_w As Collection In VH_Groups_In_Key_X_coll.Item(a_sn).Item(key_sn)
                            ' Only the first group of each key gets measurement labels. Each
                            ' entry's first piece, with 1-based Collection indexes, provides the
                            ' corners being measured.
                            If iw < 2 Then
                                Dim wX1 As Integer = CInt(ky2_sn_w(1).Item(1).getTx)
                                Dim wX2 As Integer = CInt(ky2_sn_w(1).Item(1).getBx)
                                Dim wY1 As Integer = CInt(ky2_sn_w(1).Item(1).getTy)
                                Dim wY2 As Integer = CInt(ky2_sn_w(1).Item(1).getBy)
                                ' When getTy lies below getBy in sheet units, YY1w is the lower
                                ' edge on screen and YY2w the upper edge.
                                Dim YY1w As Double = (Sheet_Width - wY1) * ratio
                                Dim YY2w As Double = (Sheet_Width - wY2) * ratio
                                Dim XX1w As Double = (wX1) * ratio
                                Dim XX2w As Double = (wX2) * ratio
                                Dim X1w As Integer = CInt((XX2w - XX1w) * ratio)
                                Dim Y1w As Integer = CInt((YY2w - YY1w) * ratio)
                                Dim Dwiw As Double = wX2 - wX1
                                Dim Dwhw As Double = wY2 - wY1
                                Dim Largura_M As Double = (wX2 - wX1) * ratio
                                Dim Altura_M As Double = (wY2 - wY1) * ratio
                                Dim Largura_M_Orig As Double = wX2 - wX1
                                Dim Altura_M_Orig As Double = wY2 - wY1
                                Dim Largura_Esq_O As Double = (Sheet_Width - wY1) * ratio
                                Dim Largura_Dir_O As Double = (Sheet_Width - wY2) * ratio
                                Dim fontName_O As String = "Arial"
                                Dim Height_Pos_O As Double = 18 * Altura_M / 119.750000536442
                                Dim Height_M_O As Double = 12 * Altura_M / 119.750000536442
                                Dim Width_Pos_O As Double = 18 * Largura_M / 119.750000536442
                                Dim Width_M_O As Double = 12 * Largura_M / 119.750000536442

                                ' Measurement fonts use 12 in place of the caption's 9. For
                                ' example, a 120×60 pixel piece gives (12·60 + 12·120)/119.75/2 ≈
                                ' 9.02, which becomes size 9.
                                Dim font_Pos_Height_O As Integer = Math.Max(1.0, Math.Round((Height_Pos_O + Width_Pos_O) / 2, 0, MidpointRounding.AwayFromZero))
                                Dim font_M_Height_O As Integer = Math.Max(1.0, Math.Round((Height_M_O + Width_M_O) / 2, 0, MidpointRounding.AwayFromZero))
                                Dim font_Pos_O As New Font(fontName_O, font_Pos_Height_O, FontStyle.Bold)
                                Dim font_M_O As New Font(fontName_O, font_M_Height_O, System.Drawing.FontStyle.Regular)

                                Dim CA_Mold As New WindowsControlLibrary1.RotatingLabel

                                If Mostra_Medidas = True Then
                                    CA_Mold.Name = "GLabel_" & Me.Controls.Count.ToString
                                    CA_Mold.Parent = Me

                                    CA_Mold.AutoSize = False

                                    CA_Mold.ForeColor = Cor_Medidas
                                    ' The height label shows the unscaled height, rotated to 270°.
                                    ' It is placed just inside the right edge and centred
                                    ' vertically.
                                    CA_Mold.Text = CStr(Dwhw)
                                    CA_Mold.rotationAngle = 270
                                    CA_Mold.Font = font_M_O
                                    Dim siize As SizeF = Sheet_g.MeasureString(Dwhw.ToString(), font_M_O)
                                    CA_Mold.Location = New Point(CInt(XX2w - (siize.Height) - 2), CInt(YY1w + (YY2w - YY1w) / 2 - siize.Width / 2))
                                    CA_Mold.Height = CInt(siize.Width)
                                    CA_Mold.Width = CInt(siize.Height)
                                    Me.Controls.Add(CA_Mold)

                                    Dim Largura_M1 As Double = (wX2 - wX1) * ratio
                                    Dim Altura_M1 As Double = (wY2 - wY1) * ratio
                                    Dim Largura_M1_Orig As Double = wX2 - wX1
                                    Dim Altura_M1_Orig As Double = wY2 - wY1
                                    Dim Largura_Esq_M1 As Double = (Sheet_Width - wY1) * ratio
                                    Dim Largura_Dir_M1 As Double = (Sheet_Width - wY2) * ratio
                                    Dim fontName_M1 As String = "Arial"
                                    Dim Height_Pos_M1 As Double = 18 * Altura_M1 / 119.750000536442
                                    Dim Height_M_M1 As Double = 12 * Altura_M1 / 119.750000536442
                                    Dim Width_Pos_M1 As Double = 18 * Largura_M1 / 119.750000536442
                                    Dim Width_M_M1 As Double = 12 * Largura_M1 / 119.750000536442
                                    Dim font_Pos_Height_M1 As Integer = Math.Max(1.0, Math.Round((Height_Pos_M1 + Width_Pos_M1) / 2, 0, MidpointRounding.AwayFromZero))
                                    Dim font_M_Height_M1 As Integer = Math.Max(1.0, Math.Round((Height_M_M1 + Width_M_M1) / 2, 0, MidpointRounding.AwayFromZero))
                                    Dim font_Pos_M1 As New Font(fontName_M1, font_Pos_Height_M1, FontStyle.Bold)
                                    Dim font_M_M1 As New Font(fontName_M1, font_M_Height_M1, System.Drawing.FontStyle.Regular)

                                    Dim CA_Molding As New WindowsControlLibrary1.RotatingLabel()
                                    CA_Molding.Parent = Me
                                    CA_Molding.Name = "GLabel_" & Me.Controls.Count.ToString
                                    CA_Molding.AutoSize = False
                                    CA_Molding.ForeColor = Cor_Medidas
                                    CA_Molding.Text = Dwiw.ToString()
                                    CA_Molding.rotationAngle = 0
                                    CA_Molding.Font = font_M_M1
                                    Dim siize1 As SizeF = Sheet_g.MeasureString(Dwiw.ToString(), font_M_M1)
                                    ' The width label shows the unscaled width, horizontally
                                    ' centred, with its bottom one pixel above the YY1w edge.
                                    CA_Molding.Location = New Point(CInt(XX1w + (XX2w - XX1w) / 2 - (siize1.Width / 2)), CInt(YY1w - (siize1.Height) - 1))
                                    CA_Molding.Height = CInt(siize1.Height)
                                    CA_Molding.Width = CInt(siize1.Width)
                                    Me.Controls.Add(CA_Molding)
                                End If

                            End If
                        Next
                    Next
                Next
            End If
        Next

        ' The fonts handed to labels are not disposed here, because the labels keep using them.
        ' Only the graphics object and the two fixed loop fonts are released.
        Sheet_g.Dispose()
        font_Pos.Dispose()
        font_Num.Dispose()
        ' The old image is disposed only after the new one is assigned, so the picture box never
        ' holds a disposed image.
        Dim imagemAnterior As Image = Picture1.Image
        Picture1.Image = objBitmap
        If imagemAnterior IsNot Nothing Then imagemAnterior.Dispose()
        Picture1.SendToBack()
        ' The counter is 1-based. With a single sheet all four navigation buttons are disabled,
        ' and nothing in this method enables them again.
        lblchapa.Text = CStr(CurentSheet + 1) & "/" & NoUsedSheets.ToString()
        If NoUsedSheets = 1 Then
            btnFirst.Enabled = False
            btnNext.Enabled = False
            btnPrevious.Enabled = False
            btnLast.Enabled = False
        End If
    End Sub


End Class
