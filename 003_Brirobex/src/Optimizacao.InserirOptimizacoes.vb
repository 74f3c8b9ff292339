' Writes one optimized glass sheet's cutting plan into the SheetInfo, Piece, Cut and Waste tables,
' and can also take a stock sheet, draw from an internal stock lot and turn offcuts into stock.
' Every command runs on the connection and transaction held by the model context, so all the
' writes succeed or fail as one unit for whoever owns that transaction. Inserir_Optimizacoes first
' writes the sheet row and reads back its identity, then runs the stock steps, and then writes
' pieces, cuts and wastes linked to that identity. It uses form state: the selected machine row,
' the first product grid row, the current lot code and several form-level collections. Three small
' helpers count lot lines and read flags or the supplier code of a lot.
Imports System.Linq
Imports System.Drawing
Imports System.Windows.Forms
Imports FensaRia
Imports FensaRia.FensaRia
Imports System.Data.SqlClient

Partial Class Optimizacao
    Inherits DevComponents.DotNetBar.Office2007Form


#Region "INSERTS"

    ''' <summary>
    ''' Returns True only when every step succeeds. On the first failure it puts a Portuguese
    ''' message in errorMessage and returns False at once. Rows already written are not removed
    ''' here, so undoing them is left to the owner of modelContext's transaction.
    ''' </summary>
    Private Function Inserir_Optimizacoes(ByVal Sheet As SheetInfo,
                                          ByVal Chapa_numero As Integer,
                                          ByRef modelContext As Model.ModelContext,
                                          Optional ByRef errorMessage As String = "") As Boolean

        Dim Esp As String
        ' The first character of the selected machine's sheet position picks the coordinate
        ' system. It is later compared with the number 0, so VB converts this string to a number:
        ' "0" keeps the optimizer's X coordinates and any other digit mirrors them along the sheet
        ' length.
        Esp = Me.View_MaquinasDataGridView.CurrentRow.Cells("PosicaoChapa").Value.ToString.Substring(0, 1).ToString

        ' Each command is reused for every row of its table. The loops below clear and re-add the
        ' @ID_Lote parameter on each pass so that it is never added twice.
        Dim SqlCmd1 As New SqlClient.SqlCommand
        Dim SqlCmd2 As New SqlClient.SqlCommand
        Dim SqlCmd3 As New SqlClient.SqlCommand
        Dim SqlCmd4 As New SqlClient.SqlCommand
        Dim SqlCmd5 As New SqlClient.SqlCommand
        Dim SqlCmd6 As New SqlClient.SqlCommand
        ' Filled only when a unit is taken from an internal lot. If no unit is taken it stays
        ' String.Empty, and the piece loop still passes that value to the document lines.
        Dim Cod_Lote_Interno As String = String.Empty

        Dim erro As Boolean = False
        Dim ID_Sheet_Info As String = ""
        ' Nullable because the configuration readers return Nothing on failure, which this method
        ' treats as an error rather than as False.
        Dim Create_RestockAuto As Nullable(Of Boolean)
        Dim Disc_vidro As Nullable(Of Boolean)

        ' Taken from the context rather than opened here, so that @@IDENTITY and the later
        ' SCOPE_IDENTITY reads see this session's own inserts.
        Dim SqlConn As SqlClient.SqlConnection = modelContext.SqlConnection
        Dim SqlTrans As SqlClient.SqlTransaction = modelContext.SqlTransaction


        '***************** inserir na tabela SheetInfo
        With SqlCmd1
            .CommandType = CommandType.Text
            ' Num comes from the form field Chapa_Actual, not from the Chapa_numero parameter. The
            ' covered surface has its comma turned into a dot because a SQL numeric literal needs
            ' a dot as its decimal separator when the number is formatted with a comma.
            .CommandText = "Insert SheetInfo ( " & _
            "ID_Lote," & _
            "Num," & _
            "lngSheetIndex," & _
            "[length]," & _
            "[width]," & _
            "dblCoveredSurface," & _
            "intNoCuttings," & _
            "intNoPieces," & _
            "intNoWastes," & _
            "cnc," & _
            "EsbX," & _
            "EsbY) " & _
            "Values " & _
            "(@ID_Lote," & _
            Chapa_Actual & "," & _
            Sheet.getSheetIndex & "," & _
            Sheet.getLength & "," & _
            Sheet.getWidth & "," & _
            Sheet.getCoveredSurface.ToString.Replace(",", ".") & "," & _
            Sheet.getNoCuttings & "," & _
            Sheet.getNoPieces & "," & _
            Sheet.getNoWastes & ",@cnc," & _
            Sheet.getEsbY & "," & _
            Sheet.getEsbX & ")"

            ' The lot code and CNC text are sent as parameters, and a Nothing value becomes an
            ' empty string so that the parameter always has a value.
            .Parameters.AddWithValue("@ID_Lote", If(CodLote, String.Empty))
            .Parameters.AddWithValue("@cnc", If(Sheet.getCNC, String.Empty))

            .Connection = SqlConn
            .Transaction = SqlTrans
        End With

        Try
            SqlCmd1.ExecuteNonQuery()
        Catch ex As Exception
            errorMessage = "Erro ao inserir otimizações (SheetInfo)!"
            Return False
        End Try

        '***************** obter identity SheetInfo
        With SqlCmd2
            .CommandType = CommandType.Text
            ' The last identity generated in this session is taken as the row just inserted.
            ' The query runs on the same connection and transaction as the insert.
            .CommandText = "SELECT CAST(@@IDENTITY AS INT)"
            .Connection = SqlConn
            .Transaction = SqlTrans

        End With
        Try
            ' This identity links every Piece, Cut and Waste row written below back to this sheet
            ' row.
            ID_Sheet_Info = SqlCmd2.ExecuteScalar
        Catch ex As Exception
            errorMessage = "Erro ao inserir otimizações (SheetInfo)!"
            Return False
        End Try

        '*****************Descontar stock só quando o stock for descontado no momento da optimização
        Create_RestockAuto = Verifica_DescStockAuto(modelContext)

        ' Stock is only deducted here when the configuration says sheets are taken from stock at
        ' optimization time.
        If IsNothing(Create_RestockAuto) Then
            errorMessage = "Erro ao inserir otimizações (verificar desconto automático de chapas do stock)!"
            Return False
        Else
            ' The sheet taken from stock is the cut size plus the trim on each axis. For example,
            ' a 3210 length with a trim of 20 asks for a 3230 sheet of the glass code in the first
            ' product row.
            If Create_RestockAuto = True Then
                '***************** SELECCIONA E ACTUALIZA UMA CHAPA NO STOCK(DESCONTAR)

                If Desconta_Chapas_Stock(PRODUTOSDataGridView.Rows(0).Cells(1).Value.ToString, Sheet.getLength + Sheet.getEsbY, Sheet.getWidth + Sheet.getEsbX, "Armazém Chapa", _modelContext) = False Then
                    errorMessage = "Erro ao inserir otimizações (efectuar desconto automático de chapas do stock)!"
                    Return False
                End If

                ' Records the deducted sheet under its sheet number so that the lot lookup below
                ' can match it by code and size. It may also be used elsewhere on the form.
                TChapas_Descontadas(Chapa_numero).Vidro = PRODUTOSDataGridView.Rows(0).Cells(1).Value.ToString
                TChapas_Descontadas(Chapa_numero).Largura = Sheet.getLength + Sheet.getEsbY
                TChapas_Descontadas(Chapa_numero).Altura = Sheet.getWidth + Sheet.getEsbX
                TChapas_Descontadas(Chapa_numero).Armazem = "Armazém Chapa"

                '*****************verificar se está a usar versão com lote interno

                Disc_vidro = _modelContext.ExecuteScalar("SELECT Usar_Lote_Interno FROM CONFIGURACOES", Nothing, erro)

                ' The flag passed to ExecuteScalar must come back True for the read to count as
                ' successful. A False flag or a Nothing value aborts the method.
                If erro = False Or IsNothing(Disc_vidro) Then
                    errorMessage = "Erro ao inserir otimizações (verificar desconto automático de chapas do stock)!"
                    Return False
                End If

                ' With internal lots switched on, one unit is also taken from a specific stock lot
                ' of the same glass and size.
                If Disc_vidro = True Then

                    Dim strCmd As String = "" : Dim StockFIFO As Nullable(Of Boolean)

                    '*****************verificar rotatividade do stock

                    StockFIFO = _modelContext.ExecuteScalar("SELECT StockFIFO FROM CONFIGURACOES", Nothing, erro)

                    If erro = False Or IsNothing(StockFIFO) Then
                        errorMessage = "Erro ao inserir otimizações (verificar rotatividade do stock)!"
                        Return False
                    End If


                    ' Both queries prefer the highest Prioridade first. Among lots with equal
                    ' priority, FIFO picks the oldest entry date and otherwise the newest. The
                    ' product may match in either orientation, so a 3230 x 2550 sheet also matches
                    ' a product stored as 2550 x 3230.
                    If StockFIFO = True Then '***primeiro a entrar usado primeiro
                        strCmd = "SELECT TOP(1) id,CodProdAuto,CodLote,CodLoteFor,CodFornecedor,QuantEntrada,QuantDisponivel,DataEntrada,Bloqueado,Observacoes,TemValidade,Validade,Prioridade " & _
                        "FROM STOCKLOTES  " & _
                        "WHERE BLOQUEADO = 0 AND QUANTDISPONIVEL > 0 AND CodProdAuto = " & _
                        "(SELECT COD_AUTO FROM PRODUTOS WHERE Codigo = @Vidro AND " & _
                        "((MED_X = '" & TChapas_Descontadas(Chapa_numero).Largura & "' AND MED_Y = '" & TChapas_Descontadas(Chapa_numero).Altura & "') " & _
                        "or (MED_X = '" & TChapas_Descontadas(Chapa_numero).Altura & "' AND MED_Y = '" & TChapas_Descontadas(Chapa_numero).Largura & "')))  " & _
                        "order by Prioridade DESC, DATAENTRADA ASC"
                    Else '***ultimo a entrar usado primeiro
                        strCmd = "SELECT TOP(1) id,CodProdAuto,CodLote,CodLoteFor,CodFornecedor,QuantEntrada,QuantDisponivel,DataEntrada,Bloqueado,Observacoes,TemValidade,Validade,Prioridade " & _
                        "FROM STOCKLOTES  " & _
                        "WHERE BLOQUEADO = 0 AND QUANTDISPONIVEL > 0 AND CodProdAuto = " & _
                        "(SELECT COD_AUTO FROM PRODUTOS WHERE Codigo = @Vidro AND " & _
                        "((MED_X = '" & TChapas_Descontadas(Chapa_numero).Largura & "' AND MED_Y = '" & TChapas_Descontadas(Chapa_numero).Altura & "') " & _
                        "or (MED_X = '" & TChapas_Descontadas(Chapa_numero).Altura & "' AND MED_Y = '" & TChapas_Descontadas(Chapa_numero).Largura & "')))  " & _
                        "order by Prioridade DESC, DATAENTRADA DESC"
                    End If

                    ' This query runs in the same transaction, so it sees the sheet deduction made
                    ' just above.
                    Dim sqlcmd As New SqlCommand
                    Dim sqladap As SqlDataAdapter
                    Dim dtst As New DataSet
                    Dim dt As DataRow

                    '***************** SELECCIONA E ACTUALIZA UMA CHAPA NO STOCK(Lote Interno)
                    With sqlcmd
                        .CommandType = CommandType.Text
                        .CommandText = strCmd
                        .Parameters.AddWithValue("@Vidro", If(TChapas_Descontadas(Chapa_numero).Vidro, String.Empty))
                        .Connection = SqlConn
                        .Transaction = SqlTrans
                    End With

                    sqladap = New SqlClient.SqlDataAdapter(sqlcmd)

                    Try
                        sqladap.Fill(dtst, "STOCKLOTES")
                    Catch ex As Exception
                        errorMessage = "Erro ao inserir otimizações (STOCKLOTES)!"
                        Return False
                    End Try

                    ' TOP(1) returns at most one row. If no lot has stock, the loop body never
                    ' runs and no lot is charged. Stock is still marked as deducted on the lot
                    ' further down.
                    For Each dt In dtst.Tables("STOCKLOTES").Rows
                        If IsNumeric(dt("QuantDisponivel")) = False Or IsNumeric(dt("CodLote")) = False Or _
                            IsNumeric(dt("id")) = False Then
                            errorMessage = "Erro ao inserir otimizações (Lote_Interno)!"
                            Return False
                        Else
                            ' Val only reads a dot as the decimal separator, hence the replace.
                            ' The test is "available quantity is at least 1": for example, 0.5 is
                            ' skipped and 1 or 2.5 is charged one unit.
                            If Val(dt("QuantDisponivel").ToString.Replace(",", ".")) > Val(1) Or Val(dt("QuantDisponivel").ToString.Replace(",", ".")) = Val(1) Then
                                If Descontar_Stock_Lote_Interno(Val(1), dt("id").ToString, modelContext) = False Then
                                    errorMessage = "Erro ao inserir otimizações (descontar stock ao lote interno)!"
                                    Return False
                                Else
                                    ' Kept so that every piece of this sheet can be tagged with
                                    ' the internal lot code.
                                    Cod_Lote_Interno = dt("CodLote").ToString

                                    If Grava_Lote_Interno_Lote_OP(CodLote, dt("id").ToString, modelContext) = False Then
                                        errorMessage = "Erro ao inserir otimizações (actualizar lote interno no lote da optimização)!"
                                        Return False
                                    End If
                                End If
                            End If
                        End If
                    Next dt

                End If


                ' Marks the optimization lot as having had its stock deducted and sets the form
                ' flag Stock_Descontado. This runs whether or not an internal lot was charged.
                If Marca_Stock_Descontado(CodLote, modelContext) = False Then
                    errorMessage = "Erro ao inserir otimizações (marcar stock descontado no lote de optimização)!"
                    Return False
                Else
                    Stock_Descontado = True
                End If

            End If
        End If

        '***************** inserir na tabela Piece
        For i = 0 To Sheet.getNoPieces - 1
            ' Pieces are numbered by their position in the sheet. The configuration is read again
            ' on every pass, and a failed read aborts the method even in the middle of the pieces.
            Dim objPiece As Piece = Sheet.getUsed(i)
            Dim Usar_Lote As Nullable(Of Boolean)

            '*****************verificar se está a usar variação com lote interno no produto principal (Vidro)

            Usar_Lote = _modelContext.ExecuteScalar("Select Usar_Lote_Interno FROM CONFIGURACOES", Nothing, erro)

            If erro = False Or IsNothing(Usar_Lote) Then
                errorMessage = "Erro ao inserir otimizações (verificar se está a usar lotes internos no vidro)!"
                Return False
            End If

            If Usar_Lote = True Then
                ' The piece's external ID indexes inf_vidros, which maps it back to the order
                ' document line it was cut for.
                Dim ID_Vidro As Integer = objPiece.getExternalID

                Dim strCodOP As String = inf_vidros(ID_Vidro).CodOP
                Dim strCodLinha As String = inf_vidros(ID_Vidro).CodLinha

                If Actualiza_Lote_Interno_Linha_Documento(strCodOP, strCodLinha, Cod_Lote_Interno, modelContext) = False Then
                    errorMessage = "Erro ao inserir otimizações (actualizar codigo de lote interno na linha Do documento)!"
                    Return False
                End If

            End If

            With SqlCmd3
                .CommandType = CommandType.Text

                ' Pieces, cuts and wastes share this branch. With a zero position the optimizer's
                ' coordinates are stored unchanged.
                If Esp = 0 Then
                    .CommandText = "Insert Piece (" & _
                    "Id_SheetInfo," & _
                    "Num," & _
                    "TopX," & _
                    "TopY," & _
                    "BottomX," & _
                    "BottomY," & _
                    "DemandIndex," & _
                    "ExternalIndex," & _
                    "ID_Lote) " & _
                    "Values " & _
                    "(" & ID_Sheet_Info & "," & _
                    i & "," & _
                    objPiece.getTx & "," & _
                    objPiece.getTy & "," & _
                    objPiece.getBx & "," & _
                    objPiece.getBy & "," & _
                    objPiece.getDemandID & "," & _
                    objPiece.getExternalID & ",@ID_Lote)"
                Else

                    ' Mirrors the X span along the sheet length. For example, with L=3000, Tx=100
                    ' and Bx=600, _TopX = 3000-100-500 = 2400 and _BottomX = 3000-600-500 = 1900.
                    ' The line that recomputes _BottomX gives 2400-1900+2400 = 2900. So the stored
                    ' span is 2400..2900, which is L-Bx..L-Tx and keeps the width of 500.
                    Dim _TopX, _BottomX As Integer
                    _TopX = Sheet.getLength - objPiece.getTx - (objPiece.getBx - objPiece.getTx)
                    _BottomX = Sheet.getLength - objPiece.getBx - (objPiece.getBx - objPiece.getTx)

                    ' The absolute values only matter when a coordinate lies beyond the sheet
                    ' length. Y coordinates are never changed.
                    If _TopX < 0 Then _TopX = _TopX * -1
                    _BottomX = _TopX - _BottomX + _TopX
                    If _BottomX < 0 Then _BottomX = _BottomX * -1

                    .CommandText = "Insert Piece ( " & _
                    "Id_SheetInfo," & _
                    "Num," & _
                    "TopX," & _
                    "TopY," & _
                    "BottomX," & _
                    "BottomY," & _
                    "DemandIndex," & _
                    "ExternalIndex," & _
                    "ID_Lote) " & _
                    "Values " & _
                    "(" & ID_Sheet_Info & "," & _
                    i & "," & _
                    _TopX & "," & _
                    objPiece.getTy & "," & _
                    _BottomX & "," & _
                    objPiece.getBy & "," & _
                    objPiece.getDemandID & "," & _
                    objPiece.getExternalID & ",@ID_Lote)"
                End If

                ' Clearing first avoids a duplicate @ID_Lote error on the second and later passes.
                .Parameters.Clear()
                .Parameters.AddWithValue("@ID_Lote", If(CodLote, String.Empty))

                .Connection = SqlConn
                .Transaction = SqlTrans

            End With
            Try
                SqlCmd3.ExecuteNonQuery()
            Catch ex As Exception
                errorMessage = "Erro ao inserir otimizações (Piece)!"
                Return False
            End Try
        Next i

        '***************** inserir na tabela Cut
        For i = 0 To Sheet.getNoCuttings - 1
            ' Each cut row also stores the Chapa_numero parameter as its sheet number, along with
            ' the cut thickness.
            Dim objCut As Cut = Sheet.getCut(i)

            With SqlCmd4
                .CommandType = CommandType.Text
                If Esp = 0 Then
                    .CommandText = "Insert Cut (" & _
                    "Num," & _
                    "ID_Lote," & _
                    "Sheet," & _
                    "TopX," & _
                    "TopY," & _
                    "BottomX," & _
                    "BottomY," & _
                    "Thickness," & _
                    "Id_Sheet_Info) " & _
                    "Values " & _
                    "(" & i & ",@ID_Lote," & _
                    Chapa_numero & "," & _
                    objCut.getTx & "," & _
                    objCut.getTy & "," & _
                    objCut.getBx & "," & _
                    objCut.getBy & "," & _
                    objCut.getThickness & "," & _
                    ID_Sheet_Info & ")"
                Else
                    ' The same mirroring as for pieces, so cuts stay aligned with the mirrored
                    ' pieces.
                    Dim _TopX, _BottomX As Integer
                    _TopX = Sheet.getLength - objCut.getTx - (objCut.getBx - objCut.getTx)
                    _BottomX = Sheet.getLength - objCut.getBx - (objCut.getBx - objCut.getTx)

                    If _TopX < 0 Then _TopX = _TopX * -1
                    _BottomX = _TopX - _BottomX + _TopX
                    If _BottomX < 0 Then _BottomX = _BottomX * -1

                    .CommandText = "Insert Cut ( " & _
                    "Num," & _
                    "ID_Lote," & _
                    "Sheet," & _
                    "TopX," & _
                    "TopY," & _
                    "BottomX," & _
                    "BottomY," & _
                    "Thickness," & _
                    "Id_Sheet_Info) " & _
                    "Values " & _
                    "(" & i & ",@ID_Lote," & _
                    Chapa_numero & "," & _
                    _TopX & "," & _
                    objCut.getTy & "," & _
                    _BottomX & "," & _
                    objCut.getBy & "," & _
                    objCut.getThickness & "," & _
                    ID_Sheet_Info & ")"
                End If

                .Parameters.Clear()
                .Parameters.AddWithValue("@ID_Lote", If(CodLote, String.Empty))

                .Connection = SqlConn
                .Transaction = SqlTrans
            End With
            Try
                SqlCmd4.ExecuteNonQuery()
            Catch ex As Exception
                errorMessage = "Erro ao inserir otimizações (Cut)!"
                Return False
            End Try

        Next

        '***************** inserir na tabela  WASTE (RETALHOS)

        Dim Criar_Retalhos As Nullable(Of Boolean)
        Dim Err_string As String

        Criar_Retalhos = Verifica_RestockAuto(modelContext)

        ' The offcut setting is read once for all the wastes of this sheet.
        If IsNothing(Criar_Retalhos) Then
            errorMessage = "Erro ao inserir otimizações (verificar reintrodução automática de stock)!"
            Return False
        End If

        For i = 0 To Sheet.getNoWastes - 1

            ' Reset on each pass, so only a waste that produced a stock offcut in this pass gets
            ' marked IsRetalho below.
            Dim ID_Waste As String = String.Empty
            Dim objWaste As Waste = Sheet.getWaste(i)

            '***************** SE ESTIVER CONFIGURADO, CRIA RETALHOS AUTOMATICAMENTE
            With SqlCmd5
                .CommandType = CommandType.Text

                If Esp = 0 Then
                    ' The batch inserts the waste and returns its new identity in a single
                    ' ExecuteScalar round trip.
                    .CommandText = "Insert waste (" & _
                    "Num," & _
                    "TopX," & _
                    "TopY," & _
                    "BottomX," & _
                    "BottomY," & _
                    "Id_Sheet_Info," & _
                    "ID_Lote) " & _
                    "Values " & _
                    "(" & i & ",'" & _
                    objWaste.getTx & "'," & _
                    objWaste.getTy & "," & _
                    objWaste.getBx & "," & _
                    objWaste.getBy & "," & _
                    ID_Sheet_Info & ",@ID_Lote) " & _
                    "SELECT SCOPE_IDENTITY();"

                    ' The stock offcut is created before the waste row is inserted. Its size is
                    ' the waste's width and height, which mirroring does not change. Its product
                    ' code comes from cell 2 of the first product row, not from the glass code in
                    ' cell 1.
                    If Criar_Retalhos = True Then

                        Dim dimcod As String = PRODUTOSDataGridView.Rows(0).Cells(2).Value.ToString
                        Dim DimX As Integer = objWaste.getBx - objWaste.getTx
                        Dim DimY As Integer = objWaste.getBy - objWaste.getTy
                        Dim Qnt As Integer = 1

                        Err_string = ""
                        ID_Waste = ReIntroduzStock(dimcod, DimX, DimY, Qnt, modelContext, Err_string, False)

                        ' Nothing signals a failed re-entry into stock. Err_string is filled by
                        ' ReIntroduzStock but is not passed on.
                        If IsNothing(ID_Waste) Then
                            errorMessage = "Erro ao inserir otimizações (reintrodução automática de stock)!"
                            Return False
                        End If

                        ' lblOrigRetalhos is a form field that this method only appends to, so it
                        ' still holds ids from any earlier sheet that left them there. Those ids
                        ' are sent again when the lot is updated.
                        lblOrigRetalhos = lblOrigRetalhos & "," & ID_Waste

                        ' Appending always adds a comma in front, so when the field was empty the
                        ' result starts with one, for example ",57". That comma is removed here.
                        If lblOrigRetalhos.Substring(0, 1) = "," Then
                            lblOrigRetalhos = lblOrigRetalhos.Remove(0, 1)
                        End If

                        ' A trailing comma appears when ReIntroduzStock returns an empty id, for
                        ' example "57,". It is trimmed so that the list stays well formed.
                        If lblOrigRetalhos.Length > 0 Then
                            If lblOrigRetalhos.Substring(lblOrigRetalhos.Length - 1, 1) = "," Then
                                lblOrigRetalhos = lblOrigRetalhos.Remove(lblOrigRetalhos.Length - 1, 1)
                            End If
                        End If
                    End If

                Else

                    ' The same mirroring as for pieces and cuts, applied to the waste's X span.
                    Dim _TopX, _BottomX As Integer
                    _TopX = Sheet.getLength - objWaste.getTx - (objWaste.getBx - objWaste.getTx)
                    _BottomX = Sheet.getLength - objWaste.getBx - (objWaste.getBx - objWaste.getTx)

                    If _TopX < 0 Then _TopX = _TopX * -1
                    _BottomX = _TopX - _BottomX + _TopX
                    If _BottomX < 0 Then _BottomX = _BottomX * -1

                    .CommandText = "Insert waste (" & _
                    "Num," & _
                    "TopX," & _
                    "TopY," & _
                    "BottomX," & _
                    "BottomY," & _
                    "Id_Sheet_Info," & _
                    "ID_Lote) " & _
                    "Values " & _
                    "(" & i & ",'" & _
                    _TopX & "'," & _
                    objWaste.getTy & "," & _
                    _BottomX & "," & _
                    objWaste.getBy & "," & _
                    ID_Sheet_Info & ",@ID_Lote) " & _
                    "SELECT SCOPE_IDENTITY();"

                    ' Identical to the unmirrored branch. The offcut size uses the original
                    ' coordinates, so mirroring does not affect it.
                    If Criar_Retalhos = True Then

                        Dim dimcod As String = PRODUTOSDataGridView.Rows(0).Cells(2).Value.ToString
                        Dim DimX As Integer = objWaste.getBx - objWaste.getTx
                        Dim DimY As Integer = objWaste.getBy - objWaste.getTy
                        Dim Qnt As Integer = 1

                        Err_string = ""
                        ID_Waste = ReIntroduzStock(dimcod, DimX, DimY, Qnt, modelContext, Err_string, False)

                        If IsNothing(ID_Waste) Then
                            errorMessage = "Erro ao inserir otimizações (reintrodução automática de stock)!"
                            Return False
                        End If

                        lblOrigRetalhos = lblOrigRetalhos & "," & ID_Waste

                        If lblOrigRetalhos.Substring(0, 1) = "," Then
                            lblOrigRetalhos = lblOrigRetalhos.Remove(0, 1)
                        End If

                        If lblOrigRetalhos.Length > 0 Then
                            If lblOrigRetalhos.Substring(lblOrigRetalhos.Length - 1, 1) = "," Then
                                lblOrigRetalhos = lblOrigRetalhos.Remove(lblOrigRetalhos.Length - 1, 1)
                            End If
                        End If
                    End If

                End If

                ' Set after the text because the branches above only build the text and may create
                ' the stock offcut.
                .Parameters.Clear()
                .Parameters.AddWithValue("@ID_Lote", If(CodLote, String.Empty))

                .Connection = SqlConn
                .Transaction = SqlTrans

            End With

            Try

                ' The returned value is the new Id_Waste from SCOPE_IDENTITY in the batch.
                Dim IDWaste As Object = SqlCmd5.ExecuteScalar

                ' The waste is flagged as an offcut only when its insert returned an id and a
                ' stock offcut was created for it in this pass.
                If IsNumeric(IDWaste) AndAlso ID_Waste.Trim.Length > 0 Then

                    With SqlCmd6
                        .CommandType = CommandType.Text
                        .Connection = SqlConn
                        .Transaction = SqlTrans
                        ' IDWaste has passed IsNumeric, so concatenating it into the UPDATE yields
                        ' a numeric literal.
                        .CommandText = "UPDATE Waste SET IsRetalho = 1 WHERE Id_Waste = " & IDWaste
                        .ExecuteNonQuery()
                    End With

                End If

            Catch ex As Exception
                errorMessage = "Erro ao inserir otimizações (waste)!"
                Return False
            End Try

        Next i


        ' Cleans the accumulated id list once more before saving it on the lot. Stray and doubled
        ' commas can come from empty ids.
        If lblOrigRetalhos.Length > 0 Then
            If lblOrigRetalhos.Substring(lblOrigRetalhos.Length - 1, 1) = "," Then
                lblOrigRetalhos = lblOrigRetalhos.Remove(lblOrigRetalhos.Length - 1, 1)
            End If

            ' One pass only: ",,," becomes ",," because Replace does not rescan its own output.
            lblOrigRetalhos = lblOrigRetalhos.Replace(",,", ",")

            If lblOrigRetalhos.Substring(lblOrigRetalhos.Length - 1, 1) = "," Then
                lblOrigRetalhos = lblOrigRetalhos.Remove(lblOrigRetalhos.Length - 1, 1)
            End If

            ' Stores the comma-separated offcut ids on the lot. For example, "57,58" is saved when
            ' two offcuts were created.
            If Actualiza_Retalhos_Lote(lblOrigRetalhos, modelContext) = False Then
                errorMessage = "Erro ao inserir otimizações (actualizar código de retalhos criados no lote)!"
                Return False
            End If

        End If

        ' Reached only when the sheet row, every piece, cut and waste, and all the configured
        ' stock steps have been written.
        Return True

    End Function
#End Region


    '***************** MÉTODOS AUXILIARES

    Private Function ContaslinhasDiferentesLote(ByVal CodLote As String, ByVal modelContext As Model.ModelContext) As Nullable(Of Integer)

        ' Counts the distinct order and line pairs in a lot. It returns Nothing when the query
        ' fails and 0 when the lot has no lines. The summed quantity is selected but never read.
        Dim sqlcmd As New SqlCommand
        Dim resultado As Integer

        Dim sqlconn As SqlClient.SqlConnection = modelContext.SqlConnection
        Dim sqltrans As SqlClient.SqlTransaction = modelContext.SqlTransaction

        With sqlcmd
            .CommandType = CommandType.Text
            ' Grouping by order and line makes each row one distinct document line, so the number
            ' of rows is the count.
            .CommandText = "SELECT Cod_OP, Cod_Linha, sum(Quantidade) as quantidade FROM LOTES_LN where cod_lote = @CodLote group by cod_op,cod_linha"
            .Parameters.AddWithValue("@CodLote", If(CodLote, String.Empty))
            .Connection = sqlconn
            .Transaction = sqltrans
        End With

        Dim sqladap As New SqlClient.SqlDataAdapter(sqlcmd)
        Dim dtst As New DataSet
        Dim dt As DataRow


        Try
            sqladap.Fill(dtst, "LOTES_LN")
        Catch ex As Exception
            Return Nothing
        End Try

        resultado = 0
        ' Only the number of rows matters here, so the loop just counts them.
        For Each dt In dtst.Tables("LOTES_LN").Rows

            resultado = resultado + 1

        Next dt

        Return resultado
    End Function

    ''' <summary>
    ''' Tells whether lot cLote is flagged optimized. A NULL flag reads as not optimized through
    ''' isnull(optz,0).
    ''' </summary>
    Private Function GetLoteOptimizado(ByVal cLote As String) As Boolean
        Dim Resultdo As Boolean

        ' Single quotes are doubled so that a quote inside the lot code cannot end the SQL literal
        ' early.
        Resultdo = Executa_Query_Retorna_Scalar_Boolean("SELECT isnull(optz,0) FROM lotes_cb where cod_lote = '" & Replace(cLote, "'", "''") & "'", "", "Erro ao verificar se lote já foi optimizado!", False)

        Return Resultdo
    End Function

    ''' <summary>
    ''' Reads the supplier code stored on the lot header. It uses the same quote doubling as
    ''' GetLoteOptimizado.
    ''' </summary>
    Private Function Get_CodForLote(ByVal CodLote As String) As String

        Dim CodFornecedor As String = Executa_Query_Retorna_Scalar_String_No_ErrorMsg("SELECT CODFORNECEDOR FROM LOTES_CB WHERE COD_LOTE = '" & Replace(CodLote, "'", "''") & "'", "", "", "")

        Return CodFornecedor

    End Function

End Class
