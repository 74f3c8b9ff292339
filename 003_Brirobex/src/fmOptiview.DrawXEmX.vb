' Renders one FensaRia.SheetInfo layout (its placed pieces, wastes and cuts) into Picture1 as a
' scaled bitmap, and lays generated labels over the form. Draw_X_Em_X first builds a chain of
' groupings of the sheet's pieces by X position and key, and deletes every control whose name
' starts with "GLabel_". It then paints, in order, the piece fills with their DXF drawings or
' shape outlines, the waste areas and the cut lines, all with one resolution factor and a y axis
' mirrored to screen rows. Pieces and wastes are filled, and cuts drawn red, only when they lie
' between the form fields Previous_X and Current_X; cuts outside that range are drawn grey. Along
' the way it fills tbUtilizedSurface, lblLenxWid, lbWaste, txtCnc and lblchapa, writes
' File_Linhas_Dat entries for shaped pieces and blanks the CNC_Dados entries it prints. The
' finished bitmap replaces Picture1's old image, which is disposed afterwards.
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports FensaRia
Imports BrirobexDxf
Imports BrirobexDxfLib
Imports BrirobexDxfLib.Dxf
Imports BrirobexComponents
Imports WindowsControlLibrary1
Imports System.IO
Imports System.Drawing.Printing

