' Draws an optimisation report for the current lot in up to four sections, each chosen by a
' checkbox: a lot summary of the lines to cut, a list of used sheets with their unused share, one
' detailed page per sheet with its scaled cutting drawing and piece table, and a page of
' total-optimisation headings. Material name, thickness and weight are read once from Produtos by
' the product code in val_C_Descricao, and every section that prints the material block reuses
' them. Sheet geometry comes from draw_Dll's sheet list, reached through indexListaDeChapas. Piece
' data comes from inf_vidros and draw_Dll.Lpedidos, both keyed by each placed piece's external ID.
' Sections are separated by PrntDoc3.NextPage, which is called only when an earlier section was
' drawn, and every position is a fixed page coordinate shifted by MrgX and, inside the drawing, by
' MrgY.
Imports Funcoes_Globais.Funcoes_Campos
Imports Funcoes_Globais.Funcoes_Datas
Imports DevComponents.DotNetBar
Imports System.Drawing.Printing
Imports Funcoes_Globais
Imports System.Drawing.Drawing2D
Imports DevComponents.DotNetBar.SuperGrid.Style
Imports FensaRia
Imports System.Drawing.Text

Partial Class Optimizacao
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Imprimir"


    ''' <summary>
    ''' Draws the report onto e.Graphics in a fixed order: the lot summary (ChkRPecas_Lote), the
    ''' used-sheet list (ChkRChapas_Usadas), one detailed page per sheet (ChkRChapas_C_Detalhe) and
    ''' the total-optimisation block (ChkROptimizacaoTotal). Each later section calls
    ''' PrntDoc3.NextPage first only if an earlier one was selected, so a report with a single
    ''' section starts at the top of the page. Every section that prints the plan block reads
    ''' View_MaquinasDataGridView.CurrentRow, so a machine row must be current before printing
    ''' starts.
    ''' </summary>
    Private Sub PrntDoc3_PrintPages(ByVal sender As Object, ByRef e As System.Drawing.Printing.PrintPageEventArgs) Handles PrntDoc3.PrintPages
        ' These three values stay empty strings unless the product lookup below succeeds. The
        ' lookup runs once, and every section that prints the material block reuses its results.
        Dim nomemat As String = ""
        Dim espessmat As String = ""
        Dim pesomat As String = ""
        ' Declared outside the Try so the Finally block can close the same connection. The
        ' waste-parameter lookup in the used-sheet section later assigns a fresh SqlConnection to
        ' it.
        Dim conn As SqlClient.SqlConnection = Nothing
        Dim connString As String = My.Settings.BrirobexConnectionString

        ' The scrap-keeping settings for TipoVD are read once here and used only when the detailed
        ' sheet pages fill waste areas. The two minimum sizes stay as text and go through CDbl
        ' only at the moment of comparison, and only when the keep flag is True. With the flag
        ' set, they must therefore hold numeric text or the comparison throws.
        Dim vFlGuardaRetaoCfg = Funcoes_Partilhadas.Verifica_Guarda_Retalhos(TipoVD, Nothing)
        Dim vFlGuardaRetao As Boolean = vFlGuardaRetaoCfg
        Dim vLarguraMinRetao As String = Funcoes_Partilhadas.Verifica_Largura_Min_Retalhos(TipoVD, Nothing)
        Dim vAlturaMinRetao As String = Funcoes_Partilhadas.Verifica_Altura_Min_Retalhos(TipoVD, Nothing)

        'Vai buscar informações à BD relativançente ao material porque está a ser usado para obter as peças
        Try
            conn = New SqlClient.SqlConnection(connString)
            Dim cmd As New SqlClient.SqlCommand
            ' The single @codigo parameter, bound to val_C_Descricao, stays on the command while
            ' CommandText is swapped. All three SELECTs therefore filter on the same product code
            ' without re-adding the parameter.
            cmd.Parameters.AddWithValue("@codigo", val_C_Descricao)
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "SELECT Top 1 Descricao FROM Produtos WHERE codigo = @codigo"
            cmd.Connection = conn
            ' One open connection serves the three scalar reads. Any exception, such as a failed
            ' open or a value that can't convert to String, jumps to the empty Catch. The
            ' remaining reads are then skipped and their variables keep their earlier values.
            conn.Open()
            ' ExecuteScalar returns the first column of the first row, and Top 1 limits the match
            ' to one product row. When no product has this code, the result is Nothing rather than
            ' an exception.
            nomemat = cmd.ExecuteScalar

            cmd.CommandType = CommandType.Text
            cmd.CommandText = "SELECT Top 1 Espessura FROM Produtos WHERE codigo = @codigo"
            cmd.Connection = conn
            espessmat = cmd.ExecuteScalar

            cmd.CommandType = CommandType.Text
            cmd.CommandText = "SELECT Top 1 Peso FROM Produtos WHERE codigo = @codigo"
            cmd.Connection = conn
            pesomat = cmd.ExecuteScalar
        Catch ex As Exception
        Finally
            ' Runs whether or not the reads succeeded, so the connection is released before any
            ' drawing starts.
            conn.Close()
        End Try

        ' Only the lot-summary section assigns this, from its row counter, so the value means
        ' something only there.
        Dim nposicoes As Integer

        'Relatório das Peças a Cortar
        If ChkRPecas_Lote.Checked Then

            'Cabeçalho
            e.Graphics.DrawString("GST Brirobex", HeadFont, Brushes.Black, 0 + MrgX, 0)
            e.Graphics.DrawString("Relatório de Optimização", SubTitleFont, Brushes.Black, 0 + MrgX, 20)
            ' The lot code is printed here as stored, while the used-sheet section removes every
            ' "/" first. For a value "A/B", this header shows "A/B" and that one shows "AB".
            e.Graphics.DrawString(CodLoteData, SubTitleFont, Brushes.Black, PrntDoc3.DefaultPageSettings.PaperSize.Width - 250 + MrgX, 20)
            e.Graphics.DrawLine(MyPenBlack, 0 + MrgX, 45, PrntDoc3.DefaultPageSettings.PaperSize.Width - 50 + MrgX, 45)

            'Plano de pedidos
            e.Graphics.FillRectangle(Brushes.LimeGreen, MrgX, 109, PrntDoc3.DefaultPageSettings.PaperSize.Width - (MrgX * 2), 20)
            e.Graphics.DrawString("PLANO DE PEDIDOS ", Titulo, Brushes.Black, MrgX, 110)
            e.Graphics.DrawString("Plano de  Pedidos: ", TabelaVidrosFont, Brushes.Black, MrgX, 130)
            e.Graphics.DrawString(val_C_planoPedido, TabelaVidrosFont, Brushes.Black, MrgX + 100, 130)
            e.Graphics.DrawString("Descrição: ", TabelaVidrosFont, Brushes.Black, MrgX, 150)
            e.Graphics.DrawString(val_C_Descricao, TabelaVidrosFont, Brushes.Black, MrgX + 100, 150)
            e.Graphics.DrawString("Data: ", TabelaVidrosFont, Brushes.Black, MrgX, 170)
            e.Graphics.DrawString(val_C_Data, TabelaVidrosFont, Brushes.Black, MrgX + 100, 170)
            e.Graphics.DrawString("Maquina: ", TabelaVidrosFont, Brushes.Black, MrgX, 190)
            ' The machine is shown as cells 1 and 2 of the grid's current row, joined by " / ". A
            ' grid with no current row leaves CurrentRow as Nothing, and this line then throws.
            e.Graphics.DrawString(View_MaquinasDataGridView.CurrentRow.Cells.Item(1).Value & " / " & View_MaquinasDataGridView.CurrentRow.Cells.Item(2).Value, TabelaVidrosFont, Brushes.Black, MrgX + 100, 190)

            'Informação do Material
            e.Graphics.FillRectangle(Brushes.LimeGreen, MrgX, 250, MrgX + 350, 20)
            e.Graphics.DrawString("MATERIAL ", Titulo, Brushes.Black, MrgX, 250)
            e.Graphics.DrawString("Material: ", TabelaVidrosFont, Brushes.Black, MrgX, 270)
            e.Graphics.DrawString(val_C_Descricao, TabelaVidrosFont, Brushes.Black, MrgX + 60, 270)
            e.Graphics.DrawString("Descrição: ", TabelaVidrosFont, Brushes.Black, MrgX, 290)
            e.Graphics.DrawString(nomemat, TabelaVidrosFont, Brushes.Black, MrgX + 60, 290)
            e.Graphics.DrawString("Espessura: ", TabelaVidrosFont, Brushes.Black, MrgX, 310)
            ' Thickness gets a " mm" suffix here. Weight is printed bare in this section but gets
            ' " Kg" in the used-sheet section.
            e.Graphics.DrawString(espessmat & " mm", TabelaVidrosFont, Brushes.Black, MrgX + 60, 310)
            e.Graphics.DrawString("Peso : ", TabelaVidrosFont, Brushes.Black, MrgX, 330)
            e.Graphics.DrawString(pesomat, TabelaVidrosFont, Brushes.Black, MrgX + 60, 330)

            'Tabela das Peças
            e.Graphics.FillRectangle(Brushes.LimeGreen, MrgX, 360, PrntDoc3.DefaultPageSettings.PaperSize.Width - (MrgX * 2), 20)
            e.Graphics.DrawString("LISTAS DAS PEÇAS PARA CORTAR ", Titulo, Brushes.Black, MrgX + 250, 360)
            e.Graphics.DrawString("Pos. ", TabelaTitleFont, Brushes.Black, MrgX + 30, 380)
            e.Graphics.DrawString("Quant. ", TabelaTitleFont, Brushes.Black, MrgX + 115, 380)
            e.Graphics.DrawString("Largura ", TabelaTitleFont, Brushes.Black, MrgX + 235, 380)
            e.Graphics.DrawString("Altura ", TabelaTitleFont, Brushes.Black, MrgX + 335, 380)

            ' cont indexes linhas and counts the rows. contT is the y offset from the heading line
            ' at 380 and starts at 20, so the first row lands at 400, just under the rule drawn at
            ' 395.
            Dim cont As Integer = 0
            Dim contT As Integer = 20

            e.Graphics.DrawLine(MyPenBlack, 0 + MrgX, 395, PrntDoc3.DefaultPageSettings.PaperSize.Width - 75 + MrgX, 395)
            Dim conttotal As Integer = 0
            Dim areatotall As Double = 0

            ' Prints one row per entry from 0 to val_n_linhas - 1, each 20 units lower, so three
            ' lines print at y 400, 420 and 440. When val_n_linhas is 0 or less, the loop body
            ' never runs and all totals stay 0.
            While cont <= val_n_linhas - 1
                e.Graphics.DrawString(cont + 1, TabelaVidrosFont, Brushes.Black, MrgX + 40, 380 + contT)
                e.Graphics.DrawString(linhas(cont).Quantidade.ToString, TabelaVidrosFont, Brushes.Black, MrgX + 120, 380 + contT)
                e.Graphics.DrawString(linhas(cont).Med_X.ToString, TabelaVidrosFont, Brushes.Black, MrgX + 250, 380 + contT)
                e.Graphics.DrawString(linhas(cont).Med_Y.ToString, TabelaVidrosFont, Brushes.Black, MrgX + 350, 380 + contT)
                ' The quantity goes through Int, which drops any fractional part from the piece
                ' count. The area on the next line multiplies by the full quantity.
                conttotal += Int(linhas(cont).Quantidade.ToString)
                areatotall += ((linhas(cont).Med_X * linhas(cont).Med_Y) / 1000) * (linhas(cont).Quantidade)
                cont += 1
                contT += 20
            End While

            areatotall = areatotall / 1000

            ' After the loop, cont equals the number of rows printed (val_n_linhas when positive).
            ' The position count is therefore the number of distinct lines, while conttotal holds
            ' the summed quantities.
            nposicoes = cont

            ' The summary column reuses the heights of the plan block, with labels at x offset 450
            ' and values at 600. areatotall is drawn without rounding, so it prints with however
            ' many decimals the Double carries.
            e.Graphics.DrawString("RESUMO DAS PEÇAS ", Titulo, Brushes.Black, MrgX + 450, 110)
            e.Graphics.DrawString("Número de Peças: ", TabelaVidrosFont, Brushes.Black, MrgX + 450, 130)
            e.Graphics.DrawString(conttotal, TabelaVidrosFont, Brushes.Black, MrgX + 600, 130)
            e.Graphics.DrawString("Número de Posições: ", TabelaVidrosFont, Brushes.Black, MrgX + 450, 150)
            e.Graphics.DrawString(nposicoes, TabelaVidrosFont, Brushes.Black, MrgX + 600, 150)
            e.Graphics.DrawString("Área Total: ", TabelaVidrosFont, Brushes.Black, MrgX + 450, 170)
            e.Graphics.DrawString(areatotall, TabelaVidrosFont, Brushes.Black, MrgX + 600, 170)
            e.Graphics.DrawString("Número de Chapas: ", TabelaVidrosFont, Brushes.Black, MrgX + 450, 190)
            ' NoUsedSheets is also the loop bound of both sheet sections below, so this count
            ' matches the number of rows and detailed pages they produce.
            e.Graphics.DrawString(NoUsedSheets, TabelaVidrosFont, Brushes.Black, MrgX + 600, 190)

        End If ' Fim do relatório de peças ao Lote

        ' Lists each used sheet with its unused share. The page break below fires only when the
        ' lot summary was drawn before it.
        If ChkRChapas_Usadas.Checked Then
            'Quebra de página e impressão das Chapas Usadas (Coordenadas de Desperdício)
            If ChkRPecas_Lote.Checked Then PrntDoc3.NextPage()

            'Desperdícios Reutilizáveis
            Dim ReuXa As String = ""
            Dim ReuYa As String = ""
            Dim ReuXb As String = ""
            Dim ReuYb As String = ""
            Dim distmin As String = ""
            Dim tx As String = ""
            Dim ty As String = ""
            Dim desx As String = ""
            Dim desy As String = ""

            'Vai buscar informações à BD relativançente ao material porque está a ser usado para obter as peças
            Try
                ' A new connection is assigned to conn. The earlier one was already closed in the
                ' first Finally, so this block opens and closes only its own.
                conn = New SqlClient.SqlConnection(connString)
                Dim cmd As New SqlClient.SqlCommand
                ' As in the first lookup, one parameter serves every query and only CommandText
                ' changes between reads. A failure in any read skips the rest and leaves them as
                ' empty strings.
                cmd.Parameters.AddWithValue("@codigo", val_C_Descricao)
                cmd.CommandType = CommandType.Text
                cmd.CommandText = "SELECT Top 1 Recorte_X1 FROM Produtos WHERE codigo = @codigo"
                cmd.Connection = conn
                conn.Open()
                ReuXa = cmd.ExecuteScalar

                cmd.CommandType = CommandType.Text
                cmd.CommandText = "SELECT Top 1 Recorte_Y1 FROM Produtos WHERE codigo = @codigo"
                cmd.Connection = conn
                ReuYa = cmd.ExecuteScalar

                cmd.CommandType = CommandType.Text
                cmd.CommandText = "SELECT Top 1 Recorte_X2 FROM Produtos WHERE codigo = @codigo"
                cmd.Connection = conn
                ReuXb = cmd.ExecuteScalar

                cmd.CommandType = CommandType.Text
                cmd.CommandText = "SELECT Top 1 Recorte_Y2 FROM Produtos WHERE codigo = @codigo"
                cmd.Connection = conn
                ReuYb = cmd.ExecuteScalar

                cmd.CommandType = CommandType.Text
                cmd.CommandText = "SELECT Top 1 Distancia_Min FROM Produtos WHERE codigo = @codigo"
                cmd.Connection = conn
                distmin = cmd.ExecuteScalar

                cmd.CommandType = CommandType.Text
                cmd.CommandText = "SELECT Top 1 Tansv_x FROM Produtos WHERE codigo = @codigo"
                cmd.Connection = conn
                tx = cmd.ExecuteScalar

                cmd.CommandType = CommandType.Text
                cmd.CommandText = "SELECT Top 1 Tansv_y FROM Produtos WHERE codigo = @codigo"
                cmd.Connection = conn
                ty = cmd.ExecuteScalar

                cmd.CommandType = CommandType.Text
                cmd.CommandText = "SELECT Top 1 Desoerducio_x FROM Produtos WHERE codigo = @codigo"
                cmd.Connection = conn
                desx = cmd.ExecuteScalar

                cmd.CommandType = CommandType.Text
                cmd.CommandText = "SELECT Top 1 Desoerducio_y FROM Produtos WHERE codigo = @codigo"
                cmd.Connection = conn
                desy = cmd.ExecuteScalar
            Catch ex As Exception
            Finally
                conn.Close()
            End Try

            'Cabeçalho
            e.Graphics.DrawString("GST Brirobex", HeadFont, Brushes.Black, 0 + MrgX, 0)
            e.Graphics.DrawString("Relatório de Optimização", SubTitleFont, Brushes.Black, 0 + MrgX, 20)
            ' Every "/" is stripped from the lot code in this section's headers, including the
            ' continuation-page headers inside the loop below.
            e.Graphics.DrawString(CodLoteData.Replace("/", ""), SubTitleFont, Brushes.Black, PrntDoc3.DefaultPageSettings.PaperSize.Width - 250 + MrgX, 20)
            e.Graphics.FillRectangle(Brushes.LimeGreen, MrgX, 109, PrntDoc3.DefaultPageSettings.PaperSize.Width - (MrgX * 2), 20)

            'Plano de Pedidos
            e.Graphics.DrawString("PLANO DE PEDIDOS ", Titulo, Brushes.Black, MrgX, 110)
            e.Graphics.DrawString("Plano de  Pedidos: ", TabelaVidrosFont, Brushes.Black, MrgX, 130)
            e.Graphics.DrawString(val_C_planoPedido, TabelaVidrosFont, Brushes.Black, MrgX + 100, 130)
            e.Graphics.DrawString("Descrição: ", TabelaVidrosFont, Brushes.Black, MrgX, 150)
            e.Graphics.DrawString(val_C_Descricao, TabelaVidrosFont, Brushes.Black, MrgX + 100, 150)
            e.Graphics.DrawString("Data: ", TabelaVidrosFont, Brushes.Black, MrgX, 170)
            e.Graphics.DrawString(val_C_Data, TabelaVidrosFont, Brushes.Black, MrgX + 100, 170)
            e.Graphics.DrawString("Maquina: ", TabelaVidrosFont, Brushes.Black, MrgX, 190)
            e.Graphics.DrawString(View_MaquinasDataGridView.CurrentRow.Cells.Item(1).Value & " / " & View_MaquinasDataGridView.CurrentRow.Cells.Item(2).Value, TabelaVidrosFont, Brushes.Black, MrgX + 100, 190)

            'Informação do Material
            e.Graphics.FillRectangle(Brushes.LimeGreen, MrgX, 250, MrgX + 350, 20)
            e.Graphics.DrawString("MATERIAL ", Titulo, Brushes.Black, MrgX, 250)
            e.Graphics.DrawString("Material: ", TabelaVidrosFont, Brushes.Black, MrgX, 270)
            e.Graphics.DrawString(val_C_Descricao, TabelaVidrosFont, Brushes.Black, MrgX + 60, 270)
            e.Graphics.DrawString("Descrição: ", TabelaVidrosFont, Brushes.Black, MrgX, 290)
            e.Graphics.DrawString(nomemat, TabelaVidrosFont, Brushes.Black, MrgX + 60, 290)
            e.Graphics.DrawString("Espessura: ", TabelaVidrosFont, Brushes.Black, MrgX, 310)
            e.Graphics.DrawString(espessmat & " mm", TabelaVidrosFont, Brushes.Black, MrgX + 60, 310)
            e.Graphics.DrawString("Peso : ", TabelaVidrosFont, Brushes.Black, MrgX, 330)
            e.Graphics.DrawString(pesomat & " Kg", TabelaVidrosFont, Brushes.Black, MrgX + 60, 330)

            'Parâmetros do material
            e.Graphics.DrawString("PARÂMETROS MATERIAL ", Titulo, Brushes.Black, MrgX + 450, 110)
            ' The parameter column puts labels at x offset 450 and values at 550, stepping 20 down
            ' from 130 to 290. The two waste values are printed without a unit; the others get "
            ' mm".
            e.Graphics.DrawString("Rec. X1: ", TabelaVidrosFont, Brushes.Black, MrgX + 450, 130)
            e.Graphics.DrawString(ReuXa & " mm", TabelaVidrosFont, Brushes.Black, MrgX + 550, 130)
            e.Graphics.DrawString("Rec. Y1:", TabelaVidrosFont, Brushes.Black, MrgX + 450, 150)
            e.Graphics.DrawString(ReuYa & " mm", TabelaVidrosFont, Brushes.Black, MrgX + 550, 150)
            e.Graphics.DrawString("Rec. X2: ", TabelaVidrosFont, Brushes.Black, MrgX + 450, 170)
            e.Graphics.DrawString(ReuXb & " mm", TabelaVidrosFont, Brushes.Black, MrgX + 550, 170)
            e.Graphics.DrawString("Rec. Y2: ", TabelaVidrosFont, Brushes.Black, MrgX + 450, 190)
            e.Graphics.DrawString(ReuYb & " mm", TabelaVidrosFont, Brushes.Black, MrgX + 550, 190)
            e.Graphics.DrawString("Distancia Minima: ", TabelaVidrosFont, Brushes.Black, MrgX + 450, 210)
            e.Graphics.DrawString(distmin & " mm", TabelaVidrosFont, Brushes.Black, MrgX + 550, 210)
            e.Graphics.DrawString("Tr. X: ", TabelaVidrosFont, Brushes.Black, MrgX + 450, 230)
            e.Graphics.DrawString(tx & " mm", TabelaVidrosFont, Brushes.Black, MrgX + 550, 230)
            e.Graphics.DrawString("Tr. Y: ", TabelaVidrosFont, Brushes.Black, MrgX + 450, 250)
            e.Graphics.DrawString(ty & " mm", TabelaVidrosFont, Brushes.Black, MrgX + 550, 250)
            e.Graphics.DrawString("Desperdicio X: ", TabelaVidrosFont, Brushes.Black, MrgX + 450, 270)
            e.Graphics.DrawString(desx, TabelaVidrosFont, Brushes.Black, MrgX + 550, 270)
            e.Graphics.DrawString("Desperdicio Y: ", TabelaVidrosFont, Brushes.Black, MrgX + 450, 290)
            e.Graphics.DrawString(desy, TabelaVidrosFont, Brushes.Black, MrgX + 550, 290)

            'Lista das Peças
            e.Graphics.FillRectangle(Brushes.LimeGreen, MrgX, 360, PrntDoc3.DefaultPageSettings.PaperSize.Width - (MrgX * 2), 20)
            e.Graphics.DrawString("LISTA DAS PEÇAS PARA CORTAR ", Titulo, Brushes.Black, MrgX + 250, 360)
            e.Graphics.DrawString("Pos. ", TabelaTitleFont, Brushes.Black, MrgX + 40, 380)
            e.Graphics.DrawString("Med. X ", TabelaTitleFont, Brushes.Black, MrgX + 120, 380)
            e.Graphics.DrawString("Med. Y ", TabelaTitleFont, Brushes.Black, MrgX + 200, 380)
            e.Graphics.DrawString("Desp. Tot. ", TabelaTitleFont, Brushes.Black, MrgX + 300, 380)
            e.Graphics.DrawString("Área Desp.", TabelaTitleFont, Brushes.Black, MrgX + 400, 380)

            ' cont is the row offset added to contT, the table's base y. Each sheet adds 20, so on
            ' the first page the rows start at 400.
            Dim cont As Integer = 20
            Dim contT As Integer = 380
            ' dprg records that the first continuation page has been started, which switches the
            ' break test from 760 to 1040.
            Dim dprg As Boolean = False
            Dim x As Integer


            For x = 0 To NoUsedSheets - 1
                ' On the first page cont runs 20, 40, … 740, so 37 sheets fit at y 400 to 1120
                ' before this test fires on the 38th. The continuation header is then redrawn and
                ' the column titles move up to y 110.
                If cont = 760 And Not dprg Then
                    'Cabeçalho desta impressão na 2ª página
                    PrntDoc3.NextPage()
                    dprg = True
                    cont = 20
                    contT = 110
                    e.Graphics.DrawString("GST Brirobex", HeadFont, Brushes.Black, 0 + MrgX, 0)
                    e.Graphics.DrawString("Relatório de Optimização", SubTitleFont, Brushes.Black, 0 + MrgX, 20)
                    e.Graphics.DrawString(CodLoteData.Replace("/", ""), SubTitleFont, Brushes.Black, PrntDoc3.DefaultPageSettings.PaperSize.Width - 250 + MrgX, 20)
                    e.Graphics.FillRectangle(Brushes.LimeGreen, MrgX, 80, PrntDoc3.DefaultPageSettings.PaperSize.Width - (MrgX * 2), 20)
                    e.Graphics.DrawString("LISTA DAS PEÇAS PARA CORTAR ", Titulo, Brushes.Black, MrgX + 250, 80)
                    e.Graphics.DrawString("Pos. ", TabelaTitleFont, Brushes.Black, MrgX + 40, contT)
                    e.Graphics.DrawString("Med. X ", TabelaTitleFont, Brushes.Black, MrgX + 120, contT)
                    e.Graphics.DrawString("Med. Y ", TabelaTitleFont, Brushes.Black, MrgX + 200, contT)
                    e.Graphics.DrawString("Desp. Tot. ", TabelaTitleFont, Brushes.Black, MrgX + 300, contT)
                    e.Graphics.DrawString("Área Desp.", TabelaTitleFont, Brushes.Black, MrgX + 400, contT)
                ElseIf cont = 1040 And dprg Then
                    'Cabeçalho desta impressão nas restantes páginas a partir da 3ª
                    PrntDoc3.NextPage()
                    dprg = True
                    cont = 20
                    contT = 110
                    e.Graphics.DrawString("GST Brirobex", HeadFont, Brushes.Black, 0 + MrgX, 0)
                    e.Graphics.DrawString("Relatório de Optimização", SubTitleFont, Brushes.Black, 0 + MrgX, 20)
                    e.Graphics.DrawString(CodLoteData.Replace("/", ""), SubTitleFont, Brushes.Black, PrntDoc3.DefaultPageSettings.PaperSize.Width - 250 + MrgX, 20)
                    e.Graphics.FillRectangle(Brushes.LimeGreen, MrgX, 80, PrntDoc3.DefaultPageSettings.PaperSize.Width - (MrgX * 2), 20)
                    e.Graphics.DrawString("LISTA DAS PEÇAS PARA CORTAR ", Titulo, Brushes.Black, MrgX + 250, 80)
                    e.Graphics.DrawString("Pos. ", TabelaTitleFont, Brushes.Black, MrgX + 40, contT)
                    e.Graphics.DrawString("Med. X ", TabelaTitleFont, Brushes.Black, MrgX + 120, contT)
                    e.Graphics.DrawString("Med. Y ", TabelaTitleFont, Brushes.Black, MrgX + 200, contT)
                    e.Graphics.DrawString("Desp. Tot. ", TabelaTitleFont, Brushes.Black, MrgX + 300, contT)
                    e.Graphics.DrawString("Área Desp.", TabelaTitleFont, Brushes.Black, MrgX + 400, contT)
                End If

                ' indexListaDeChapas maps the report position x to the sheet's index in draw_Dll.
                ' Rows therefore follow that list's order rather than the raw sheet indices.
                Dim sh As SheetInfo = draw_Dll.infoSheet(draw_Dll.indexListaDeChapas(x))
                Dim yesb As Integer = sh.getEsbY()
                Dim xesb As Integer = sh.getEsbX()
                ' Both printed dimensions include the sheet's trim strips: length plus getEsbY,
                ' and width plus getEsbX. The detailed section later works with the bare length
                ' and width and adds the strips only when printing.
                Dim altura As Integer = sh.getLength + yesb
                Dim largura As Integer = sh.getWidth + xesb
                ' getCoveredSurface is treated as a percentage, so this is the uncovered share:
                ' 82.5 covered gives 17.5.
                Dim valoraprov As Double = 100 - sh.getCoveredSurface()
                ' The uncovered percentage is applied to the full area in square metres (the
                ' product divided by 1,000,000). A 3210 × 2250 sheet is 7.2225, and 17.5% of that
                ' is about 1.2639, printed as 1.26.
                Dim valorm2 As Double = ((valoraprov * ((altura * largura) / 1000000)) / 100)

                e.Graphics.DrawString((x + 1).ToString, TabelaVidrosFont, Brushes.Black, MrgX + 40, contT + cont)
                e.Graphics.DrawString(altura & " mm", TabelaVidrosFont, Brushes.Black, MrgX + 120, contT + cont)
                e.Graphics.DrawString(largura & " mm", TabelaVidrosFont, Brushes.Black, MrgX + 200, contT + cont)

                ' AwayFromZero rounds an exact half away from zero, so 0.125 prints as 0.13.
                ' Math.Round's default banker's rounding would give 0.12.
                e.Graphics.DrawString(Math.Round(valoraprov, 2, MidpointRounding.AwayFromZero) & "%", TabelaVidrosFont, Brushes.Black, MrgX + 300, contT + cont)
                e.Graphics.DrawString(Math.Round(valorm2, 2, MidpointRounding.AwayFromZero) & "m" & Chr(178), TabelaVidrosFont, Brushes.Black, MrgX + 400, contT + cont)
                cont += 20
            Next
        End If
        ' imgY is the vertical offset of the sheet drawing on each detailed page. Every waste,
        ' cut, strip and text position inside the drawing adds it, together with MrgY.
        Dim imgY As Integer = 220
        'Relatório das Chapas usadas no corte, de acordo com a máquina utilizada, com o detalhe das peças
        If ChkRChapas_C_Detalhe.Checked Then
            ' One page per sheet follows. A break is issued first only when the lot summary or the
            ' sheet list was printed.
            If ChkRPecas_Lote.Checked Or ChkRChapas_Usadas.Checked Then PrntDoc3.NextPage()

            For x As Integer = 0 To NoUsedSheets - 1
                Dim strNoOrdem As String

                Dim sh As SheetInfo = draw_Dll.infoSheet(draw_Dll.indexListaDeChapas(x))

                ' Unlike the sheet list, these are the bare sheet length and width without trim
                ' strips. The strips are added separately to positions and to the printed totals.
                Dim altura As Integer = sh.getLength
                Dim largura As Integer = sh.getWidth
                ' The drawing is bounded by 950 units along the length and 400 across the width,
                ' and the smaller factor is kept further down so both fit. For 3210 × 2250,
                ' 950/3210 ≈ 0.296 and 400/2250 ≈ 0.178, so aux becomes 0.178 and the sheet is
                ' drawn about 571 × 400.
                Dim aux As Single = (950 / altura)
                Dim aux2 As Single = (400 / largura)

                Dim numNotas As Integer = sh.getNoCuttings
                Dim yesb As Integer = sh.getEsbY()
                Dim xesb As Integer = sh.getEsbX()
                ' indice selects the sheet's entry in inf_chapa for its description, thickness and
                ' code. The end-of-order marker further down uses this same sheet index, but
                ' passes it through indexListaDeChapas before reading InfoLinhasVidros.
                Dim indice As Integer = CInt(sh.getSheetIndex())

                ' The day, month and time parts are joined without zero padding, so 9 h 07 min 04
                ' s prints as 9:7:4. The value is rebuilt for each sheet and printed in that
                ' sheet's footer.
                strNoOrdem = Date.Now.Day.ToString() & "-" & Date.Now.Month.ToString() & "-" & Date.Now.Year.ToString() & "  " & Date.Now.Hour.ToString & ":" & Date.Now.Minute.ToString() & ":" & Date.Now.Second.ToString

                'Cabeçalho
                e.Graphics.DrawString("GST Brirobex", HeadFont, Brushes.Black, 0 + MrgX, 0)
                e.Graphics.DrawString("Relatório de Optimização", SubTitleFont, Brushes.Black, 0 + MrgX, 20)
                e.Graphics.DrawLine(MyPenBlack, 0 + MrgX, 45, PrntDoc3.DefaultPageSettings.PaperSize.Width - 75 + MrgX, 45)
                e.Graphics.FillRectangle(Brushes.LimeGreen, MrgX, 59, PrntDoc3.DefaultPageSettings.PaperSize.Width - (MrgX * 2), 20)

                'Plano de Pedidos
                e.Graphics.DrawString("PLANO DE PEDIDOS ", Titulo, Brushes.Black, MrgX, 60)
                e.Graphics.DrawString("Plano de  Pedidos: ", TabelaVidrosFont, Brushes.Black, MrgX, 80)
                e.Graphics.DrawString(val_C_planoPedido, TabelaVidrosFont, Brushes.Black, MrgX + 100, 80)
                e.Graphics.DrawString("Descrição: ", TabelaVidrosFont, Brushes.Black, MrgX, 100)
                e.Graphics.DrawString(val_C_Descricao, TabelaVidrosFont, Brushes.Black, MrgX + 100, 100)
                e.Graphics.DrawString("Data: ", TabelaVidrosFont, Brushes.Black, MrgX, 120)
                e.Graphics.DrawString(val_C_Data, TabelaVidrosFont, Brushes.Black, MrgX + 100, 120)
                e.Graphics.DrawString("Maquina: ", TabelaVidrosFont, Brushes.Black, MrgX, 140)
                e.Graphics.DrawString(View_MaquinasDataGridView.CurrentRow.Cells.Item(1).Value & " / " & View_MaquinasDataGridView.CurrentRow.Cells.Item(2).Value, TabelaVidrosFont, Brushes.Black, MrgX + 100, 140)

                'Informação do Material
                e.Graphics.FillRectangle(Brushes.LimeGreen, MrgX, 200, MrgX + 350, 20)
                e.Graphics.DrawString("MATERIAL ", Titulo, Brushes.Black, MrgX, 200)
                e.Graphics.DrawString("Material: ", TabelaVidrosFont, Brushes.Black, MrgX, 220)
                e.Graphics.DrawString(val_C_Descricao, TabelaVidrosFont, Brushes.Black, MrgX + 60, 220)
                e.Graphics.DrawString("Descrição: ", TabelaVidrosFont, Brushes.Black, MrgX, 240)
                e.Graphics.DrawString(nomemat, TabelaVidrosFont, Brushes.Black, MrgX + 60, 240)
                e.Graphics.DrawString("Espessura: ", TabelaVidrosFont, Brushes.Black, MrgX, 260)
                e.Graphics.DrawString(espessmat, TabelaVidrosFont, Brushes.Black, MrgX + 60, 260)
                e.Graphics.DrawString("Peso : ", TabelaVidrosFont, Brushes.Black, MrgX, 280)
                e.Graphics.DrawString(pesomat, TabelaVidrosFont, Brushes.Black, MrgX + 60, 280)

                ' Base y for the piece-table rows. With ye = 330, the first row lands at 512 + 330
                ' − 50 = 792, just under the table's column headings.
                Dim incrementoo As Integer = 512
                Try
                    ' The empty Catch lets the page continue when inf_chapa has no entry at indice
                    ' or its description is missing; the sheet title is then simply not drawn.
                    e.Graphics.DrawString(inf_chapa(indice).Descricao.ToString(), Titulo, Brushes.Black, MrgX + 100, 80 + imgY)
                Catch ex As Exception
                End Try
                'DESENHAR RETANGULOS A VERDE 100, 200, 300
                e.Graphics.FillRectangle(Brushes.LimeGreen, 585 + MrgX, 105, 100 + MrgX, 20)
                e.Graphics.FillRectangle(Brushes.LimeGreen, 585 + MrgX, 127, 100 + MrgX, 20)
                e.Graphics.FillRectangle(Brushes.LimeGreen, 585 + MrgX, 149, 100 + MrgX, 20)
                e.Graphics.FillRectangle(Brushes.LimeGreen, 585 + MrgX, 171, 100 + MrgX, 20)
                e.Graphics.FillRectangle(Brushes.LimeGreen, 585 + MrgX, 193, 100 + MrgX, 20)
                e.Graphics.FillRectangle(Brushes.LimeGreen, 585 + MrgX, 215, 100 + MrgX, 20)
                e.Graphics.FillRectangle(Brushes.LimeGreen, 585 + MrgX, 237, 100 + MrgX, 20)

                'TEXTOS

                e.Graphics.DrawString("Aproveitamento", Titulo, Brushes.Black, 590 + MrgX, 110)
                e.Graphics.DrawString("m2", Titulo, Brushes.Black, 621 + MrgX, 130)
                e.Graphics.DrawString("Largura", Titulo, Brushes.Black, 620 + MrgX, 150)
                e.Graphics.DrawString("Altura", Titulo, Brushes.Black, 621 + MrgX, 170)
                e.Graphics.DrawString("Espessura", Titulo, Brushes.Black, 622 + MrgX, 192)
                e.Graphics.DrawString("Tarja X", Titulo, Brushes.Black, 620 + MrgX, 215)
                e.Graphics.DrawString("Tarja Y", Titulo, Brushes.Black, 620 + MrgX, 237)

                ' The covered percentage is first rounded to three decimals through CInt, which
                ' applies banker's rounding to the scaled value, then to two decimals for
                ' printing. For example, 82.34567 becomes 82.346 and then 82.35.
                Dim m2reais As Double = sh.getCoveredSurface()
                m2reais = (CInt(m2reais * 1000) / 1000)

                e.Graphics.DrawString(Math.Round(m2reais, 2, MidpointRounding.AwayFromZero) & " %", NVidroFont, Brushes.Black, 720 + MrgX, 112)
                ' Sheet area in square metres from the bare dimensions, of which the covered
                ' percentage is taken. For 3210 × 2250 the area is 7.2225, and 82.5% of that is
                ' about 5.9586, printed as 5.96.
                Dim areaT As Double = (largura / 1000) * (altura / 1000)
                Dim areaC As Double = areaT * (m2reais) / 100
                e.Graphics.DrawString(Math.Round(areaC, 2, MidpointRounding.AwayFromZero) & " m2", NVidroFont, Brushes.Black, 720 + MrgX, 132)
                ' The first value row gets length plus getEsbY and the next gets width plus
                ' getEsbX, the same totals the sheet list prints. The two strip rows then print
                ' yesb and xesb on their own.
                e.Graphics.DrawString((altura + yesb).ToString & " mm", NVidroFont, Brushes.Black, 720 + MrgX, 152)
                e.Graphics.DrawString((largura + xesb).ToString & " mm", NVidroFont, Brushes.Black, 720 + MrgX, 173)
                e.Graphics.DrawString(inf_chapa(indice).Espessura.ToString & " mm", NVidroFont, Brushes.Black, 720 + MrgX, 195)
                e.Graphics.DrawString(yesb.ToString & " mm", NVidroFont, Brushes.Black, 720 + MrgX, 216)
                e.Graphics.DrawString(xesb.ToString & " mm", NVidroFont, Brushes.Black, 720 + MrgX, 237)
                e.Graphics.DrawString(inf_chapa(indice).CodChapa, NVidroFont, Brushes.Black, 609 + MrgX, 259)
                ' Keeping the smaller factor scales both axes equally, so the drawing keeps the
                ' sheet's proportions and stays inside both bounds.
                If aux > aux2 Then
                    aux = aux2
                End If
                Dim nowaste As Integer = sh.getNoWastes
                ' The shared counter i is reset here. The cut and piece loops below reuse it, and
                ' each resets it before starting.
                i = 0
                While i <= nowaste - 1
                    Dim w As Waste = sh.getWaste(i)

                    ' Case "0" keeps the waste x positions as given. Case "1" mirrors them across
                    ' the sheet length: with length 3210, a waste x of 100 becomes 3110, and the
                    ' left and right edges swap order.
                    Select Case Posicao_Chapa
                        Case "0"
                            tx = w.getTx()
                            bx = w.getBx()
                            'rotação de 180º
                        Case "1"
                            tx = sh.getLength - w.getTx()
                            bx = sh.getLength - w.getBx()
                            'rotação de 90º
                        Case "2"
                        Case "3"
                    End Select
                    ' The two y values are swapped while xesb is subtracted from both. Ty 300, By
                    ' 800 and xesb 10 give ty 790 and by 290, so ty then holds the larger value
                    ' and hgt = (ty − by) × aux is positive.
                    ty = w.getTy
                    by = w.getBy
                    Dim aux3 As Integer = ty - xesb
                    ty = by - xesb
                    by = aux3


                    text_size = e.Graphics.MeasureString("D", F)
                    Dim wid As Integer = 0
                    Dim hgt As Integer = 0
                    If Posicao_Chapa = 0 Then
                        wid = (bx - tx) * aux
                        hgt = (ty - by) * aux

                        ' Screen y grows downward, so y is flipped against the sheet width: RecY =
                        ' (width − ty) × aux − xesb × aux plus the page offsets. This puts sheet y
                        ' 0 at the bottom edge of the drawing. The x position is shifted right by
                        ' the scaled yesb strip.
                        RecX = (tx * aux) + (yesb * aux) + MrgX
                        RecY = (sh.getWidth - ty) * aux - (xesb * aux) + MrgY + imgY + 1

                    Else
                        ' When mirroring has put bx to the left of tx, the width is negated to
                        ' stay positive and the rectangle starts at bx instead of tx.
                        wid = (-(bx - tx)) * aux
                        hgt = (ty - by) * aux

                        RecX = (bx * aux) + (yesb * aux) + MrgX - 2
                        RecY = (sh.getWidth - ty) * aux - (xesb * aux) + MrgY + imgY
                    End If

                    Dim teste As New Rectangle(RecX, RecY, wid, hgt)


                    Dim hb As Brush
                    ' Verificar se a chapa está dentro dos critérios para desenhar retalhos
                    If vFlGuardaRetao Then
                        ' A waste area counts as a reusable offcut when its scaled size meets the
                        ' scaled minimums in either orientation. With minimums 500 × 300 and aux
                        ' 0.178 the thresholds are about 89 and 53, so both a 100 × 60 and a 60 ×
                        ' 100 rectangle get the gradient fill. Smaller areas get the hatch.
                        If (wid >= (CDbl(vLarguraMinRetao) * aux) And hgt >= (CDbl(vAlturaMinRetao) * aux)) Or (wid >= (CDbl(vAlturaMinRetao) * aux) And hgt >= (CDbl(vLarguraMinRetao) * aux)) Then
                            'Criação de brush gradiente para abranger todas as proporções de desenho (Chapas criadas pelas medidas do diálogo)
                            Try
                                'Tentativa de preencher os desperdícios, validação feita porque se as coordenadas do ret. á área que se vai desenhar forem
                                'muito longe da impressora, a impressora do PDF gera uma Magicline nas coordenadas de desenho do ret.. E por isso temos que Trapear os erros
                                hb = New System.Drawing.Drawing2D.LinearGradientBrush(teste, Color.WhiteSmoke, Color.LightGray, LinearGradientMode.Vertical)
                            Catch ex As Exception
                            End Try
                        Else
                            'Criação de Hatch para áreas abaixo das assumidas como Retalhos aproveitáveis (Chapas criadas pelas medidas do diálogo)
                            Try
                                'Tentativa de preencher os desperdícios, validação feita porque se as coordenadas do ret. á área que se vai desenhar forem
                                'muito longe da impressora, a impressora do PDF gera uma Magicline nas coordenadas de desenho do ret.. E por isso temos que Trapear os erros
                                hb = New HatchBrush(HatchStyle.DashedUpwardDiagonal, Color.DarkGray, Color.White)
                            Catch ex As Exception
                            End Try
                        End If
                    Else
                        'Criação de Hatch para áreas abaixo das assumidas como Retalhos aproveitáveis (Chapas criadas pelas medidas do diálogo)
                        hb = New HatchBrush(HatchStyle.DashedUpwardDiagonal, Color.DarkGray, Color.White)
                    End If

                    ' Each waste rectangle is filled before the sheet outline and cut lines are
                    ' drawn, so those lines stay visible on top of the fills.
                    e.Graphics.FillRectangle(hb, teste)
                    i += 1
                End While

                'desenha a chapa e a esbarradela
                'devolve as tarjas para x e y na variável yesb, zero de x na variável xesb
                'y  = ultima tarja-xesb = 10
                'x = 2850 - yesb
                e.Graphics.DrawRectangle(myPen, MrgX, MrgY + imgY, altura * aux, largura * aux)
                e.Graphics.DrawLine(MyPenRed, (yesb * aux) + MrgX, MrgY + imgY, (yesb * aux) + MrgX, MrgY + imgY + (largura * aux))
                e.Graphics.DrawLine(MyPenRed, MrgX, MrgY + imgY + (largura * aux), MrgX + (altura * aux), MrgY + imgY + (largura * aux))

                Dim yclaro As Integer = 0
                Dim xclaro As Integer = 0
                i = 0
                ' Case "0" shifts each cut right by yesb plus 2 units, and case "1" mirrors it
                ' across the length after adding yesb. Cut y values are flipped against the width
                ' like the waste areas, but without the xesb shift.
                While i <= sh.getNoCuttings - 1
                    'Cortes
                    Dim c As Cut = sh.getCut(i)
                    Select Case Posicao_Chapa
                        Case "0"
                            tx = c.getTx + yesb + 2
                            bx = c.getBx + yesb + 2
                        Case "1"
                            tx = sh.getLength - (c.getTx + yesb)
                            bx = sh.getLength - (c.getBx + yesb)
                        Case "2"

                        Case "3"
                    End Select
                    ty = c.getTy
                    by = c.getBy

                    e.Graphics.DrawLine(Pens.Black, tx * aux + MrgX, (sh.getWidth - ty) * aux + MrgY + imgY, bx * aux + MrgX, (sh.getWidth - by) * aux + MrgY + imgY)
                    ' yclaro and xclaro get the same values on every pass: the drawing's bottom y,
                    ' and its scaled length plus 20. They stay 0 when the sheet has no cuts, and
                    ' they place the rotated xesb label later.
                    yclaro = sh.getWidth * aux + MrgY + imgY
                    xclaro = sh.getLength * aux + 20
                    i += 1
                End While

                Dim tamanhoUtil As Integer = sh.getNoPieces
                Dim ye As Integer
                ' ye moves the whole piece table down by 330. The band sits at y 738, the headings
                ' at 771, the frame runs from 770 to 1120, and the column dividers from 790 to the
                ' fixed end value 1120.
                ye = 330

                text_size = e.Graphics.MeasureString("LISTA DE PEÇAS A CORTAR", Titulo)

                e.Graphics.FillRectangle(Brushes.LimeGreen, 0 + MrgX, 408 + ye, PrntDoc3.DefaultPageSettings.PaperSize.Width - 75 + MrgX, 21)
                e.Graphics.DrawString("LISTA DE PEÇAS A CORTAR", Titulo, Brushes.Black, 250 + MrgX, 410 + ye)
                e.Graphics.DrawString("P", TabelaTitleFont, Brushes.Black, 10 + MrgX, 441 + ye)
                e.Graphics.DrawString("Medidas", TabelaTitleFont, Brushes.Black, 50 + MrgX, 441 + ye)
                e.Graphics.DrawString("Código OP", TabelaTitleFont, Brushes.Black, 155 + MrgX, 441 + ye)
                e.Graphics.DrawString("Linha", TabelaTitleFont, Brushes.Black, 295 + MrgX, 441 + ye)
                e.Graphics.DrawString("Nota", TabelaTitleFont, Brushes.Black, 370 + MrgX, 441 + ye)

                e.Graphics.DrawRectangle(MyPenBlack, 0 + MrgX, 440 + ye, PrntDoc3.DefaultPageSettings.PaperSize.Width - 75 + MrgX, 350)
                e.Graphics.DrawLine(MyPenBlack, 0 + MrgX, 460 + ye, PrntDoc3.DefaultPageSettings.PaperSize.Width - 60 + MrgX, 460 + ye)

                e.Graphics.DrawLine(MyPenBlack, 35 + MrgX, 460 + ye, 35 + MrgX, 1120)
                e.Graphics.DrawLine(MyPenBlack, 130 + MrgX, 460 + ye, 130 + MrgX, 1120)
                e.Graphics.DrawLine(MyPenBlack, 280 + MrgX, 460 + ye, 280 + MrgX, 1120)
                e.Graphics.DrawLine(MyPenBlack, 365 + MrgX, 460 + ye, 365 + MrgX, 1120)

                'Codigo de barras
                print_barcode(e)

                'Agora vamos desenhar as peças por cima da chapas : -) (Peças alocadas e marcadas a amarelo)
                Dim yhgt As Integer = 0
                i = 0

                While i <= tamanhoUtil - 1
                    Dim u As Piece = sh.getUsed(i)

                    'SubMoldes
                    Dim peca As Piece = sh.getUsed(i)
                    ' The piece's external ID is the key into both inf_vidros and
                    ' draw_Dll.Lpedidos, so both collections must hold an entry for every placed
                    ' piece.
                    vidroID = peca.getExternalID
                    Dim opnum As Integer

                    opnum = peca.getExternalID
                    Dim idforma As Integer = draw_Dll.Lpedidos(opnum).CodForma
                    ' The order line's margins, radius, diameter, side heights and base are scaled
                    ' by aux and stored as Integers. Each is therefore rounded to a whole drawing
                    ' unit before any shape uses it.
                    Dim Tm As Integer = draw_Dll.Lpedidos(opnum).MrgT * aux
                    Dim Bm As Integer = draw_Dll.Lpedidos(opnum).MrgB * aux
                    Dim Lm As Integer = draw_Dll.Lpedidos(opnum).MrgE * aux
                    Dim Rm As Integer = draw_Dll.Lpedidos(opnum).MrgD * aux
                    Dim radius As Integer = draw_Dll.Lpedidos(opnum).Raio * aux
                    Dim diam As Integer = draw_Dll.Lpedidos(opnum).Diametro * aux
                    Dim he As Integer = draw_Dll.Lpedidos(opnum).AlturaEsq * aux
                    Dim hd As Integer = draw_Dll.Lpedidos(opnum).AlturaDir * aux
                    Dim be As Integer = draw_Dll.Lpedidos(opnum).Base * aux


                    ' The piece's corners get the trim strips added, then y is flipped against
                    ' Chapa_Y and scaled. With Ty 0, By 500, xesb 10, Chapa_Y 2250 and aux 0.178,
                    ' ty ≈ 398 and by ≈ 309; the swap below then makes ty the top at about 309 and
                    ' by the bottom at about 398.
                    tx = u.getTx() + yesb
                    ty = u.getTy() + xesb
                    bx = u.getBx() + yesb
                    by = u.getBy() + xesb

                    ty = (Chapa_Y - ty) * aux
                    by = (Chapa_Y - by) * aux

                    ' temp1 and temp2 keep the unscaled right and left x, so the sub-mold test can
                    ' still compare the unscaled width after tx and bx are rescaled.
                    Dim temp1 As Integer = bx
                    Dim temp2 As Integer = tx

                    tx = tx * aux
                    bx = bx * aux

                    Dim tempy As Integer = ty
                    ty = by
                    by = tempy

                    Select Case Posicao_Chapa
                        Case "0"
                            'rotação de 0º
                            RecX = tx
                        ' Case "1" mirrors the rectangle across the scaled length. With scaled
                        ' length ≈ 571, tx 20 and bx 120, RecX = 571 − 20 − 100 = 451, the left
                        ' edge of the mirrored piece.
                        Case "1"
                            'rotação de 180º
                            RecX = (sh.getLength * aux) - tx - (bx - tx)
                        Case "2"
                        Case "3"
                    End Select

                    RecY = ty
                    RecWidth = bx - tx
                    RecHeight = by - ty

                    Dim u2 As New Rectangle(RecX, RecY, RecWidth, RecHeight)

                    'Criação de brush gradiente para abranger todas as proporções de desenho (Chapas criadas pelas medidas do diálogo)
                    If Not (RecHeight = 0 Or RecWidth = 0) Then
                        Dim hb As Drawing2D.LinearGradientBrush
                        hb = New System.Drawing.Drawing2D.LinearGradientBrush(u2, Color.WhiteSmoke, Color.SteelBlue, LinearGradientMode.Vertical)
                        e.Graphics.FillRectangle(hb, u2)
                        hb.Dispose()
                    End If

                    ' In the normal layout the piece number sits at the top right inside the
                    ' piece. In the mirrored layout it is drawn from the mirrored right edge
                    ' instead.
                    text_size = e.Graphics.MeasureString((i + 1).ToString, F)
                    If Posicao_Chapa = 0 Then
                        e.Graphics.DrawString((i + 1), F, Brushes.DarkBlue, bx - text_size.Width, ty + 1)
                    Else
                        e.Graphics.DrawString((i + 1), F, Brushes.DarkBlue, (sh.getLength * aux) - bx, ty + 1)
                    End If
                    'FIM DA POSIÇÂO DA PEÇA

                    'MOSTRAR POSIÇÂO
                    'Utiliza-se a varíavel Mostra_Posicao para controlar esta apresentação
                    '||||||||||||||||||||||||||||| Isto requer uma optimização dos carateres visíveis 
                    Dim ValorOP As String
                    If Mostra_Posicao Then

                        vidroID = peca.getExternalID
                        ValorOP = inf_vidros(vidroID).CodOP
                        ' The position label is taken from CodOP. When the code has a "/", the
                        ' text after the first "/" is kept, so "12/345" gives "345". Otherwise the
                        ' part between the first and second "-" is kept and its leading zeros are
                        ' stripped, so "AB-00123-7" gives "123". If no second "-" follows,
                        ' everything after the first is kept and its zeros stay. A code without
                        ' "/" must contain a "-", or Substring would get a length of −1 and throw. The
                        ' kept part must also contain a non-zero character, or the zero-stripping
                        ' loop runs out of characters.
                        Dim aux_ch As Long = InStr(ValorOP, "/")
                        Dim valor_linha As String = String.Empty
                        Dim valorOPini As Integer = 0
                        Dim aux_linha As Integer = 0
                        Dim transpcod As String = String.Empty
                        If aux_ch > 0 Then
                            valor_linha = inf_vidros(vidroID).CodLinha
                            'Como START permite startar pela posição, veio a calhar!
                            valorOPini = InStr(ValorOP, "/")
                            aux_linha = InStr(ValorOP, " ")

                            If aux_linha > 0 Then ValorOP.Substring(0, aux_linha - 1)

                            ValorOP = ValorOP.Substring(valorOPini, ValorOP.Length - valorOPini)

                        Else
                            valor_linha = inf_vidros(vidroID).CodLinha

                            'Como START permite startar pela posição, veio a calhar!
                            valorOPini = InStr(ValorOP, "-")
                            ValorOP.Substring(0, valorOPini - 1)

                            ValorOP = ValorOP.Substring(valorOPini, ValorOP.Length - valorOPini)
                            valorOPini = InStr(ValorOP, "-")

                            If valorOPini > 0 Then
                                ValorOP = ValorOP.Substring(0, valorOPini - 1)

                                Dim t() As Char = ValorOP.ToCharArray
                                While t(0).ToString = "0"
                                    t = ValorOP.Remove(0, 1).ToCharArray
                                    ValorOP = t
                                End While
                            End If

                        End If

                        text_size = e.Graphics.MeasureString(ValorOP.ToString() & "/ " & valor_linha.ToString, PosVidroFont)
                        'Carregar a linha de corte totalmente 
                        'Começamos a aumentar o tamanho da fonte da situação minima ate chegar à situação maxima desejável
                        Dim p_lcx As Integer = 1

                        ' aux is positive, so this comes down to comparing the box's height with
                        ' its width. Taller boxes take the rotated branch.
                        If Not ((by - ty) * aux > (bx - tx) * aux) Then
                            'Situação Horizontal
                            While 10 + text_size.Width <= bx - tx And 10 + text_size.Height <= by - ty
                                p_lcx = p_lcx + 1
                                Dim sf_plcx As New Drawing.Font("Arial", p_lcx, FontStyle.Regular)
                                text_size = e.Graphics.MeasureString(ValorOP.ToString() & "/" & valor_linha.ToString, sf_plcx)
                                sf_plcx.Dispose()
                            End While

                            If p_lcx < 0 Or p_lcx = 0 Then
                                p_lcx = 1
                            End If

                            Dim fontePosicao As New Drawing.Font("Arial", p_lcx, FontStyle.Regular)
                            If Posicao_Chapa = 0 Then
                                ' The label is centred on the box's midpoint. In the mirrored
                                ' layout, the midpoint's x is reflected across the scaled length.
                                e.Graphics.DrawString(ValorOP.ToString() & "/" & valor_linha.ToString, fontePosicao, Brushes.MidnightBlue, (bx + tx) / 2 - (text_size.Width / 2), (by + ty) / 2 - (text_size.Height / 2))
                            Else
                                e.Graphics.DrawString(ValorOP.ToString() & "/" & valor_linha.ToString, fontePosicao, Brushes.MidnightBlue, (sh.getLength * aux) - ((bx + tx) / 2) - (text_size.Width / 2), (by + ty) / 2 - (text_size.Height / 2))
                            End If
                            fontePosicao.Dispose()
                        Else
                            'Situação vertical
                            While 10 + text_size.Width <= bx - tx And 10 + text_size.Height <= by - ty

                                p_lcx = p_lcx + 1
                                Dim sf_plcx As New Drawing.Font("Arial", p_lcx, FontStyle.Regular)
                                text_size = e.Graphics.MeasureString(ValorOP.ToString() & "/" & valor_linha.ToString, sf_plcx)
                                sf_plcx.Dispose()
                            End While

                            If p_lcx < 0 Or p_lcx = 0 Then
                                p_lcx = 1
                            End If

                            Dim f_v As New Drawing.Font("Arial", p_lcx, FontStyle.Regular)
                            'rotaçao de 90º
                            e.Graphics.RotateTransform(270, Drawing2D.MatrixOrder.Append)
                            If Posicao_Chapa = 0 Then
                                e.Graphics.DrawString(ValorOP.ToString() & "/" & valor_linha.ToString, f_v, Brushes.MidnightBlue, -((by + ty) / 2 + (text_size.Width / 2)), (bx + tx) / 2 - (text_size.Height / 2))
                            Else
                                e.Graphics.DrawString(ValorOP.ToString() & "/" & valor_linha.ToString, f_v, Brushes.MidnightBlue, -((by + ty) / 2 + (text_size.Width / 2)), (sh.getLength * aux) - ((bx + tx) / 2) - (text_size.Height / 2))
                            End If

                            e.Graphics.RotateTransform(90, Drawing2D.MatrixOrder.Append)
                            f_v.Dispose()
                        End If
                    End If
                    'FIM DO MOSTRAR POSIÇÂO

                    'Desenho DXF associado ao vidro
                    If _configuracoesHasDxf Then
                        ' Three lookups chain from the order code to the document header id, then
                        ' to the line id for the line number with "*" removed, then to a DxfDraw
                        ' row with that same id. Each must return a positive id for the next one
                        ' to run. Quotes in the order code are doubled, but the line number is
                        ' concatenated directly, so CodLinha must be numeric once "*" is removed.
                        Dim idDocumento As Long = Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_Long("SELECT codigo_auto FROM documento_cb WHERE codigo = '" & Replace(inf_vidros(vidroID).CodOP, "'", "''") & "'", "", "Erro ao obter Id de documento", 0)
                        If idDocumento > 0 Then
                            Dim idLinha As Long = Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_Long("SELECT codigo_auto FROM documento_ln WHERE codigo = " & idDocumento.ToString() & " AND linha = " & inf_vidros(vidroID).CodLinha.Replace("*", ""), "", "Erro ao obter Id de linha", 0)
                            If idLinha > 0 Then
                                Dim idDxf As Long = Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_Long("SELECT Id FROM DxfDraw WHERE Id = " & idLinha.ToString(), "", "Erro ao obter Id de dxf", 0)
                                If idDxf > 0 Then
                                    Dim rodado As Boolean = False
                                    ' An off-screen DXF canvas, sized to the piece rectangle and
                                    ' with its own SQL connection, is built for each piece. Both
                                    ' are disposed at the end of the block whether or not the load
                                    ' succeeds.
                                    Dim dxfCanvas As New BrirobexDXF.BrirobexDXFCanvas
                                    dxfCanvas.Location = New Point(RecX + Lm, RecY + Tm)
                                    dxfCanvas.MinimumSize = New Size(5, 5)
                                    dxfCanvas.Name = "brirobexDXFCanvas"
                                    dxfCanvas.Size = New Size(RecWidth, RecHeight)
                                    dxfCanvas.TabIndex = 5
                                    dxfCanvas.LogFilename = IO.Path.Combine(Application.StartupPath, "BrirobexDxf.log")
                                    dxfCanvas.DebugMode = True
                                    Dim dxfConn As New SqlClient.SqlConnection(My.Settings.BrirobexConnectionString)
                                    dxfCanvas.SqlConnection = dxfConn
                                    dxfCanvas.GUIMargins = New BrirobexDXFLib.Geom.PointD(0D, 0D)
                                    ' A failed load shows a message box, and printing then carries
                                    ' on with the rest of this piece.
                                    If Not dxfCanvas.loadDatabase(idDxf, "Default Machine", "C"c, "M"c, 1S, 1S, rodado) Then
                                        BrirobexComponents.MessageBox.Show("Erro ao ler Dxf da base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                                    Else
                                        ' VB's And binds tighter than Or, so this reads as
                                        ' (landscape box and portrait drawing) or (portrait box
                                        ' and landscape drawing). In either case the machine
                                        ' drawing is rotated 90° and refreshed before the image is
                                        ' taken.
                                        If RecWidth > RecHeight And dxfCanvas.DxfDraw.Width < dxfCanvas.DxfDraw.Height Or RecWidth < RecHeight And dxfCanvas.DxfDraw.Width > dxfCanvas.DxfDraw.Height Then
                                            dxfCanvas.DxfMachineDraw.R90Rotated = True
                                            dxfCanvas.RefreshDxfMachineDraw()
                                        End If
                                        Dim imagemDxf As Image = dxfCanvas.getImage()
                                        ' Every shape outline below uses the same 25 and 721
                                        ' offsets, so the DXF image and the shapes share one
                                        ' reference point relative to RecX and RecY.
                                        Dim offX As Integer = 25
                                        Dim offY As Integer = 721
                                        e.Graphics.DrawImage(imagemDxf, RecX + Tm + offX, RecY + Lm + offY)
                                        imagemDxf.Dispose()
                                    End If
                                    dxfCanvas.Dispose()
                                    dxfConn.Dispose()
                                End If
                            End If
                        End If
                    End If

                    'Formas
                    If idforma <> 0 Then
                        Dim linhaForma As Integer = 0
                        Dim tipoForma As Integer = 0
                        ' The search starts at row 1 and stops by setting the loop variable to
                        ' RowCount once column 0 matches idforma. tipoForma comes from column 2
                        ' and stays 0 when no row matches, in which case no shape case is drawn.
                        For linhaForma = 1 To GridFormaLinha.RowCount - 1
                            If GridFormaLinha.Rows(linhaForma).Cells(0).Value = idforma Then
                                tipoForma = GridFormaLinha.Rows(linhaForma).Cells(2).Value
                                linhaForma = GridFormaLinha.RowCount
                            End If
                        Next

                        ' The scaled order values are reloaded here because some of the shape
                        ' cases below add to Bm and Rm or replace radius and be.
                        Tm = draw_Dll.Lpedidos(opnum).MrgT * aux
                        Bm = draw_Dll.Lpedidos(opnum).MrgB * aux
                        Lm = draw_Dll.Lpedidos(opnum).MrgE * aux
                        Rm = draw_Dll.Lpedidos(opnum).MrgD * aux
                        radius = draw_Dll.Lpedidos(opnum).Raio * aux
                        diam = draw_Dll.Lpedidos(opnum).Diametro * aux
                        he = draw_Dll.Lpedidos(opnum).AlturaEsq * aux
                        hd = draw_Dll.Lpedidos(opnum).AlturaDir * aux
                        be = draw_Dll.Lpedidos(opnum).Base * aux
                        Dim offX As Integer = 25
                        Dim offY As Integer = 721

                        Select Case tipoForma
                            ' Form types 1 to 4 draw a red circle of the scaled diameter with its
                            ' corner at RecX + Tm and RecY + Lm, plus the shared offsets.
                            ' Contador_File_N_Dat is raised from 0 to 1 here; a non-zero value is
                            ' left as it is.
                            Case 1, 2, 3, 4
                                'Circulo
                                RecWidth = diam
                                RecHeight = diam
                                tx = peca.getTx * aux + yesb
                                ty = peca.getTy * aux + xesb
                                bx = peca.getBx * aux + yesb
                                by = peca.getBy * aux + xesb
                                If tx < 0 Then
                                    tx = -tx
                                End If
                                If ty < 0 Then
                                    ty = -ty
                                End If
                                If bx < 0 Then
                                    bx = -bx
                                End If
                                If by < 0 Then
                                    by = -by
                                End If
                                ty = Chapa_Y - ty
                                by = Chapa_Y - by
                                tempy = ty
                                ty = by
                                by = tempy
                                Dim circulo As New Rectangle(RecX + Tm + offX, RecY + Lm + offY, RecHeight, RecWidth)
                                e.Graphics.DrawEllipse(Pens.Red, circulo)
                                If Contador_File_N_Dat = 0 Then
                                    Contador_File_N_Dat = Contador_File_N_Dat + 1
                                End If

                            Case 5
                                'Triângulo
                                Dim alturaForma As Double = draw_Dll.Lpedidos(opnum).Altura
                                Dim baseForma As Double = draw_Dll.Lpedidos(opnum).Base
                                tx = peca.getTx + yesb
                                ty = peca.getTy + xesb
                                bx = peca.getBx + yesb
                                by = peca.getBy + xesb
                                ty = Chapa_Y - ty
                                by = Chapa_Y - by
                                tempy = ty
                                ty = by
                                by = tempy
                                Dim larguraPeca As Integer = bx - tx
                                Dim alturaPeca As Integer = by - ty
                                ' A shape whose Base and Altura match the unscaled bounding width
                                ' and height is taken as placed unrotated, with its apex at the
                                ' top centre (RecX + be/2, RecY) over a base at RecY + he.
                                ' Otherwise the triangle points left, with its apex at (RecX, RecY
                                ' + be/2) and its base on the vertical line at RecX + he.
                                If baseForma = larguraPeca And alturaForma = alturaPeca Then
                                    Dim pontos() As PointF = {New PointF(RecX + be / 2 + offX, RecY + offY), New PointF(RecX + offX, RecY + he + offY), New PointF(RecX + be + offX, RecY + he + offY)}
                                    e.Graphics.DrawPolygon(Pens.Red, pontos)
                                Else
                                    Dim pontos() As PointF = {New PointF(RecX + offX, RecY + be / 2 + offY), New PointF(RecX + he + offX, RecY + offY), New PointF(RecX + he + offX, RecY + be + offY)}
                                    e.Graphics.DrawPolygon(Pens.Red, pontos)
                                End If

                            Case 7
                                'Corte inclinado
                                Dim alturaForma As Double = draw_Dll.Lpedidos(opnum).Altura
                                Dim baseForma As Double = draw_Dll.Lpedidos(opnum).Base
                                tx = peca.getTx + yesb
                                ty = peca.getTy + xesb
                                bx = peca.getBx + yesb
                                by = peca.getBy + xesb
                                ty = Chapa_Y - ty
                                by = Chapa_Y - by
                                tempy = ty
                                ty = by
                                by = tempy
                                Dim larguraPeca As Integer = bx - tx
                                Dim alturaPeca As Integer = by - ty
                                ' Only two points are given, so the outline is the single slanted
                                ' edge. Unrotated, it runs from the left side at RecHeight − he to
                                ' the right side at RecHeight − hd. Rotated, it runs from the top
                                ' at RecWidth − hd to the bottom at RecWidth − he.
                                If baseForma = larguraPeca And alturaForma = alturaPeca Then
                                    Dim pontos() As PointF = {New PointF(RecX + offX, RecY + RecHeight - he + offY), New PointF(RecX + RecWidth + offX, RecY + RecHeight - hd + offY)}
                                    e.Graphics.DrawPolygon(Pens.Red, pontos)
                                Else
                                    Dim pontos() As PointF = {New PointF(RecX + RecWidth - hd + offX, RecY + offY), New PointF(RecX + RecWidth - he + offX, RecY + RecHeight + offY)}
                                    e.Graphics.DrawPolygon(Pens.Red, pontos)
                                End If

                            Case 8
                                Try
                                    Dim pontos() As PointF = {New PointF(Lm - 1, RecHeight - he + Tm), New PointF(Lm - 1, RecHeight - 5 - Bm), New PointF(RecWidth - Rm - 5, RecHeight - 5 - Bm), New PointF(RecWidth - Rm - 5, RecHeight - hd + Tm)}
                                    e.Graphics.DrawPolygon(Pens.Blue, pontos)
                                Catch ex As Exception
                                End Try
                                ' Types 8, 9, 10 and 14 each draw a blue contour rectangle at (0,
                                ' 0), sized be + Lm + Rm by he + Tm + Bm, around their inner
                                ' shape.
                                Dim contorno As New Rectangle(0, 0, be + Lm + Rm, he + Tm + Bm)
                                e.Graphics.DrawRectangle(Pens.Blue, contorno)

                            Case 9
                                Dim elipse As New Rectangle(0, 0, be - 5, he - 5)
                                e.Graphics.DrawEllipse(Pens.Blue, elipse)
                                Dim contorno As New Rectangle(0, 0, be + Lm + Rm, he + Tm + Bm)
                                e.Graphics.DrawRectangle(Pens.Blue, contorno)

                            Case 10
                                ' Adding 5 to Bm and Rm shrinks the ellipse by 5 units at the
                                ' bottom and right. The contour below then grows by the same 5,
                                ' since it also uses Bm and Rm.
                                Bm = Bm + 5
                                Rm = Rm + 5
                                Dim elipse As New Rectangle(Lm, Tm, RecWidth - Rm - Lm, RecHeight - Bm - Tm)
                                e.Graphics.DrawEllipse(Pens.Blue, elipse)
                                Dim contorno As New Rectangle(0, 0, be + Lm + Rm, he + Tm + Bm)
                                e.Graphics.DrawRectangle(Pens.Blue, contorno)

                            Case 11, 12
                                'Arco
                                Dim mrgTopo As Object = draw_Dll.Lpedidos(opnum).MrgT
                                Dim altArco As Double = draw_Dll.Lpedidos(opnum).AlturaEsq
                                Dim altForma As Double = draw_Dll.Lpedidos(opnum).AlturaEsq
                                Dim baseForma As Double = draw_Dll.Lpedidos(opnum).Base
                                Dim corda As Double = draw_Dll.Lpedidos(opnum).Base
                                Dim raioArco As Double = draw_Dll.Lpedidos(opnum).Raio
                                tx = peca.getTx + yesb
                                ty = peca.getTy + xesb
                                bx = peca.getBx + yesb
                                by = peca.getBy + xesb
                                ty = Chapa_Y - ty
                                by = Chapa_Y - by
                                tempy = ty
                                ty = by
                                by = tempy
                                Dim larguraPeca As Integer = bx - tx
                                Dim alturaPeca As Integer = by - ty
                                ' The arrow (sagitta) of a chord c in a circle of radius R is R −
                                ' ½√(4R² − c²). With R 600 and c 1000 that is 600 − ½√440000 ≈
                                ' 268.3. With AlturaEsq 800, altArco then becomes 600 − 268.3 +
                                ' (800 − 1000)/2 ≈ 231.7.
                                Dim flecha As Double = raioArco - 0.5 * Math.Sqrt(4 * (raioArco * raioArco) - corda * corda)
                                If baseForma = larguraPeca And altForma = alturaPeca Then
                                    altArco = raioArco - flecha + (altArco - baseForma) / 2
                                Else
                                    altArco = raioArco - flecha + (altArco - baseForma) / 2
                                End If
                                ' hipot − altArco² equals (c/2)², so the angle is atan(altArco /
                                ' (c/2)). With 231.7 and 500 that is about 24.9°.
                                Dim hipot As Double = altArco * altArco + corda / 2 * (corda / 2)
                                Dim angulo As Double = altArco / Math.Sqrt(hipot - altArco * altArco)
                                angulo = Math.Atan(angulo) / Math.PI * 180
                                ' Unrotated, the arc starts at 180 + angle and sweeps 2 × (90 −
                                ' angle), which is symmetric about 270°, the top of the ellipse;
                                ' in the example it runs from about 204.9° to 335.1°. Rotated, it
                                ' starts at 90 + angle with the same sweep, centred on 180°, the
                                ' left side.
                                If (baseForma = larguraPeca) And (altForma + mrgTopo = alturaPeca) Then
                                    Dim arco As New Rectangle(CInt(RecX - (radius - be / 2) + offX), RecY + Tm + offY, CInt(RecWidth + (radius - be / 2) * 2), CInt(RecHeight + (radius - be / 2) * 2 - Tm))
                                    e.Graphics.DrawArc(Pens.Red, arco, CSng(180 + angulo), CSng((180 - (90 + angulo)) * 2))
                                Else
                                    Dim arco As New Rectangle(CInt(RecX + mrgTopo * aux + offX), CInt(RecY - (radius - be / 2) + offY), CInt(RecWidth + (radius - be / 2) * 2 - Tm), CInt(RecHeight + (radius - be / 2) * 2))
                                    e.Graphics.DrawArc(Pens.Red, arco, CSng(90 + angulo), CSng((90 - angulo) * 2))
                                End If

                            Case 13, 15
                                'Arco abatido
                                Dim mrgTopo As Object = draw_Dll.Lpedidos(opnum).MrgT
                                Dim mrgEsq As Object = draw_Dll.Lpedidos(opnum).MrgE
                                Dim mrgDir As Object = draw_Dll.Lpedidos(opnum).MrgD
                                Dim altArco As Double = draw_Dll.Lpedidos(opnum).AlturaEsq
                                Dim altForma As Double = draw_Dll.Lpedidos(opnum).AlturaEsq
                                Dim baseForma As Double = draw_Dll.Lpedidos(opnum).Base
                                Dim corda As Double = draw_Dll.Lpedidos(opnum).Base
                                tx = peca.getTx + yesb
                                ty = peca.getTy + xesb
                                bx = peca.getBx + yesb
                                by = peca.getBy + xesb
                                ty = Chapa_Y - ty
                                by = Chapa_Y - by
                                tempy = ty
                                ty = by
                                by = tempy
                                Dim larguraPeca As Integer = bx - tx
                                Dim alturaPeca As Integer = by - ty
                                Dim flecha As Double = altArco
                                ' The radius follows from the arrow f and the usable chord (the
                                ' chord minus both side margins): R = (4f² + c²) / (8f). With f
                                ' 200 and c 1000 that is 1,160,000 / 1600 = 725. radius is an
                                ' Integer, so each intermediate step is rounded to a whole number.
                                Dim cordaUtil As Double = corda - mrgEsq - mrgDir
                                radius = 4 * (flecha * flecha)
                                radius = radius + cordaUtil * cordaUtil
                                radius = radius / (8 * flecha)
                                ' altArco is the centre's distance below the chord, 725 − 200 =
                                ' 525 in the example. That gives atan(525/500) ≈ 46.4° and a sweep
                                ' of about 87.2°. The radius is scaled by aux only after the angle
                                ' is found.
                                altArco = radius - flecha
                                Dim hipot As Double = altArco * altArco + corda / 2 * (corda / 2)
                                Dim angulo As Double = altArco / Math.Sqrt(hipot - altArco * altArco)
                                angulo = Math.Atan(angulo) / Math.PI * 180
                                radius = radius * aux
                                If (baseForma = larguraPeca) And (altForma + mrgTopo = alturaPeca) Then
                                    Dim arco As New Rectangle(CInt(RecX - (radius - be / 2) + offX), RecY + Tm + offY, CInt(RecWidth + (radius - be / 2) * 2), radius * 2)
                                    e.Graphics.DrawArc(Pens.Red, arco, CSng(180 + angulo), CSng((180 - (90 + angulo)) * 2))
                                Else
                                    Dim arco As New Rectangle(CInt(RecX + 1 + Tm + Tm / 2 + offX), CInt(RecY - (radius - be / 2) + offY + 1), (radius - Tm * 2) * 2, CInt(RecHeight + (radius - be / 2) * 2))
                                    e.Graphics.DrawArc(Pens.Red, arco, CSng(90 + angulo), CSng((90 - angulo) * 2))
                                End If

                            Case 14
                                Try
                                    ' A sweep of −180 from angle 0 traces the upper half of an
                                    ' ellipse of height 2 × hd − 3, and the line closes the shape
                                    ' at the bottom margin.
                                    e.Graphics.DrawArc(Pens.Blue, Lm, Tm, RecWidth - Rm - Lm, hd * 2 - 3, 0, -180)
                                    e.Graphics.DrawLine(Pens.Blue, Lm, RecHeight - Bm, RecWidth - Rm, RecHeight - Bm)
                                Catch ex As Exception
                                End Try
                                Dim contorno As New Rectangle(0, 0, be + Lm + Rm, he + Tm + Bm)
                                e.Graphics.DrawRectangle(Pens.Blue, contorno)

                            Case 17
                                Dim baseF As Double = be
                                Dim raioF As Double = radius
                                Dim altEsqF As Double = he
                                Dim altDirF As Double = hd
                                Dim difAlt As Double = altEsqF - altDirF
                                ' Finds a circle centre at distance raioF from two points that
                                ' differ by baseF horizontally and difAlt vertically. Substituting
                                ' the line of points equidistant from both into the circle
                                ' equation gives a quadratic in centroY, and the larger root is
                                ' taken. With baseF 1000, difAlt 0 and radius 600, centroY =
                                ' √440000/2 ≈ 331.7 and centroX = −500.
                                Dim coefA As Double = difAlt * 2 / (2 * baseF)
                                Dim coefB As Double = -(-(baseF * baseF) - difAlt * difAlt) / (2 * baseF)
                                Dim coefB2 As Double = -(-(baseF * baseF) - difAlt * difAlt) / (2 * baseF)
                                coefB = -(coefB * coefA * 2)
                                coefA = coefA * coefA + 1
                                Dim coefC As Double = -(raioF * raioF - coefB2 * coefB2)
                                ' If the radius is shorter than half the distance between the two
                                ' points, the discriminant is negative and Math.Sqrt returns NaN.
                                ' That NaN then carries into the centre, the angles and the arc.
                                Dim centroY As Double = (-coefB + Math.Sqrt(coefB * coefB - 4 * (coefA * coefC))) / (2 * coefA)
                                Dim centroX As Double = (2 * difAlt * centroY - baseF * baseF - difAlt * difAlt) / (2 * baseF)
                                Dim centroX2 As Double = centroX + baseF
                                Dim centroY2 As Double = centroY - difAlt
                                ' angIni and angFim are the directions from each point to the
                                ' centre. In the example, atan(331.7/−500) ≈ −33.6° and
                                ' atan(331.7/500) ≈ 33.6°, a sweep of about 67.1°. All inputs in
                                ' this case are the already-scaled Integer values.
                                Dim angIni As Double = Math.Atan(centroY / centroX)
                                Dim angFim As Double = Math.Atan(centroY2 / centroX2)
                                Dim altEsqEsc As Integer = he * aux
                                Dim altDirEsc As Integer = hd * aux
                                Bm = Bm + 5
                                Rm = Rm + 5
                                centroY = centroY * aux - be
                                centroX = centroX * aux
                                Dim arco As New Rectangle(CInt(-radius - centroX), CInt(0 - centroY), radius * 2, radius * 2)
                                e.Graphics.DrawArc(Pens.Blue, arco, CSng(-(angFim * 180 / Math.PI)), CSng((angFim - angIni) * 180 / Math.PI))
                                Dim contorno As New Rectangle(0, 0, be, altEsqEsc)
                                e.Graphics.DrawRectangle(Pens.Blue, contorno)
                                e.Graphics.DrawLine(Pens.Black, 0, 0, 0, altEsqEsc)
                                e.Graphics.DrawLine(Pens.Black, 0, altEsqEsc, be - 1, altEsqEsc)
                                e.Graphics.DrawLine(Pens.Black, be, altEsqEsc, be, altEsqEsc - altDirEsc)

                            Case 18
                                ' Unlike type 17, this case works in unscaled order units, with
                                ' the base reduced by both side margins. Only the final radius,
                                ' diameter and centre are scaled.
                                Dim baseUtil As Double = draw_Dll.Lpedidos(opnum).Base - draw_Dll.Lpedidos(opnum).MrgE - draw_Dll.Lpedidos(opnum).MrgD
                                Dim baseCalc As Double = draw_Dll.Lpedidos(opnum).Base - draw_Dll.Lpedidos(opnum).MrgE - draw_Dll.Lpedidos(opnum).MrgD
                                Dim raioF As Double = draw_Dll.Lpedidos(opnum).Raio
                                Dim diamF As Double = draw_Dll.Lpedidos(opnum).Diametro
                                Dim altMaior As Double
                                Dim altMenor As Double
                                ' The taller side decides which way the arc bulges and which set
                                ' of rectangles is used below.
                                If draw_Dll.Lpedidos(opnum).AlturaEsq > draw_Dll.Lpedidos(opnum).AlturaDir Then
                                    altMaior = draw_Dll.Lpedidos(opnum).AlturaEsq
                                    altMenor = draw_Dll.Lpedidos(opnum).AlturaDir
                                Else
                                    altMaior = draw_Dll.Lpedidos(opnum).AlturaDir
                                    altMenor = draw_Dll.Lpedidos(opnum).AlturaEsq
                                End If
                                Tm = draw_Dll.Lpedidos(opnum).MrgT
                                tx = peca.getTx + yesb
                                ty = peca.getTy + xesb
                                bx = peca.getBx + yesb
                                by = peca.getBy + xesb
                                ty = Chapa_Y - ty
                                by = Chapa_Y - by
                                tempy = ty
                                ty = by
                                by = tempy
                                Dim larguraPeca As Integer = bx - tx
                                Dim alturaPeca As Integer = by - ty
                                Dim difAlt As Double = altMaior - altMenor - Lm - Rm
                                Dim coefA As Double = difAlt * 2 / (2 * baseCalc)
                                Dim coefB As Double = -(-(baseCalc * baseCalc) - difAlt * difAlt) / (2 * baseCalc)
                                Dim coefB2 As Double = -(-(baseCalc * baseCalc) - difAlt * difAlt) / (2 * baseCalc)
                                coefB = -(coefB * coefA * 2)
                                coefA = coefA * coefA + 1
                                Dim coefC As Double = -(raioF * raioF - coefB2 * coefB2)
                                Dim centroY As Double = (-coefB + Math.Sqrt(coefB * coefB - 4 * (coefA * coefC))) / (2 * coefA)
                                Dim centroX As Double = (2 * difAlt * centroY - baseCalc * baseCalc - difAlt * difAlt) / (2 * baseCalc)
                                Dim centroX2 As Double = centroX + baseCalc
                                Dim centroY2 As Double = centroY - difAlt
                                Dim angIni As Double = Math.Atan(centroY / centroX)
                                Dim angFim As Double = Math.Atan(centroY2 / centroX2)
                                ' Math.Atan returns values in (−90°, 90°). Adding π moves a
                                ' negative result into the upper half-turn, so −33.6° becomes
                                ' about 146.4°.
                                If angFim < 0 Then
                                    angFim = angFim + Math.PI
                                End If
                                If angIni < 0 Then
                                    angIni = angIni + Math.PI
                                End If
                                radius = diamF * aux / 2
                                be = diamF * aux
                                ' The scaled diameter replaces be, and the centre is turned into
                                ' an offset from the arc's bounding square, whose side is twice
                                ' the scaled radius.
                                centroY = radius - centroY * aux
                                centroX = centroX * aux
                                ' Four placements follow: the taller side on the left or the
                                ' right, crossed with the piece placed unrotated or turned. A
                                ' piece counts as unrotated when the useful base and the taller
                                ' height plus the top margin match the bounding box. Within each
                                ' placement, the sign of angIni picks the sweep direction.
                                If draw_Dll.Lpedidos(opnum).AlturaEsq > draw_Dll.Lpedidos(opnum).AlturaDir Then
                                    If baseUtil = larguraPeca And altMaior + Tm = alturaPeca Then
                                        If angIni > 0 Then
                                            Dim arco As New Rectangle(CInt(offX + RecX - radius - centroX), CInt(offY + RecY + Lm * aux + Rm * aux - centroY), radius * 2, radius * 2)
                                            e.Graphics.DrawArc(Pens.Red, arco, CSng(-(angFim * 180 / Math.PI)), CSng((angFim - angIni) * 180 / Math.PI))
                                        Else
                                            Dim arco As New Rectangle(CInt(offX + RecX - radius - centroX), CInt(offY + RecY + Lm * aux + Rm * aux), radius * 2, radius * 2)
                                            e.Graphics.DrawArc(Pens.Red, arco, CSng(-(angFim * 180 / Math.PI)), CSng(-((angFim - angIni) * 180) / Math.PI))
                                        End If
                                    ElseIf angIni > 0 Then
                                        Dim arco As New Rectangle(CInt(offX + RecX - centroY + Tm * aux + Rm * aux), CInt(offY + RecY + centroX - radius + alturaPeca * aux), radius * 2, radius * 2)
                                        e.Graphics.DrawArc(Pens.Red, arco, CSng(-90 - angFim * 180 / Math.PI), CSng((angFim - angIni) * 180 / Math.PI))
                                    Else
                                        Dim arco As New Rectangle(CInt(offX + RecX + Lm * aux + Rm * aux), CInt(offY + RecY + centroX - radius + alturaPeca * aux), radius * 2, radius * 2)
                                        e.Graphics.DrawArc(Pens.Red, arco, CSng(-90 - angFim * 180 / Math.PI), CSng(-((angFim - angIni) * 180) / Math.PI))
                                    End If
                                ElseIf baseUtil = larguraPeca And altMaior + Tm = alturaPeca Then
                                    If angIni > 0 Then
                                        Dim arco As New Rectangle(CInt(offX + RecX - radius + centroX + RecWidth + (Lm * aux + Rm * aux) / 2), CInt(offY + RecY + Tm * aux - centroY), CInt(-(Lm * aux) - Rm * aux + radius * 2), radius * 2)
                                        e.Graphics.DrawArc(Pens.Red, arco, CSng(180 + angFim * 180 / Math.PI), CSng(-((angFim - angIni) * 180) / Math.PI))
                                    Else
                                        Dim arco As New Rectangle(CInt(offX + RecX - radius + centroX + RecWidth + (Lm * aux + Rm * aux) / 2), CInt(offY + RecY + Tm * aux - centroY), CInt(-(Lm * aux) - Rm * aux + radius * 2), radius * 2)
                                        e.Graphics.DrawArc(Pens.Red, arco, CSng(180 + angFim * 180 / Math.PI), CSng((angFim - angIni) * 180 / Math.PI))
                                    End If
                                ElseIf angIni > 0 Then
                                    Dim arco As New Rectangle(CInt(offX + RecX - centroY + Tm * aux + Rm * aux), CInt(offY + RecY - centroX - radius), radius * 2, radius * 2)
                                    e.Graphics.DrawArc(Pens.Red, arco, CSng(90 + angFim * 180 / Math.PI), CSng(-((angFim - angIni) * 180) / Math.PI))
                                Else
                                    Dim arco As New Rectangle(CInt(offX + RecX - centroY + Tm * aux + Rm * aux), CInt(offY + RecY - centroX - radius), radius * 2, radius * 2)
                                    e.Graphics.DrawArc(Pens.Red, arco, CSng(90 + angFim * 180 / Math.PI), CSng((angFim - angIni) * 180 / Math.PI))
                                End If

                            Case 19
                                Dim alturaForma As Double = draw_Dll.Lpedidos(opnum).Altura
                                Dim baseForma As Double = draw_Dll.Lpedidos(opnum).Base
                                tx = peca.getTx + yesb
                                ty = peca.getTy + xesb
                                bx = peca.getBx + yesb
                                by = peca.getBy + xesb
                                ty = Chapa_Y - ty
                                by = Chapa_Y - by
                                tempy = ty
                                ty = by
                                by = tempy
                                Dim larguraPeca As Integer = bx - tx
                                Dim alturaPeca As Integer = by - ty
                                ' VB's And binds tighter than Or. The first outline is used when
                                ' both sizes match and ty > 0, or when neither matches and ty < 0;
                                ' every other combination takes the vertical variant.
                                ' Contador_File_N_Dat is then set to 1 if it was 0, as for
                                ' circles.
                                If baseForma = larguraPeca And alturaForma = alturaPeca And ty > 0 Or Not (baseForma = larguraPeca) And Not (alturaForma = alturaPeca) And ty < 0 Then
                                    Dim pontos() As PointF = {New PointF(RecX + offX, RecY + RecHeight - he + offY), New PointF(RecX + RecWidth + offX, RecY + RecHeight - hd + offY)}
                                    e.Graphics.DrawPolygon(Pens.Red, pontos)
                                Else
                                    Dim pontos() As PointF = {New PointF(RecX + he + offX, RecY + offY), New PointF(RecX + hd + offX, RecY + RecHeight + offY)}
                                    e.Graphics.DrawPolygon(Pens.Red, pontos)
                                End If
                                If Contador_File_N_Dat = 0 Then
                                    Contador_File_N_Dat = Contador_File_N_Dat + 1
                                End If

                            Case 25, 26, 27, 28
                                'Trapézios
                                Dim baseForma As Double = draw_Dll.Lpedidos(opnum).Base
                                Dim alturaForma As Double = draw_Dll.Lpedidos(opnum).Altura
                                tx = peca.getTx + yesb
                                ty = peca.getTy + xesb
                                bx = peca.getBx + yesb
                                by = peca.getBy + xesb
                                ty = Chapa_Y - ty
                                by = Chapa_Y - by
                                tempy = ty
                                ty = by
                                by = tempy
                                Dim larguraPeca As Integer = bx - tx
                                Dim alturaPeca As Integer = by - ty
                                Dim altEsq As Integer = draw_Dll.Lpedidos(opnum).AlturaEsq
                                Dim altDir As Integer = draw_Dll.Lpedidos(opnum).AlturaDir
                                Dim baseTrap As Integer = draw_Dll.Lpedidos(opnum).Base
                                Dim alturaTrap As Double = draw_Dll.Lpedidos(opnum).Altura
                                ' pecaDireita is True when both Altura and Base match the bounding
                                ' box, meaning the piece was placed upright. Otherwise the same
                                ' four vertices are laid out with x and y swapped, using
                                ' alturaTrap along x.
                                Dim pecaDireita As Boolean = alturaForma = alturaPeca And baseForma = larguraPeca
                                Dim pontos() As PointF = Nothing
                                Select Case tipoForma
                                    Case 25
                                        If pecaDireita Then
                                            ' Upright type 25 with base 1000, height 400, altEsq
                                            ' 100 and altDir 150 has corners (0, 400), (100, 0),
                                            ' (1000, 0) and (850, 400). These are then scaled by
                                            ' aux and shifted by RecX, RecY and the offsets, so
                                            ' the top edge runs from altEsq to the full base.
                                            pontos = {New PointF(offX + RecX, RecY + alturaTrap * aux + offY), New PointF(offX + RecX + altEsq * aux, RecY + offY), New PointF(offX + RecX + baseTrap * aux, RecY + offY), New PointF(offX + RecX + (baseTrap - altDir) * aux, RecY + alturaTrap * aux + offY)}
                                        Else
                                            pontos = {New PointF(offX + RecX, RecY + baseTrap * aux - altEsq * aux + offY), New PointF(offX + RecX, RecY + offY), New PointF(offX + RecX + alturaTrap * aux, RecY + altDir * aux + offY), New PointF(offX + RecX + alturaTrap * aux, RecY + baseTrap * aux + offY)}
                                        End If
                                    Case 26
                                        If pecaDireita Then
                                            pontos = {New PointF(offX + RecX + altEsq * aux, RecY + alturaTrap * aux + offY), New PointF(offX + RecX, RecY + offY), New PointF(offX + RecX + (baseTrap - altDir) * aux, RecY + offY), New PointF(offX + RecX + baseTrap * aux, RecY + alturaTrap * aux + offY)}
                                        Else
                                            pontos = {New PointF(offX + RecX + alturaTrap * aux, RecY + baseTrap * aux - altEsq * aux + offY), New PointF(offX + RecX + alturaTrap * aux, RecY + offY), New PointF(offX + RecX, RecY + altDir * aux + offY), New PointF(offX + RecX, RecY + baseTrap * aux + offY)}
                                        End If
                                    Case 27
                                        If pecaDireita Then
                                            pontos = {New PointF(offX + RecX, RecY + alturaTrap * aux + offY), New PointF(offX + RecX + altEsq * aux, RecY + offY), New PointF(offX + RecX + (baseTrap - altDir) * aux, RecY + offY), New PointF(offX + RecX + baseTrap * aux, RecY + alturaTrap * aux + offY)}
                                        Else
                                            pontos = {New PointF(offX + RecX + alturaTrap * aux, RecY + offY), New PointF(offX + RecX + alturaTrap * aux, RecY + baseTrap * aux + offY), New PointF(offX + RecX, RecY + baseTrap * aux - altEsq * aux + offY), New PointF(offX + RecX, RecY + altDir * aux + offY)}
                                        End If
                                    Case 28
                                        If pecaDireita Then
                                            pontos = {New PointF(offX + RecX + altEsq * aux, RecY + alturaTrap * aux + offY), New PointF(offX + RecX, RecY + offY), New PointF(offX + RecX + baseTrap * aux, RecY + offY), New PointF(offX + RecX + (baseTrap - altDir) * aux, RecY + alturaTrap * aux + offY)}
                                        Else
                                            pontos = {New PointF(offX + RecX, RecY + offY), New PointF(offX + RecX, RecY + baseTrap * aux + offY), New PointF(offX + RecX + alturaTrap * aux, RecY + baseTrap * aux - altEsq * aux + offY), New PointF(offX + RecX + alturaTrap * aux, RecY + altDir * aux + offY)}
                                        End If
                                End Select
                                e.Graphics.DrawPolygon(Pens.Red, pontos)

                            Case 29 To 43
                                'Cantos arredondados
                                Dim alturaForma As Double = draw_Dll.Lpedidos(opnum).Altura
                                Dim baseForma As Double = draw_Dll.Lpedidos(opnum).Base
                                Dim raioForma As Double = draw_Dll.Lpedidos(opnum).Raio
                                tx = peca.getTx + yesb
                                ty = peca.getTy + xesb
                                bx = peca.getBx + yesb
                                by = peca.getBy + xesb
                                ' Width and height are taken before scaling, for the upright test.
                                ' The rectangle is then rebuilt in scaled, flipped coordinates the
                                ' same way as the piece fill above.
                                Dim larguraPeca As Integer = bx - tx
                                Dim alturaPeca As Integer = by - ty
                                ty = (Chapa_Y - ty) * aux
                                by = (Chapa_Y - by) * aux
                                tx = tx * aux
                                bx = bx * aux
                                tempy = ty
                                ty = by
                                by = tempy
                                raioForma = raioForma * aux
                                Select Case Posicao_Chapa
                                    Case "0"
                                        RecX = tx
                                    Case "1"
                                        RecX = (sh.getLength * aux) - tx - (bx - tx)
                                    Case "2"
                                    Case "3"
                                End Select
                                RecY = ty
                                RecWidth = bx - tx
                                RecHeight = by - ty
                                ' Each corner gets a square whose side is twice the scaled radius.
                                ' The left corners start at RecX, and the bottom-right corner for
                                ' upright pieces starts at RecX plus the scaled width. The
                                ' top-right corner, and the bottom-right corner for turned pieces,
                                ' start from bx.
                                Dim diamArco As Integer = CInt(raioForma * 2)
                                Dim arcoSupEsq As New Rectangle(RecX + Tm + offX, RecY + Lm + offY, diamArco, diamArco)
                                Dim arcoSupDir As New Rectangle(CInt(bx - raioForma * 2 + Tm + offX), RecY + Lm + offY, diamArco, diamArco)
                                Dim arcoInfDir As New Rectangle(CInt(RecX + larguraPeca * aux - radius * 2 + Tm + offX), CInt(RecY + alturaPeca * aux - radius * 2 + Lm + offY), diamArco, diamArco)
                                Dim arcoInfEsq As New Rectangle(RecX + Tm + offX, CInt(RecY + alturaPeca * aux - radius * 2 + Lm + offY), diamArco, diamArco)
                                Dim arcoInfDirB As New Rectangle(CInt(bx - raioForma * 2 + Tm + offX), CInt(RecY + alturaPeca * aux - radius * 2 + Lm + offY), diamArco, diamArco)
                                Dim pecaDireita As Boolean = baseForma = larguraPeca And alturaForma = alturaPeca
                                ' GDI+ measures start angles clockwise from the positive x axis,
                                ' so 180 is the top-left quarter, 270 top-right, 0 bottom-right
                                ' and 90 bottom-left. For turned pieces each corner moves one
                                ' place counter-clockwise: top-left to bottom-left, top-right to
                                ' top-left, bottom-left to bottom-right, and bottom-right to
                                ' top-right. Type 32, top-left when upright, therefore draws
                                ' bottom-left when turned.
                                Select Case tipoForma
                                    Case 29
                                        If pecaDireita Then
                                            e.Graphics.DrawArc(Pens.Red, arcoSupEsq, 180, 90)
                                            e.Graphics.DrawArc(Pens.Red, arcoSupDir, 270, 90)
                                            e.Graphics.DrawArc(Pens.Red, arcoInfDir, 0, 90)
                                            e.Graphics.DrawArc(Pens.Red, arcoInfEsq, 90, 90)
                                        Else
                                            e.Graphics.DrawArc(Pens.Red, arcoSupEsq, 180, 90)
                                            e.Graphics.DrawArc(Pens.Red, arcoSupDir, 270, 90)
                                            e.Graphics.DrawArc(Pens.Red, arcoInfEsq, 90, 90)
                                            e.Graphics.DrawArc(Pens.Red, arcoInfDirB, 0, 90)
                                        End If
                                    Case 30
                                        If pecaDireita Then
                                            e.Graphics.DrawArc(Pens.Red, arcoSupEsq, 180, 90)
                                            e.Graphics.DrawArc(Pens.Red, arcoSupDir, 270, 90)
                                        Else
                                            e.Graphics.DrawArc(Pens.Red, arcoSupEsq, 180, 90)
                                            e.Graphics.DrawArc(Pens.Red, arcoInfEsq, 90, 90)
                                        End If
                                    Case 31
                                        If pecaDireita Then
                                            e.Graphics.DrawArc(Pens.Red, arcoInfDir, 0, 90)
                                            e.Graphics.DrawArc(Pens.Red, arcoInfEsq, 90, 90)
                                        Else
                                            e.Graphics.DrawArc(Pens.Red, arcoSupDir, 270, 90)
                                            e.Graphics.DrawArc(Pens.Red, arcoInfDirB, 0, 90)
                                        End If
                                    Case 32
                                        If pecaDireita Then
                                            e.Graphics.DrawArc(Pens.Red, arcoSupEsq, 180, 90)
                                        Else
                                            e.Graphics.DrawArc(Pens.Red, arcoInfEsq, 90, 90)
                                        End If
                                    Case 33
                                        If pecaDireita Then
                                            e.Graphics.DrawArc(Pens.Red, arcoSupDir, 270, 90)
                                        Else
                                            e.Graphics.DrawArc(Pens.Red, arcoSupEsq, 180, 90)
                                        End If
                                    Case 34
                                        If pecaDireita Then
                                            e.Graphics.DrawArc(Pens.Red, arcoInfEsq, 90, 90)
                                        Else
                                            e.Graphics.DrawArc(Pens.Red, arcoInfDirB, 0, 90)
                                        End If
                                    Case 35
                                        If pecaDireita Then
                                            e.Graphics.DrawArc(Pens.Red, arcoInfDir, 0, 90)
                                        Else
                                            e.Graphics.DrawArc(Pens.Red, arcoSupDir, 270, 90)
                                        End If
                                    Case 36
                                        If pecaDireita Then
                                            e.Graphics.DrawArc(Pens.Red, arcoSupEsq, 180, 90)
                                            e.Graphics.DrawArc(Pens.Red, arcoInfDir, 0, 90)
                                        Else
                                            e.Graphics.DrawArc(Pens.Red, arcoSupDir, 270, 90)
                                            e.Graphics.DrawArc(Pens.Red, arcoInfEsq, 90, 90)
                                        End If
                                    Case 37
                                        If pecaDireita Then
                                            e.Graphics.DrawArc(Pens.Red, arcoSupDir, 270, 90)
                                            e.Graphics.DrawArc(Pens.Red, arcoInfEsq, 90, 90)
                                        Else
                                            e.Graphics.DrawArc(Pens.Red, arcoSupEsq, 180, 90)
                                            e.Graphics.DrawArc(Pens.Red, arcoInfDirB, 0, 90)
                                        End If
                                    Case 38
                                        If pecaDireita Then
                                            e.Graphics.DrawArc(Pens.Red, arcoSupEsq, 180, 90)
                                            e.Graphics.DrawArc(Pens.Red, arcoSupDir, 270, 90)
                                            e.Graphics.DrawArc(Pens.Red, arcoInfDir, 0, 90)
                                        Else
                                            e.Graphics.DrawArc(Pens.Red, arcoSupEsq, 180, 90)
                                            e.Graphics.DrawArc(Pens.Red, arcoSupDir, 270, 90)
                                            e.Graphics.DrawArc(Pens.Red, arcoInfEsq, 90, 90)
                                        End If
                                    Case 39
                                        If pecaDireita Then
                                            e.Graphics.DrawArc(Pens.Red, arcoSupEsq, 180, 90)
                                            e.Graphics.DrawArc(Pens.Red, arcoSupDir, 270, 90)
                                            e.Graphics.DrawArc(Pens.Red, arcoInfEsq, 90, 90)
                                        Else
                                            e.Graphics.DrawArc(Pens.Red, arcoSupEsq, 180, 90)
                                            e.Graphics.DrawArc(Pens.Red, arcoInfEsq, 90, 90)
                                            e.Graphics.DrawArc(Pens.Red, arcoInfDirB, 0, 90)
                                        End If
                                    Case 40
                                        If pecaDireita Then
                                            e.Graphics.DrawArc(Pens.Red, arcoSupEsq, 180, 90)
                                            e.Graphics.DrawArc(Pens.Red, arcoInfDir, 0, 90)
                                            e.Graphics.DrawArc(Pens.Red, arcoInfEsq, 90, 90)
                                        Else
                                            e.Graphics.DrawArc(Pens.Red, arcoSupDir, 270, 90)
                                            e.Graphics.DrawArc(Pens.Red, arcoInfEsq, 90, 90)
                                            e.Graphics.DrawArc(Pens.Red, arcoInfDirB, 0, 90)
                                        End If
                                    Case 41
                                        If pecaDireita Then
                                            e.Graphics.DrawArc(Pens.Red, arcoSupDir, 270, 90)
                                            e.Graphics.DrawArc(Pens.Red, arcoInfDir, 0, 90)
                                            e.Graphics.DrawArc(Pens.Red, arcoInfEsq, 90, 90)
                                        Else
                                            e.Graphics.DrawArc(Pens.Red, arcoSupEsq, 180, 90)
                                            e.Graphics.DrawArc(Pens.Red, arcoSupDir, 270, 90)
                                            e.Graphics.DrawArc(Pens.Red, arcoInfDirB, 0, 90)
                                        End If
                                    Case 42
                                        If pecaDireita Then
                                            e.Graphics.DrawArc(Pens.Red, arcoSupEsq, 180, 90)
                                            e.Graphics.DrawArc(Pens.Red, arcoInfEsq, 90, 90)
                                        Else
                                            e.Graphics.DrawArc(Pens.Red, arcoInfEsq, 90, 90)
                                            e.Graphics.DrawArc(Pens.Red, arcoInfDirB, 0, 90)
                                        End If
                                    Case 43
                                        If pecaDireita Then
                                            e.Graphics.DrawArc(Pens.Red, arcoSupDir, 270, 90)
                                            e.Graphics.DrawArc(Pens.Red, arcoInfDir, 0, 90)
                                        Else
                                            e.Graphics.DrawArc(Pens.Red, arcoSupEsq, 180, 90)
                                            e.Graphics.DrawArc(Pens.Red, arcoSupDir, 270, 90)
                                        End If
                                End Select
                        End Select

                        'SubMoldes
                        Preenche_Grid_Sub_Moldes(CStr(idforma), _modelContext)
                        If DGSubMoldes.RowCount > 0 Then
                            Dim baseSM As Integer = draw_Dll.Lpedidos(opnum).Base
                            Dim alturaFormaSM As Integer = draw_Dll.Lpedidos(opnum).Altura
                            Dim larguraSM As Integer = bx - tx
                            Dim alturaPecaSM As Integer = by - ty
                            ' larguraOrig is the unscaled piece width saved before scaling. The
                            ' test below accepts either a size match on the current bounding box
                            ' or both shape sizes equal to that width.
                            Dim larguraOrig As Integer = temp1 - temp2
                            Dim larguraOrig2 As Integer = temp1 - temp2
                            If larguraSM < 0 Then
                                larguraSM = -larguraSM
                            End If
                            Dim crdX As Integer = 0
                            Dim crdY As Integer = 0
                            Dim diamSM As Integer = 0
                            For linhaSM As Integer = 0 To DGSubMoldes.RowCount - 1
                                crdX = CInt(DGSubMoldes.Rows(linhaSM).Cells("CrdX").Value) * aux
                                crdY = CInt(DGSubMoldes.Rows(linhaSM).Cells("CrdY").Value) * aux
                                diamSM = CInt(DGSubMoldes.Rows(linhaSM).Cells("Diametro").Value) * aux
                                Dim alturaEsc As Integer = (by - ty) * aux
                                If alturaFormaSM = alturaPecaSM And baseSM = larguraSM Or alturaFormaSM = larguraOrig2 And baseSM = larguraOrig Then
                                    Select Case DGSubMoldes.Rows(linhaSM).Cells(1).Value
                                        ' Upright sub-molds: type 1000 draws a full-height
                                        ' vertical line at crdX from the left margin, 1001 a
                                        ' full-width horizontal line crdY above the bottom, and
                                        ' 1002 a cross of diamSM centred at (crdX, crdY), measured
                                        ' up from the bottom.
                                        Case 1000
                                            Dim larguraEsc As Integer = (bx - tx) * aux
                                            If larguraEsc < 0 Then
                                                larguraEsc = -larguraEsc
                                            End If
                                            e.Graphics.DrawLine(Pens.Blue, RecX + Lm + crdX + offX, RecY + Tm + offY, RecX + Lm + crdX + offX, RecY + Tm + alturaEsc + offY)
                                        Case 1001
                                            Dim larguraEsc As Integer = (bx - tx) * aux
                                            If larguraEsc < 0 Then
                                                larguraEsc = -larguraEsc
                                            End If
                                            e.Graphics.DrawLine(Pens.Blue, RecX + Lm + offX, RecY + Tm + alturaEsc - crdY + offY, RecX + Lm + larguraEsc + offX, offY + (RecY + Tm) + alturaEsc - crdY)
                                        Case 1002
                                            Dim larguraEsc As Integer = (bx - tx) * aux
                                            If larguraEsc < 0 Then
                                                larguraEsc = -larguraEsc
                                            End If
                                            ' Half the diameter goes through an Integer conversion
                                            ' that uses banker's rounding. With crdX 50 and a
                                            ' scaled diameter of 25, the ends 37.5 and 62.5 are
                                            ' stored as 38 and 62.
                                            Dim xIni As Integer = crdX - diamSM / 2
                                            Dim yIni As Integer = crdY - diamSM / 2
                                            Dim xFim As Integer = crdX + diamSM / 2
                                            Dim yFim As Integer = crdY + diamSM / 2
                                            e.Graphics.DrawLine(Pens.Blue, RecX + Lm + xIni + offX, RecY + Tm + alturaEsc - crdY + offY, RecX + Lm + xFim + offX, RecY + Tm + alturaEsc - crdY + offY)
                                            e.Graphics.DrawLine(Pens.Blue, RecX + Lm + crdX + offX, RecY + Tm + alturaEsc - yIni + offY, RecX + Lm + crdX + offX, RecY + Tm + alturaEsc - yFim + offY)
                                    End Select
                                Else
                                    ' For turned sub-molds the roles swap: type 1000 becomes a
                                    ' horizontal line crdX above the bottom, 1001 a vertical line
                                    ' crdY in from the right edge, and 1002 a cross measured from
                                    ' the right edge and the bottom.
                                    Select Case DGSubMoldes.Rows(linhaSM).Cells(1).Value
                                        Case 1000
                                            Dim larguraEsc As Integer = (bx - tx) * aux
                                            If larguraEsc < 0 Then
                                                larguraEsc = -larguraEsc
                                            End If
                                            e.Graphics.DrawLine(Pens.Blue, RecX + Lm + offX, RecY + Tm + alturaEsc - crdX + offY, RecX + Lm + larguraEsc + offX, RecY + Tm + alturaEsc - crdX + offY)
                                        Case 1001
                                            Dim larguraEsc As Integer = (bx - tx) * aux
                                            If larguraEsc < 0 Then
                                                larguraEsc = -larguraEsc
                                            End If
                                            e.Graphics.DrawLine(Pens.Blue, RecX + Lm + larguraEsc - crdY + offX, RecY + Tm + alturaEsc + offY, RecX + Lm + larguraEsc - crdY + offX, RecY + Tm + offY)
                                        Case 1002
                                            Dim larguraEsc As Integer = (bx - tx) * aux
                                            If larguraEsc < 0 Then
                                                larguraEsc = -larguraEsc
                                            End If
                                            Dim xIni As Integer = crdX - diamSM / 2
                                            Dim xFim As Integer = crdX + diamSM / 2
                                            Dim xMeio As Integer = (xIni + xFim) / 2
                                            Dim raioSM As Integer = diamSM / 2
                                            e.Graphics.DrawLine(Pens.Blue, offX + (RecX + Lm) + larguraEsc - crdY - raioSM, offY + (RecY + Tm) + alturaEsc - xMeio, offX + (RecX + Lm) + larguraEsc - crdY + raioSM, offY + (RecY + Tm) + alturaEsc - xMeio)
                                            e.Graphics.DrawLine(Pens.Blue, offX + (RecX + Lm) + larguraEsc - crdY, offY + (RecY + Tm) + alturaEsc - xIni, offX + (RecX + Lm) + larguraEsc - crdY, offY + (RecY + Tm) + alturaEsc - xFim)
                                    End Select
                                End If
                            Next
                        End If
                    End If

                    ' For the text overlays, the piece is taken back to unscaled sheet units with
                    ' the yesb strip added, and mirrored across the length when the layout is not
                    ' 0. y stays unflipped because each DrawString below flips it against the
                    ' sheet width itself.
                    If Posicao_Chapa = 0 Then
                        tx = u.getTx() + yesb
                        bx = u.getBx() + yesb
                    Else
                        bx = sh.getLength - u.getBx() + yesb
                        tx = sh.getLength - u.getTx() + yesb
                    End If
                    ty = u.getTy()
                    by = u.getBy()

                    'Medidas da peça
                    If Mostra_Medidas Then
                        text_size = e.Graphics.MeasureString(CStr(Math.Abs(by - ty)), F)
                        ' The height is drawn rotated along the piece's side, and the width
                        ' horizontally along its top. yhgt keeps the width label's height for the
                        ' position-label fitting below.
                        e.Graphics.RotateTransform(270, Drawing2D.MatrixOrder.Append)
                        If Posicao_Chapa = 0 Then
                            e.Graphics.DrawString(CStr(Math.Abs(by - ty)), F, Brushes.DarkBlue, CSng(-((sh.getWidth - (by + ty) / 2) * aux - xesb * aux + MrgY + imgY) - text_size.Width / 2 + 2), tx * aux + yesb * aux - (tx - bx) * aux + MrgX - 2 - text_size.Height)
                        Else
                            e.Graphics.DrawString(CStr(Math.Abs(by - ty)), F, Brushes.DarkBlue, CSng(-((sh.getWidth - (by + ty) / 2) * aux - xesb * aux + MrgY + imgY) - text_size.Width / 2), tx * aux + yesb * aux - (tx - bx) * aux + MrgX - 3 + RecWidth - text_size.Width / 2)
                        End If
                        e.Graphics.RotateTransform(90, Drawing2D.MatrixOrder.Append)
                        text_size = e.Graphics.MeasureString(CStr(Math.Abs(bx - tx)), F)
                        yhgt = text_size.Height
                        e.Graphics.DrawString(CStr(Math.Abs(bx - tx)), F, Brushes.DarkBlue, (bx + tx) * aux / 2 + yesb * aux + MrgX - text_size.Height / 2 - 10, (sh.getWidth - ty) * aux - xesb * aux + MrgY + imgY - 10)
                    End If

                    'Numeração da peça
                    If Mostra_Numeracao Then
                        text_size = e.Graphics.MeasureString(CStr(i + 1), F)
                        If Posicao_Chapa = 0 Then
                            ' In the normal layout the text-width terms cancel, so the number's x
                            ' is bx × aux + yesb × aux + MrgX − 2 − RecWidth.
                            e.Graphics.DrawString(CStr(i + 1), Me.Font, Brushes.Black, bx * aux + yesb * aux + MrgX - 2 - text_size.Width - RecWidth + text_size.Width, (sh.getWidth - by) * aux - xesb * aux + 1 + MrgY + imgY)
                        Else
                            e.Graphics.DrawString(CStr(i + 1), Me.Font, Brushes.Black, bx * aux + yesb * aux + MrgX - 2, (sh.getWidth - by) * aux - xesb * aux + 1 + MrgY + imgY)
                        End If
                    End If

                    'Quantidade
                    If MostraQtd Then
                        Dim fonteQtd As New Drawing.Font("Arial", 8, FontStyle.Bold)
                        ' The quantity is looked up by the sheet's report position x and the piece
                        ' index i. InfoLinhasVidros must therefore hold one entry per used sheet
                        ' in report order, each with at least as many totals as the sheet has
                        ' pieces.
                        Dim idxLinhas As Integer = x
                        Dim qtd As String = InfoLinhasVidros(idxLinhas).ActualTotal(i).ToString()
                        text_size = e.Graphics.MeasureString(qtd, fonteQtd)
                        If Posicao_Chapa = 0 Then
                            e.Graphics.DrawString(qtd, fonteQtd, Brushes.DarkBlue, tx * aux + yesb * aux + MrgX, (sh.getWidth - ty) * aux - xesb * aux + MrgY + imgY - 11)
                        Else
                            e.Graphics.DrawString(qtd, fonteQtd, Brushes.Black, bx * aux + yesb * aux + MrgX, (sh.getWidth - ty) * aux - xesb * aux + MrgY + imgY - text_size.Height + 2)
                        End If
                    End If

                    'Fim de pedido
                    If MostraFimPedido Then
                        Dim fonteFim As New Drawing.Font("Arial", 12, FontStyle.Bold)
                        ' Unlike the quantity, the end-of-order marker reaches InfoLinhasVidros
                        ' through indexListaDeChapas, using the sheet's own index. A blank or
                        ' whitespace entry prints nothing.
                        Dim idxFim As Integer = draw_Dll.indexListaDeChapas(CInt(sh.getSheetIndex()))
                        Dim marcaFim As String = String.Empty
                        If Not String.IsNullOrWhiteSpace(InfoLinhasVidros(idxFim).InicioFim(i)) Then
                            marcaFim = InfoLinhasVidros(idxFim).InicioFim(i).ToString()
                        Else
                            marcaFim = ""
                        End If
                        ' "+" is drawn in 12 pt and any other marker in 16 pt, and each gets its
                        ' own vertical adjustment based on its measured height.
                        If marcaFim = "+" Then
                            fonteFim = New Drawing.Font("Arial", 12, FontStyle.Bold)
                        Else
                            fonteFim = New Drawing.Font("Arial", 16, FontStyle.Bold)
                        End If
                        If Posicao_Chapa = 0 Then
                            text_size = e.Graphics.MeasureString(marcaFim, fonteFim)
                            If marcaFim = "+" Then
                                e.Graphics.DrawString(marcaFim, fonteFim, Brushes.DarkBlue, bx * aux + yesb * aux + MrgX - text_size.Width, (sh.getWidth - ty) * aux - xesb * aux + MrgY + imgY - (text_size.Height - 5))
                            Else
                                e.Graphics.DrawString(marcaFim, fonteFim, Brushes.DarkBlue, bx * aux + yesb * aux + MrgX - text_size.Width, (sh.getWidth - ty) * aux - xesb * aux + MrgY + imgY - text_size.Height / 2)
                            End If
                        Else
                            text_size = e.Graphics.MeasureString(marcaFim, fonteFim)
                            If marcaFim = "+" Then
                                e.Graphics.DrawString(marcaFim, fonteFim, Brushes.Black, bx * aux + yesb * aux + MrgX - 2 - (bx - tx) * aux - text_size.Width, (sh.getWidth - ty) * aux - xesb * aux + MrgY + imgY - text_size.Height + 5)
                            Else
                                e.Graphics.DrawString(marcaFim, fonteFim, Brushes.Black, bx * aux + yesb * aux + MrgX - 2 - (bx - tx) * aux - text_size.Width, (sh.getWidth - ty) * aux - xesb * aux + MrgY + imgY - text_size.Height / 2 + 2)
                            End If
                        End If
                    End If

                    'Posição da peça
                    If Mostra_Posicao Then
                        ' The code is shortened by the same rules described for the first position
                        ' label, here starting from u's external ID. The result is drawn in dark
                        ' red, centred in the piece.
                        vidroID = u.getExternalID()
                        Dim codOP As String = inf_vidros(vidroID).CodOP
                        Dim posBarra As Long = InStr(codOP, "/")
                        Dim linhaOP As String = String.Empty
                        Dim iniOP As Integer = 0
                        Dim posEspaco As Integer = 0
                        Dim transp As String = String.Empty
                        If posBarra > 0 Then
                            linhaOP = inf_vidros(vidroID).CodLinha
                            iniOP = InStr(codOP, "/")
                            posEspaco = InStr(codOP, " ")
                            If posEspaco > 0 Then codOP.Substring(0, posEspaco - 1)
                            codOP = codOP.Substring(iniOP, codOP.Length - iniOP)
                        Else
                            linhaOP = inf_vidros(vidroID).CodLinha
                            iniOP = InStr(codOP, "-")
                            codOP.Substring(0, iniOP - 1)
                            codOP = codOP.Substring(iniOP, codOP.Length - iniOP)
                            iniOP = InStr(codOP, "-")
                            If iniOP > 0 Then
                                codOP = codOP.Substring(0, iniOP - 1)
                                Dim carateres() As Char = codOP.ToCharArray
                                While carateres(0).ToString = "0"
                                    carateres = codOP.Remove(0, 1)
                                    codOP = carateres
                                End While
                            End If
                        End If

                        ' Measuring starts at 1 pt and grows as for the first position label. The
                        ' horizontal case pads with yhgt, while the vertical case uses no padding
                        ' and compares the text height with the box width, because the text is
                        ' rotated.
                        Dim fonteMin As New Drawing.Font("Arial", 1, FontStyle.Regular)
                        text_size = e.Graphics.MeasureString(codOP.ToString() & "/" & linhaOP.ToString, fonteMin)
                        If Posicao_Chapa = 0 Then
                            If (by - ty) * aux <= (bx - tx) * aux Then
                                'Situação horizontal
                                Dim tamFonte As Integer = 1
                                While yhgt + text_size.Width <= (bx - tx) * aux And yhgt + text_size.Height <= (by - ty) * aux
                                    tamFonte = tamFonte + 1
                                    Dim fonteTeste As New Drawing.Font("Arial", tamFonte, FontStyle.Regular)
                                    text_size = e.Graphics.MeasureString(codOP.ToString() & "/" & linhaOP.ToString, fonteTeste)
                                End While
                                If tamFonte < 0 Or tamFonte = 0 Then
                                    tamFonte = 1
                                End If
                                Dim fonteFinal As New Drawing.Font("Arial", tamFonte, FontStyle.Regular)
                                e.Graphics.DrawString(codOP.ToString() & "/" & linhaOP.ToString, fonteFinal, Brushes.DarkRed, (bx + tx) * aux / 2 - text_size.Width / 2 + yesb * aux + MrgX, CSng((sh.getWidth - (by + ty) / 2) * aux - text_size.Height / 2 + 2 - xesb * aux + MrgY + imgY))
                            Else
                                'Situação vertical
                                Dim tamFonte As Integer = 1
                                While text_size.Height <= (bx - tx) * aux And text_size.Width <= (by - ty) * aux
                                    tamFonte = tamFonte + 1
                                    Dim fonteTeste As New Drawing.Font("Arial", tamFonte, FontStyle.Regular)
                                    text_size = e.Graphics.MeasureString(codOP.ToString() & "/" & linhaOP.ToString, fonteTeste)
                                End While
                                If tamFonte < 0 Or tamFonte = 0 Then
                                    tamFonte = 1
                                End If
                                Dim fonteFinal As New Drawing.Font("Arial", tamFonte, FontStyle.Regular)
                                e.Graphics.RotateTransform(270, Drawing2D.MatrixOrder.Append)
                                e.Graphics.DrawString(codOP.ToString() & "/" & linhaOP.ToString, fonteFinal, Brushes.DarkRed, CSng(-((sh.getWidth - (by + ty) / 2) * aux + 2 - xesb * aux + MrgY + imgY) - text_size.Width / 2), (bx + tx) * aux / 2 - text_size.Height / 2 + yesb * aux + MrgX)
                                e.Graphics.RotateTransform(90, Drawing2D.MatrixOrder.Append)
                            End If
                        ElseIf (by - ty) * aux <= (tx - bx) * aux Then
                            'Situação horizontal
                            Dim tamFonte As Integer = 1
                            While yhgt + text_size.Width <= (tx - bx) * aux And yhgt + text_size.Height <= (by - ty) * aux
                                tamFonte = tamFonte + 1
                                Dim fonteTeste As New Drawing.Font("Arial", tamFonte, FontStyle.Regular)
                                text_size = e.Graphics.MeasureString(codOP.ToString() & "/" & linhaOP.ToString, fonteTeste)
                            End While
                            If tamFonte < 0 Or tamFonte = 0 Then
                                tamFonte = 1
                            End If
                            Dim fonteFinal As New Drawing.Font("Arial", tamFonte, FontStyle.Regular)
                            e.Graphics.DrawString(codOP.ToString() & "/" & linhaOP.ToString, fonteFinal, Brushes.DarkRed, (bx + tx) * aux / 2 - text_size.Width / 2 + yesb * aux + MrgX, CSng((sh.getWidth - (by + ty) / 2) * aux - text_size.Height / 2 + 2 - xesb * aux + MrgY + imgY))
                        Else
                            'Situação vertical
                            Dim tamFonte As Integer = 1
                            While text_size.Height <= (tx - bx) * aux And text_size.Width <= (by - ty) * aux
                                tamFonte = tamFonte + 1
                                Dim fonteTeste As New Drawing.Font("Arial", tamFonte, FontStyle.Regular)
                                text_size = e.Graphics.MeasureString(codOP.ToString() & "/" & linhaOP.ToString, fonteTeste)
                            End While
                            If tamFonte < 0 Or tamFonte = 0 Then
                                tamFonte = 1
                            End If
                            Dim fonteFinal As New Drawing.Font("Arial", tamFonte, FontStyle.Regular)
                            e.Graphics.RotateTransform(270, Drawing2D.MatrixOrder.Append)
                            e.Graphics.DrawString(codOP.ToString() & "/" & linhaOP.ToString, fonteFinal, Brushes.DarkRed, CSng(-((sh.getWidth - (by + ty) / 2) * aux + 2 - xesb * aux + MrgY + imgY) - text_size.Width / 2), (bx + tx) * aux / 2 - text_size.Height / 2 + yesb * aux + MrgX)
                            e.Graphics.RotateTransform(90, Drawing2D.MatrixOrder.Append)
                        End If
                    End If

                    text_size = e.Graphics.MeasureString(Math.Abs(i + 1).ToString, NVidroFont)
                    'posição, numeração   do meio da peça

                    If Posicao_Chapa = 0 Then
                        ' The yesb and xesb strip widths are drawn below the drawing and rotated
                        ' along its side. This sits inside the piece loop, so the labels are
                        ' redrawn at the same spot for each piece and are not drawn at all for a
                        ' sheet with no pieces.
                        e.Graphics.DrawString(yesb, F, Brushes.Black, MrgX, 100 + imgY + sh.getWidth * aux)
                    Else
                        e.Graphics.DrawString(yesb, F, Brushes.Black, MrgX + sh.getLength * aux - 20, 100 + imgY + sh.getWidth * aux)
                    End If
                    e.Graphics.RotateTransform(270, Drawing2D.MatrixOrder.Append)
                    If Posicao_Chapa = 0 Then
                        e.Graphics.DrawString(xesb, F, Brushes.Black, -yclaro + 10, 14)
                    Else
                        e.Graphics.DrawString(xesb, F, Brushes.Black, -yclaro + 10, 6 + xclaro)
                    End If
                    e.Graphics.RotateTransform(90, Drawing2D.MatrixOrder.Append)

                    ' The sheet counter reads position over total, e.g. "2/5" for the second of
                    ' five sheets.
                    e.Graphics.DrawString((x + 1) & "/" & NoUsedSheets, Titulo, Brushes.Black, MrgX + sh.getLength * aux - 40, 85 + imgY)

                    i += 1
                End While


                'Peças a Cortar

                i = 0
                While i <= tamanhoUtil - 1
                    Dim p As Piece = sh.getUsed(i)
                    vidroID = p.getExternalID
                    Dim valor_codigoOP As String
                    Dim valor_codigoLINHa As String

                    valor_codigoOP = inf_vidros(vidroID).CodOP
                    valor_codigoLINHa = inf_vidros(vidroID).CodLinha

                    If Posicao_Chapa = 0 Then
                        tx = p.getTx + yesb
                        bx = p.getBx + yesb
                    Else
                        bx = sh.getLength - p.getBx + yesb
                        tx = sh.getLength - p.getTx + yesb
                    End If
                    ty = p.getTy
                    by = p.getBy

                    ' Each row's y is incrementoo + ye − 50. Per row, incrementoo gains 16, ye
                    ' gains 20 and incrementoo then loses 20, so each row moves down 16: 792, 808,
                    ' 824 and so on.
                    e.Graphics.DrawString((i + 1).ToString, TabelaVidrosFont, Brushes.Black, 2 + MrgX, incrementoo + ye - 50)
                    e.Graphics.DrawString(Math.Abs(bx - tx) & " x " & Math.Abs(by - ty), TabelaVidrosFont, Brushes.Black, 45 + MrgX, incrementoo + ye - 50)
                    e.Graphics.DrawString(valor_codigoOP, TabelaVidrosFont, Brushes.Black, 170, incrementoo + ye - 50)
                    e.Graphics.DrawString(valor_codigoLINHa.Replace("*", ""), TabelaVidrosFont, Brushes.Black, 290 + MrgX, incrementoo + ye - 50)

                    Dim nota As String = String.Empty
                    Dim flag As Boolean = False

                    ' The note comes from the document line found by order code (quotes doubled)
                    ' and line number ("*" removed, concatenated directly). It is drawn only when
                    ' flag comes back True and the value isn't Nothing.
                    Dim valor_nota As Object = _modelContext.ExecuteScalar("SELECT notas FROM documento_ln WHERE Codigo = (SELECT Codigo_Auto FROM documento_cb WHERE Codigo = '" & Replace(valor_codigoOP, "'", "''") & "') AND Linha = " & valor_codigoLINHa.Replace("*", ""), Nothing, flag)

                    If flag AndAlso Not IsNothing(valor_nota) Then
                        nota = valor_nota.ToString().Trim()
                        If nota.Trim().Length > 0 Then
                            ' The trimmed note is cut to 126 characters when it has 127 or more. A
                            ' 200-character note prints its first 126 characters; a note of 126
                            ' prints whole.
                            nota = nota.Substring(0, If(nota.Trim().Length >= 127, 126, nota.Trim().Length))
                            e.Graphics.DrawString(nota, TabelaVidrosFont, Brushes.Black, 370 + MrgX, incrementoo + ye - 50)
                        End If
                    End If

                    incrementoo += 16


                    'Limitar número de linhas pela altura. Caso seja mais  mudar de pagina
                    If i = 19 Then
                        PrntDoc3.NextPage()
                        'Cabeçalho
                        e.Graphics.DrawString("GST Brirobex", HeadFont, Brushes.Black, 0 + MrgX, 0)
                        e.Graphics.DrawString("Relatório de Optimização", SubTitleFont, Brushes.Black, 0 + MrgX, 20)
                        e.Graphics.DrawString(CodLoteData, SubTitleFont, Brushes.Black, PrntDoc3.DefaultPageSettings.PaperSize.Width - 250 + MrgX, 20)
                        e.Graphics.DrawLine(MyPenBlack, 0 + MrgX, 45, PrntDoc3.DefaultPageSettings.PaperSize.Width - 75 + MrgX, 45)
                        ye = 65
                        incrementoo = 100
                        text_size = e.Graphics.MeasureString("LISTA DE PEÇAS A CORTAR", Titulo)
                        e.Graphics.FillRectangle(Brushes.LimeGreen, 0 + MrgX, 0 + ye, PrntDoc3.DefaultPageSettings.PaperSize.Width - 75 + MrgX, 21)

                        e.Graphics.DrawString("LISTA DE PEÇAS A CORTAR", Titulo, Brushes.Black, 270 + MrgX, 0 + ye)
                        e.Graphics.DrawString("P", TabelaTitleFont, Brushes.Black, 10 + MrgX, 20 + ye)
                        e.Graphics.DrawString("Medidas", TabelaTitleFont, Brushes.Black, 50 + MrgX, 20 + ye)
                        e.Graphics.DrawString("Código OP", TabelaTitleFont, Brushes.Black, 155 + MrgX, 20 + ye)
                        e.Graphics.DrawString("Linha", TabelaTitleFont, Brushes.Black, 295 + MrgX, 20 + ye)
                        e.Graphics.DrawString("Nota", TabelaTitleFont, Brushes.Black, 370 + MrgX, 20 + ye)
                        'GRELHA DO REPORT DE CODIGO DE BARRAS
                        e.Graphics.DrawRectangle(MyPenBlack, 0 + MrgX, 20 + ye, PrntDoc3.DefaultPageSettings.PaperSize.Width - 75 + MrgX, 1012)

                        e.Graphics.DrawLine(MyPenBlack, 0 + MrgX, 40 + ye, PrntDoc3.DefaultPageSettings.PaperSize.Width - 50 + MrgX, 40 + ye)
                        e.Graphics.DrawLine(MyPenBlack, 35 + MrgX, 40 + ye, 35 + MrgX, PrntDoc3.DefaultPageSettings.PaperSize.Height - 75)
                        e.Graphics.DrawLine(MyPenBlack, 130 + MrgX, 40 + ye, 130 + MrgX, PrntDoc3.DefaultPageSettings.PaperSize.Height - 75)
                        e.Graphics.DrawLine(MyPenBlack, 280 + MrgX, 40 + ye, 280 + MrgX, PrntDoc3.DefaultPageSettings.PaperSize.Height - 75)
                        e.Graphics.DrawLine(MyPenBlack, 365 + MrgX, 40 + ye, 365 + MrgX, PrntDoc3.DefaultPageSettings.PaperSize.Height - 75)
                    End If

                    ye = ye + 20
                    incrementoo = incrementoo - 20
                    i += 1
                End While


                ' The page number is the sheet's report position. It is drawn at the bottom
                ' margin, beside Principal.ToolStripStatusLabel2's text and the timestamp built
                ' for this sheet.
                e.Graphics.DrawString("Pag. " & (x + 1).ToString, TabelaVidrosFont, Brushes.Black, PrntDoc3.DefaultPageSettings.PaperSize.Width - 110 + MrgX, PrntDoc3.DefaultPageSettings.PaperSize.Height - PrntDoc3.DefaultPageSettings.Margins.Bottom)
                Try
                    ' The empty Catch keeps this footer text optional: if Principal's label can't
                    ' be read, only that text is left out.
                    e.Graphics.DrawString(Principal.ToolStripStatusLabel2.Text & "  " & strNoOrdem.ToString, TabelaVidrosFont, Brushes.Black, 0 + MrgX, PrntDoc3.DefaultPageSettings.PaperSize.Height - PrntDoc3.DefaultPageSettings.Margins.Bottom)
                Catch
                End Try
                ' A break follows every sheet except the last, so the total-optimisation section
                ' below decides for itself whether it needs a new page.
                If x < NoUsedSheets - 1 Then
                    PrntDoc3.NextPage()
                End If
            Next

        End If 'Fim de impressões da Informação de Chapas Usadas

        'Relatório das Chapas usadas no corte, de acordo com a máquina utilizada, com o detalhe das peças
        If ChkROptimizacaoTotal.Checked Then 'Relatório De Optimização Total
            ' Starts on a new page when any earlier section was printed, then lays out the plan
            ' and material blocks at the same heights as the lot summary.
            If ChkRPecas_Lote.Checked Or ChkRChapas_Usadas.Checked Or ChkRChapas_C_Detalhe.Checked Then PrntDoc3.NextPage()

            'Cabeçalho
            e.Graphics.DrawString("GST Brirobex", HeadFont, Brushes.Black, 0 + MrgX, 0)
            e.Graphics.DrawString("Relatório de Optimização", SubTitleFont, Brushes.Black, 0 + MrgX, 20)
            e.Graphics.DrawString(CodLoteData, SubTitleFont, Brushes.Black, PrntDoc3.DefaultPageSettings.PaperSize.Width - 250 + MrgX, 20)
            e.Graphics.FillRectangle(Brushes.LimeGreen, MrgX, 109, PrntDoc3.DefaultPageSettings.PaperSize.Width - (MrgX * 2), 20)

            'Plano de Pedidos
            e.Graphics.DrawString("PLANO DE PEDIDOS ", Titulo, Brushes.Black, MrgX, 113)
            e.Graphics.DrawString("Plano de  Pedidos: ", TabelaVidrosFont, Brushes.Black, MrgX, 130)
            e.Graphics.DrawString(val_C_planoPedido, TabelaVidrosFont, Brushes.Black, MrgX + 100, 130)
            e.Graphics.DrawString("Descrição: ", TabelaVidrosFont, Brushes.Black, MrgX, 150)
            e.Graphics.DrawString(val_C_Descricao, TabelaVidrosFont, Brushes.Black, MrgX + 100, 150)
            e.Graphics.DrawString("Data: ", TabelaVidrosFont, Brushes.Black, MrgX, 170)
            e.Graphics.DrawString(val_C_Data, TabelaVidrosFont, Brushes.Black, MrgX + 100, 170)
            e.Graphics.DrawString("Maquina: ", TabelaVidrosFont, Brushes.Black, MrgX, 190)
            e.Graphics.DrawString(View_MaquinasDataGridView.CurrentRow.Cells.Item(1).Value & " / " & View_MaquinasDataGridView.CurrentRow.Cells.Item(2).Value, TabelaVidrosFont, Brushes.Black, MrgX + 100, 190)

            'Informação do Material
            e.Graphics.FillRectangle(Brushes.LimeGreen, MrgX, 250, MrgX + 350, 20)
            e.Graphics.DrawString("MATERIAL ", Titulo, Brushes.Black, MrgX, 253)
            e.Graphics.DrawString("Material: ", TabelaVidrosFont, Brushes.Black, MrgX, 270)
            e.Graphics.DrawString(val_C_Descricao, TabelaVidrosFont, Brushes.Black, MrgX + 60, 270)
            e.Graphics.DrawString("Descrição: ", TabelaVidrosFont, Brushes.Black, MrgX, 290)
            e.Graphics.DrawString(nomemat, TabelaVidrosFont, Brushes.Black, MrgX + 60, 290)
            e.Graphics.DrawString("Espessura: ", TabelaVidrosFont, Brushes.Black, MrgX, 310)
            e.Graphics.DrawString(espessmat, TabelaVidrosFont, Brushes.Black, MrgX + 60, 310)
            e.Graphics.DrawString("Peso : ", TabelaVidrosFont, Brushes.Black, MrgX, 330)
            e.Graphics.DrawString(pesomat, TabelaVidrosFont, Brushes.Black, MrgX + 60, 330)

            'Parâmetros
            e.Graphics.DrawString("Tipo: ", TabelaVidrosFont, Brushes.Black, MrgX + 450, 130)
            e.Graphics.DrawString("C.N.:", TabelaVidrosFont, Brushes.Black, MrgX + 450, 150)
            e.Graphics.DrawString("U.M.Controlo Numérico: ", TabelaVidrosFont, Brushes.Black, MrgX + 450, 170)
            e.Graphics.DrawString("Tipo Transmissão: ", TabelaVidrosFont, Brushes.Black, MrgX + 450, 190)
            e.Graphics.DrawString("Destino: ", TabelaVidrosFont, Brushes.Black, MrgX + 450, 210)
            e.Graphics.DrawString("Niveis de Corte: ", TabelaVidrosFont, Brushes.Black, MrgX + 450, 230)
            e.Graphics.DrawString("Duplo Zero: ", TabelaVidrosFont, Brushes.Black, MrgX + 450, 250)
            e.Graphics.DrawString("Zero Mesa: ", TabelaVidrosFont, Brushes.Black, MrgX + 450, 270)
            e.Graphics.DrawString("Transversais: ", TabelaVidrosFont, Brushes.Black, MrgX + 450, 290)
            e.Graphics.DrawString("Formas: ", TabelaVidrosFont, Brushes.Black, MrgX + 450, 310)

            'Resultados de Optimização
            e.Graphics.FillRectangle(Brushes.LimeGreen, MrgX, 350, PrntDoc3.DefaultPageSettings.PaperSize.Width - (MrgX * 2), 20)
            ' Result labels run from y 370 to 650 in 20-unit steps, with one 40-unit gap after
            ' 450. The parameter titles on the right use the same step from 370 to 590.
            e.Graphics.DrawString("RESULTADOS DE OPTMIZAÇÃO ", Titulo, Brushes.Black, MrgX, 353)
            e.Graphics.DrawString("Número de Peças: ", TabelaVidrosFont, Brushes.Black, MrgX, 370)
            e.Graphics.DrawString("Número de Posições: ", TabelaVidrosFont, Brushes.Black, MrgX, 390)
            e.Graphics.DrawString("Área Total: ", TabelaVidrosFont, Brushes.Black, MrgX, 410)
            e.Graphics.DrawString("Numero Peças Utilizadas: ", TabelaVidrosFont, Brushes.Black, MrgX, 430)
            e.Graphics.DrawString("Área Peças Utilizadas : ", TabelaVidrosFont, Brushes.Black, MrgX, 450)

            e.Graphics.DrawString("Planos de Corte: ", TabelaVidrosFont, Brushes.Black, MrgX, 490)
            e.Graphics.DrawString("Área Folhas Utilizadas: ", TabelaVidrosFont, Brushes.Black, MrgX, 510)
            e.Graphics.DrawString("Peças Vendidas: ", TabelaVidrosFont, Brushes.Black, MrgX, 530)
            e.Graphics.DrawString("Desperdicio Real: ", TabelaVidrosFont, Brushes.Black, MrgX, 550)
            e.Graphics.DrawString("Desperdicio Recortes: ", TabelaVidrosFont, Brushes.Black, MrgX, 570)
            e.Graphics.DrawString("Desperdicio Total: ", TabelaVidrosFont, Brushes.Black, MrgX, 590)
            e.Graphics.DrawString("Desperdicio Ferramenta: ", TabelaVidrosFont, Brushes.Black, MrgX, 610)
            e.Graphics.DrawString("Desperdicio Reutilizável: ", TabelaVidrosFont, Brushes.Black, MrgX, 630)
            e.Graphics.DrawString("Desperdicio Final: ", TabelaVidrosFont, Brushes.Black, MrgX, 650)

            'Parâmetros
            e.Graphics.DrawString("PARÂMETROS ", Titulo, Brushes.Black, MrgX + 450, 353)
            e.Graphics.DrawString("Recortes X1 / Y1: ", TabelaVidrosFont, Brushes.Black, MrgX + 450, 370)
            e.Graphics.DrawString("Recortes X2 / Y2: ", TabelaVidrosFont, Brushes.Black, MrgX + 450, 390)
            e.Graphics.DrawString("Área Distância Minima: ", TabelaVidrosFont, Brushes.Black, MrgX + 450, 410)
            e.Graphics.DrawString("Transversal X: ", TabelaVidrosFont, Brushes.Black, MrgX + 450, 430)
            e.Graphics.DrawString("Transversal Y: ", TabelaVidrosFont, Brushes.Black, MrgX + 450, 450)
            e.Graphics.DrawString("Desperdicio X/Y: ", TabelaVidrosFont, Brushes.Black, MrgX + 450, 470)
            e.Graphics.DrawString("Traçador X1/X2: ", TabelaVidrosFont, Brushes.Black, MrgX + 450, 490)
            e.Graphics.DrawString("Traçador Y1/Y2: ", TabelaVidrosFont, Brushes.Black, MrgX + 450, 510)
            e.Graphics.DrawString("Traçador X3: ", TabelaVidrosFont, Brushes.Black, MrgX + 450, 530)
            e.Graphics.DrawString("Saída Lama X/Y: ", TabelaVidrosFont, Brushes.Black, MrgX + 450, 550)
            e.Graphics.DrawString("Ferramenta: ", TabelaVidrosFont, Brushes.Black, MrgX + 450, 570)
            e.Graphics.DrawString("Cortes Cruzados: ", TabelaVidrosFont, Brushes.Black, MrgX + 450, 590)
            'Listas das Peças a 
            e.Graphics.FillRectangle(Brushes.LimeGreen, MrgX, 650, PrntDoc3.DefaultPageSettings.PaperSize.Width - (MrgX * 2), 20)
            e.Graphics.DrawString("LISTAS DAS PEÇAS PARA CORTAR ", Titulo, Brushes.Black, MrgX + 250, 653)
        End If 'Fim de impressões da Informação de Chapas Usadas

    End Sub

#End Region

End Class
