' Loads the optimisation of lot CodeLoteV into the form. It fills the dataset tables, rebuilds one
' SheetInfo per sheet row from the bound grids, tags each placed piece for display and draws the
' first sheet. Carrega_SheetInfo walks the SheetInfo grid and, for each row, calls Carrega_Cut,
' Carrega_Waste and Carrega_Piece, which copy grid rows into fixed-size arrays, with Formata_Valor
' turning DBNull into defaults. The load handler needs the tables filled before those grid reads,
' and it takes the sheet and piece counts from the first Optimizacoes row. Find_Next_X and
' Find_Previous_X search a sheet's full-height cuts for a neighbouring X, with Is_Left_Machine
' choosing the direction.
Imports System.Drawing.Drawing2D
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports FensaRia

Partial Public Class fmOptiview
    Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' The order of steps matters: settings first, then the table fills so the bound grids hold rows,
  ''' then the counts from the first Optimizacoes row, then the sheet rebuild and piece tagging, and
  ''' last the drawing and navigation buttons.
  ''' </summary>
  Private Sub fmOptiview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
  Me.Text = "Optimização"
  btnTerminar.Visible = False
  ToolStripButton5.Visible = True
  ' UsaPedal is compared as text, so only the exact string "True" turns Timer1 on with a 250 ms
  ' interval; any other value leaves it off.
  If My.Settings.UsaPedal = "True" Then
      Timer1.Enabled = True
      Timer1.Interval = 250
  Else
      Timer1.Enabled = False
  End If
  ' The colours are copied from settings once per load, so a settings change made while the form
  ' is open is not picked up here.
  Cor_Medidas = My.Settings.Cor_Medidas
  Cor_OF = My.Settings.Cor_OF
  Cor_Vidro_Inicio = My.Settings.Cor_Vidro_Inicio
  Cor_Vidro_Fim = My.Settings.Cor_Vidro_Fim
  Cor_Contador = My.Settings.Cor_Contador
  Cor_Desp_Inicio = My.Settings.Cor_Desp_Inicio
  Cor_Desp_Fim = My.Settings.Cor_Desp_Fim

  lblLote.Text = CodeLoteV

  ' Only the first Optimizacoes row is read below: its Optimizacoes_N_Chapas cell gives the sheet
  ' count and its cell at index 3 the total piece count, so the lot needs at least one row.
  Me.OptimizacoesTableAdapter.FillByLote(Me.BrirobexDataset.Optimizacoes, CodeLoteV)
  ' A failed fill is ignored, and loading goes on with whatever rows the SheetInfo table already
  ' holds; with none, the form closes.
  Try
      Me.SheetInfoTableAdapter.Fill(Me.BrirobexDataset.SheetInfo)
  Catch x As Exception
      If Me.BrirobexDataset.SheetInfo.Rows.Count = 0 Then
          MsgBox("Erro ao carregar informação das chapas!", MsgBoxStyle.Exclamation, Application.ProductName.ToString)
          Me.Close()
          Exit Sub
      End If
  End Try
  ' Cut, Waste and Piece are filled in full, not by lot; Carrega_SheetInfo later reads them
  ' through their grids.
  Me.CutTableAdapter.Fill(Me.BrirobexDataset.Cut)
  Me.WasteTableAdapter.Fill(Me.BrirobexDataset.Waste)
  Me.PieceTableAdapter.Fill(Me.BrirobexDataset.Piece)
  Me.LOTES_LNTableAdapter.FillByCodigoLote(Me.BrirobexDataset.LOTES_LN, CodeLoteV)

  ' NoUsedSheets must not exceed the number of entries Carrega_SheetInfo builds, because
  ' SheetInfo_Array(pc) is dereferenced for every index up to nsheet.
  NoUsedSheets = Formata_Valor(Me.OptimizacoesDataGridView.Rows(0).Cells("Optimizacoes_N_Chapas").Value, TypeCode.Int16)
  lblProduto.Text = GetProdutoFromLoteCB(CodeLoteV)

  Call Preenche_Lpedidos_GridFormas()

  SheetInfo_Array = Carrega_SheetInfo()
  Dim nsheet, npieces, npchapa, sh, pc As Integer
  ' nsheet and npieces are upper bounds, one less than the counts. For example, 3 sheets and 10
  ' pieces give nsheet 2 and npieces 9, so each sheet gets ActualTotal and InicioFim arrays of 10
  ' slots.
  nsheet = NoUsedSheets - 1
  npieces = Formata_Valor(Me.OptimizacoesDataGridView.Rows(0).Cells(3).Value, TypeCode.Int16) - 1
  ReDim InfoLinhasVidros(nsheet)
  For sh = 0 To nsheet
   ReDim InfoLinhasVidros(sh).ActualTotal(npieces)
   ReDim InfoLinhasVidros(sh).InicioFim(npieces)
  Next

  ' j holds one order/line key per placed piece, in sheet order and then piece order, so the sum
  ' of getNoPieces over all sheets must not exceed npieces + 1.
  Dim j(npieces) As String
  Dim nompartido As String
  Dim caux, cont As Integer
  Dim pecaslin As Integer = 0
  Dim flagrep As Boolean
  Dim idactual As Integer

  ' In the first pass, each piece on each sheet stores MostrarQTD of its external ID in
  ' ActualTotal and appends the key "CodOP/CodLinha" from inf_vidros to j.
  For pc = 0 To nsheet
   With SheetInfo_Array(pc)
    npchapa = .getNoPieces()
    For i = 0 To npchapa - 1
     idactual = .getUsed(i).getExternalID
     Dim z As String = MostrarQTD(idactual)
     InfoLinhasVidros(pc).ActualTotal(i) = z

     j(pecaslin) = inf_vidros(idactual).CodOP & "/" & inf_vidros(idactual).CodLinha
     pecaslin = pecaslin + 1
    Next
   End With
  Next

  ' Each key is replaced in place: "+" when the same key appears again at a later index, "*" when
  ' it is the last occurrence. For example, keys A, B, A become "+", "*", "*". Only indices at or
  ' below caux are overwritten, so the forward comparisons still see the original keys.
  nompartido = j(0).ToString
  cont = 0
  flagrep = False
  For caux = 0 To npieces
   For cont = caux + 1 To npieces
    If j(cont).ToString = nompartido Then
     flagrep = True
     Exit For
    End If
   Next
   If flagrep Then
    j(caux) = "+"
    flagrep = False
   Else
    j(caux) = "*"
    flagrep = False
   End If
   ' nompartido is read from the next index before that index is overwritten. At the last index
   ' the inner loop does not run, so the final piece always gets "*".
   If caux + 1 < npieces Then
    nompartido = j(caux + 1).ToString
   End If
  Next

  ' This pass walks the pieces in the same order as the first pass, so each sheet's InicioFim(i)
  ' receives the mark computed for that same piece.
  pecaslin = 0
  For pc = 0 To nsheet
   With SheetInfo_Array(pc)
    npchapa = .getNoPieces()
    For i = 0 To npchapa - 1
     .getUsed(i)
     InfoLinhasVidros(pc).InicioFim(i) = j(pecaslin)
     pecaslin = pecaslin + 1
    Next
   End With
  Next

  ' A lot already marked as cut leaves btnTerminar disabled, and so does a lot whose state cannot
  ' be read, because VerificaCortado returns True on error.
  If VerificaCortado(CodeLoteV) = True Then
      btnTerminar.Enabled = False
  Else
      btnTerminar.Enabled = True
  End If

  WindowState = FormWindowState.Maximized
  ' The first sheet is shown, so the buttons leading backwards are disabled; Configura_Botoes may
  ' then re-enable btnFirst when sheet advance is on and there are several sheets.
  Call Draw(SheetInfo_Array(0))

  btnFirst.Enabled = False
  btnPrevious.Enabled = False
  Call Configura_Botoes(My.Settings.Avanco_Chapa, nsheet + 1)

  ' With a single sheet, all four navigation buttons end up disabled, whatever Configura_Botoes
  ' set.
  numch = nsheet + 1
  If nsheet + 1 = 1 Then
   btnFirst.Enabled = False  'Botao Primiro Chapa
   btnNext.Enabled = False   'Botao Proxima Chapa
   btnPrevious.Enabled = False 'Botao Anterior Chapa
   btnLast.Enabled = False 'Botao Ultima Chapa
  End If

 End Sub

    ''' <summary>
    ''' Returns the lot's CORTADO value. When no row matches, ExecuteScalar yields Nothing, which
    ''' becomes False; when the query fails, a message is shown and True is returned.
    ''' </summary>
    Private Function VerificaCortado(ByVal CodLote As String)
        Dim SQL_Connection_String As String
        Dim SQL_Connection As SqlConnection = Nothing
        Dim Retorno As Boolean = False

        SQL_Connection_String = My.Settings.BrirobexConnectionString
        Try
            SQL_Connection = New SqlConnection(SQL_Connection_String)
            Dim SQL_Command As New SqlCommand
            With SQL_Command
                .CommandType = CommandType.Text
                .CommandText = "SELECT CORTADO FROM LOTES_CB WHERE COD_LOTE = @CodLote"
                ' A Nothing lot code is sent as an empty string, so the parameter value is never
                ' null.
                .Parameters.AddWithValue("@CodLote", If(CodLote, String.Empty))
                .Connection = SQL_Connection
                SQL_Connection.Open()
                Retorno = .ExecuteScalar
            End With
        Catch ex As Exception
            MsgBox("Erro ao verificar estado do lote!", MsgBoxStyle.Exclamation, Application.ProductName.ToString)
            Retorno = True
        Finally
            SQL_Connection.Close()
        End Try

        Return Retorno

    End Function

    ''' <summary>
    ''' Returns the lot's COD_PRODUTO as text for lblProduto; when the query fails, a message is
    ''' shown and an empty string is returned.
    ''' </summary>
    Private Function GetProdutoFromLoteCB(ByVal CodLote As String)
        Dim SQL_Connection_String As String
        Dim SQL_Connection As SqlConnection = Nothing
        Dim Retorno As String = String.Empty

        SQL_Connection_String = My.Settings.BrirobexConnectionString
        Try
            SQL_Connection = New SqlConnection(SQL_Connection_String)
            Dim SQL_Command As New SqlCommand
            With SQL_Command
                .CommandType = CommandType.Text
                .CommandText = "SELECT COD_PRODUTO FROM LOTES_CB WHERE COD_LOTE = @CodLote"
                .Parameters.AddWithValue("@CodLote", If(CodLote, String.Empty))
                .Connection = SQL_Connection
                SQL_Connection.Open()
                Retorno = .ExecuteScalar

            End With
        Catch ex As Exception
            MsgBox("Erro ao verificar produto do lote a cortar!", MsgBoxStyle.Exclamation, Application.ProductName.ToString)
            Retorno = String.Empty
        Finally
            SQL_Connection.Close()
        End Try

        Return Retorno

    End Function

    ''' <summary>
    ''' Builds a 301-slot Cut array from every row the Cut grid currently shows, in row order, and
    ''' leaves the unfilled slots as Nothing. An empty grid yields a single zero cut at index 0, and
    ''' more than 301 rows would overflow the array.
    ''' </summary>
    Private Function Carrega_Cut()   'Carrega Todos corte e forma o que e que devia ser o cut do SheetInfo_Array index
        Dim Id As Integer
        Dim Cut_Array(300) As Cut

        If CutDataGridView.Rows.Count = 0 Then

            Cut_Array(0) = New Cut(0, 0, 0, 0, 0)

            Return Cut_Array
        End If

        Id = 0
        For Each Fila As DataGridViewRow In CutDataGridView.Rows
            Dim Cut_ID_Cut As Integer
            Dim Cut_Num As Integer
            Dim Cut_ID_Lote As String
            Dim Cut_Sheet As Integer
            Dim Cut_TopX As Integer
            Dim Cut_TopY As Integer
            Dim Cut_BottomX As Integer
            Dim Cut_BottomY As Integer
            Dim Cut_Thickness As Integer
            Dim Cut_Id_Sheet_Info As Integer

            Cut_ID_Cut = Formata_Valor(Fila.Cells("Cut_ID_Cut").Value, TypeCode.Int16)
            Cut_Num = Formata_Valor(Fila.Cells("Cut_Num").Value, TypeCode.Int16)
            Cut_ID_Lote = Formata_Valor(Fila.Cells("Cut_ID_Lote").Value, TypeCode.String)
            Cut_Sheet = Formata_Valor(Fila.Cells("Cut_Sheet").Value, TypeCode.Int16)
            Cut_TopX = Formata_Valor(Fila.Cells("Cut_TopX").Value, TypeCode.Int16)
            Cut_TopY = Formata_Valor(Fila.Cells("Cut_TopY").Value, TypeCode.Int16)
            Cut_BottomX = Formata_Valor(Fila.Cells("Cut_BottomX").Value, TypeCode.Int16)
            Cut_BottomY = Formata_Valor(Fila.Cells("Cut_BottomY").Value, TypeCode.Int16)
            Cut_Thickness = Formata_Valor(Fila.Cells("Cut_Thickness").Value, TypeCode.Int16)
            Cut_Id_Sheet_Info = Formata_Valor(Fila.Cells("Cut_Id_Sheet_Info").Value, TypeCode.Int16)

            ' Only the coordinates and the thickness go into each Cut.
            Cut_Array(Id) = New Cut(Cut_TopX, Cut_TopY, Cut_BottomX, Cut_BottomY, Cut_Thickness)

            Id = Id + 1

        Next

        Carrega_Cut = Cut_Array
    End Function

    ''' <summary>
    ''' Returns False only when the first cut's Tx is greater than the last cut's, that is, when the
    ''' cuts run from high X to low X. No cuts, or ascending or equal Tx, give True.
    ''' </summary>
    Private Function Is_Left_Machine(ByVal Sheet As SheetInfo)
        Dim Result As Boolean
        Result = True
        If Sheet.getNoCuttings > 0 AndAlso Sheet.getCut(0).getTx > Sheet.getCut(Sheet.getNoCuttings() - 1).getTx Then
            Result = False
        End If
        Return Result
    End Function

    ''' <summary>
    ''' Scans the cut slots from index 299 down and returns the Tx of the first full-height cut (Ty
    ''' 0 and By equal to the sheet width) found left of Current_X, which is the highest-indexed
    ''' such cut. Returns 0 when no cut qualifies.
    ''' </summary>
    Private Function Find_Previous_X(ByVal Current_X As Integer, ByVal Sheet_Info() As SheetInfo, ByVal Sheet_Number As Integer)
        Dim y As Integer
        Dim Previous_X As Integer

        For y = 299 To 0 Step -1
            If Not IsNothing(Sheet_Info(Sheet_Number).getCut(y)) Then

                If Sheet_Info(Sheet_Number).getCut(y).getTy = 0 And Sheet_Info(Sheet_Number).getCut(y).getBy = Sheet_Info(Sheet_Number).getWidth And Sheet_Info(Sheet_Number).getCut(y).getTx < Current_X Then
                    Previous_X = Sheet_Info(Sheet_Number).getCut(y).getTx
                    Return Previous_X
                End If
            End If
        Next
        Previous_X = 0
        Return Previous_X
    End Function

    ''' <summary>
    ''' Returns the X of the next full-height cut, or -1 when the sheet has no cuts or none is left
    ''' in the search direction. A Current_X of 0 returns the sheet length in either direction. For
    ''' example, ascending Tx 1000, 2000, 3000 on a 6000 sheet: 0 gives 6000, and 1000 gives 2000.
    ''' </summary>
    Private Function Find_Next_X(ByVal Current_X As Integer, ByVal Sheet_Info() As SheetInfo, ByVal Sheet_Number As Integer)
        Dim z As Integer = 0
        Dim Next_X As Integer
        Dim LimExcedida As Boolean = False
        Dim MaquinaIsDir As Boolean = Is_Left_Machine(Sheet_Info(Sheet_Number))

        If Sheet_Info(Sheet_Number).getNoCuttings > 0 Then 'numero de cortes
            If MaquinaIsDir = False Then 'true conforme a verificação da esquerda ou direita
                MaquinaIsDir = False 'true conforme a verificação da esquerda ou direita
                If Current_X = 0 Then 'primeiro corte
                    Current_X = Sheet_Info(Sheet_Number).getLength
                    Next_X = Current_X
                Else
                    ' MaquinaIsDir was just set to False, so the check at paraesquerda falls
                    ' through to the leftward scan.
                    GoTo paraesquerda
                End If

            Else
                MaquinaIsDir = False 'true conforme a verificação da esquerda ou direita
                If Current_X = 0 Then 'primeiro corte
                    Current_X = Sheet_Info(Sheet_Number).getLength
                    Next_X = Current_X
                Else
                    ' When Is_Left_Machine is True, later calls scan rightward from Current_X.
                    GoTo paradireita
                End If

            End If
        Else
            Next_X = -1
        End If

        Return Next_X

' The leftward scan returns the first cut in index order whose Tx is below Current_X, not the
' nearest one. For example, with descending Tx 3000, 2000, 1000, a Current_X of 6000 gives 3000.
paraesquerda:
        If MaquinaIsDir = True Then
            GoTo paradireita
        End If
        For z = 0 To Sheet_Info(Sheet_Number).getNoCuttings - 1
            If Not IsNothing(Sheet_Info(Sheet_Number).getCut(z)) Then
                If Sheet_Info(Sheet_Number).getCut(z).getTy = 0 And Sheet_Info(Sheet_Number).getCut(z).getBy = Sheet_Info(Sheet_Number).getWidth And _
                   Sheet_Info(Sheet_Number).getCut(z).getTx < Current_X Then
                    Next_X = Sheet_Info(Sheet_Number).getCut(z).getTx
                    Return Next_X
                End If
            End If
        Next
        Next_X = -1
        Return Next_X

' The rightward scan starts at z 0 and stops at the first Nothing slot or after 300 slots. It
' returns the first cut in index order whose Tx is greater than Current_X.
paradireita:
        Do While (z < 300 And LimExcedida = False)

            If Not IsNothing(Sheet_Info(Sheet_Number).getCut(z)) Then
                If Sheet_Info(Sheet_Number).getCut(z).getTy = 0 And Sheet_Info(Sheet_Number).getCut(z).getBy = Sheet_Info(Sheet_Number).getWidth And _
                   Sheet_Info(Sheet_Number).getCut(z).getTx > Current_X Then
                    Next_X = Sheet_Info(Sheet_Number).getCut(z).getTx
                    Return Next_X
                End If
            Else
                LimExcedida = True
            End If
            z = z + 1
        Loop

        Next_X = -1

        Return Next_X

    End Function

  Private Sub btnTerminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTerminar.Click

  End Sub

  ''' <summary>
  ''' Only btnFirst and btnLast are set here. Both are enabled only when Avanco_Chapa is True and
  ''' nch is greater than 1.
  ''' </summary>
  Public Sub Configura_Botoes(ByVal Avanco_Chapa As Boolean, ByVal nch As Integer)

   If Avanco_Chapa = False Then
    Me.btnFirst.Enabled = False  'Botao Primiro Chapa
    Me.btnLast.Enabled = False 'Botao Ultima Chapa
   Else
    If nch = 1 Then
     Me.btnFirst.Enabled = False  'Botao Primiro Chapa
     Me.btnLast.Enabled = False 'Botao Ultima Chapa
    Else
     Me.btnFirst.Enabled = True  'Botao Primiro Chapa
     Me.btnLast.Enabled = True   'Botao Ultima Chapa
    End If
   End If
  End Sub

  ''' <summary>
  ''' Follows the same pattern as Carrega_Cut for the Waste grid: 301 slots, coordinates only, and a
  ''' single zero waste when the grid is empty.
  ''' </summary>
  Private Function Carrega_Waste()   'Carrega Todos desperdicios e forma o que e que devia ser o waste do SheetInfo_Array index
   Dim Id As Integer
   Dim Waste_Array(300) As Waste

   If WasteDataGridView.Rows.Count <= 0 Then
    Waste_Array(0) = New Waste(0, 0, 0, 0)
       Return Waste_Array
   End If

   Id = 0
   For Each Fila As DataGridViewRow In WasteDataGridView.Rows
    Dim Waste_Id_Waste As Integer
    Dim Waste_Num As Integer
    Dim Waste_TopX As Integer
    Dim Waste_TopY As Integer
    Dim Waste_BottomX As Integer
    Dim Waste_BottomY As Integer
    Dim Waste_Id_Sheet_Info As Integer

    Waste_Id_Waste = Formata_Valor(Fila.Cells("Waste_Id_Waste").Value, TypeCode.Int16)
    Waste_Num = Formata_Valor(Fila.Cells("Waste_Num").Value, TypeCode.Int16)
    Waste_TopX = Formata_Valor(Fila.Cells("Waste_TopX").Value, TypeCode.Int16)
    Waste_TopY = Formata_Valor(Fila.Cells("Waste_TopY").Value, TypeCode.Int16)
    Waste_BottomX = Formata_Valor(Fila.Cells("Waste_BottomX").Value, TypeCode.Int16)
    Waste_BottomY = Formata_Valor(Fila.Cells("Waste_BottomY").Value, TypeCode.Int16)
    Waste_Id_Sheet_Info = Formata_Valor(Fila.Cells("Waste_Id_Sheet_Info").Value, TypeCode.Int16)

       Waste_Array(Id) = New Waste(Waste_TopX, Waste_TopY, Waste_BottomX, Waste_BottomY)
    Id = Id + 1

   Next

   Carrega_Waste = Waste_Array
  End Function

  ''' <summary>
  ''' Follows the same pattern for the Piece grid: 301 slots, and each Piece keeps its coordinates
  ''' plus its demand and external indices.
  ''' </summary>
  Private Function Carrega_Piece()   'Carrega Todos pedaços a cortar e forma o que já for cortado e ja pode ser tirado da ultima chapa
   Dim Id As Integer
   Dim Piece_Array(300) As Piece

   If PieceDataGridView.Rows.Count <= 0 Then
    Piece_Array(0) = New Piece(0, 0, 0, 0, 0, 0)
       Return Piece_Array
   End If

   Id = 0
   For Each Fila As DataGridViewRow In PieceDataGridView.Rows
    Dim Piece_ID_Piece As Integer
    Dim Piece_Id_SheetInfo As Integer
    Dim Piece_Num As Integer
    Dim Piece_TopX As Integer
    Dim Piece_TopY As Integer
    Dim Piece_BottomX As Integer
    Dim Piece_BottomY As Integer
    Dim Piece_DemandIndex As Integer
       Dim Piece_ExternalIndex As Integer

    Piece_ID_Piece = Formata_Valor(Fila.Cells("Piece_ID_Piece").Value, TypeCode.Int16)
    Piece_Id_SheetInfo = Formata_Valor(Fila.Cells("Piece_Id_SheetInfo").Value, TypeCode.Int16)
    Piece_Num = Formata_Valor(Fila.Cells("Piece_Num").Value, TypeCode.Int16)
    Piece_TopX = Formata_Valor(Fila.Cells("Piece_TopX").Value, TypeCode.Int16)
    Piece_TopY = Formata_Valor(Fila.Cells("Piece_TopY").Value, TypeCode.Int16)
    Piece_BottomX = Formata_Valor(Fila.Cells("Piece_BottomX").Value, TypeCode.Int16)
    Piece_BottomY = Formata_Valor(Fila.Cells("Piece_BottomY").Value, TypeCode.Int16)
    Piece_DemandIndex = Formata_Valor(Fila.Cells("Piece_DemandIndex").Value, TypeCode.Int16)
       Piece_ExternalIndex = Formata_Valor(Fila.Cells("Piece_ExternalIndex").Value, TypeCode.Int16)

       Piece_Array(Id) = New Piece(Piece_TopX, Piece_TopY, Piece_BottomX, Piece_BottomY, Piece_DemandIndex, Piece_ExternalIndex)
    Id = Id + 1

   Next

   Carrega_Piece = Piece_Array
  End Function

  ''' <summary>
  ''' Builds up to 501 SheetInfo objects, one per SheetInfo grid row. An empty grid returns an array
  ''' whose entries are all Nothing.
  ''' </summary>
  Private Function Carrega_SheetInfo()   'Carrega Toda a informação de cada chapa
   Dim Id As Integer
   Dim SheetInfo_Array(500) As SheetInfo

   If SheetInfoDataGridView.Rows.Count <= 0 Then
    SheetInfo_Array(0) = Nothing
       Return SheetInfo_Array
   End If

   Id = 0
   For Each Fila As DataGridViewRow In SheetInfoDataGridView.Rows

    Dim SheetInfo_ID_Sheet_Info As Integer
    Dim SheetInfo_ID_Lote As String
    Dim SheetInfo_Num As Integer
    Dim SheetInfo_ACV As Long
    Dim SheetInfo_length As Integer
    Dim SheetInfo_width As Integer
    Dim SheetInfo_dblCoveredSurface As Double
    Dim SheetInfo_intNoCuttings As Integer
    Dim SheetInfo_intNoPieces As Integer
    Dim SheetInfo_intNoWastes As Integer
    Dim SheetInfo_cnc As String
    Dim SheetInfo_EsbX As Integer
    Dim SheetInfo_EsbY As Integer

    SheetInfo_ID_Sheet_Info = Formata_Valor(Fila.Cells("SheetInfo_ID_Sheet_Info").Value, TypeCode.Int16)
    SheetInfo_ID_Lote = Formata_Valor(Fila.Cells("SheetInfo_ID_Lote").Value, TypeCode.String)
    SheetInfo_Num = Formata_Valor(Fila.Cells("SheetInfo_Num").Value, TypeCode.Int16)
    SheetInfo_ACV = Formata_Valor(Fila.Cells("SheetInfo_lngSheetIndex").Value, TypeCode.Single)
    SheetInfo_length = Formata_Valor(Fila.Cells("SheetInfo_length").Value, TypeCode.Int16)
    SheetInfo_width = Formata_Valor(Fila.Cells("SheetInfo_width").Value, TypeCode.Int16)
    SheetInfo_dblCoveredSurface = Formata_Valor(Fila.Cells("SheetInfo_dblCoveredSurface").Value, TypeCode.Double)
    SheetInfo_intNoCuttings = Formata_Valor(Fila.Cells("SheetInfo_intNoCuttings").Value, TypeCode.Int16)
    SheetInfo_intNoPieces = Formata_Valor(Fila.Cells("SheetInfo_intNoPieces").Value, TypeCode.Int16)
    SheetInfo_intNoWastes = Formata_Valor(Fila.Cells("SheetInfo_intNoWastes").Value, TypeCode.Int16)
    SheetInfo_cnc = Formata_Valor(Fila.Cells("SheetInfo_cnc").Value, TypeCode.String)
    SheetInfo_EsbX = Formata_Valor(Fila.Cells("SheetInfo_EsbX").Value, TypeCode.Int16)
    SheetInfo_EsbY = Formata_Valor(Fila.Cells("SheetInfo_EsbY").Value, TypeCode.Int16)

    ' The row's first cell is selected and made current before the Cut, Waste and Piece grids are
    ' read, so those reads see whatever rows the grids show for that selection. Id matches the row
    ' index because it counts rows from 0 in grid order.
    With SheetInfoDataGridView
     .CurrentCell.Selected = False
     .Rows(Id).Cells(0).Selected = True
     .CurrentCell = .SelectedCells(0)
    End With

    Dim Cut_Array() As Cut
    Cut_Array = Carrega_Cut()
    Dim Waste_Array() As Waste
    Waste_Array = Carrega_Waste()
    Dim Piece_Array() As Piece
    Piece_Array = Carrega_Piece()

    SheetInfo_Array(Id) = New SheetInfo( _
              SheetInfo_ACV, SheetInfo_length, SheetInfo_width, SheetInfo_dblCoveredSurface, SheetInfo_intNoCuttings, Cut_Array, SheetInfo_intNoPieces, _
              Piece_Array, SheetInfo_intNoWastes, Waste_Array, SheetInfo_cnc, SheetInfo_EsbX, SheetInfo_EsbY)

    Id = Id + 1
   Next
   Carrega_SheetInfo = SheetInfo_Array

End Function

  ''' <summary>
  ''' Maps DBNull to a default for the requested kind: "" for String, Nothing for DateTime and
  ''' Object, False for Boolean, and 0 for Char or any numeric code. Non-null strings are trimmed,
  ''' and dates are parsed by DateValue, which drops any time part. Other non-null values come back
  ''' unconverted, so the caller's assignment does the conversion; for example, an Int16 request for
  ''' a Double cell returns the Double.
  ''' </summary>
  Private Function Formata_Valor(ByVal Valor As Object, ByVal Tipo As TypeCode) As Object
   Select Case Tipo
    Case TypeCode.String
     If IsDBNull(Valor) Then
      Formata_Valor = ""
     Else
      Formata_Valor = Valor.ToString.Trim
     End If
    Case TypeCode.DateTime
     If IsDBNull(Valor) Then
      Formata_Valor = Nothing
     Else
      Formata_Valor = DateValue(Valor.ToString.Trim)
     End If
    Case TypeCode.Boolean
     If IsDBNull(Valor) Then
      Formata_Valor = False
     Else
      Formata_Valor = Valor
     End If
    ' The range from Char through Decimal is contiguous in TypeCode and covers Char and every
    ' integer and floating-point type.
    Case TypeCode.Char To TypeCode.Decimal
     If IsDBNull(Valor) Then
      Formata_Valor = 0
     Else
      Formata_Valor = Valor
     End If
    Case TypeCode.Object
     If IsDBNull(Valor) Then
      Formata_Valor = Nothing
     Else
      Formata_Valor = Valor
     End If
    Case TypeCode.Empty, TypeCode.DBNull
     Formata_Valor = Nothing
    Case Else
     Formata_Valor = Valor
   End Select
  End Function


 End Class
