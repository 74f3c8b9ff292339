' Draws a preview of a rectangular grid of straight profile separators on the Painel picture box,
' then fills in the cut lengths and piece counts for each separator type.
' Calcula_Perfil_Linhas3D_Recto splits the panel into NPerfilAlt + 1 rows and NPerfilLarg + 1
' columns of equal pitch. A first pass draws the horizontal pieces: A runs at the ends of each row
' and B segments between columns. A second pass draws the vertical pieces: C end runs and D
' segments between rows. chkA to chkD choose, for each letter, between filled coloured bands with
' arrow points and pairs of thin black lines. After swapping the new bitmap into Painel, it writes
' two sets of lengths and counts and enables btnOK only when at least one separator count is above
' zero.
Imports Brirobex.Win.Forms.Sumarios
Imports Brirobex.Info
Imports System.Windows.Forms
Imports System.Drawing.Imaging
Imports Brirobex.DXF
Imports Brirobex.Lib.DXF
Imports System.Drawing
Imports System.Drawing.Printing
Partial Public Class Draw_Perfil
    Inherits DevComponents.DotNetBar.Office2007Form


#Region "Criar e Desenhar os Perfis"

    'Define o Tipo de Letra a escrever no Desenho do Perfil

    'Variáveis que vão definir a Largura e Altura da Janela de Visualização do Perfil

    '------------------------------------------------------------------------------------------
    'Début de la création des dessins des profils vitrines
    'Atribuição dos valores da Fonte, Espessura e Medida Real para os Perfis (Perfil Horizontal/Vertical)
    Private Sub Calcula_Perfil_Linhas3D_Recto()

        'Nouveau dessin (NOTA: Inicializa o dessin num Bitmap vazio com a mesma altura e comprimento do PictureBox)
        Dim b As New Bitmap(Painel.Width, Painel.Height)
        'Inicializa o Graphics com o dessin
        Dim g As Graphics = Graphics.FromImage(b)
        'Limpa o dessin e torna-o branco
        g.Clear(Color.White)

        'Calcula a medida Vertical do perfil
        Dim Med_AlturaPerfilV As Double = Painel.Height / (NPerfilAlt.Value + 1)
        ' Med_AlturaPerfilV is the y of the current horizontal separator and moves down one row
        ' pitch per outer pass. V1 keeps that pitch and V2 is the running y used by the inner B
        ' loop. Example: Painel.Height = 300 and NPerfilAlt = 2 give a pitch of 100, so the
        ' separators sit at y = 100 and y = 200.
        Dim Med_AlturaPerfilV1 = Med_AlturaPerfilV
        Dim Med_AlturaPerfilV2 = Med_AlturaPerfilV

        ' V11 is the pitch added to Med_AlturaPerfilV after each row. V22 is the pitch the D loop
        ' adds to V33, and V33 is the running y of the upper row of each D segment.
        Dim Med_AlturaPerfilV11 = Med_AlturaPerfilV
        Dim Med_AlturaPerfilV22 = Med_AlturaPerfilV11
        Dim Med_AlturaPerfilV33 = Med_AlturaPerfilV11
        '----------------------------------------------------------------------------------------------------------------
        'Calcula a medida Horizontal do perfil
        Dim Med_ComprimentoPerfilH As Double = Painel.Width / (NPerfilLarg.Value + 1)
        ' H1 and H2 are read only by the D loop in the vertical pass, and the reset before that
        ' pass gives them the column pitch.
        Dim Med_ComprimentoPerfilH1 = Med_AlturaPerfilV
        Dim Med_ComprimentoPerfilH2 = Med_AlturaPerfilV
        '----------------------------------------------------------------------------------------------------------------
        'Calcula a medida Horizontal do perfil
        Dim Med_ComprimentoPerfilV = Med_ComprimentoPerfilH
        ' Med_ComprimentoPerfilV is the x of the first column, and the horizontal pass never
        ' advances it. V1 keeps the column pitch and V2 is the running x stepped by the B loop.
        ' Example: Painel.Width = 400 and NPerfilLarg = 3 give 100, so the columns sit at x = 100,
        ' 200 and 300.
        Dim Med_ComprimentoPerfilV1 = Med_ComprimentoPerfilV
        Dim Med_ComprimentoPerfilV2 = Med_ComprimentoPerfilV
        '----------------------------------------------------------------------------------------------------------------

        Dim b1 = 0
        ' b1 walks the rows in the first pass and the columns in the second. c1 and l1 are the
        ' nested counters for the other axis, and their roles swap the same way between passes.
        Dim l1 = 0
        Dim c1 As Integer = 0

        ' PerfilB, PerfilC and PerfilD stay black 1-pixel pens. They are used for the thin double
        ' lines drawn when the matching checkbox is cleared.
        Dim PerfilA As System.Drawing.Pen = New Pen(Color.Black, 1)
        Dim PerfilB As System.Drawing.Pen = New Pen(Color.Black, 1)
        Dim PerfilC As System.Drawing.Pen = New Pen(Color.Black, 1)
        Dim PerfilD As System.Drawing.Pen = New Pen(Color.Black, 1)
        '----------------------------------------------------------------------------------------------------------------
        PerfilA.Dispose()
        ' The first pen is released and replaced by one that is red when chkA is checked and black
        ' otherwise. PerfilA is only drawn in branches taken when chkA is not checked, so the
        ' lines it draws are black.
        If chkA.CheckState = CheckState.Checked Then
            PerfilA = New Pen(Color.Red, 1)
        Else
            PerfilA = New Pen(Color.Black, 1)
        End If
        '----------------------------------------------------------------------------------------------------------------
        'Verifica se a Alturas é maior que 0

        For b1 = 0 To NPerfilAlt.Value - 1
            'NOTA: Só são visualizados os separadores Altura do Perfil

            '***************************************************************************************************
            'NOTA: Só é HORIZONTAL (MODO 1) os separadores Vertical Recto Horizontal
            If NPerfilLarg.Value = 0 Then
                'Separador: Horizontal Recto

                'Visualiza graficamente a Lina de Separação do Perfil
                If chkA.CheckState = CheckState.Checked Then
                    ' With no columns, each A separator spans the full panel width as a 6-pixel
                    ' band centred on the row (y - 3 to y + 3). It is filled red when chkA is
                    ' checked and outlined in black otherwise.
                    g.FillRectangle(Brushes.Red, 0, CInt(Med_AlturaPerfilV) - 3, Painel.Width, 6)
                Else
                    g.DrawRectangle(Pens.Black, 0, CInt(Med_AlturaPerfilV) - 3, Painel.Width, 6)
                End If

                'Só mostra a Letra se ela estiver a activa
                If b1 < NPerfilAlt.Value Then
                    ' With no columns, Med_ComprimentoPerfilV equals the full width, so the letter
                    ' lands near the middle, 12 pixels above the row line. Example: a width of 400
                    ' gives x = (400 - 6) / 2 = 197.
                    g.DrawString("A", F, Brushes.DarkRed, (CInt(Med_ComprimentoPerfilV) - 6) / 2, CInt(Med_AlturaPerfilV) - 12)
                End If
            Else

                '***************************************************************************************************
                'NOTA: no modo (MODO 1 e 2) os separadores Horizontal e Horizontal Recto Vertical

                'Separador A: Horizontal Recto Vertical
                'Visualiza graficamente a Lina de Separação do Perfil
                If chkA.CheckState = CheckState.Checked Then

                    'Cria a seta direita da Letra A
                    Dim p1 As New PointF(CInt(Med_ComprimentoPerfilV) - 4, CInt(Med_AlturaPerfilV) - 4)
                    ' p1, p2 and p3 form a small red triangle whose tip p3 touches the first
                    ' column at the row y. It marks the right end of the left A run.
                    Dim p2 As New PointF(CInt(Med_ComprimentoPerfilV) - 3, CInt(Med_AlturaPerfilV) + 3)
                    Dim p3 As New PointF(CInt(Med_ComprimentoPerfilV), CInt(Med_AlturaPerfilV))
                    Dim aP As PointF() = New PointF() {p1, p2, p3}
                    'Elimina a seta direita da Letra A
                    g.FillPolygon(Brushes.Red, aP, System.Drawing.Drawing2D.FillMode.Alternate)

                    'Cria as duas setas Esquerdas da Letra A
                    If b1 <> 0 Then
                        ' On rows after the first, p11 replaces the lower point with one to the
                        ' right of the column, giving a second triangle. It is filled blue only
                        ' when chkD is also checked.
                        Dim p11 As New PointF(CInt(Med_ComprimentoPerfilV) + 3, CInt(Med_AlturaPerfilV) - 3)
                        Dim aP1 As PointF() = New PointF() {p1, p11, p3}
                        'Elimina as duas setas Esquerdas da Letra A
                        If chkD.CheckState = CheckState.Checked Then
                            g.FillPolygon(Brushes.Blue, aP1, System.Drawing.Drawing2D.FillMode.Alternate)
                        End If
                    End If

                    'Só desenha o separador nas primeiras N Linhas
                    If b1 < NPerfilAlt.Value - 1 Then
                    End If

                    'Só mostra a Letra se ela estiver a activa
                    If b1 < NPerfilAlt.Value Then
                        ' b1 only ranges from 0 to NPerfilAlt - 1, so this test holds on every
                        ' pass. The red band runs from the left edge to 3 pixels short of the
                        ' first column.
                        g.FillRectangle(Brushes.Red, 0, CInt(Med_AlturaPerfilV) - 3, CInt(Med_ComprimentoPerfilH) - 3, 6)
                    End If

                    'Cria linhas separadoras no lugar exacto onde está o separador A
                Else

                    ' When A is not checked, two thin lines at y - 3 and y + 3 trace the edges the
                    ' filled band would have. They run from the left edge to 3 pixels before the
                    ' first column.
                    g.DrawLine(PerfilA, 0, CInt(Med_AlturaPerfilV) - 3, CInt(Med_ComprimentoPerfilV) - 3, CInt(Med_AlturaPerfilV) - 3)
                    g.DrawLine(PerfilA, 0, CInt(Med_AlturaPerfilV) + 3, CInt(Med_ComprimentoPerfilV) - 3, CInt(Med_AlturaPerfilV) + 3)
                End If
                'Só mostra a Letra se ela estiver a activa
                If b1 < NPerfilAlt.Value Then
                    ' Places the A label centred in the left end cell, 12 pixels above the row
                    ' line.
                    g.DrawString("A", F, Brushes.DarkRed, (CInt(Med_ComprimentoPerfilV) - 6) / 2, CInt(Med_AlturaPerfilV) - 12)
                End If

                '------------------------------------------------------------------------
                'Visualiza o conteúdo do Perfil

                For c1 = 0 To NPerfilLarg.Value - 1
                    ' For each column c1, this pass walks every row l1 and draws the B segment
                    ' joining column c1 to column c1 + 1 on that row. Because it sits inside the
                    ' b1 loop, the whole grid of B segments is drawn again for each A row.
                    l1 = 0

                    ' Restarting V2 at one row pitch makes each column's row walk begin at the top
                    ' separator.
                    Med_AlturaPerfilV2 = Med_AlturaPerfilV1

                    For l1 = 0 To NPerfilAlt.Value - 1
                        'NOTA: Só são visualizados os separadores Colunas Perfil

                        '-------------------------------------------------------------------------------------------------------------
                        'Separador: B (Colunas Perfil)
                        If chkB.CheckState = CheckState.Checked Then
                            ' These points form a triangle at the right end of the B cell, just
                            ' past the next column at x = V2 + V1. It is filled green only on the
                            ' first row, and only when chkC is checked.
                            Dim p1 As New PointF(CInt(Med_ComprimentoPerfilV2) + CInt(Med_ComprimentoPerfilV1) - 4, CInt(Med_AlturaPerfilV2) - 4)
                            Dim p2 As New PointF(CInt(Med_ComprimentoPerfilV2) + CInt(Med_ComprimentoPerfilV1) + 3, CInt(Med_AlturaPerfilV2) - 3)
                            Dim p3 As New PointF(CInt(Med_ComprimentoPerfilV2) + CInt(Med_ComprimentoPerfilV1) + 1, CInt(Med_AlturaPerfilV2))
                            Dim aP As PointF() = New PointF() {p1, p2, p3}
                            'Elimina a seta direita da Letra B
                            If l1 = 0 Then
                                If chkC.CheckState = CheckState.Checked Then
                                    g.FillPolygon(Brushes.Green, aP, System.Drawing.Drawing2D.FillMode.Alternate)
                                End If
                            End If

                            ' Only columns before the last have a B segment. N columns leave N - 1
                            ' gaps, which matches the count (NPerfilLarg - 1) * NPerfilAlt
                            ' computed below. Example: with 3 columns, B is drawn for c1 = 0 and
                            ' c1 = 1 only.
                            If c1 < Int(NPerfilLarg.Value) - 1 Then
                                '------------------------------------------------------------------------
                                'Só processa se o processamento não atingir a N Linha

                                'Só mostra a Letra se ela estiver a activa
                                g.DrawString("B", F, Brushes.DarkRed, CInt(Med_ComprimentoPerfilV2) + CInt(Med_ComprimentoPerfilV1) / 2, CInt(Med_AlturaPerfilV2) - 12)

                                'Visualiza graficamente a Celula do Perfil
                                g.FillRectangle(Brushes.Yellow, CInt(Med_ComprimentoPerfilV2) + 3, CInt(Med_AlturaPerfilV2) - 3, CInt(Med_ComprimentoPerfilV1) - 5, 7)
                            End If

                            '--------------------------------------------------------------------------------------------
                            'Visualiza graficamente a seta da Celula do Perfil na esquerda
                            If c1 > 0 Then
                                ' Columns after the first get a yellow triangle just left of the
                                ' column, with its tip on the column x. Together with the one on
                                ' the right, the segments on both sides meet in arrow points.
                                Dim p1c As PointF = New PointF(CInt(Med_ComprimentoPerfilV2 - 3), CInt(Med_AlturaPerfilV2) + 3)
                                Dim p2c As PointF = New PointF(CInt(Med_ComprimentoPerfilV2 - 3), CInt(Med_AlturaPerfilV2) - 3)
                                Dim p3c As PointF = New PointF(CInt(Med_ComprimentoPerfilV2), CInt(Med_AlturaPerfilV2))
                                Dim aP3 As PointF() = New PointF() {p1c, p2c, p3c}

                                g.FillPolygon(Brushes.Yellow, aP3, System.Drawing.Drawing2D.FillMode.Alternate)
                            End If
                            '--------------------------------------------------------------------------------------------
                            'Visualiza graficamente a seta da Celula do Perfil na direita
                            If c1 < Int(NPerfilLarg.Value) - 1 Then
                                ' This is the mirror triangle on the right of the column. It is
                                ' drawn only for columns that still have a segment to their right.
                                Dim p1d As PointF = New PointF(CInt(Med_ComprimentoPerfilV2 + 3), CInt(Med_AlturaPerfilV2) + 3)
                                Dim p2d As PointF = New PointF(CInt(Med_ComprimentoPerfilV2 + 3), CInt(Med_AlturaPerfilV2) - 3)
                                Dim p3d As PointF = New PointF(CInt(Med_ComprimentoPerfilV2), CInt(Med_AlturaPerfilV2))
                                Dim aP4 As PointF() = New PointF() {p1d, p2d, p3d}

                                'Desenhamos a seta Direita da Letra C
                                g.FillPolygon(Brushes.Yellow, aP4, System.Drawing.Drawing2D.FillMode.Alternate)
                            End If
                        Else

                            If c1 < Int(NPerfilLarg.Value) - 1 Then
                                ' When B is not checked, two black lines at y - 3 and y + 3 run
                                ' from 3 pixels after the column to 4 pixels before the next one.
                                g.DrawLine(PerfilB, CInt(Med_ComprimentoPerfilV2) + 3, CInt(Med_AlturaPerfilV2) - 3, CInt(Med_ComprimentoPerfilV2) + CInt(Med_ComprimentoPerfilV1) - 4, CInt(Med_AlturaPerfilV2) - 3)
                                g.DrawLine(PerfilB, CInt(Med_ComprimentoPerfilV2) + 3, CInt(Med_AlturaPerfilV2) + 3, CInt(Med_ComprimentoPerfilV2) + CInt(Med_ComprimentoPerfilV1) - 4, CInt(Med_AlturaPerfilV2) + 3)
                            End If
                        End If

                        ' The B label is drawn here for every segment, whatever state chkB is in,
                        ' at half a pitch right of the column.
                        If c1 < Int(NPerfilLarg.Value) - 1 Then
                            '------------------------------------------------------------------------
                            'Só processa se o processamento não atingir a N Linha

                            'Só mostra a Letra se ela estiver a activa
                            g.DrawString("B", F, Brushes.DarkRed, CInt(Med_ComprimentoPerfilV2) + CInt(Med_ComprimentoPerfilV1) / 2, CInt(Med_AlturaPerfilV2) - 12)
                        End If

                        ' V2 moves down one row pitch, e.g. 100 then 200 for a pitch of 100.
                        Med_AlturaPerfilV2 = Med_AlturaPerfilV1 + Med_AlturaPerfilV2
                    Next
                    ' Once every row of a column is drawn, V2 moves right one column pitch.
                    Med_ComprimentoPerfilV2 = Med_ComprimentoPerfilV1 + Med_ComprimentoPerfilV2
                Next

                '----------------------------------------------------------------------------------------------
                'NOTA: Visualiza a NOMENCLATURA da Celula para os perfis que estão separados com a Letra "A"
                If chkA.CheckState = CheckState.Checked Then
                    ' The triangle sits just past the last column, at x = Width - pitch. Columns
                    ' are equally spaced, so the last one is at NPerfilLarg * pitch = Width -
                    ' pitch. Example: width 400 with pitch 100 puts it at 300, so the triangle
                    ' spans x = 301 to 305.
                    Dim p1 As New PointF(Painel.Width - CInt(Med_ComprimentoPerfilV) + 3, CInt(Med_AlturaPerfilV) - 5)
                    Dim p2 As New PointF(Painel.Width - CInt(Med_ComprimentoPerfilV) + 5, CInt(Med_AlturaPerfilV) + 5)
                    Dim p3 As New PointF(Painel.Width - CInt(Med_ComprimentoPerfilV) + 1, CInt(Med_AlturaPerfilV))
                    Dim aP1 As PointF() = New PointF() {p1, p2, p3}
                    'Elimina a seta direita da Letra A
                    g.FillPolygon(Brushes.Red, aP1, System.Drawing.Drawing2D.FillMode.Alternate)

                    If b1 < NPerfilAlt.Value Then
                        g.DrawString("A", F, Brushes.DarkRed, Painel.Width - CInt(Med_ComprimentoPerfilV) / 2 + 6, CInt(Med_AlturaPerfilV) - 12)
                        ' The red band starts 4 pixels past the last column and is one column
                        ' pitch wide, so it reaches the right edge of the panel.
                        g.FillRectangle(Brushes.Red, Painel.Width - CInt(Med_ComprimentoPerfilV) + 4, CInt(Med_AlturaPerfilV) - 3, CInt(Med_ComprimentoPerfilH), 7)
                    End If

                Else
                    'Cria em baixo a linha separador A Fina
                    g.DrawLine(PerfilA, Painel.Width - CInt(Med_ComprimentoPerfilV) + 3, CInt(Med_AlturaPerfilV) - 3, Painel.Width, CInt(Med_AlturaPerfilV) - 3)
                    ' Together with the line above, these thin right-hand A lines run from 3
                    ' pixels after the last column to the panel's right edge.
                    g.DrawLine(PerfilA, Painel.Width - CInt(Med_ComprimentoPerfilV) + 3, CInt(Med_AlturaPerfilV) + 3, Painel.Width, CInt(Med_AlturaPerfilV) + 3)
                End If

                'Só mostra a Letra se ela estiver a activa
                If b1 < NPerfilAlt.Value Then
                    ' Places the A label in the right end cell at Width - pitch / 2 + 6. Example:
                    ' width 400 and pitch 100 give x = 356.
                    g.DrawString("A", F, Brushes.DarkRed, Painel.Width - CInt(Med_ComprimentoPerfilV) / 2 + 6, CInt(Med_AlturaPerfilV) - 12)
                End If

            End If

            '***************************************************************************************************
            'NOTA: mo modo (MODO 1 e 2) os separadores Horizontal e Horizontal Recto Vertical
            Med_AlturaPerfilV = Med_AlturaPerfilV11 + Med_AlturaPerfilV
        Next

        '******************************************************************************************************************************************************************
        '******************************************************************************************************************************************************************

        'Reinicia as medidas para desenhar os separadores Verticais
        Med_AlturaPerfilV = Painel.Height / (NPerfilAlt.Value + 1)
        ' The first pass advanced Med_AlturaPerfilV and the V2 counters, so every measure is
        ' recomputed from the panel size. From here on, the H values hold the column pitch and V33
        ' restarts at the first row.
        Med_AlturaPerfilV1 = Med_AlturaPerfilV
        Med_AlturaPerfilV2 = Med_AlturaPerfilV
        Med_AlturaPerfilV11 = Med_AlturaPerfilV
        Med_AlturaPerfilV22 = Med_AlturaPerfilV11
        Med_AlturaPerfilV33 = Med_AlturaPerfilV11
        Med_ComprimentoPerfilH = Painel.Width / (NPerfilLarg.Value + 1)
        Med_ComprimentoPerfilH1 = Med_ComprimentoPerfilH
        Med_ComprimentoPerfilH2 = Med_ComprimentoPerfilH
        Med_ComprimentoPerfilV = Med_ComprimentoPerfilH
        Med_ComprimentoPerfilV1 = Med_ComprimentoPerfilV
        Med_ComprimentoPerfilV2 = Med_ComprimentoPerfilV

        ' Runs one iteration per column to draw that column's C pieces, plus the D segments.
        For b1 = 0 To NPerfilLarg.Value - 1
            'NOTA: Só é VERTICAL os separadores Vertical Recto
            If NPerfilAlt.Value = 0 Then
                'Separador: Vertical Recto
                If chkC.CheckState = CheckState.Checked Then
                    ' With no rows, each C separator is a 6-pixel band over the full panel height.
                    ' It is filled YellowGreen when chkC is checked and outlined in black
                    ' otherwise.
                    g.FillRectangle(Brushes.YellowGreen, CInt(Med_ComprimentoPerfilH) - 3, 0, 6, Painel.Height)
                Else
                    g.DrawRectangle(Pens.Black, CInt(Med_ComprimentoPerfilH) - 3, 0, 6, Painel.Height)
                End If
            Else
                'Separador C: parte de cima
                If chkC.CheckState = CheckState.Unchecked Then
                    ' With rows present, C covers only the end pieces. The top one runs from y = 0
                    ' to 3 pixels above the first row, drawn as two thin lines at x - 3 and x + 3
                    ' when unchecked.
                    g.DrawLine(PerfilC, CInt(Med_ComprimentoPerfilH) - 3, 0, CInt(Med_ComprimentoPerfilH) - 3, CInt(Med_AlturaPerfilV11) - 3)
                    g.DrawLine(PerfilC, CInt(Med_ComprimentoPerfilH) + 3, 0, CInt(Med_ComprimentoPerfilH) + 3, CInt(Med_AlturaPerfilV11) - 3)
                End If
                ' Places the C label beside the column, halfway down the top cell.
                g.DrawString("C", F, Brushes.DarkRed, CInt(Med_ComprimentoPerfilH) + 2, CInt(Med_AlturaPerfilV11) / 2 - 6)

                If chkC.CheckState = CheckState.Checked Then
                    ' When checked, the top C piece is a green band plus a downward triangle whose
                    ' tip touches the first row line at the column x.
                    g.FillRectangle(Brushes.Green, CInt(Med_ComprimentoPerfilH) - 3, 0, 6, CInt(Med_AlturaPerfilV11) - 3)
                    Dim pc1 As New PointF(CInt(Med_ComprimentoPerfilH) + 3, CInt(Med_AlturaPerfilV11) - 3)
                    Dim pc2 As New PointF(CInt(Med_ComprimentoPerfilH) - 3, CInt(Med_AlturaPerfilV11) - 3)
                    Dim pc3 As New PointF(CInt(Med_ComprimentoPerfilH), CInt(Med_AlturaPerfilV11))
                    Dim aPc As PointF() = New PointF() {pc1, pc2, pc3}
                    'Desenha a seta em baixo da Letra C
                    g.FillPolygon(Brushes.Green, aPc, System.Drawing.Drawing2D.FillMode.Alternate)
                End If

                '------------------------------------------------------------------------
                'Visualiza os separadores D (Linhas Perfil)
                For c1 = 0 To NPerfilAlt.Value - 1
                    ' For each row c1, this pass walks every column l1. H2 restarts at the first
                    ' column so each walk begins at the left, and V33 holds the current row y.
                    l1 = 0

                    Med_ComprimentoPerfilH2 = Med_ComprimentoPerfilH1

                    For l1 = 0 To NPerfilLarg.Value - 1
                        If chkD.CheckState = CheckState.Checked Then
                            If c1 < Int(NPerfilAlt.Value) - 1 Then
                                ' D segments join row c1 to row c1 + 1, so only rows before the
                                ' last get one. This matches the count (NPerfilAlt - 1) *
                                ' NPerfilLarg below. The blue band starts 4 pixels below the row,
                                ' is pitch - 7 high and 7 wide, centred on the column.
                                g.FillRectangle(Brushes.Blue, CInt(Med_ComprimentoPerfilH2) - 3, CInt(Med_AlturaPerfilV33) + 4, 7, CInt(Med_AlturaPerfilV1) - 7)
                                ' Places the D label beside the column, halfway between the two
                                ' rows.
                                g.DrawString("D", F, Brushes.DarkRed, CInt(Med_ComprimentoPerfilH2) + 2, CInt(Med_AlturaPerfilV33) + CInt(Med_AlturaPerfilV1) / 2)

                                'Desenha a seta de cima da Letra D
                                Dim pd1 As New PointF(CInt(Med_ComprimentoPerfilH2) + 3, CInt(Med_AlturaPerfilV33) + 4)
                                ' The triangle's base is 4 pixels below the row and its tip sits
                                ' on the row line, so the top of the segment points at the
                                ' separator above it.
                                Dim pd2 As New PointF(CInt(Med_ComprimentoPerfilH2) - 3, CInt(Med_AlturaPerfilV33) + 4)
                                Dim pd3 As New PointF(CInt(Med_ComprimentoPerfilH2), CInt(Med_AlturaPerfilV33))
                                Dim aPd As PointF() = New PointF() {pd1, pd2, pd3}
                                g.FillPolygon(Brushes.Blue, aPd, System.Drawing.Drawing2D.FillMode.Alternate)
                            End If

                            'Desenha a seta de baixo da Letra D
                            If c1 > 0 Then
                                ' Rows after the first get a triangle with its base 4 pixels above
                                ' the row line and its tip on it. It closes the segment coming
                                ' down from the row above.
                                Dim pe3 As New PointF(CInt(Med_ComprimentoPerfilH2), CInt(Med_AlturaPerfilV33))
                                Dim pe1 As New PointF(CInt(Med_ComprimentoPerfilH2) - 3, CInt(Med_AlturaPerfilV33) - 4)
                                Dim pe2 As New PointF(CInt(Med_ComprimentoPerfilH2) + 3, CInt(Med_AlturaPerfilV33) - 4)
                                Dim aPe As PointF() = New PointF() {pe1, pe2, pe3}
                                g.FillPolygon(Brushes.Blue, aPe, System.Drawing.Drawing2D.FillMode.Alternate)
                            End If
                        Else
                            If c1 < Int(NPerfilAlt.Value) - 1 Then
                                ' When D is not checked, two black lines at x - 3 and x + 3 run
                                ' from 4 pixels below the row to 3 pixels above the next one.
                                g.DrawLine(PerfilD, CInt(Med_ComprimentoPerfilH2) - 3, CInt(Med_AlturaPerfilV33) + 4, CInt(Med_ComprimentoPerfilH2) - 3, CInt(Med_AlturaPerfilV33) + CInt(Med_AlturaPerfilV22) - 3)
                                g.DrawLine(PerfilD, CInt(Med_ComprimentoPerfilH2) + 3, CInt(Med_AlturaPerfilV33) + 4, CInt(Med_ComprimentoPerfilH2) + 3, CInt(Med_AlturaPerfilV33) + CInt(Med_AlturaPerfilV22) - 3)
                            End If

                            If c1 < Int(NPerfilAlt.Value) - 1 Then
                                g.DrawString("D", F, Brushes.DarkRed, CInt(Med_ComprimentoPerfilH2) + 2, CInt(Med_AlturaPerfilV33) + CInt(Med_AlturaPerfilV1) / 2)
                            End If
                        End If

                        ' Steps one column right before drawing the next D segment on the same
                        ' row.
                        Med_ComprimentoPerfilH2 = Med_ComprimentoPerfilH1 + Med_ComprimentoPerfilH2
                    Next
                    ' Steps down one row after the row's columns are drawn.
                    Med_AlturaPerfilV33 = Med_AlturaPerfilV22 + Med_AlturaPerfilV33
                Next

                'Separador C: parte de baixo
                If chkC.CheckState = CheckState.Checked Then
                    ' The bottom C piece mirrors the top one. The last row sits at Height - pitch,
                    ' so the band runs from 3 pixels below it to the bottom edge, with the label
                    ' centred in the bottom cell.
                    g.DrawString("C", F, Brushes.DarkRed, CInt(Med_ComprimentoPerfilH) + 1, Painel.Height - CInt(Med_AlturaPerfilV11) / 2 - 6)
                    g.FillRectangle(Brushes.Green, CInt(Med_ComprimentoPerfilH) - 3, Painel.Height - CInt(Med_AlturaPerfilV11) + 3, 7, CInt(Med_AlturaPerfilV11))
                    Dim pf1 As New PointF(CInt(Med_ComprimentoPerfilH) + 3, Painel.Height - CInt(Med_AlturaPerfilV11) + 3)
                    Dim pf2 As New PointF(CInt(Med_ComprimentoPerfilH) - 3, Painel.Height - CInt(Med_AlturaPerfilV11) + 3)
                    ' This triangle's tip lies on the last row line and its base is 3 pixels
                    ' below, pointing up at the separator.
                    Dim pf3 As New PointF(CInt(Med_ComprimentoPerfilH), Painel.Height - CInt(Med_AlturaPerfilV11))
                    Dim aPf As PointF() = New PointF() {pf1, pf2, pf3}
                    'Desenha a seta em cima da Letra C
                    g.FillPolygon(Brushes.Green, aPf, System.Drawing.Drawing2D.FillMode.Alternate)
                Else
                    ' When C is not checked, thin lines at x - 3 and x + 3 run from just below the
                    ' last row to the bottom edge.
                    g.DrawLine(PerfilC, CInt(Med_ComprimentoPerfilH) - 3, Painel.Height - CInt(Med_AlturaPerfilV11) + 3, CInt(Med_ComprimentoPerfilH) - 3, Painel.Height)
                    g.DrawLine(PerfilC, CInt(Med_ComprimentoPerfilH) + 3, Painel.Height - CInt(Med_AlturaPerfilV11) + 3, CInt(Med_ComprimentoPerfilH) + 3, Painel.Height)
                End If
                g.DrawString("C", F, Brushes.DarkRed, CInt(Med_ComprimentoPerfilH) + 1, Painel.Height - CInt(Med_AlturaPerfilV11) / 2 - 6)
            End If
            ' The bottom C label is drawn on every column pass, including the case with no rows
            ' where only the full-height band exists.
            g.DrawString("C", F, Brushes.DarkRed, CInt(Med_ComprimentoPerfilH) + 1, Painel.Height - CInt(Med_AlturaPerfilV11) / 2 - 6)

            ' After the reset, Med_ComprimentoPerfilV still holds the column pitch, so H moves one
            ' column right, e.g. 100, 200, 300.
            Med_ComprimentoPerfilH = Med_ComprimentoPerfilV + Med_ComprimentoPerfilH
        Next

        ' The graphics object and the pens are released once all drawing is done. Bitmap b is kept
        ' because it becomes the picture box image.
        g.Dispose()
        PerfilA.Dispose()
        PerfilB.Dispose()
        PerfilC.Dispose()
        PerfilD.Dispose()

        'Mostra o desenho no PictureBox
        Dim oldImage As Image = Painel.Image
        ' The new bitmap is assigned before the previous one is disposed, so Painel never holds an
        ' image that has already been released. On the first call there is no old image to
        ' dispose.
        Painel.Image = b
        If oldImage IsNot Nothing Then oldImage.Dispose()

        '******************************************************************************************************************************************************************
        'Calcula as medidas e quantidades dos perfis
        If Get_Desconta_Topos() = True Then
            ' If Get_Desconta_Topos returns True, both cross discounts come from
            ' Get_Medida_Cruzeta for the selected profile code. Otherwise only the C discount does
            ' and F is 0, so the first set of lengths gets no per-cross deduction.
            Desconto_Cruzetas_F = Get_Medida_Cruzeta(Cod_PerfilComboBox.Text)
            Desconto_Cruzetas_C = Get_Medida_Cruzeta(Cod_PerfilComboBox.Text)
        Else
            Desconto_Cruzetas_F = 0
            Desconto_Cruzetas_C = Get_Medida_Cruzeta(Cod_PerfilComboBox.Text)
        End If

        ' The four branches split on which counts are zero. Each branch fills both sets of text
        ' boxes: the set without a suffix and the set ending in 2.
        If NPerfilLarg.Value = 0 And NPerfilAlt.Value > 0 Then
            Med_BTextBox.Text = "0"
            Med_DTextBox.Text = "0"
            ' With only rows, A pieces run the full width, so their length is LargVD minus
            ' Desconto_Topos and their count equals NPerfilAlt. B, C and D are all zero.
            Med_ATextBox.Text = CDbl(LargVD) - CDbl(Desconto_Topos) & " mm"
            Med_CTextBox.Text = "0"
            Quant_ATextBox.Text = NPerfilAlt.Value.ToString()
            Quant_BTextBox.Text = "0"
            Quant_CTextBox.Text = "0"
            Quant_DTextBox.Text = "0"
            Med_B2TextBox.Text = "0"
            Med_D2TextBox.Text = "0"
            ' The second set deducts a fixed 22.0 in place of Desconto_Topos. Example: LargVD =
            ' 1000 gives "978 mm".
            Med_A2TextBox.Text = (LargVD - 22.0) & " mm"
            Med_C2TextBox.Text = "0"
            Quant_A2TextBox.Text = NPerfilAlt.Value.ToString()
            Quant_B2TextBox.Text = "0"
            Quant_C2TextBox.Text = "0"
            Quant_D2TextBox.Text = "0"
            btnOK.Enabled = True
        ElseIf NPerfilLarg.Value > 0 And NPerfilAlt.Value = 0 Then
            Med_BTextBox.Text = "0"
            Med_DTextBox.Text = "0"
            Med_ATextBox.Text = "0"
            ' With only columns, this is the mirror case: C pieces run the full height AltVD minus
            ' Desconto_Topos, one per column.
            Med_CTextBox.Text = CDbl(AltVD) - CDbl(Desconto_Topos) & " mm"
            Quant_ATextBox.Text = "0"
            Quant_BTextBox.Text = "0"
            Quant_CTextBox.Text = NPerfilLarg.Value.ToString()
            Quant_DTextBox.Text = "0"
            Med_B2TextBox.Text = "0"
            Med_D2TextBox.Text = "0"
            Med_A2TextBox.Text = "0"
            Med_C2TextBox.Text = (AltVD - 22.0) & " mm"
            Quant_A2TextBox.Text = "0"
            Quant_B2TextBox.Text = "0"
            Quant_C2TextBox.Text = NPerfilLarg.Value.ToString()
            Quant_D2TextBox.Text = "0"
            btnOK.Enabled = True
        ElseIf NPerfilLarg.Value > 0 And NPerfilAlt.Value > 0 Then
            ' The width left after Desconto_Topos and one cross discount per column is shared
            ' among NPerfilLarg + 1 cells. Example: LargVD 1000, Desconto_Topos 20,
            ' Desconto_Cruzetas_F 10 and 3 columns give (1000 - 20 - 30) / 4 = 237.5 mm.
            Dim Med_Largura As Double = (CDbl(LargVD) - CDbl(Desconto_Topos) - Desconto_Cruzetas_F * CDbl(NPerfilLarg.Value)) / (CDbl(NPerfilLarg.Value) + 1)
            ' The height is split the same way, across NPerfilAlt + 1 cells with one cross
            ' discount per row.
            Dim Med_Altura As Double = (CDbl(AltVD) - CDbl(Desconto_Topos) - Desconto_Cruzetas_F * CDbl(NPerfilAlt.Value)) / (CDbl(NPerfilAlt.Value) + 1)

            ' Values are rounded to 3 decimals with midpoints away from zero. A and B share the
            ' cell width, while C and D share the cell height.
            Med_BTextBox.Text = Math.Round(Med_Largura, 3, MidpointRounding.AwayFromZero) & " mm"
            Med_DTextBox.Text = Math.Round(Med_Altura, 3, MidpointRounding.AwayFromZero) & " mm"
            Med_ATextBox.Text = Math.Round(Med_Largura, 3, MidpointRounding.AwayFromZero) & " mm"
            Med_CTextBox.Text = Math.Round(Med_Altura, 3, MidpointRounding.AwayFromZero) & " mm"
            ' A and C counts are doubled because each row has an end piece on the left and right,
            ' and each column one at the top and bottom. B and D count the inner segments.
            ' Example: 2 rows and 3 columns give A = 4, B = 4, C = 6 and D = 3.
            Quant_ATextBox.Text = NPerfilAlt.Value * 2
            Quant_BTextBox.Text = (NPerfilLarg.Value - 1) * NPerfilAlt.Value
            Quant_CTextBox.Text = CDbl(NPerfilLarg.Value) * 2
            Quant_DTextBox.Text = (NPerfilAlt.Value - 1) * NPerfilLarg.Value

            ' A count comes out "0" when, for example, a single column makes B = (1 - 1) *
            ' NPerfilAlt, or a single row does the same to D. That piece type's length is then
            ' shown as 0 as well.
            If Quant_ATextBox.Text = "0" Then
                Med_ATextBox.Text = "0"
            End If
            If Quant_BTextBox.Text = "0" Then
                Med_BTextBox.Text = "0"
            End If
            If Quant_CTextBox.Text = "0" Then
                Med_CTextBox.Text = "0"
            End If
            If Quant_DTextBox.Text = "0" Then
                Med_DTextBox.Text = "0"
            End If

            ' The second set uses the fixed 22.0 in place of Desconto_Topos and
            ' Desconto_Cruzetas_C in place of F. Example: LargVD 1000, C discount 10 and 3 columns
            ' give (1000 - 22 - 30) / 4 = 237 mm.
            Med_Largura = (LargVD - 22.0 - Desconto_Cruzetas_C * CDbl(NPerfilLarg.Value)) / (CDbl(NPerfilLarg.Value) + 1)
            Med_Altura = (AltVD - 22.0 - Desconto_Cruzetas_C * CDbl(NPerfilAlt.Value)) / (CDbl(NPerfilAlt.Value) + 1)

            Med_B2TextBox.Text = Math.Round(Med_Largura, 3, MidpointRounding.AwayFromZero) & " mm"
            Med_D2TextBox.Text = Math.Round(Med_Altura, 3, MidpointRounding.AwayFromZero) & " mm"
            Med_A2TextBox.Text = Math.Round(Med_Largura, 3, MidpointRounding.AwayFromZero) & " mm"
            Med_C2TextBox.Text = Math.Round(Med_Altura, 3, MidpointRounding.AwayFromZero) & " mm"
            Quant_A2TextBox.Text = NPerfilAlt.Value * 2
            Quant_B2TextBox.Text = (NPerfilLarg.Value - 1) * NPerfilAlt.Value
            Quant_C2TextBox.Text = CDbl(NPerfilLarg.Value) * 2
            Quant_D2TextBox.Text = (NPerfilAlt.Value - 1) * NPerfilLarg.Value

            ' The second set gets the same zeroing rule: a piece type with a zero count shows a
            ' zero length.
            If Quant_A2TextBox.Text = "0" Then
                Med_A2TextBox.Text = "0"
            End If
            If Quant_B2TextBox.Text = "0" Then
                Med_B2TextBox.Text = "0"
            End If
            If Quant_C2TextBox.Text = "0" Then
                Med_C2TextBox.Text = "0"
            End If
            If Quant_D2TextBox.Text = "0" Then
                Med_D2TextBox.Text = "0"
            End If
            btnOK.Enabled = True
        ElseIf NPerfilLarg.Value = 0 And NPerfilAlt.Value = 0 Then
            ' With no rows and no columns there is nothing to cut, so every box shows 0.
            Med_BTextBox.Text = "0"
            Med_DTextBox.Text = "0"
            Med_ATextBox.Text = "0"
            Med_CTextBox.Text = "0"
            Quant_ATextBox.Text = "0"
            Quant_BTextBox.Text = "0"
            Quant_CTextBox.Text = "0"
            Quant_DTextBox.Text = "0"
            Med_B2TextBox.Text = "0"
            Med_D2TextBox.Text = "0"
            Med_A2TextBox.Text = "0"
            Med_C2TextBox.Text = "0"
            Quant_A2TextBox.Text = "0"
            Quant_B2TextBox.Text = "0"
            Quant_C2TextBox.Text = "0"
            Quant_D2TextBox.Text = "0"
            ' This is the only branch that disables btnOK; each of the other three enables it.
            btnOK.Enabled = False
        End If

    End Sub

#End Region


End Class
