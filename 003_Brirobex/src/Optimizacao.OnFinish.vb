' Turns the result of a finished 2D cutting optimization into what the form draws and exports.
' When the optimizer raises OnFinish, the handler reads each used sheet's cuts, placed pieces,
' waste and CNC text into draw_Dll.infoSheet and the CNC cuts into draw_Dll.File_Struct. It then
' ranks the sheets by length, longest first, and walks them in that order to give each placed pane
' its order/line marker and quantity. Finally it draws the longest sheet and fills the totals.
' OnProgress moves the toolbar progress bar while the optimizer runs.
Imports optimal2dx
Imports System.Windows.Forms.DataVisualization.Charting
Imports DevComponents.DotNetBar
Imports optimization2dx
Imports FensaRia
Imports FensaRia.FensaRia
Imports BrirobexComponents

Partial Friend Class Optimizacao
    Inherits DevComponents.DotNetBar.Office2007Form

#Region " Events "

    Private Sub Optimization2DX1_OnFinish() Handles Optimization2DX1.OnFinish

        Dim Largura_Util As Long
        Dim Altura_Util As Long
        Dim Cod_Stock As Long
        Dim id_stock As Long
        Dim Preco_Stock As Long
        Dim RendimentoGlobal_Chapa As Double

        Dim cuts() As Cut
        Dim pieces() As Piece
        Dim wastes() As Waste

        ' Both counts here are last indexes, one less than the totals. With no placed pane,
        ' TotalNumberOfDemandPiece is -1 and the loops over panes below do not run.
        NoUsedSheets = Optimization2DX1.TotalNumberOfUtilizedRepositoryPieces
        Dim TotalChapasOptimizadas As Integer = NoUsedSheets - 1

        Dim TotalNumberOfDemandPiece As Integer = Optimization2DX1.TotalNumberOfUtilizedDemandPieces - 1
        ReDim InfoLinhasVidros(TotalChapasOptimizadas)
        ReDim TChapas_Descontadas(TotalChapasOptimizadas)

        Dim count As Integer

        For count = 0 To TotalChapasOptimizadas
            ' Each sheet's arrays are sized to the pane count across all sheets, not only its own.
            ' They are later filled from 0 by the pane's position within that sheet.
            ReDim InfoLinhasVidros(count).ActualTotal(TotalNumberOfDemandPiece)
            ReDim InfoLinhasVidros(count).InicioFim(TotalNumberOfDemandPiece)
        Next


        ' The navigation controls appear only when there is more than one sheet. Previous starts
        ' disabled because the first sheet is the one drawn.
        If Optimization2DX1.TotalNumberOfUtilizedRepositoryPieces > 1 Then
            btnNext.Visible = True
            btnPrevious.Visible = True
            lblChapa.Visible = True

            btnPrevious.Enabled = False
            btnNext.Enabled = True
        End If


        'Repositorio Utilizado
        ReDim Preserve draw_Dll.infoSheet(Optimization2DX1.TotalNumberOfUtilizedRepositoryPieces)

        RendimentoGlobal = 0

        Dim eJmax As Long = Optimization2DX1.TotalNumberOfUtilizedRepositoryPieces - 1
        For eJ = 0 To eJmax
            ' GetRepositoryPiece's bx and by outputs are read as the stock code and stock id. Its
            ' tx and ty are not used.
            Optimization2DX1.GetUtilizedRepositoryPiece(eJ, rep_Index, rep_ID)
            Optimization2DX1.GetRepositoryPiece(rep_Index, Largura_Util, Altura_Util, tx, ty, bx, by, rep_ID, priority, Preco_Stock)
            Cod_Stock = bx
            id_stock = by

            Optimization2DX1.SurfaceCovered(eJ, RendimentoGlobal_Chapa, rep_Index, rep_ID)

            Optimization2DX1.NumberOfCuttings(eJ, NoCuttings, rep_Index, rep_ID)

            ' Sized by count rather than count - 1, so indexes 0 to N-1 are filled and one element
            ' is left empty.
            ReDim cuts(NoCuttings)
            For i = 0 To NoCuttings - 1
                Optimization2DX1.GetCut(eJ, i, tx, ty, bx, by, thick, rep_Index, rep_ID)
                cuts(i) = New Cut(tx, ty, bx, by, thick)

                ' Set when a cut reaches the usable width. Nothing in this handler clears it, so
                ' one such cut on any sheet leaves it True.
                If bx = Largura_Util Then
                    hasImaginaryX = True
                End If
            Next


            Optimization2DX1.NumberOfUtilizedDemandPieces(eJ, NoPieces, rep_Index, rep_ID)

            'Piece2
            ReDim pieces(NoPieces)
            For i = 0 To NoPieces - 1
                Optimization2DX1.GetUtilizedDemandPiece(eJ, i, tx, ty, bx, by, rotated, rep_Index, dem_Index, rep_ID, dem_ID)
                pieces(i) = New Piece(tx, ty, bx, by, dem_Index, dem_ID)

                ' Indexed by the pane's position within the current sheet. Each sheet overwrites
                ' the entries of the one before, so after the loop it holds the last sheet in
                ' optimizer order.
                DadosPiece2(i).E_TopX = tx
                DadosPiece2(i).E_TopY = ty
                DadosPiece2(i).E_BottomX = bx
                DadosPiece2(i).E_BottomY = by
                DadosPiece2(i).E_Rotated = rotated
                DadosPiece2(i).E_ExternalIndex = dem_ID
            Next


            Optimization2DX1.NumberOfWastePieces(eJ, NoWastes, rep_Index, rep_ID)

            ReDim wastes(NoWastes)
            For i = 0 To NoWastes - 1
                Optimization2DX1.GetWastePiece(eJ, i, tx, ty, bx, by, rep_Index, rep_ID)
                wastes(i) = New Waste(tx, ty, bx, by)
            Next

            'Cnc
            Dim ListaCortesCNC As String = Nothing
            ' The CNC cut text for this sheet goes into its SheetInfo. Num_Cortes is read again
            ' per sheet in the CNC loop below.
            Optimization2DX1.BasicCNC(eJ, ListaCortesCNC, rep_Index, rep_ID)
            Optimization2DX1.BasicCNCNumberOfCuts(eJ, Num_Cortes, rep_Index, rep_ID)


            ' infoSheet is kept in optimizer order. Later passes reach it through
            ' indexListaDeChapas.
            draw_Dll.infoSheet(eJ) = New SheetInfo(eJ, Largura_Util, Altura_Util, RendimentoGlobal_Chapa, NoCuttings, cuts, NoPieces, pieces, NoWastes, wastes, ListaCortesCNC, Cod_Stock, id_stock)
            RendimentoGlobal += draw_Dll.infoSheet(eJ).getCoveredSurface
        Next


        ' The global yield is the mean of the per-sheet covered surface, rounded to 3 decimals.
        ' For example, 80, 75 and 90 % give 245 / 3 = 81.666..., shown as 81,667.
        RendimentoGlobal = Math.Round(RendimentoGlobal / Optimization2DX1.TotalNumberOfUtilizedRepositoryPieces, 3, MidpointRounding.AwayFromZero)
        txtRendGlobal.Text = RendimentoGlobal.ToString.Replace(".", ",")


        ' q is the optimizer sheet index and always equals eD. r runs across all sheets, so
        ' File_Struct is one flat list of CNC cuts.
        Dim q As Integer = 0
        Dim r As Integer = 0

        Dim cncTX, cncTY, cncBX, cncBY, cncThickness, level, CavityType As Integer

        Dim eDmax As Long = Optimization2DX1.TotalNumberOfUtilizedRepositoryPieces - 1
        For eD = 0 To eDmax
            Optimization2DX1.BasicCNCNumberOfCuts(q, Num_Cortes, rep_Index, rep_ID)
            For k = 0 To Num_Cortes - 1
                Optimization2DX1.BasicCNCGetCut(q, k, cncTX, cncTY, cncBX, cncBY, cncThickness, level, CavityType, rep_Index, rep_ID)


                ' If sheet 0 has 3 cuts, it fills entries 0 to 2 and sheet 1 starts at 3.
                ' File_Struct is not resized here, so it must already hold the CNC cuts of all
                ' sheets.
                draw_Dll.File_Struct(r).Chapa = q
                draw_Dll.File_Struct(r).Peca = k

                draw_Dll.File_Struct(r).cncTX = cncTX
                draw_Dll.File_Struct(r).cncTY = cncTY
                draw_Dll.File_Struct(r).cncBX = cncBX
                draw_Dll.File_Struct(r).cncBY = cncBY
                draw_Dll.File_Struct(r).cncThickness = cncThickness
                draw_Dll.File_Struct(r).cncLevel = level
                draw_Dll.File_Struct(r).cncType = CavityType
                draw_Dll.File_Struct(r).rep_Index = rep_Index
                draw_Dll.File_Struct(r).rep_ID = rep_ID


                r = r + 1
            Next


            q = q + 1

        Next


        ' Lengths and their optimizer indexes are kept in parallel, so sorting the lengths carries
        ' the indexes with them.
        ReDim ListaDeChapas(NoUsedSheets)
        ReDim draw_Dll.indexListaDeChapas(NoUsedSheets)

        For i = 0 To NoUsedSheets - 1
            ListaDeChapas(i) = draw_Dll.infoSheet(i).getLength
            draw_Dll.indexListaDeChapas(i) = i
        Next

        '---Ordena Lista de Chapas por maior comprimento
        Dim aux_length, j, auxIndex, n As Integer
        ' Exchange sort, descending by length. For lengths 3000, 3210 and 2550, the first pass
        ' swaps positions 0 and 1, giving indexes 1, 0, 2. indexListaDeChapas(k) is then the
        ' optimizer index of the k-th longest sheet.
        For i = 0 To NoUsedSheets - 1
            n = i + 1
            For j = n To NoUsedSheets - 1
                If ListaDeChapas(i) < ListaDeChapas(j) Then
                    aux_length = ListaDeChapas(i)
                    auxIndex = draw_Dll.indexListaDeChapas(i)

                    ListaDeChapas(i) = ListaDeChapas(j)
                    draw_Dll.indexListaDeChapas(i) = draw_Dll.indexListaDeChapas(j)

                    ListaDeChapas(j) = aux_length
                    draw_Dll.indexListaDeChapas(j) = auxIndex
                End If
            Next
        Next


        'Inicio e Fim
        Dim inicio_fim(TotalNumberOfDemandPiece) As String
        Dim k1 As Integer = 0

        Dim eJmax2 As Long = Optimization2DX1.TotalNumberOfUtilizedRepositoryPieces - 1
        For eJ = 0 To eJmax2

            '### Array da ordem de preenchimento das chapas
            Dim ordemPreenchimentoChapas As Integer

            ordemPreenchimentoChapas = draw_Dll.indexListaDeChapas(eJ)

            Optimization2DX1.GetUtilizedRepositoryPiece(ordemPreenchimentoChapas, rep_Index, rep_ID)
            Optimization2DX1.GetRepositoryPiece(rep_Index, Largura_Util, Altura_Util, tx, ty, bx, by, rep_ID, priority, Preco_Stock)
            Cod_Stock = bx
            id_stock = by

            Optimization2DX1.NumberOfUtilizedDemandPieces(ordemPreenchimentoChapas, NoPieces, rep_Index, rep_ID)

            ReDim pieces(NoPieces)
            For i = 0 To NoPieces - 1
                Optimization2DX1.GetUtilizedDemandPiece(ordemPreenchimentoChapas, i, tx, ty, bx, by, rotated, rep_Index, dem_Index, rep_ID, dem_ID)
                pieces(i) = New Piece(tx, ty, bx, by, dem_Index, dem_ID)

                ' The label is the order code and line code of the requested pane, looked up by
                ' dem_ID.
                inicio_fim(k1) = inf_vidros(dem_ID).CodOP & "/" & inf_vidros(dem_ID).CodLinha
                k1 = k1 + 1


            Next
        Next

        Dim anterior As String
        Dim cont As New Integer
        Dim existe_no_anterior As Boolean = False
        Dim posicao As Integer

        ' Slot 0 is read only when at least one pane was placed.
        If TotalNumberOfDemandPiece >= 0 Then anterior = inicio_fim(0).ToString

        cont = 0

        ' Each label becomes "+" if the same order/line appears again later and "*" if this is its
        ' last occurrence. anterior is read ahead, before its slot is overwritten, so every
        ' comparison uses original labels. For A, A, B the result is +, *, *. The final slot gets
        ' "*" because nothing follows it.
        For posicao = 0 To TotalNumberOfDemandPiece

            For cont = posicao + 1 To TotalNumberOfDemandPiece

                If inicio_fim(cont).ToString = anterior Then
                    existe_no_anterior = True
                    Exit For
                End If
            Next

            If existe_no_anterior Then
                inicio_fim(posicao) = "+"
                existe_no_anterior = False

            Else
                inicio_fim(posicao) = "*"
                existe_no_anterior = False

            End If

            If posicao + 1 < TotalNumberOfDemandPiece Then
                anterior = inicio_fim(posicao + 1).ToString
            End If

        Next

        'Colocar Info
        q = 0
        Dim eJ2max As Long = Optimization2DX1.TotalNumberOfUtilizedRepositoryPieces - 1
        For eJ = 0 To eJ2max
            Dim ordemPreenchimentoChapas As Integer
            ordemPreenchimentoChapas = draw_Dll.indexListaDeChapas(eJ)


            Optimization2DX1.GetUtilizedRepositoryPiece(ordemPreenchimentoChapas, rep_Index, rep_ID)

            Optimization2DX1.GetRepositoryPiece(rep_Index, Largura_Util, Altura_Util, tx, ty, bx, by, rep_ID, priority, Preco_Stock)
            Cod_Stock = bx
            id_stock = by
            Optimization2DX1.NumberOfUtilizedDemandPieces(ordemPreenchimentoChapas, NoPieces, rep_Index, rep_ID)

            ReDim pieces(NoPieces)
            For i = 0 To NoPieces - 1
                Optimization2DX1.GetUtilizedDemandPiece(ordemPreenchimentoChapas, i, tx, ty, bx, by, rotated, rep_Index, dem_Index, rep_ID, dem_ID)
                pieces(i) = New Piece(tx, ty, bx, by, dem_Index, dem_ID)

                ' InfoLinhasVidros is indexed by ranked position eJ, not by optimizer index.
                InfoLinhasVidros(eJ).InicioFim(i) = inicio_fim(q)

                q = q + 1
            Next
        Next
        'Inicio e Fim - end

        '###Preenchimento do total criado
        Dim eJ3max As Long = Optimization2DX1.TotalNumberOfUtilizedRepositoryPieces - 1
        ' Uses the same ranked order, so ActualTotal(i) lines up with InicioFim(i) for each sheet.
        For eJ = 0 To eJ3max

            Dim m As Integer = draw_Dll.indexListaDeChapas(eJ)

            Optimization2DX1.GetUtilizedRepositoryPiece(m, rep_Index, rep_ID)

            Optimization2DX1.GetRepositoryPiece(rep_Index, Largura_Util, Altura_Util, tx, ty, bx, by, rep_ID, priority, Preco_Stock)
            Cod_Stock = bx
            id_stock = by
            Optimization2DX1.NumberOfUtilizedDemandPieces(m, NoPieces, rep_Index, rep_ID)

            ReDim pieces(NoPieces)
            For i = 0 To NoPieces - 1
                Optimization2DX1.GetUtilizedDemandPiece(m, i, tx, ty, bx, by, rotated, rep_Index, dem_Index, rep_ID, dem_ID)
                pieces(i) = New Piece(tx, ty, bx, by, dem_Index, dem_ID)

                ' The quantity shown comes from MostrarQTD for the requested pane's dem_ID.
                InfoLinhasVidros(eJ).ActualTotal(i) = MostrarQTD(dem_ID).ToString

            Next
        Next


        ' Setting Maximum to the current Value and then Value to Maximum shows the bar as full,
        ' however many progress steps arrived.
        tsPrgBar1.Maximum = tsPrgBar1.Value
        tsPrgBar1.Value = tsPrgBar1.Maximum
        ' After the sort, index 0 is the longest sheet.
        Draw(draw_Dll.infoSheet(draw_Dll.indexListaDeChapas(0)))
        cmdSaveImage.Visible = True
        ToolStripButton1.Enabled = True
        txtTotalChapas.Text = Optimization2DX1.TotalNumberOfUtilizedRepositoryPieces
        ' The first sheet is the one drawn; the machine exports read the label as "n/total".
        lblChapa.Text = (curentSheet + 1).ToString & "/" & txtTotalChapas.Text
        txtTotalVidros.Text = Optimization2DX1.TotalNumberOfUtilizedDemandPieces

        ' Both counts are compared as text. A difference means fewer panes were placed than were
        ' requested.
        txtVD.Text = Optimization2DX1.NumberOfDemandPieces

        If Not txtVD.Text = txtTotalVidros.Text Then
            ' es-ES gets Spanish text, and the other languages listed share the Portuguese text.
            ' For a language not listed, msg keeps whatever it held before.
            Select Case My.Settings.idioma
                Case "it-IT"
                    msg = "ATENÇÃO!" & vbCrLf & "Total de vidros optimizado é diferente do total de vidros pedidos!" & vbCrLf & "Possivelmente o stock de chapa é insuficiente para esta optmização."
                Case "fr-FR"
                    msg = "ATENÇÃO!" & vbCrLf & "Total de vidros optimizado é diferente do total de vidros pedidos!" & vbCrLf & "Possivelmente o stock de chapa é insuficiente para esta optmização."
                Case "en-EN"
                    msg = "ATENÇÃO!" & vbCrLf & "Total de vidros optimizado é diferente do total de vidros pedidos!" & vbCrLf & "Possivelmente o stock de chapa é insuficiente para esta optmização."
                Case "pt-PT"
                    msg = "ATENÇÃO!" & vbCrLf & "Total de vidros optimizado é diferente do total de vidros pedidos!" & vbCrLf & "Possivelmente o stock de chapa é insuficiente para esta optmização."
                Case "es-ES"
                    msg = "ATENCIÓN!" & vbCrLf & "Total de vidrios optimizado es diferente del total de vidrios pedidos!" & vbCrLf & "Posiblemente el stock es insuficiente para esta optimización."
            End Select
            BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Counts optimizer progress events and advances the bar one step each, capped at 100. OnFinish
    ''' then sets the bar to full.
    ''' </summary>
    Private Sub Optimization2DX1_OnProgress() Handles Optimization2DX1.OnProgress
        iteration = iteration + 1
        If tsPrgBar1.Value < 100 Then tsPrgBar1.Value += 1
    End Sub

#End Region

#Region " Vars "


#End Region

    ''' <summary>
    ''' Declared WithEvents so the Handles clauses above bind to this instance. The form creates the
    ''' instance when it is built.
    ''' </summary>
    Public WithEvents Optimization2DX1 As New optimal2dx.Optimization2DX

End Class