Partial Public Class fmOptiview
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Redraws the whole view for one sheet and reads and writes form fields (Tx, Ty, Bx, By,
    ''' text_size, Limpa_Moldes, Contador_File_N_Dat and the display flags), so callers should not
    ''' count on those fields keeping their values across a call. Previous_X, Current_X, Lpedidos,
    ''' inf_vidros, File_Linhas_Dat, CNC_Dados and NoCuttings_CNC must be filled before it runs,
    ''' because each piece's external ID indexes Lpedidos and inf_vidros directly.
    ''' </summary>
    Private Sub Draw_X_Em_X(ByVal Sheet As FensaRia.SheetInfo)
        Dim Piece_Idx As Integer
        ' Colours are read again from My.Settings on every call, so a changed setting shows on the
        ' next redraw.
        Cor_Medidas = My.Settings.Cor_Medidas
        Cor_OF = My.Settings.Cor_OF
        Cor_Vidro_Inicio = My.Settings.Cor_Vidro_Inicio
        Cor_Vidro_Fim = My.Settings.Cor_Vidro_Fim
        Cor_Contador = My.Settings.Cor_Contador
        Cor_Desp_Inicio = My.Settings.Cor_Desp_Inicio
        Cor_Desp_Fim = My.Settings.Cor_Desp_Fim
        ' The grouping builders run in this order because each takes the results of the ones
        ' before it: X positions, then keys per X, pieces per key, their sorted order, horizontal
        ' groups and their sizes, and finally vertical-horizontal groups and their sizes. Only
        ' _XColl, _KeyColl, _VH_GroupsByKeyX and _VH_GroupsByKeyX_Size are read again, in the
        ' label pass at the end.
        Dim _XColl As Collection = X_In_Sheet(Sheet)
        Dim _KeyColl As Collection = Keys_In_X(Sheet, _XColl)
        Dim _PiecesColl As Collection = Pieces_In_Key_X(Sheet, _XColl, _KeyColl)
        Dim _PiecesSortColl As Collection = Sort_Pieces_In_Key_X(_XColl, _KeyColl, _PiecesColl)
        Dim H_GroupsByKeyX As Collection = H_Groups_In_Key_X(_XColl, _KeyColl, _PiecesSortColl)
        Dim H_GroupsByKeyX_Size As Collection = H_Groups_In_Key_X_Size(_XColl, _KeyColl, H_GroupsByKeyX)
        Dim _VH_GroupsByKeyX As Collection = VH_Groups_In_Key_X(_XColl, _KeyColl, H_GroupsByKeyX, H_GroupsByKeyX_Size)
        ' As the label pass uses it, _VH_GroupsByKeyX_Size(X)(Key) holds one Collection per group,
        ' keyed "TX", "TY", "BX" and "BY", with the group's bounds in sheet units.
        Dim _VH_GroupsByKeyX_Size As Collection = VH_Groups_In_Key_X_Size(_XColl, _KeyColl, _VH_GroupsByKeyX)

        ' apagar todos os labels para melhorar performance
        Dim Contador As Integer = 0
        ' Controles is set to False at the top of every pass, so for a short name the Not
        ' Controles test is true and the index advances.
        Dim Controles As Boolean
        ' Count is read again on each pass because removing a control shrinks the collection.
        While Contador < Me.Controls.Count
            Controles = False

            ' A name of six characters or fewer cannot start with the seven-character prefix, so
            ' this length test also keeps Substring(0, 7) from throwing.
            If Me.Controls(Contador).Name.Length > 6 Then
                If String.Compare(Me.Controls(Contador).Name.ToString.Substring(0, 7), "GLabel_") = 0 Then
                    Dim _ctl As Control = Me.Controls(Contador)
                    ' The index is not advanced after a removal, because the next control slides
                    ' into position Contador. With controls A, GLabel_3 and B, removing GLabel_3
                    ' at index 1 moves B to index 1, and B is checked on the next pass.
                    Me.Controls.Remove(_ctl)
                    _ctl.Dispose()
                Else
                    Contador += 1
                    Controles = True
                End If
            Else
                If Not Controles Then
                    Contador += 1
                End If
            End If
        End While
        ' The loop ends only when Contador equals Me.Controls.Count, so Limpa_Moldes receives the
        ' number of controls left once the generated labels are gone.
        Limpa_Moldes = Contador
        Mostra_Medidas = My.Settings.Mostra_Medidas
        Mostra_Numeracao = My.Settings.Mostra_Numeracao
        Mostra_Posicao = My.Settings.Mostra_Posicao
        Dim Utilized_Surface As Double
        Utilized_Surface = Sheet.getCoveredSurface
        ' CInt rounds to the nearest integer, with ties going to even, so this step keeps three
        ' decimals: 87.65449 becomes 87654.49, then 87654, then 87.654. The next line rounds that
        ' to 87.65 for display.
        Utilized_Surface = CInt(Utilized_Surface * 1000) / 1000
        tbUtilizedSurface.Text = Math.Round(Utilized_Surface, 2, MidpointRounding.AwayFromZero) & " %"
        Dim Sheet_Length As Integer = Sheet.getLength
        Dim Sheet_Width As Integer = Sheet.getWidth
        ' All sheet drawing goes to this off-screen bitmap, which has the size of Picture1 and is
        ' shown only once it is complete, at the end of the method.
        Dim _bm As New Bitmap(Picture1.Width, Picture1.Height)
        Dim _grf As Graphics = Graphics.FromImage(_bm)
        _grf.Clear(Color.White)
        txtCnc.Text = ""
        ' Taking 3 pixels off each axis puts the outline's right and bottom edges, at Sheet_Length
        ' * resolution and Sheet_Width * resolution, three pixels inside the bitmap.
        Dim x_resolution As Single = (Picture1.Width - 3) / Sheet_Length
        Dim y_resolution As Single = (Picture1.Height - 3) / Sheet_Width
        ' One scale serves both axes so that pieces keep their proportions, and the smaller ratio
        ' wins. With an 803 x 403 box and a 6000 x 3210 sheet, x gives 800/6000 = 0.133 and y
        ' gives 400/3210 = 0.125, so 0.125 is used: the sheet fills the height and leaves space on
        ' the right.
        Dim resolution As Single = x_resolution
        If resolution > y_resolution Then resolution = y_resolution
        If resolution > x_resolution Then resolution = x_resolution
        ' The size label adds EsbX and EsbY to the sheet's length and width, while the drawing
        ' itself is scaled from getLength and getWidth alone.
        lblLenxWid.Text = CStr(Sheet_Length + Sheet.getEsbX) & " x " & CStr(Sheet_Width + Sheet.getEsbY)

        _grf.DrawRectangle(Me.myPen, 0, 0, Sheet_Length * resolution, Sheet_Width * resolution)
        Dim NoCuttings As Integer = Sheet.getNoCuttings
        Dim Cnc As String = Sheet.getCNC
        Cnc = Cnc.Replace("V", "")
        Cnc = Cnc.Replace("N", "")
        Cnc = Cnc.Replace("L0C", " X ")
        Cnc = Cnc.Replace("L1C", " Y ")
        Cnc = Cnc.Replace("L2C", " Z ")
        Cnc = Cnc.Replace("L3C", " W ")
        Cnc = Cnc.Replace("L4C", " Q ")
        Cnc = Cnc.Replace("L5C", " R ")
        Dim NoPieces As Integer = Sheet.getNoPieces
        lbWaste.Items.Clear()
        Dim Medido_Y As Integer = Sheet.getWidth
        Dim EsbY As Integer = Sheet.getEsbY
        Dim EsbX As Integer = Sheet.getEsbX
        Dim myFont As New Font("Arial", 7, FontStyle.Regular)
        Dim _Rectangle As New Rectangle
        ' Indice_Dat is the local write position in File_Linhas_Dat. It advances by two for each
        ' shaped piece inside the window.
        Contador_File_N_Dat = 0
        Dim Indice_Dat As Integer = 0
        ' First pass: for each placed piece, fill it, number it and, when it lies in the window,
        ' add its DXF drawing and its shape outline.
        For Piece_Idx = 0 To NoPieces - 1
            Dim Used As Piece
            Used = Sheet.getUsed(Piece_Idx)
            Dim Int_Piece As Integer = Used.getExternalID
            ' getExternalID indexes both Lpedidos and inf_vidros, so the ID of every placed piece
            ' must be a valid index in both.
            Dim Forma_Corte As Integer = Lpedidos(Int_Piece).CodForma
            ' Order values are multiplied by resolution and stored in Integers, so they become
            ' rounded pixel distances. A MrgT of 20 at resolution 0.125 gives 2.5, which rounds to
            ' 2 because ties go to even.
            Dim mrg_T As Integer = Lpedidos(Int_Piece).MrgT * resolution
            Dim mrg_B As Integer = Lpedidos(Int_Piece).MrgB * resolution
            Dim mrg_D As Integer = Lpedidos(Int_Piece).MrgD * resolution
            Dim mrg_E As Integer = Lpedidos(Int_Piece).MrgE * resolution
            Dim Raio As Integer = Lpedidos(Int_Piece).Raio * resolution
            Dim Diametro As Integer = Lpedidos(Int_Piece).Diametro * resolution
            Dim Ang_Ent As Integer = Lpedidos(Int_Piece).AnguloEntrada * resolution
            Dim Ang_Saida As Integer = Lpedidos(Int_Piece).AnguloSaida * resolution
            Dim Altura_A As Integer = Lpedidos(Int_Piece).AlturaEsq * resolution
            Dim Altura_B As Integer = Lpedidos(Int_Piece).AlturaDir * resolution
            Dim Base As Integer = Lpedidos(Int_Piece).Base * resolution
            ' Tx, Ty, Bx and By are form fields, not locals. They are overwritten several times
            ' below in different units: pixels here, sheet units in the shape cases and for the
            ' waste text.
            Tx = Used.getTx
            Ty = Used.getTy
            Bx = Used.getBx
            By = Used.getBy
            ' Sheet y values grow upward from the bottom edge while bitmap rows grow downward, so
            ' y is mirrored against the sheet width and then swapped. With width 3210, Ty 0, By
            ' 500 and resolution 0.1, Ty becomes 321 and By 271; after the swap the top row Ty is
            ' 271 and the height By − Ty is 50.
            Ty = (Medido_Y - Ty) * resolution
            By = (Medido_Y - By) * resolution
            Tx *= resolution
            Bx *= resolution
            Dim y_aux As Integer = Ty
            Ty = By
            By = y_aux
            ' Sx, SY, Swidth and Sheight are the piece's pixel rectangle, and the shape outlines
            ' below are placed relative to Sx and SY.
            Dim Sx As Integer = Tx
            Dim SY As Integer = Ty
            Dim Swidth As Integer = Bx - Tx
            Dim Sheight As Integer = By - Ty
            ' A piece counts as in view only when both its left and right pixel edges fall between
            ' Previous_X and Current_X, each scaled and rounded with CInt.
            If Tx >= CInt(Previous_X * resolution) And Bx <= CInt(Current_X * resolution) Then
                _Rectangle = New Rectangle(Sx, SY, Swidth, Sheight)
                ' A zero width or height is skipped because LinearGradientBrush cannot be built
                ' from an empty rectangle.
                If Sheight <> 0 And Swidth <> 0 Then
                    ' The fill shades from WhiteSmoke at the top of the piece to DarkBlue at the
                    ' bottom.
                    Dim Barra_Desp_Gradient As New LinearGradientBrush(_Rectangle, Color.WhiteSmoke, Color.DarkBlue, LinearGradientMode.Vertical)
                    _grf.FillRectangle(Barra_Desp_Gradient, _Rectangle)
                    Barra_Desp_Gradient.Dispose()
                End If
            End If

            text_size = _grf.MeasureString(CStr(Piece_Idx + 1), myFont)
            Dim medida_x As Double = (Used.getBx - Used.getTx) * (resolution)
            Dim medida_y As Double = (Used.getBy - Used.getTy) * (resolution)
            Dim teste_xx As Double = (Used.getBx - Used.getTx)
            Dim teste_yy As Double = (Used.getBy - Used.getTy)
            Dim font_name As String = "Arial"

            ' Font size scales with the piece's pixel size at 12 pt per 119.75 px, averaged across
            ' both sides. A 200 × 100 px piece gives 20.04 and 10.02, so 15 pt. Sizes are kept at
            ' 1 or more, since Font rejects a size of 0.
            Dim font_size_multilinha As Double = (12 * medida_y) / 119.750000536442
            Dim font_size_medida_chapa As Double = (9 * medida_y) / 119.750000536442
            Dim font_size_multilinha_x As Double = (12 * medida_x) / 119.750000536442
            Dim font_size_medida_chapa_x As Double = (9 * medida_x) / 119.750000536442

            Dim _height As Integer = Math.Max(1, Math.Round((font_size_multilinha + font_size_multilinha_x) / 2, 0, MidpointRounding.AwayFromZero))
            ' The regular font uses the 9 pt ratio instead. The 200 × 100 px example gives 15.03
            ' and 7.52, which average to 11.27 and round to 11 pt.
            Dim _width As Integer = Math.Max(1, Math.Round((font_size_medida_chapa + font_size_medida_chapa_x) / 2, 0, MidpointRounding.AwayFromZero))

            ' Both fonts are created for every piece. myFont_1 is disposed right away, and
            ' _newFont is disposed only when numbering is off, because otherwise the label goes on
            ' using it.
            Dim _newFont As New Font(font_name, _height, FontStyle.Bold)
            Dim myFont_1 As New Font(font_name, _width, FontStyle.Regular)
            If Mostra_Numeracao = True Then
                Dim L_numero As New System.Windows.Forms.Label
                ' The next call's removal loop matches this GLabel_ prefix, so every generated
                ' label must keep it. The suffix is the current control count.
                L_numero.Name = "GLabel_" & Me.Controls.Count.ToString
                ' Assigning Parent puts the label into Me.Controls.
                L_numero.Parent = Me
                L_numero.AutoSize = True
                L_numero.BackColor = Color.White
                L_numero.ForeColor = Cor_Contador
                L_numero.Text = CStr(Piece_Idx + 1)
                L_numero.Font = _newFont
                text_size = _grf.MeasureString(CStr(Piece_Idx + 1), _newFont)
                ' The number sits in the piece's top-right corner, one pixel in from the right
                ' edge Bx and two pixels below the top edge Ty, placed by the label's auto-sized
                ' width.
                L_numero.Location = New Point(Bx - L_numero.Width - 1, Ty + 2)
                If Tx >= CInt(Previous_X * resolution) And Bx <= CInt(Current_X * resolution) Then
                    Me.Controls.Add(L_numero)
                    L_numero.BringToFront()
                End If
            Else
                _newFont.Dispose()
            End If
            myFont_1.Dispose()
            ' DXF drawings and shape outlines are produced only for pieces inside the window.
            If Tx >= CInt(Previous_X * resolution) And Bx <= CInt(Current_X * resolution) Then
                ' ver se utiliza projetos dxf
                If _configuracoesHasDxf Then

                    ' Three lookups are chained: the document code gives the documento_cb id, that
                    ' id plus the line gives the documento_ln id, and that id is then looked up in
                    ' DxfDraw. A result of 0 or less ends the chain at that step, and no DXF image
                    ' is drawn. Single quotes in the codes are doubled so that they stay inside
                    ' the SQL string literals.
                    Dim docId As Long = Executa_Query_Retorna_Scalar_Long("SELECT codigo_auto FROM documento_cb WHERE codigo = '" & Replace(inf_vidros(Int_Piece).CodOP, "'", "''") & "'", "", "Erro ao obter Id de documento", 0)
                    If docId > 0 Then
                        Dim lnId As Long = Executa_Query_Retorna_Scalar_Long("SELECT codigo_auto FROM documento_ln WHERE codigo = " & docId.ToString & " AND linha = '" & Replace(inf_vidros(Int_Piece).CodLinha, "'", "''") & "'", "", "Erro ao obter Id de linha", 0)
                        If lnId > 0 Then
                            Dim dxfId As Long = Executa_Query_Retorna_Scalar_Long("SELECT Id FROM DxfDraw WHERE Id = " & lnId.ToString, "", "Erro ao obter Id de dxf", 0)
                            If dxfId > 0 Then
                                Dim _bmp As Image
                                Dim dxf As New BrirobexDXF.BrirobexDXFCanvas
                                Dim reverseBack As Boolean = False

                                ' The canvas is placed at the piece's pixel corner, offset by the
                                ' left and top margins, and is sized to the whole piece rectangle.
                                dxf.Location = New System.Drawing.Point(Sx + mrg_E, SY + mrg_T)
                                dxf.MinimumSize = New System.Drawing.Size(5, 5)
                                dxf.Name = "brirobexDXFCanvas"
                                dxf.Size = New System.Drawing.Size(Swidth, Sheight)
                                dxf.TabIndex = 5
                                dxf.LogFilename = Path.Combine(Application.StartupPath, "BrirobexDxf.log")
                                dxf.DebugMode = True
                                ' Each drawn piece opens its own SqlConnection for the canvas. The
                                ' connection is disposed together with the canvas once the image
                                ' has been copied.
                                Dim dxfConn As New System.Data.SqlClient.SqlConnection(My.Settings.BrirobexConnectionString)
                                dxf.SqlConnection = dxfConn
                                dxf.GUIMargins = New BrirobexDXFLib.Geom.PointD(0D, 0D)
                                ' If the load fails, a message box is shown and nothing more
                                ' happens for the DXF. The piece keeps its gradient fill, and the
                                ' shape outline and the next piece are still processed.
                                If dxf.loadDatabase(dxfId, "Default Machine", "C"c, "M"c, 1S, 1S, reverseBack) = False Then
                                    MessageBox.Show("Erro ao ler Dxf da base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                                Else
                                    ' And binds tighter than Or, so this reads (landscape piece
                                    ' and portrait drawing) or (portrait piece and landscape
                                    ' drawing). The drawing is turned 90 degrees only when its
                                    ' orientation differs from the placed piece, and a square
                                    ' piece or a square drawing is never turned.
                                    If Swidth > Sheight And dxf.DxfDraw.Width < dxf.DxfDraw.Height Or Swidth < Sheight And dxf.DxfDraw.Width > dxf.DxfDraw.Height Then
                                        dxf.DxfMachineDraw.R90Rotated = True
                                    End If
                                    dxf.RefreshDxfMachineDraw()
                                    _bmp = dxf.getImage()
                                    ' The rendered image is copied into the sheet bitmap at the
                                    ' same margin-offset point used for the canvas location.
                                    _grf.DrawImage(_bmp, Sx + mrg_E, SY + mrg_T)
                                End If
                                dxf.Dispose()
                                dxfConn.Dispose()

                            End If
                        End If
                    End If
                End If


                ' A non-zero CodForma marks a shaped piece, which gets two consecutive
                ' File_Linhas_Dat entries: the first with P_X and P_Y set to twice Raio, the
                ' second with P_Molde = 1. The first two shaped pieces in the window therefore
                ' fill entries 0–1 and 2–3.
                If Forma_Corte <> 0 Then
                    File_Linhas_Dat(Indice_Dat).P_X = Lpedidos(Int_Piece).Raio * 2
                    File_Linhas_Dat(Indice_Dat).P_Y = Lpedidos(Int_Piece).Raio * 2
                    Indice_Dat += 1
                    File_Linhas_Dat(Indice_Dat).P_Molde = 1
                    Indice_Dat += 1
                    ' identificar desenho

                    Dim row_form As Integer = 0
                    Dim id_design As Integer = 0
                    'busca a linha do grid de formas que contenha o código da forma de corte do vidro
                    For row_form = 1 To GridFormaLinha.RowCount - 1
                        If GridFormaLinha.Rows(row_form).Cells(0).Value = Forma_Corte Then
                            id_design = CInt(GridFormaLinha.Rows(row_form).Cells(2).Value)
                            ' Setting the counter to RowCount ends the For after the first match,
                            ' because Next then moves it past RowCount − 1.
                            row_form = GridFormaLinha.RowCount
                        End If
                    Next
                    Dim mrgT As Double = Lpedidos(Int_Piece).MrgT
                    Dim mrgB As Double = Lpedidos(Int_Piece).MrgB
                    Dim mrgE As Double = Lpedidos(Int_Piece).MrgE
                    Dim mrgD As Double = Lpedidos(Int_Piece).MrgD
                    Dim raio_ As Double = Lpedidos(Int_Piece).Raio
                    Dim Diametro_ As Double = Lpedidos(Int_Piece).Diametro
                    Dim angEnt As Double = Lpedidos(Int_Piece).AnguloEntrada
                    Dim angSaida As Double = Lpedidos(Int_Piece).AnguloSaida
                    Dim altEsq As Double = Lpedidos(Int_Piece).AlturaEsq
                    Dim altDir As Double = Lpedidos(Int_Piece).AlturaDir
                    Dim Base_ As Double = Lpedidos(Int_Piece).Base

                    ' Each case recomputes Tx..By in sheet units, with EsbX and EsbY added and y
                    ' mirrored. Except in case 5, the offsets and the mirroring cancel out, so
                    ' width_ and height_ equal getBx − getTx and getBy − getTy of the placed
                    ' piece.
                    Select Case id_design
                        ' Cases 1 to 4 all draw a circle whose diameter is Diametro pixels.
                        Case 1
                            Swidth = Diametro
                            Sheight = Diametro
                            Dim vAlturaEsq As Double = Lpedidos(Int_Piece).AlturaEsq
                            Dim vBase As Double = Lpedidos(Int_Piece).Base
                            Tx = Used.getTx + EsbX
                            Ty = Used.getTy + EsbY
                            Bx = Used.getBx + EsbX
                            By = Used.getBy + EsbY
                            Ty = Medido_Y - Ty
                            By = Medido_Y - By
                            Dim swap0 As Integer = Ty
                            Ty = By
                            By = swap0
                            Dim width_ As Integer = Bx - Tx
                            Dim height_ As Integer = By - Ty
                            ' If the placed size equals Base by AlturaEsq, the piece sits as
                            ' ordered: the left margin offsets x and the top margin offsets y.
                            ' Otherwise the piece was turned and the margins trade axes. A 600 x
                            ' 400 order placed 600 wide and 400 high takes the first branch;
                            ' placed 400 wide, it takes the second.
                            If vBase = width_ And vAlturaEsq = height_ Then

                                _grf.DrawEllipse(Pens.Red, New Rectangle(Sx + mrg_E, SY + mrg_T, Swidth, Sheight))
                            Else
                                _grf.DrawEllipse(Pens.Red, New Rectangle(Sx + mrg_T, SY + mrg_E, Sheight, Swidth))
                            End If
                        Case 2
                            Swidth = Diametro
                            Sheight = Diametro
                            Dim vAlturaEsq As Double = Lpedidos(Int_Piece).AlturaEsq
                            Dim vBase As Double = Lpedidos(Int_Piece).Base
                            Tx = Used.getTx + EsbX
                            Ty = Used.getTy + EsbY
                            Bx = Used.getBx + EsbX
                            By = Used.getBy + EsbY
                            Ty = Medido_Y - Ty
                            By = Medido_Y - By
                            Dim swap0 As Integer = Ty
                            Ty = By
                            By = swap0
                            Dim width_ As Integer = Bx - Tx
                            Dim height_ As Integer = By - Ty
                            If vBase = width_ And vAlturaEsq = height_ Then
                                _grf.DrawEllipse(Pens.Red, New Rectangle(Sx + mrg_E, SY + mrg_T, Swidth, Sheight))
                            Else
                                _grf.DrawEllipse(Pens.Red, New Rectangle(Sx + mrg_T, SY + mrg_E, Sheight, Swidth))
                            End If
                        Case 3
                            Swidth = Diametro
                            Sheight = Diametro
                            Dim vAlturaEsq As Double = Lpedidos(Int_Piece).AlturaEsq
                            Dim vBase As Double = Lpedidos(Int_Piece).Base
                            Tx = Used.getTx + EsbX
                            Ty = Used.getTy + EsbY
                            Bx = Used.getBx + EsbX
                            By = Used.getBy + EsbY
                            Ty = Medido_Y - Ty
                            By = Medido_Y - By
                            Dim swap0 As Integer = Ty
                            Ty = By
                            By = swap0
                            Dim width_ As Integer = Bx - Tx
                            Dim height_ As Integer = By - Ty
                            If vBase = width_ And vAlturaEsq = height_ Then
                                _grf.DrawEllipse(Pens.Red, New Rectangle(Sx + mrg_E, SY + mrg_T, Swidth, Sheight))
                            Else
                                _grf.DrawEllipse(Pens.Red, New Rectangle(Sx + mrg_T, SY + mrg_E, Sheight, Swidth))
                            End If

                        Case 4
                            Swidth = Diametro
                            Sheight = Diametro
                            Dim vAlturaEsq As Double = Lpedidos(Int_Piece).AlturaEsq
                            Dim vBase As Double = Lpedidos(Int_Piece).Base
                            Tx = Used.getTx + EsbX
                            Ty = Used.getTy + EsbY
                            Bx = Used.getBx + EsbX
                            By = Used.getBy + EsbY
                            Ty = Medido_Y - Ty
                            By = Medido_Y - By
                            Dim swap0 As Integer = Ty
                            Ty = By
                            By = swap0
                            Dim width_ As Integer = Bx - Tx
                            Dim height_ As Integer = By - Ty
                            If vBase = width_ And vAlturaEsq = height_ Then
                                _grf.DrawEllipse(Pens.Red, New Rectangle(Sx + mrg_E, SY + mrg_T, Swidth, Sheight))
                            Else
                                _grf.DrawEllipse(Pens.Red, New Rectangle(Sx + mrg_T, SY + mrg_E, Sheight, Swidth))
                            End If
                            '///////// Modelo 4 Ok

                        Case 5
                            ' Case 5 draws an isosceles triangle with no margin offsets.
                            Dim vAlturaEsq As Double = Lpedidos(Int_Piece).AlturaEsq
                            Dim vBase As Double = Lpedidos(Int_Piece).Base
                            ' Here the x values are a constant minus getTx and getBx, which
                            ' reverses their order. width_ therefore comes out as getTx − getBx
                            ' and is made positive below.
                            Tx = 6000 * resolution - Used.getTx + EsbX
                            Ty = Used.getTy + EsbY
                            Bx = 6000 * resolution - Used.getBx + EsbX
                            By = Used.getBy + EsbY
                            Ty = Medido_Y - Ty
                            By = Medido_Y - By
                            Dim swap0 As Integer = Ty
                            Ty = By
                            By = swap0
                            Dim width_ As Integer = Bx - Tx
                            Dim height_ As Integer = By - Ty
                            If width_ < 0 Then width_ = -width_
                            If vBase = width_ And vAlturaEsq = height_ Then
                                ' Upright, the apex is at the middle of the top edge and the base
                                ' runs Altura_A pixels lower across the full Base width. For Base
                                ' 100 px and Altura_A 80 px at Sx 10, SY 20, the points are
                                ' (60,20), (10,100) and (110,100).
                                Dim esq_a As New PointF(Sx + Base / 2, SY)
                                Dim esq_b As New PointF(Sx, SY + Altura_A)
                                Dim esq_c As New PointF(Sx + Base, SY + Altura_A)
                                Dim pontos_maquina_1() As PointF = {esq_a, esq_b, esq_c}
                                _grf.DrawPolygon(Pens.Red, pontos_maquina_1)
                            Else
                                ' Turned, the same triangle lies on its side: the apex is at the
                                ' middle of the left edge, pointing left, and the base is a
                                ' vertical line Altura_A pixels to the right.
                                Dim esq_a As New PointF(Sx, SY + Base / 2)
                                Dim esq_b As New PointF(Sx + Altura_A, SY)
                                Dim esq_c As New PointF(Sx + Altura_A, SY + Base)
                                Dim pontos_maquina_1() As PointF = {esq_a, esq_b, esq_c}
                                _grf.DrawPolygon(Pens.Red, pontos_maquina_1)
                            End If
                        ' Case 6 is the case 5 triangle shifted by the margins: by the left and
                        ' top margins when upright, with the two margins swapped when turned.
                        Case 6
                            Dim vAlturaEsq As Double = Lpedidos(Int_Piece).AlturaEsq
                            Dim vBase As Double = Lpedidos(Int_Piece).Base
                            Tx = Used.getTx + EsbX
                            Ty = Used.getTy + EsbY
                            Bx = Used.getBx + EsbX
                            By = Used.getBy + EsbY
                            Ty = Medido_Y - Ty
                            By = Medido_Y - By
                            Dim swap0 As Integer = Ty
                            Ty = By
                            By = swap0
                            Dim width_ As Integer = Bx - Tx
                            Dim height_ As Integer = By - Ty
                            If vBase = width_ And vAlturaEsq = height_ Then
                                Dim esq_a As New PointF(Sx + Base / 2 + mrg_E, SY + mrg_T)
                                Dim esq_b As New PointF(Sx + mrg_E, SY + Altura_A + mrg_T)
                                Dim esq_c As New PointF(Sx + mrg_E + Base, SY + mrg_T + Altura_A)
                                Dim pontos_maquina_1() As PointF = {esq_a, esq_b, esq_c}
                                _grf.DrawPolygon(Pens.Red, pontos_maquina_1)
                            Else
                                Dim esq_a As New PointF(Sx + mrg_T, SY + Base / 2 + mrg_E)
                                Dim esq_b As New PointF(Sx + Altura_A + mrg_T, SY + mrg_E)
                                Dim esq_c As New PointF(Sx + mrg_T + Altura_A, SY + mrg_E + Base)
                                Dim pontos_maquina_1() As PointF = {esq_a, esq_b, esq_c}
                                _grf.DrawPolygon(Pens.Red, pontos_maquina_1)
                            End If
                        Case 7
                            ' Case 7 draws one slanted line. Its orientation test compares Base
                            ' with the placed width and Diametro with the placed height.
                            Dim vDiametro As Double = Lpedidos(Int_Piece).Diametro
                            Dim vBase As Double = Lpedidos(Int_Piece).Base
                            Tx = Used.getTx + EsbX
                            Ty = Used.getTy + EsbY
                            Bx = Used.getBx + EsbX
                            By = Used.getBy + EsbY
                            Ty = Medido_Y - Ty
                            By = Medido_Y - By
                            Dim swap0 As Integer = Ty
                            Ty = By
                            By = swap0
                            Dim width_ As Integer = Bx - Tx
                            Dim height_ As Integer = By - Ty
                            If vBase = width_ And vDiametro = height_ Then
                                ' A square placement draws the line from Altura_A pixels along the
                                ' top edge down to Altura_B along the bottom edge. Other upright
                                ' placements join the left edge at Altura_A above the bottom to
                                ' the right edge at Altura_B above the bottom.
                                If width_ = height_ Then
                                    Dim esq_a As New PointF(Sx + Altura_A, SY)
                                    Dim esq_b As New PointF(Sx + Altura_B, SY + Sheight)
                                    Dim pontos_maquina_1() As PointF = {esq_a, esq_b}
                                    _grf.DrawPolygon(Pens.Red, pontos_maquina_1)
                                Else ' Triangulos com diagonal oposta
                                    Dim esq_a As New PointF(Sx, SY + Sheight - Altura_A)
                                    Dim esq_b As New PointF(Sx + Swidth, SY + Sheight - Altura_B)
                                    Dim pontos_maquina_1() As PointF = {esq_a, esq_b}
                                    _grf.DrawPolygon(Pens.Red, pontos_maquina_1)

                                End If
                            Else
                                ' When turned, the line runs from the top edge to the bottom edge,
                                ' as in the square upright case.
                                Dim esq_a As New PointF(Sx + Altura_A, SY)
                                Dim esq_b As New PointF(Sx + Altura_B, SY + Sheight)
                                Dim pontos_maquina_1() As PointF = {esq_a, esq_b}
                                _grf.DrawPolygon(Pens.Red, pontos_maquina_1)
                            End If
                        Case 11, 12, 13, 15

                            ' Cases 11, 12, 13 and 15 draw a circular arc. Sagita_Esq and
                            ' Sagita_Dir both start from AlturaEsq, and Base serves as the chord.
                            Dim Sagita_Esq As Double = Lpedidos(Int_Piece).AlturaEsq
                            Dim Sagita_Dir As Double = Lpedidos(Int_Piece).AlturaEsq
                            Dim Sagita_Base As Double = Lpedidos(Int_Piece).Base
                            Dim Sagita_Base_Virada As Double = Lpedidos(Int_Piece).Base
                            Dim Raio_Sagita As Double = Lpedidos(Int_Piece).Raio
                            Tx = Used.getTx + EsbX
                            Ty = Used.getTy + EsbY 'Escrever a ordenada do Topo-Esquerdo
                            Bx = Used.getBx + EsbX
                            By = Used.getBy + EsbY
                            Ty = Medido_Y - Ty
                            By = Medido_Y - By
                            Dim swap0 As Integer = Ty
                            Ty = By
                            By = swap0
                            Dim width_ As Integer = Bx - Tx
                            Dim height_ As Integer = By - Ty

                            Dim Desvio_Sagita As Double
                            Dim Distancia_Parte_Inferior As Double

                            ' This is the sagitta of a chord of length Base on a circle of radius
                            ' Raio, R − √(R² − (B/2)²). With Raio 1000 and Base 1200, the root is
                            ' √(4,000,000 − 1,440,000) = 1600, which halves to 800 and gives 200.
                            ' If Base exceeds twice Raio, the root's argument is negative and the
                            ' result is NaN.
                            Desvio_Sagita = Raio_Sagita - 0.5 * Math.Sqrt(4 * (Raio_Sagita * Raio_Sagita) - Sagita_Base_Virada * Sagita_Base_Virada)
                            If Sagita_Base = width_ And Sagita_Dir = height_ Then
                                ' Sagita_Esq becomes the distance from the circle centre to the
                                ' chord plus half of (AlturaEsq − Base). With the numbers above
                                ' and AlturaEsq 900, that is 1000 − 200 − 150 = 650.
                                Sagita_Esq = Raio_Sagita - Desvio_Sagita + ((Sagita_Esq - Sagita_Base) / 2)
                            Else
                                Sagita_Esq = Raio_Sagita - Desvio_Sagita + ((Sagita_Esq - Sagita_Base) / 2)
                            End If

                            ' Subtracting Sagita_Esq² again leaves (Base/2)², so the ratio is
                            ' Sagita_Esq / (Base/2) and Ang_Rotacao is its arctangent in degrees:
                            ' 650 / 600 gives about 47.3.
                            Distancia_Parte_Inferior = (Sagita_Esq * Sagita_Esq) + ((Sagita_Base_Virada / 2) * (Sagita_Base_Virada / 2))
                            Dim Ang_Rotacao As Double = Sagita_Esq / Math.Sqrt(Distancia_Parte_Inferior - (Sagita_Esq * Sagita_Esq))
                            Ang_Rotacao = (Math.Atan(Ang_Rotacao)) / (Math.PI) * (180)

                            ' The arc counts as upright when the placed width equals Base and the
                            ' placed height equals AlturaEsq plus the top margin, both in sheet
                            ' units.
                            If Sagita_Base = width_ And Sagita_Dir + mrgT = height_ Then

                                ' The arc's box reaches Raio − Base/2 pixels beyond each side of
                                ' the piece, so when Swidth equals Base the box is 2·Raio wide.
                                ' Its top is one pixel plus the top margin below the piece's top
                                ' edge.
                                Dim Retangulo_Seta As New Rectangle(Sx - (Raio - (Base / 2)), SY + 1 + mrg_T, (Swidth + ((Raio - (Base / 2)) * 2)), (Sheight + ((Raio - (Base / 2)) * 2)) - mrg_T)
                                ' The arc starts at 180 + Ang_Rotacao degrees and sweeps (90 −
                                ' Ang_Rotacao) · 2, which makes it symmetric about 270 degrees,
                                ' the top of the box. For 47.3 it runs from 227.3 through 85.4
                                ' degrees.
                                Dim Inicio_Angulo As Single = 180 + Ang_Rotacao
                                Dim Angulo As Single = (180 - ((90 + Ang_Rotacao))) * 2
                                _grf.DrawArc(Pens.Red, Retangulo_Seta, Inicio_Angulo, Angulo)
                            Else
                                ' Turned, the box is shifted right by the top margin and widened
                                ' in y instead, and the arc is centred on 180 degrees, the left
                                ' side: it starts at 90 + Ang_Rotacao and sweeps the same (90 −
                                ' Ang_Rotacao) · 2.
                                Dim Retangulo_Seta As New Rectangle(Sx + 1 + (mrgT * resolution), SY - (Raio - (Base / 2)) + 1, (Swidth + ((Raio - (Base / 2)) * 2)) - mrg_T, (Sheight + ((Raio - (Base / 2)) * 2)))
                                Dim Inicio_Angulo As Single = 90 + Ang_Rotacao
                                Dim Angulo As Single = (90 - Ang_Rotacao) * 2
                                _grf.DrawArc(Pens.Red, Retangulo_Seta, Inicio_Angulo, Angulo)

                            End If

                        ' Case 18 draws one arc of radius Raio between two side heights of
                        ' different size.
                        Case 18

                            Dim st_base As Double
                            Dim nd_base As Double

                            Dim raio_esq_dir As Double = Lpedidos(Int_Piece).Raio
                            Dim diametro_esq_dir As Double = Lpedidos(Int_Piece).Diametro

                            Dim Altura_Base_A As Double
                            Dim Altura_Base_B As Double

                            ' Both bases are Base minus the left and right margins. Altura_Base_A
                            ' is the larger side height and Altura_Base_B the smaller.
                            st_base = Lpedidos(Int_Piece).Base - Lpedidos(Int_Piece).MrgE - Lpedidos(Int_Piece).MrgD
                            nd_base = Lpedidos(Int_Piece).Base - Lpedidos(Int_Piece).MrgE - Lpedidos(Int_Piece).MrgD

                            If Lpedidos(Int_Piece).AlturaEsq > Lpedidos(Int_Piece).AlturaDir Then
                                Altura_Base_A = Lpedidos(Int_Piece).AlturaEsq
                                Altura_Base_B = Lpedidos(Int_Piece).AlturaDir
                            Else
                                Altura_Base_A = Lpedidos(Int_Piece).AlturaDir
                                Altura_Base_B = Lpedidos(Int_Piece).AlturaEsq
                            End If

                            If Lpedidos(Int_Piece).AlturaEsq > Lpedidos(Int_Piece).AlturaDir Then
                                mrg_T = Lpedidos(Int_Piece).Altura - Altura_Base_A
                            Else
                                mrg_T = Lpedidos(Int_Piece).Altura - Altura_Base_B
                            End If

                            Tx = Used.getTx + EsbX
                            Ty = Used.getTy + EsbY
                            Bx = Used.getBx + EsbX
                            By = Used.getBy + EsbY

                            Ty = Medido_Y - Ty
                            By = Medido_Y - By
                            Dim swap0 As Integer = Ty
                            Ty = By
                            By = swap0
                            Dim width_ As Integer = Bx - Tx
                            Dim height_ As Integer = By - Ty

                            Dim cam_base_x As Double = nd_base
                            Dim cam_raio As Double = raio_esq_dir
                            Dim Cam_Altura_1 As Double = Altura_Base_A
                            Dim Cam_Altura_2 As Double = Altura_Base_B

                            ' cam_val_cx is the difference between the heights less both side
                            ' margins. For Base 1000, heights 800 and 600 and zero margins, it is
                            ' 200.
                            Dim cam_val_cx As Double = Cam_Altura_1 - Cam_Altura_2 - mrgE - mrgD

                            ' With m = cx / base and c = (base² + cx²) / (2·base), the line y =
                            ' m·x − c is the perpendicular bisector of the segment from the origin
                            ' to (cx, −base). val_d equals val_c. The example gives m = 0.2 and c
                            ' = 520.
                            Dim val_m As Double = ((cam_val_cx * 2) / (2 * cam_base_x))
                            Dim val_c As Double = (-(-(cam_base_x * cam_base_x) - (cam_val_cx * cam_val_cx))) / (2 * cam_base_x)
                            Dim val_d As Double = (-(-(cam_base_x * cam_base_x) - (cam_val_cx * cam_val_cx))) / (2 * cam_base_x)

                            ' These are the coefficients of x² + (m·x − c)² = Raio². The root
                            ' below is therefore a point on that bisector at distance Raio from
                            ' the origin, and so also from (cx, −base): the centre of a circle of
                            ' radius Raio through both points.
                            Dim cam_val_f As Double = -(val_c * val_m * 2)
                            Dim cam_val_g As Double = val_m * val_m + 1
                            Dim cam_val_h As Double = -((cam_raio * cam_raio) - (val_d * val_d))
                            ' Taking the + root gives the larger x. With Raio 1000, g = 1.04, f =
                            ' −208 and h = 520² − 1,000,000 = −729,600; the root of the
                            ' discriminant is about 1754.5, so x ≈ 943.5. A radius under half of
                            ' √(cx² + base²) makes the discriminant negative and the result NaN.
                            Dim cam_val_x As Double = (-cam_val_f + Math.Sqrt(cam_val_f * cam_val_f - 4 * (cam_val_g * cam_val_h))) / (2 * cam_val_g)

                            ' This reduces to m·x − c, the bisector's y at that x: 0.2 · 943.5 −
                            ' 520 ≈ −331.3.
                            Dim cam_val_y As Double = (2 * cam_val_cx * cam_val_x - (cam_base_x * cam_base_x) - (cam_val_cx * cam_val_cx)) / (2 * cam_base_x)
                            Dim cam_val_z As Double = cam_val_y + cam_base_x
                            Dim val_a As Double = cam_val_x - cam_val_cx
                            ' val_b is the direction of the centre seen from the origin.
                            ' angulo_final_esq_dir is its direction seen from (cx, −base), through
                            ' val_a = x − cx and cam_val_z = y + base. Both are folded into 0 to π
                            ' by adding π when negative, which gives about 1.908 and 0.838 radians
                            ' in the example.
                            Dim val_b As Double = Math.Atan(cam_val_x / cam_val_y)

                            Dim angulo_final_esq_dir As Double = Math.Atan(val_a / cam_val_z)
                            If angulo_final_esq_dir < 0 Then angulo_final_esq_dir = angulo_final_esq_dir + Math.PI
                            If val_b < 0 Then val_b = val_b + Math.PI

                            ' Raio and Base are overwritten with the pixel radius and diameter
                            ' taken from Diametro. The centre is converted to pixels, with x now
                            ' measured back from Raio.
                            Raio = (diametro_esq_dir * resolution) / 2
                            Base = diametro_esq_dir * resolution
                            cam_val_x = Raio - (cam_val_x * resolution)
                            cam_val_y = cam_val_y * (resolution)

                            ' The sweep is (angulo_final_esq_dir − val_b) in degrees, about −61.3
                            ' in the example. The four branches differ in which side is higher and
                            ' whether the piece was turned, which changes the box position, the
                            ' start angle and the sign of the sweep.
                            If Lpedidos(Int_Piece).AlturaEsq > Lpedidos(Int_Piece).AlturaDir Then
                                ' Upright here means that the placed width equals the reduced base
                                ' and the placed height equals the larger height plus the top
                                ' margin.
                                If st_base = width_ And Cam_Altura_1 + mrgT = height_ Then

                                    Dim Circulo_Esq As New Rectangle(CInt(Sx - Raio - cam_val_y), CInt(SY + mrgE * resolution + mrgD * resolution - cam_val_x + 1), CInt(Raio * 2), CInt(Raio * 2))
                                    Dim Incio_Ang As Single = -(angulo_final_esq_dir * 180 / Math.PI)
                                    Dim LimiteAng As Single = (angulo_final_esq_dir - val_b) * 180 / Math.PI

                                    _grf.DrawArc(Pens.Red, Circulo_Esq, Incio_Ang, LimiteAng)
                                Else

                                    Dim Circulo_Esq As New Rectangle(CInt(Sx - cam_val_x + mrgE * resolution + mrgD * resolution), CInt(SY + cam_val_y - Raio + (height_ * resolution)), CInt(Raio * 2), CInt(Raio * 2))
                                    Dim Incio_Ang As Single = -90 - (angulo_final_esq_dir * 180 / Math.PI)
                                    Dim LimiteAng As Single = (angulo_final_esq_dir - val_b) * 180 / Math.PI

                                    _grf.DrawArc(Pens.Red, Circulo_Esq, Incio_Ang, LimiteAng)

                                End If
                            Else
                                ' When the right side is higher, the full Base (the reduced base
                                ' plus both margins) is compared with the placed width.
                                If st_base + Lpedidos(Int_Piece).MrgE + Lpedidos(Int_Piece).MrgD = width_ And Cam_Altura_1 + mrgT = height_ Then

                                    Dim Circulo_Esq As New Rectangle(CInt(Sx - Raio + cam_val_y + Swidth + (mrgE * resolution + mrgD * resolution) / 2), CInt(SY + mrgT * resolution - cam_val_x), CInt(-(mrgE * resolution) - (mrgD * resolution) + (Raio * 2)), CInt(Raio * 2))
                                    Dim Incio_Ang As Single = 180 + angulo_final_esq_dir * 180 / Math.PI
                                    Dim LimiteAng As Single = -((angulo_final_esq_dir - val_b) * 180) / Math.PI

                                    _grf.DrawArc(Pens.Red, Circulo_Esq, Incio_Ang, LimiteAng)

                                Else

                                    Dim Circulo_Esq As New Rectangle(CInt(Sx - cam_val_x + mrgE * resolution + mrgD * resolution), CInt(SY - cam_val_y - Raio), CInt(Raio * 2), CInt(Raio * 2))
                                    Dim Incio_Ang As Single = 90 + angulo_final_esq_dir * 180 / Math.PI
                                    Dim LimiteAng As Single = -((angulo_final_esq_dir - val_b) * 180) / Math.PI

                                    _grf.DrawArc(Pens.Red, Circulo_Esq, Incio_Ang, LimiteAng)

                                End If

                            End If

                        ' Case 19 draws a slanted line like case 7, but it tests Altura against
                        ' the placed width and Base against the placed height. On a match it joins
                        ' the left and right edges; otherwise it joins the top and bottom edges.
                        Case 19
                            Dim vBase As Double = Lpedidos(Int_Piece).Base
                            Dim vAltura As Double = Lpedidos(Int_Piece).Altura
                            Tx = Used.getTx + EsbX
                            Ty = Used.getTy + EsbY
                            Bx = Used.getBx + EsbX
                            By = Used.getBy + EsbY
                            Ty = Medido_Y - Ty
                            By = Medido_Y - By
                            Dim swap0 As Integer = Ty
                            Ty = By
                            By = swap0
                            Dim width_ As Integer = Bx - Tx
                            Dim height_ As Integer = By - Ty
                            If vAltura = width_ And vBase = height_ Then
                                Dim esq_a As New PointF(Sx, SY + Sheight - Altura_A)
                                Dim esq_b As New PointF(Sx + Swidth, SY + Sheight - Altura_B)
                                Dim pontos_maquina_1() As PointF = {esq_a, esq_b}
                                _grf.DrawPolygon(Pens.Red, pontos_maquina_1)
                            Else
                                Dim esq_a As New PointF(Sx + Altura_A, SY)
                                Dim esq_b As New PointF(Sx + Altura_B, SY + Sheight)
                                Dim pontos_maquina_1() As PointF = {esq_a, esq_b}
                                _grf.DrawPolygon(Pens.Red, pontos_maquina_1)
                            End If
                        ' Any other design id, including 0 from a failed grid lookup, draws no
                        ' outline.
                        Case Else
                    End Select
                End If
            End If
        Next
        myFont.Dispose()
        ' NoWastes is the last index, so a sheet with no wastes gives −1 and the loop body never
        ' runs.
        Dim NoWastes As Integer = Sheet.getNoWastes - 1
        ' Second pass: wastes are filled grey inside the window, listed in lbWaste and marked with
        ' a D.
        For Piece_Idx = 0 To NoWastes
            Dim Waste As Waste
            Waste = Sheet.getWaste(Piece_Idx)
            Tx = Waste.getTx
            Ty = Waste.getTy
            Bx = Waste.getBx
            By = Waste.getBy
            ' The same mirroring and swap as for pieces give the waste's pixel rectangle.
            Ty = (Medido_Y - Ty) * resolution
            By = (Medido_Y - By) * resolution
            Tx *= resolution
            Bx *= resolution
            Dim y_aux As Integer = Ty
            Ty = By
            By = y_aux
            Dim Sx As Integer = Tx
            Dim SY As Integer = Ty
            Dim Swidth As Integer = Bx - Tx
            Dim Sheight As Integer = By - Ty

            If Tx >= CInt(Previous_X * resolution) And Bx <= CInt(Current_X * resolution) Then
                _Rectangle = New Rectangle(Sx, SY, Swidth, Sheight)
                If Sheight <> 0 And Swidth <> 0 Then
                    Dim Barra_Desp_Gradient As New LinearGradientBrush(_Rectangle, System.Drawing.Color.LightGray, Color.DimGray, LinearGradientMode.Vertical)
                    _grf.FillRectangle(Barra_Desp_Gradient, _Rectangle)
                    Barra_Desp_Gradient.Dispose()

                End If
            End If

            ' The bounds are loaded again in sheet units for the list text and the placement of
            ' the D.
            Tx = Waste.getTx
            Ty = Waste.getTy
            Bx = Waste.getBx
            By = Waste.getBy

            ' Entries read height x width in sheet units, and Abs keeps both numbers positive.
            Me.lbWaste.Items.Add(Math.Abs(By - Ty) & "x" & Math.Abs(Bx - Tx))

            ' The D is centred on the waste: x is the scaled midpoint of Tx and Bx, y is the
            ' mirrored midpoint of Ty and By, and half the text size is taken off each. For a
            ' waste from (1000,0) to (2000,500) on a 3210-wide sheet at 0.1, the centre is (150,
            ' 296) before that offset.
            text_size = _grf.MeasureString("D", Me.Font)
            ' This test compares sheet units directly, without the CInt rounding of the pixel test
            ' used for the fill.
            If Tx >= Previous_X And Bx <= Current_X Then
                _grf.DrawString("D", Me.Font, Brushes.DarkRed, (Bx + Tx) * resolution / 2 - text_size.Width / 2, (Sheet.getWidth - (By + Ty) / 2) * resolution - text_size.Height / 2)

            End If
        Next
        Dim Contador_Cters As Integer = 0

        txtCnc.Text = ""
        ' Each of the first NoCuttings_CNC entries of CNC_Dados is appended to txtCnc as Var,
        ' medida and P_Molde, in that order, and then blanked. A later draw therefore shows only
        ' entries that have been filled again since.
        While Contador_Cters < NoCuttings_CNC
            txtCnc.Text &= CNC_Dados(Contador_Cters).Var & CNC_Dados(Contador_Cters).medida & CNC_Dados(Contador_Cters).P_Molde
            CNC_Dados(Contador_Cters).P_Molde = ""
            CNC_Dados(Contador_Cters).Var = ""
            CNC_Dados(Contador_Cters).medida = ""
            Contador_Cters += 1
        End While
        ' Cuts are drawn 2 px wide on top of the fills: red when the cut lies inside the window,
        ' light grey otherwise.
        Dim aa_Red_Pen As New Pen(Color.Red, 2)
        Dim aa_Gray_Pen As New Pen(Color.LightGray, 2)
        ' Cut endpoints go straight from sheet units to pixels with the same y mirroring. No swap
        ' is needed because a line has no top-left corner.
        For Piece_Idx = 0 To NoCuttings - 1
            Dim Cut As Cut
            Cut = Sheet.getCut(Piece_Idx)
            Tx = Cut.getTx
            Ty = Cut.getTy
            Bx = Cut.getBx
            By = Cut.getBy

            If Tx >= Previous_X And Bx <= Current_X Then ' Desenhando do Lado esquerdo para o direito!
                _grf.DrawLine(aa_Red_Pen, Tx * resolution, (Sheet.getWidth - Ty) * resolution, Bx * resolution, (Sheet.getWidth - By) * resolution)
            Else
                _grf.DrawLine(aa_Gray_Pen, Tx * resolution, (Sheet.getWidth - Ty) * resolution, Bx * resolution, (Sheet.getWidth - By) * resolution)
            End If

        Next

        Dim Aux_Buscar_Codigo As String
        ' Third pass: one text label for each group of each key, and, for the first group of each
        ' key only, a height label and a width label for every item. All of these are
        ' RotatingLabel controls added to the form.
        For Each X As String In _XColl
            ' X values with no entry in _KeyColl are skipped; Contains looks up the string X as a
            ' key.
            If _KeyColl.Contains(X) Then
                ' Pesquisar as peças em cada key de X
                For Each Key As String In _KeyColl(X)
                    ' Vidro
                    Dim Start_Index As Integer
                    Dim _VidrosX As Collection = _VH_GroupsByKeyX_Size(X).Item(Key)

                    ' _IndiceDeCorte counts the key's groups from 1, so the test further down lets
                    ' only the first group add measurement labels.
                    Dim _IndiceDeCorte As Integer = 0
                    For Each _Cut As Collection In _VidrosX
                        ' Horizontalmente
                        _IndiceDeCorte += 1

                        ' InStr is 1-based and returns 0 when the character is missing, so
                        ' Substring starts just after the first "/", and a key without "/" keeps
                        ' the whole key as the code. For the key "AB 0042-1/7", the code is "7",
                        ' Prefixo is "AB", and Sufixo "0042-1/7" is cut at "-" to "0042" and
                        ' stripped to "42", giving the text "AB42/7".
                        Start_Index = InStr(Key, "/")
                        Aux_Buscar_Codigo = Key.Substring(Start_Index, Key.Length - Start_Index)
                        ' Each key must contain a space, because without one InStr gives 0 and
                        ' Substring(0, −1) throws.
                        Start_Index = InStr(Key, " ")
                        Dim Prefixo As String = Key.Substring(0, Start_Index - 1)
                        Dim Sufixo As String = Key.Substring(Start_Index, Key.Length - Start_Index)
                        Start_Index = InStr(Sufixo, "-")
                        If Start_Index > 0 Then
                            Sufixo = Sufixo.Substring(0, Start_Index - 1)
                            Dim charArray As Char() = Sufixo.ToCharArray
                            ' Leading "0" characters are removed one at a time. The part before
                            ' "-" must contain a non-zero character, because an empty string
                            ' leaves charArray(0) out of range. Without a "-", the suffix is used
                            ' whole, zeros included.
                            Do While charArray(0) = "0"
                                charArray = CType(Sufixo.Remove(0, 1), Char())
                                Sufixo = New String(charArray)
                            Loop
                        End If
                        '////////////////Controle do Texto
                        Dim Sx As Double = (_Cut("BX") - _Cut("TX")) * resolution
                        Dim SY As Double = (_Cut("BY") - _Cut("TY")) * resolution
                        Dim Altura_Local As Double = _Cut("BY") - _Cut("TY")
                        Dim Width_Local As Double = _Cut("BX") - _Cut("TX")
                        ' Sx_Max is the group's left edge and Sx_Min its right edge in pixels, and
                        ' testeX_Min and testeX_Max are the mirrored rows of TY and BY. Only their
                        ' midpoints are used, to centre the label.
                        Dim Sx_Max As Double = (_Cut("TX")) * resolution
                        Dim Sx_Min As Double = _Cut("BX") * resolution
                        Dim testeX_Min As Double = (Medido_Y - _Cut("TY")) * resolution
                        Dim testeX_Max As Double = (Medido_Y - _Cut("BY")) * resolution
                        '////////////// Fim

                        Dim Font_Name As String = "Arial"

                        ' Group labels use 18 pt per 119.75 px, averaged over both sides. A 240 x
                        ' 120 px group gives 36.07 and 18.04, which round to 27 pt for the bold
                        ' font.
                        Dim Font_Tamanho As Double = (18 * SY) / 119.750000536442
                        Dim Font_Tamanho_Altura As Double = (9 * SY) / 119.750000536442
                        Dim Font_Tamanho_longo As Double = (18 * Sx) / 119.750000536442
                        Dim Font_Tamanho_Altura_largo As Double = (9 * Sx) / 119.750000536442

                        Dim Altura As Integer = Math.Max(1, Math.Round((Font_Tamanho + Font_Tamanho_longo) / 2, 0, MidpointRounding.AwayFromZero)) 'Altere 2 ao valor da tela//
                        Dim Largura As Integer = Math.Max(1, Math.Round((Font_Tamanho_Altura + Font_Tamanho_Altura_largo) / 2, 0, MidpointRounding.AwayFromZero))

                        Dim _Fonte_Media As New Font(Font_Name, Altura, FontStyle.Bold)
                        Dim myFont_numero As New Font(Font_Name, Largura, FontStyle.Regular)
                        Dim L_numero_2 As New RotatingLabel
                        L_numero_2.Name = "GLabel_" & Me.Controls.Count.ToString
                        L_numero_2.Parent = Me

                        L_numero_2.AutoSize = False
                        L_numero_2.BackColor = Color.Empty
                        ' The label takes Cor_OF when My.Settings.Avanco_Chapa is True or when
                        ' this group's X equals Current_X; otherwise it is light grey.
                        If My.Settings.Avanco_Chapa = True Then
                            L_numero_2.ForeColor = Cor_OF
                        ElseIf Current_X = CDbl(X) Then
                            L_numero_2.ForeColor = Cor_OF ' Altere a barra em processo para a cor de Numero
                        Else
                            L_numero_2.ForeColor = Color.LightGray
                        End If
                        L_numero_2.Text = Prefixo & Sufixo.ToString & "/" & Aux_Buscar_Codigo.ToString

                        text_size = _grf.MeasureString(Prefixo & Sufixo.ToString & "/" & Aux_Buscar_Codigo.ToString, _Fonte_Media)

                        ' A group taller than it is wide gets a label turned 270 degrees, so the
                        ' measured text width becomes the label height and the text height its
                        ' width. Either way the label is centred on the group's pixel midpoint.
                        If Altura_Local > Width_Local Then
                            L_numero_2.rotationAngle = 270
                            L_numero_2.Height = text_size.Width
                            L_numero_2.Width = text_size.Height
                            L_numero_2.Location = New Point(Sx_Max + (Sx_Min - Sx_Max) / 2 - text_size.Height / 2, testeX_Min + (testeX_Max - testeX_Min) / 2 - text_size.Width / 2)
                        Else
                            L_numero_2.rotationAngle = 0
                            L_numero_2.Height = text_size.Height
                            L_numero_2.Width = text_size.Width
                            L_numero_2.Location = New Point(Sx_Max + (Sx_Min - Sx_Max) / 2 - text_size.Width / 2, testeX_Min + (testeX_Max - testeX_Min) / 2 - text_size.Height / 2)
                        End If
                        L_numero_2.Font = _Fonte_Media

                        ' Unlike the piece numbers, these labels are added whether or not the
                        ' group lies in the Previous_X–Current_X window.
                        Me.Controls.Add(L_numero_2)

                        L_numero_2.BringToFront()

                        ' Item(1).Item(1) is the first element of the item's first sub-collection,
                        ' since Collections are 1-based. Its getTx..getBy bounds feed the
                        ' measurement labels.
                        For Each Item As Collection In _VH_GroupsByKeyX(X).Item(Key)
                            If _IndiceDeCorte < 2 Then

                                Dim Tx_vid As Integer = Item(1).Item(1).getTx
                                Dim Bx_vid As Integer = Item(1).Item(1).getBx
                                Dim Ty_vid As Integer = Item(1).Item(1).getTy
                                Dim By_vid As Integer = Item(1).Item(1).getBy

                                ' Sy_vid is the mirrored pixel row of getTy and Sy_Vid_Max that of
                                ' getBy. When getTy is less than getBy, Sy_vid is the lower edge
                                ' on screen.
                                Dim Sy_vid As Double = (Medido_Y - Ty_vid) * resolution
                                Dim Sy_Vid_Max As Double = (Medido_Y - By_vid) * resolution

                                Dim Tx_vid_Min As Double = Tx_vid * resolution
                                Dim Bx_Vid_Max As Double = Bx_vid * resolution
                                Dim Sx_Vid_Min As Integer = CInt((Bx_Vid_Max - Tx_vid_Min) * resolution)
                                Dim Sy_Vid_Dif As Integer = CInt((Sy_Vid_Max - Sy_vid) * resolution)

                                Dim Width_vid As Double = (Bx_vid - Tx_vid) * resolution
                                Dim Altura_vid As Double = (By_vid - Ty_vid) * resolution

                                Dim Teste_vid_x As Double = Bx_vid - Tx_vid
                                Dim Teste_vid_y As Double = By_vid - Ty_vid

                                Dim Sx_Max_S As Double = (Medido_Y - Ty_vid) * resolution
                                Dim Sx_Min_S As Double = (Medido_Y - By_vid) * resolution

                                Dim Font_Name_vid_h As String = "Arial"

                                Dim Font_Tamanho_vid_h As Double = (18 * Altura_vid) / 119.750000536442
                                Dim Font_Tamanho_Altura_vid_h As Double = (12 * Altura_vid) / 119.750000536442
                                Dim Font_Tamanho_longo_vid_h As Double = (18 * Width_vid) / 119.750000536442
                                Dim Font_Tamanho_Altura_largo_vid_h As Double = (12 * Width_vid) / 119.750000536442

                                Dim Altura_vid_h As Integer = Math.Max(1, Math.Round((Font_Tamanho_vid_h + Font_Tamanho_longo_vid_h) / 2, 0, MidpointRounding.AwayFromZero)) 'Altere 2 ao valor da tela//
                                Dim Largura_vid_h As Integer = Math.Max(1, Math.Round((Font_Tamanho_Altura_vid_h + Font_Tamanho_Altura_largo_vid_h) / 2, 0, MidpointRounding.AwayFromZero))

                                Dim _Fonte_Media_vid_h As New Font(Font_Name_vid_h, Altura_vid_h, FontStyle.Bold)
                                Dim myFont_numero_vid_h As New Font(Font_Name_vid_h, Largura_vid_h, FontStyle.Regular)

                                Dim L_numero_vid_h As New RotatingLabel

                                ' Measurements appear only when My.Settings.Mostra_Medidas was
                                ' True at the start of this call. Both labels take Cor_Medidas
                                ' under the same rule as the group label.
                                If Mostra_Medidas = True Then
                                    L_numero_vid_h.Name = "GLabel_" & Me.Controls.Count.ToString
                                    L_numero_vid_h.Parent = Me
                                    L_numero_vid_h.AutoSize = False

                                    If My.Settings.Avanco_Chapa = True Then
                                        L_numero_vid_h.ForeColor = Cor_Medidas
                                    ElseIf Current_X = CDbl(X) Then
                                        L_numero_vid_h.ForeColor = Cor_Medidas
                                    Else
                                        L_numero_vid_h.ForeColor = Color.LightGray
                                    End If

                                    ' The height label shows getBy − getTy in sheet units, turned
                                    ' 270 degrees.
                                    L_numero_vid_h.Text = Teste_vid_y

                                    L_numero_vid_h.rotationAngle = 270

                                    L_numero_vid_h.Font = myFont_numero_vid_h

                                    Dim _Text_Size As New SizeF
                                    _Text_Size = _grf.MeasureString(Teste_vid_y.ToString, myFont_numero_vid_h)

                                    ' Because the text is rotated, its measured width is its
                                    ' vertical extent. The label goes 2 px right of the left edge,
                                    ' and its top is the piece's vertical midpoint minus half that
                                    ' width.
                                    L_numero_vid_h.Location = New Point(Tx_vid_Min + 2, Sy_vid + (Sy_Vid_Max - Sy_vid) / 2 - _Text_Size.Width / 2)

                                    L_numero_vid_h.Height = _Text_Size.Width
                                    L_numero_vid_h.Width = _Text_Size.Height
                                    Me.Controls.Add(L_numero_vid_h)
                                    L_numero_vid_h.BringToFront()
                                    ' The width label uses the same 18 pt and 12 pt ratios on the
                                    ' piece's pixel size, but stays horizontal.
                                    Dim L_numero_vid_w As New RotatingLabel
                                    Dim Width_vid_w As Double = (Bx_vid - Tx_vid) * resolution
                                    Dim Altura_vid_w As Double = (By_vid - Ty_vid) * resolution

                                    Dim Teste_vid_x_w As Double = Bx_vid - Tx_vid
                                    Dim Teste_vid_y_w As Double = By_vid - Ty_vid

                                    Dim Sx_Max_S_w As Double = (Medido_Y - Ty_vid) * resolution
                                    Dim Sx_Min_S_w As Double = (Medido_Y - By_vid) * resolution

                                    Dim Font_Name_vid_w As String = "Arial"

                                    Dim Font_Tamanho_vid_w As Double = (18 * Altura_vid_w) / 119.750000536442
                                    Dim Font_Tamanho_Altura_vid_w As Double = (12 * Altura_vid_w) / 119.750000536442
                                    Dim Font_Tamanho_longo_vid_w As Double = (18 * Width_vid_w) / 119.750000536442
                                    Dim Font_Tamanho_Altura_largo_vid_w As Double = (12 * Width_vid_w) / 119.750000536442

                                    Dim Altura_Fonte_vid_w As Integer = Math.Max(1, Math.Round((Font_Tamanho_vid_w + Font_Tamanho_longo_vid_w) / 2, 0, MidpointRounding.AwayFromZero)) 'Altere 2 ao valor da tela//
                                    Dim Largura_vid_w As Integer = Math.Max(1, Math.Round((Font_Tamanho_Altura_vid_w + Font_Tamanho_Altura_largo_vid_w) / 2, 0, MidpointRounding.AwayFromZero))

                                    Dim _Fonte_Media_vid_w As New Font(Font_Name_vid_w, Altura_Fonte_vid_w, FontStyle.Bold)
                                    Dim myFont_numero_vid_w As New Font(Font_Name_vid_w, Largura_vid_w, FontStyle.Regular)

                                    L_numero_vid_w.Parent = Me
                                    L_numero_vid_w.Name = "GLabel_" & Me.Controls.Count.ToString
                                    L_numero_vid_w.AutoSize = False

                                    If My.Settings.Avanco_Chapa = True Then
                                        L_numero_vid_w.ForeColor = Cor_Medidas
                                    ElseIf Current_X = CDbl(X) Then
                                        L_numero_vid_w.ForeColor = Cor_Medidas
                                    Else
                                        L_numero_vid_w.ForeColor = Color.LightGray
                                    End If

                                    L_numero_vid_w.Text = Teste_vid_x.ToString

                                    L_numero_vid_w.rotationAngle = 0

                                    L_numero_vid_w.Font = myFont_numero_vid_w

                                    Dim _Text_Size_1 As New SizeF
                                    _Text_Size_1 = _grf.MeasureString(Teste_vid_x.ToString, myFont_numero_vid_w)
                                    ' It shows getBx − getTx, centred horizontally between the
                                    ' piece's left and right pixel edges, with its bottom one
                                    ' pixel above Sy_vid, the row of getTy.
                                    L_numero_vid_w.Location = New Point(Tx_vid_Min + (Bx_Vid_Max - Tx_vid_Min) / 2 - _Text_Size_1.Width / 2, Sy_vid - _Text_Size_1.Height - 1)

                                    L_numero_vid_w.Height = _Text_Size_1.Height
                                    L_numero_vid_w.Width = _Text_Size_1.Width
                                    Me.Controls.Add(L_numero_vid_w)
                                    L_numero_vid_w.BringToFront()

                                End If
                            End If
                        Next Item
                    Next _Cut
                Next Key
            End If
        Next X
        ' Drawing is finished, so the Graphics is released before the bitmap is shown.
        _grf.Dispose()
        ' The previous image is disposed only after the new one is assigned, so Picture1 never
        ' holds a disposed image. On the first call the old image is Nothing and nothing is
        ' disposed.
        Dim _oldImage As Image = Picture1.Image
        Picture1.Image = _bm
        If _oldImage IsNot Nothing Then _oldImage.Dispose()
        ' The counter shows the zero-based curentSheet as one-based: index 0 of 5 used sheets
        ' reads "1/5".
        lblchapa.Text = (curentSheet + 1).ToString & "/" & NoUsedSheets.ToString
    End Sub
End Class
