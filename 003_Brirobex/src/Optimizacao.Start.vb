Imports BrirobexComponents.Enumerators
Imports FensaRia
Imports System.Math
Imports BrirobexInternetServices
Imports System.Data.SqlClient

Partial Friend Class Optimizacao
    Inherits DevComponents.DotNetBar.Office2007Form
#Region "Optimization"

    ''' <summary>
    ''' Starts an optimization run. It validates that sheets exist and opens a transaction. It
    ''' optionally discounts stock, expands each lot line into one entry per piece with its mold
    ''' data, and loads the stock sheets and demand pieces into the optimizer. It then runs the
    ''' optimizer for the selected machine and commits.
    ''' </summary>
    Private Sub cbStart_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbStart.Click
        ' Scrap-origin text is reset at the start of each run.
        lblOrigRetalhos = ""

        ' Commits a pending cell edit before the rows are counted and read.
        PRODUTOSDataGridView.EndEdit()


        'Verificar se existem vidros para optimizar
        If PRODUTOSDataGridView.RowCount = 0 Then
            ' Only es-ES gets Spanish. The other listed settings use Portuguese, and an unlisted
            ' setting leaves msg unchanged.
            Select Case My.Settings.idioma
                ' Only this Case and the four after it assign msg. The message box further down
                ' shows whatever msg holds once the Select ends.
                Case "it-IT"
                    msg = "Não tem chapas de vidro para optimizar!"
                Case "fr-FR"
                    msg = "Não tem chapas de vidro para optimizar!"
                Case "en-EN"
                    msg = "Não tem chapas de vidro para optimizar!"
                Case "pt-PT"
                    msg = "Não tem chapas de vidro para optimizar!"
                Case "es-ES"
                    msg = "No tiene placas de vidrio para optimizar!"
            End Select

            ' This check runs before any transaction is begun, so the exit does no rollback and
            ' does not call cbStartFinish.
            BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' The glass type is taken from the first product row only.
        TipoVD = PRODUTOSDataGridView.Rows(0).Cells("Cod_Produto").Value

        ' All database work from here to the commit shares one transaction. Every early exit rolls
        ' back first and then calls cbStartFinish.
        If _modelContext.BeginTransaction Then

            ' The stock steps run in this order inside the transaction: add stock sheets, fetch
            ' the lot's scraps, then discount them. Any failure rolls back everything done so far.
            If Stock_Descontado Then
                'Ver se há stock adequado
                If Not Adiciona_Chapas_Stock(_modelContext) Then
                    ' The rollback runs before the dialog opens, so the transaction is already
                    ' closed while the user reads the message.
                    _modelContext.RollbackTransaction()
                    BrirobexComponents.MessageBox.Show("Erro ao adicionar automático de chapas do stock!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ' The method ends right after cbStartFinish, so no later step runs on a partly
                    ' changed stock.
                    cbStartFinish()
                    Exit Sub
                End If

                ' CodLote is only assigned further down in this method, inside the Tipo_Optimize
                ' branches. At this point it still holds the value it had before this click.
                Dim _codRetalhos As String = Get_Retalhos_Lote(CodLote, _modelContext)


                ' Nothing is the failure signal from Get_Retalhos_Lote.
                If IsNothing(_codRetalhos) Then
                    ' The sheets added by Adiciona_Chapas_Stock are part of the same transaction,
                    ' so this rollback also removes them.
                    _modelContext.RollbackTransaction()
                    BrirobexComponents.MessageBox.Show("Erro ao obter retalhos de Lote!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    cbStartFinish()
                    Exit Sub

                End If

                ' The codes from Get_Retalhos_Lote are passed on together with the same context,
                ' so the discount is undone with everything else if a later step fails.
                If Not Desconta_Retalhos_Criados(_codRetalhos, _modelContext) Then
                    _modelContext.RollbackTransaction()
                    BrirobexComponents.MessageBox.Show("Erro ao descontar retalhos de Lote!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    cbStartFinish()
                    Exit Sub
                End If
            End If


            ' A nullable count. Nothing means the count failed and is checked before sizing
            ' LinhasVidros.
            Dim _totalLinhas As Integer? = ContaslinhasDiferentesLote(Principal.CodLoteOptz.ToString, _modelContext)

            ' For an Integer? value, IsNothing is true exactly when it has no value. A count of 0
            ' has a value and passes this check.
            If IsNothing(_totalLinhas) Then
                _modelContext.RollbackTransaction()
                BrirobexComponents.MessageBox.Show("Erro ao contar linhas de Lote!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                cbStartFinish()
                Exit Sub
            End If

            ' The upper bound _totalLinhas - 1 gives exactly _totalLinhas elements. A count of 0
            ' gives an empty array.
            ReDim LinhasVidros(_totalLinhas - 1)
            ' When _totalLinhas is 0 the array is empty, Length - 1 is -1, and the loop body never
            ' runs.
            For i As Integer = 0 To LinhasVidros.Length - 1
                ' Each line starts as "Novo" with zeroed counters.
                LinhasVidros(i).Vidro = "Novo"
                ' Actual and Total start at 0 on every run, because ReDim replaced the array and
                ' did not preserve the previous counts.
                LinhasVidros(i).Actual = 0
                LinhasVidros(i).Total = 0
            Next
            ' "Optimizacao" reads the lot grid LOTES_LN. Any other value reads LOTES_TEMP_LN with
            ' its _tmp columns and sizes the sheet list from totalAuto.
            If Tipo_Optimize = "Optimizacao" Then

                ' The same group box is shown in both Tipo_Optimize branches, before any data is
                ' read.
                GroupBox2.Visible = True

                ' CodLoteData and CodLote both take the lot being optimized from
                ' Principal.CodLoteOptz as text. The same assignments are repeated in the other
                ' branch.
                CodLoteData = Principal.CodLoteOptz.ToString

                CodLote = Principal.CodLoteOptz.ToString

                CodLoteData = CodLoteData

                ' Only the first character of PosicaoChapa is kept. An empty value makes Substring
                ' throw.
                Posicao_Chapa = View_MaquinasDataGridView.CurrentRow.Cells("PosicaoChapa").Value.ToString.Substring(0, 1).ToString
                'Codigo da Optimizacao e Lote
                Dim rowscount = LOTES_LNDataGridView.RowCount

                ' TotalVidros is reset here, so a second run on this form sums from zero and does
                ' not add to the previous run's total.
                TotalVidros = 0

                TxtCnc.Text = ""


                ' The current sheet counter and the drawing area size are set before any data is
                ' loaded. Picture1 takes Chapa_With and Chapa_Height.
                Chapa_Actual = 0
                Picture1.Width = Chapa_With
                Picture1.Height = Chapa_Height

                ' The path comes from column 4 of the selected machine row, read by position.
                ' filePath2 starts as the same value.
                filePath = View_MaquinasDataGridView.CurrentRow.Cells(4).Value
                filePath2 = filePath


                For i = 0 To rowscount - 1

                    ' TotalVidros is the sum of QuantVD, one entry per physical piece. For
                    ' example, rows with 3 and 2 give 5.
                    TotalVidros += LOTES_LNDataGridView.Rows(i).Cells("QuantVD").Value

                Next

                ' Lpedidos is sized before filling, and total must stay inside it.
                draw_Dll.ReDim_Pedidos(TotalVidros)

                ' total is the next free slot in Lpedidos. Each piece unit advances it by one, so
                ' after the loop it equals the sum of QuantVD, which is TotalVidros.
                Dim total As Integer = 0

                ' Each lot row is expanded into QuantVD entries, in grid order. The demand loop
                ' further down expands the rows in the same order.
                For i = 0 To rowscount - 1

                    ' CodForma 0 marks a piece with no mold, so all shape fields are zeroed. Any
                    ' other value is looked up in TABELA_MOLDES_CB.
                    If LOTES_LNDataGridView.Rows(i).Cells("CodForma").Value = 0 Then


                        Dim k As Integer = 0

                        ' The upper bound is QuantVD - 1, so a row with QuantVD 0 writes no entry
                        ' and does not advance total.
                        For k = 0 To LOTES_LNDataGridView.Rows(i).Cells("QuantVD").Value - 1


                            ' In this branch Cod_OP is assigned from the raw cell value. The mold
                            ' branch converts it with ToString first.
                            draw_Dll.Lpedidos(total).Cod_OP = LOTES_LNDataGridView.Rows(i).Cells("Cod_OP").Value

                            draw_Dll.Lpedidos(total).Cod_Linha = LOTES_LNDataGridView.Rows(i).Cells("Cod_Linha").Value.ToString

                            ' Both measures are stored divided by 10. The optimizer is later given
                            ' the undivided grid values.
                            draw_Dll.Lpedidos(total).Med_X = LOTES_LNDataGridView.Rows(i).Cells("Med_X").Value / 10

                            draw_Dll.Lpedidos(total).Med_Y = LOTES_LNDataGridView.Rows(i).Cells("Med_Y").Value / 10

                            ' Each entry is a single piece; the quantity is expanded by the
                            ' surrounding loop.
                            draw_Dll.Lpedidos(total).Quantidade = 1

                            draw_Dll.Lpedidos(total).CodForma = LOTES_LNDataGridView.Rows(i).Cells("CodForma").Value


                            draw_Dll.Lpedidos(total).Linha = 0

                            draw_Dll.Lpedidos(total).MrgT = 0
                            draw_Dll.Lpedidos(total).MrgB = 0
                            draw_Dll.Lpedidos(total).MrgE = 0
                            draw_Dll.Lpedidos(total).MrgD = 0
                            draw_Dll.Lpedidos(total).Diametro = 0
                            draw_Dll.Lpedidos(total).Raio = 0
                            draw_Dll.Lpedidos(total).AlturaEsq = 0
                            draw_Dll.Lpedidos(total).AlturaDir = 0
                            draw_Dll.Lpedidos(total).Base = 0
                            draw_Dll.Lpedidos(total).AnguloEntrada = 0
                            draw_Dll.Lpedidos(total).AnguloSaida = 0
                            draw_Dll.Lpedidos(total).TipoMolde = 0
                            draw_Dll.Lpedidos(total).Altura = 0
                            ' total is incremented before InserirInfoLinhaLote, so the per-line
                            ' record is added after the Lpedidos slot is complete.
                            total += 1

                            ' Called once per piece unit, so a row with QuantVD 3 calls it three
                            ' times.
                            InserirInfoLinhaLote(LOTES_LNDataGridView.Rows(i).Cells("Cod_OP").Value, LOTES_LNDataGridView.Rows(i).Cells("Cod_Linha").Value.ToString)
                        Next
                    Else

                        ' Columns are cleared so the next bound table starts with its own column
                        ' set.
                        GridFormaLinha.Columns.Clear()

                        ' The lookup reuses the open transaction's connection and transaction.
                        ' SqlClient rejects a command on a connection with a pending local
                        ' transaction unless Transaction is set. Reusing them also lets the query
                        ' see this run's uncommitted changes.
                        Dim Cn_Local As SqlConnection = _modelContext.SqlConnection
                        Dim Cn_Transaction As SqlTransaction = _modelContext.SqlTransaction

                        ' The mold code is sent as a parameter and not concatenated into the SQL
                        ' text. Each row with a mold runs its own query.
                        Dim objcmd1 = New SqlCommand
                        objcmd1.CommandType = CommandType.Text
                        objcmd1.CommandText = "SELECT * FROM TABELA_MOLDES_CB WHERE codigo_auto = @codigo_auto"
                        ' AddWithValue takes the parameter type from the .NET value, here a
                        ' String. The database compares it against codigo_auto.
                        objcmd1.Parameters.AddWithValue("@codigo_auto", LOTES_LNDataGridView.Rows(i).Cells("CodForma").Value.ToString)
                        objcmd1.Connection = Cn_Local
                        objcmd1.Transaction = Cn_Transaction

                        ' The adapter uses objcmd1 as its select command. Because the command
                        ' carries the transaction, Fill runs inside it.
                        Dim sda As New SqlDataAdapter(objcmd1)
                        Dim ds As New DataSet()
                        ' A failed mold load rolls back the whole run.
                        Try
                            ' The table name given to Fill is the one looked up through ds.Tables
                            ' just below. With a different name the DataSource would be Nothing.
                            sda.Fill(ds, "TABELA_MOLDES_CB")
                        Catch ex As Exception
                            ' This rollback also undoes any stock changes made earlier in this
                            ' click, and leaves Lpedidos only partly filled.
                            _modelContext.RollbackTransaction()
                            BrirobexComponents.MessageBox.Show("Erro ao carregar moldes!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            cbStartFinish()
                            Exit Sub
                        End Try

                        ' GridFormaLinha holds the mold lookup result. The reads below take
                        ' Rows(0) by column position, so they depend on the column order that
                        ' SELECT * returns from TABELA_MOLDES_CB. Position 9 is read as Altura and
                        ' 10 to 14 as AlturaEsq through AnguloSaida.
                        GridFormaLinha.DataSource = ds.Tables("TABELA_MOLDES_CB")
                        ' Refresh only repaints the grid. The values are read back from the grid's
                        ' rows.
                        GridFormaLinha.Refresh()

                        Dim k As Integer = 0


                        ' The loop has the same bounds as the no-mold branch, so total advances by
                        ' QuantVD for this row too.
                        For k = 0 To LOTES_LNDataGridView.Rows(i).Cells("QuantVD").Value - 1

                            ' Here both codes are converted to text before they are stored.
                            draw_Dll.Lpedidos(total).Cod_OP = LOTES_LNDataGridView.Rows(i).Cells("Cod_OP").Value.ToString
                            draw_Dll.Lpedidos(total).Cod_Linha = LOTES_LNDataGridView.Rows(i).Cells("Cod_Linha").Value.ToString

                            draw_Dll.Lpedidos(total).Med_X = LOTES_LNDataGridView.Rows(i).Cells("Med_X").Value / 10

                            draw_Dll.Lpedidos(total).Med_Y = LOTES_LNDataGridView.Rows(i).Cells("Med_Y").Value / 10

                            draw_Dll.Lpedidos(total).Quantidade = 1


                            draw_Dll.Lpedidos(total).CodForma = LOTES_LNDataGridView.Rows(i).Cells("CodForma").Value

                            ' Every piece of the row copies the same mold row, Rows(0). The lookup
                            ' must return at least one row.
                            draw_Dll.Lpedidos(total).Linha = GridFormaLinha.Rows(0).Cells(0).Value.ToString

                            ' Positions 3 to 8 feed MrgT, MrgB, MrgE, MrgD, Diametro and Raio.
                            ' Each value is passed through ToString, so it is converted again to
                            ' the type of the Lpedidos field.
                            draw_Dll.Lpedidos(total).MrgT = GridFormaLinha.Rows(0).Cells(3).Value.ToString
                            draw_Dll.Lpedidos(total).MrgB = GridFormaLinha.Rows(0).Cells(4).Value.ToString
                            draw_Dll.Lpedidos(total).MrgE = GridFormaLinha.Rows(0).Cells(5).Value.ToString
                            draw_Dll.Lpedidos(total).MrgD = GridFormaLinha.Rows(0).Cells(6).Value.ToString
                            draw_Dll.Lpedidos(total).Diametro = GridFormaLinha.Rows(0).Cells(7).Value.ToString
                            draw_Dll.Lpedidos(total).Raio = GridFormaLinha.Rows(0).Cells(8).Value.ToString
                            draw_Dll.Lpedidos(total).AlturaEsq = GridFormaLinha.Rows(0).Cells(10).Value.ToString
                            draw_Dll.Lpedidos(total).AlturaDir = GridFormaLinha.Rows(0).Cells(11).Value.ToString
                            draw_Dll.Lpedidos(total).Base = GridFormaLinha.Rows(0).Cells(12).Value.ToString
                            draw_Dll.Lpedidos(total).AnguloEntrada = GridFormaLinha.Rows(0).Cells(13).Value.ToString
                            draw_Dll.Lpedidos(total).AnguloSaida = GridFormaLinha.Rows(0).Cells(14).Value.ToString
                            ' TipoMolde comes from position 2. It is copied later into
                            ' inf_vidros(...).codMolde through the same Lpedidos index.
                            draw_Dll.Lpedidos(total).TipoMolde = GridFormaLinha.Rows(0).Cells(2).Value.ToString
                            draw_Dll.Lpedidos(total).Altura = GridFormaLinha.Rows(0).Cells(9).Value.ToString
                            total += 1
                            ' As in the no-mold branch, the line record is added once for each
                            ' piece unit, after its Lpedidos slot is filled.
                            InserirInfoLinhaLote(LOTES_LNDataGridView.Rows(i).Cells("Cod_OP").Value, LOTES_LNDataGridView.Rows(i).Cells("Cod_Linha").Value.ToString)
                        Next
                    End If

                Next

                ' The grid is unbound and rebuilt with fixed columns to list one row per piece. In
                ' this layout Altura sits at position 14 and AlturaEsq at 9, which differs from
                ' the query order read above.
                GridFormaLinha.DataSource = Nothing
                ' Clearing the columns after DataSource is set to Nothing removes the columns left
                ' from the last mold query, so only the fifteen columns below remain.
                GridFormaLinha.Columns.Clear()

                ' Fifteen columns are added, at positions 0 to 14. The loop below fills every
                ' position except 1, Descricao.
                GridFormaLinha.Columns.Add("Codigo_Auto", "Codigo_Auto")
                GridFormaLinha.Columns.Add("Descricao", "Descricao")
                GridFormaLinha.Columns.Add("TipoMolde", "TipoMolde")
                GridFormaLinha.Columns.Add("MrgT", "MrgT")
                GridFormaLinha.Columns.Add("MrgB", "MrgB")
                GridFormaLinha.Columns.Add("MrgE", "MrgE")
                GridFormaLinha.Columns.Add("MrgD", "MrgD")
                GridFormaLinha.Columns.Add("Diametro", "Diametro")
                GridFormaLinha.Columns.Add("Raio", "Raio")
                GridFormaLinha.Columns.Add("AlturaEsq", "AlturaEsq")
                GridFormaLinha.Columns.Add("AlturaDir", "AlturaDir")
                GridFormaLinha.Columns.Add("Base", "Base")
                GridFormaLinha.Columns.Add("AnguloEntrada", "AnguloEntrada")
                GridFormaLinha.Columns.Add("AnguloSaida", "AnguloSaida")
                GridFormaLinha.Columns.Add("Altura", "Altura")

                GridFormaLinha.Rows.Add()

                ' Row 0 (added just above) stays blank, so grid row i+1 mirrors Lpedidos(i). The
                ' loop runs to total inclusive, so Lpedidos must hold at least total+1 entries.
                For i = 0 To total
                    ' Rows 0 to i already exist when this Add runs, so the new row is the one at
                    ' index i + 1 that is written next.
                    GridFormaLinha.Rows.Add()

                    ' The Linha value, the mold row's first column or 0, goes into the Codigo_Auto
                    ' column.
                    GridFormaLinha.Rows(i + 1).Cells(0).Value = draw_Dll.Lpedidos(i).Linha
                    GridFormaLinha.Rows(i + 1).Cells(2).Value = draw_Dll.Lpedidos(i).TipoMolde
                    GridFormaLinha.Rows(i + 1).Cells(3).Value = draw_Dll.Lpedidos(i).MrgT
                    GridFormaLinha.Rows(i + 1).Cells(4).Value = draw_Dll.Lpedidos(i).MrgB
                    GridFormaLinha.Rows(i + 1).Cells(5).Value = draw_Dll.Lpedidos(i).MrgE
                    GridFormaLinha.Rows(i + 1).Cells(6).Value = draw_Dll.Lpedidos(i).MrgD
                    GridFormaLinha.Rows(i + 1).Cells(7).Value = draw_Dll.Lpedidos(i).Diametro
                    GridFormaLinha.Rows(i + 1).Cells(8).Value = draw_Dll.Lpedidos(i).Raio
                    GridFormaLinha.Rows(i + 1).Cells(9).Value = draw_Dll.Lpedidos(i).AlturaEsq
                    GridFormaLinha.Rows(i + 1).Cells(10).Value = draw_Dll.Lpedidos(i).AlturaDir
                    GridFormaLinha.Rows(i + 1).Cells(11).Value = draw_Dll.Lpedidos(i).Base
                    GridFormaLinha.Rows(i + 1).Cells(12).Value = draw_Dll.Lpedidos(i).AnguloEntrada
                    GridFormaLinha.Rows(i + 1).Cells(13).Value = draw_Dll.Lpedidos(i).AnguloSaida
                    GridFormaLinha.Rows(i + 1).Cells(14).Value = draw_Dll.Lpedidos(i).Altura
                Next

                ' The bar starts at 0. OnProgress adds one per event up to 100, and OnFinish then
                ' fills it.
                tsPrgBar1.Value = 0

                ' The start button is disabled while the data is loaded. It is enabled again just
                ' before the optimizer is started.
                cbStart.Enabled = False

                ' Distancia_Min falls back to 10 when the cell cannot be read or converted, such
                ' as a DBNull value.
                Try
                    ' The cell value is converted implicitly to Distancia_Minima's type. Any
                    ' failure of that read or conversion goes to the Catch.
                    Distancia_Minima = PRODUTOSDataGridView.Rows(0).Cells("Distancia_Min").Value

                Catch
                    Distancia_Minima = 10
                End Try
                ' The optimizer takes the same minimum distance for every sheet in this run,
                ' because it comes from the first product row only.
                Optimization2DX1.MinimalWidthBreakage = Distancia_Minima

                RefreshDisplay()
                cbStart.Enabled = False
                ' The wait cursor is reset to the default either when the configuration check
                ' fails or just before the optimizer runs.
                Cursor = Cursors.WaitCursor

                ' In the code below totalVidrosAux counts stock sheets. It is used both as a
                ' running sum and as the next repository index.
                Dim totalVidrosAux As Long = 0

                'Calcular o numeros de chapas disponiveis
                Dim totalAuto As Integer = Verifica_Stock_Chapas_Orcamento(_modelContext)

                ' Commits any pending checkbox edit so the Picked values read below are current.
                PRODUTOSDataGridView.EndEdit()

                ' cont counts the picked product rows. It decides whether every row is used or
                ' only the picked ones.
                Dim cont As Integer = 0

                For i As Integer = 0 To PRODUTOSDataGridView.Rows.Count - 1

                    If PRODUTOSDataGridView.Rows(i).Cells("Picked").Value = True Then cont += 1

                Next

                ' With no sheet picked, all product rows are used; otherwise only picked rows.
                If cont = 0 Then


                    ' The counter is reset before it is used to sum QuantCHP.
                    totalVidrosAux = 0

                    For i As Integer = 0 To PRODUTOSDataGridView.Rows.Count - 1
                        ' When no sheet is picked, every product row contributes QuantCHP sheets.
                        ' For example, rows with 2 and 3 give NoSheets 5.
                        totalVidrosAux += PRODUTOSDataGridView.Rows(i).Cells("QuantCHP").Value
                    Next

                    NoSheets = totalVidrosAux

                    ' The sheet count is given to the optimizer before any sheet is set. The fill
                    ' loop below then writes exactly NoSheets sheets, indexes 0 to NoSheets - 1.
                    Optimization2DX1.NumberOfRepositoryPieces = NoSheets

                    ' ReDim with NoSheets as upper bound gives NoSheets+1 slots, one more than the
                    ' sheets filled below.
                    ReDim draw_Dll.infoSheet(NoSheets)
                    ' inf_chapa is sized in the same way as infoSheet, so optimizer sheet n can be
                    ' looked up as inf_chapa(n).
                    ReDim inf_chapa(NoSheets)

                    ' The counter that held the sum is reset here and now serves as the repository
                    ' index.
                    totalVidrosAux = 0

                    ' Each product row adds QuantCHP identical sheets in turn. For example, rows
                    ' with 2 and 3 give indexes 0-1 for the first row and 2-4 for the second.
                    For j As Integer = 0 To PRODUTOSDataGridView.Rows.Count - 1
                        For b As Integer = 0 To PRODUTOSDataGridView.Rows(j).Cells("QuantCHP").Value - 1


                            Dim Tarja_X_Current As String = PRODUTOSDataGridView.Rows(j).Cells("TarjaX").Value
                            ' The usable size passed to the optimizer is the sheet size minus its
                            ' trim. For example, Medida_X 3210 with TarjaX 20 gives 3190.
                            ' inf_chapa keeps the full size.
                            Dim Med_X As Integer = PRODUTOSDataGridView.Rows(j).Cells("Medida_X").Value - PRODUTOSDataGridView.Rows(j).Cells("TarjaX").Value
                            Dim Med_Y As Integer = PRODUTOSDataGridView.Rows(j).Cells("Medida_Y").Value - PRODUTOSDataGridView.Rows(j).Cells("TarjaY").Value
                            ' CInt rounds fractional values to the nearest integer, with ties
                            ' going to the even one.
                            Dim TarjaX As Integer = CInt(PRODUTOSDataGridView.Rows(j).Cells("TarjaX").Value)
                            Dim TarjaY As Integer = CInt(PRODUTOSDataGridView.Rows(j).Cells("TarjaY").Value)
                            ' Prioritario is passed to SetRepositoryPiece as the ninth argument.
                            Dim firstDir As Integer = CInt(PRODUTOSDataGridView.Rows(j).Cells("Prioritario").Value)

                            ' The repository index and id are both totalVidrosAux, so optimizer
                            ' sheet n matches inf_chapa(n). Note that the trims are passed in Y, X
                            ' order.
                            Optimization2DX1.SetRepositoryPiece(totalVidrosAux, Med_X, Med_Y, 0, 0, TarjaY, TarjaX, totalVidrosAux, firstDir, 0)


                            '''NOVO GUARDAR INFORMAÇÃO DAS CHAPAS
                            inf_chapa(totalVidrosAux).CodChapa = PRODUTOSDataGridView.Rows(j).Cells("Cod_Produto").Value
                            inf_chapa(totalVidrosAux).MedX = PRODUTOSDataGridView.Rows(j).Cells("Medida_X").Value
                            inf_chapa(totalVidrosAux).MedY = PRODUTOSDataGridView.Rows(j).Cells("Medida_Y").Value
                            inf_chapa(totalVidrosAux).TarjaX = TarjaX
                            inf_chapa(totalVidrosAux).TarjaY = TarjaY
                            inf_chapa(totalVidrosAux).Descricao = PRODUTOSDataGridView.Rows(j).Cells("Descricao").Value
                            inf_chapa(totalVidrosAux).Espessura = PRODUTOSDataGridView.Rows(j).Cells("Espessura").Value

                            ' These Chapa_* fields are overwritten on every sheet and end up
                            ' holding the last one added.
                            Chapa_Espessura = PRODUTOSDataGridView.Rows(j).Cells("Espessura").Value
                            ' Chapa_Altura takes Medida_X and Chapa_Largura takes Medida_Y, the
                            ' other way round from their names.
                            Chapa_Altura = PRODUTOSDataGridView.Rows(j).Cells("Medida_X").Value
                            Chapa_Largura = PRODUTOSDataGridView.Rows(j).Cells("Medida_Y").Value
                            Chapa_CodChapa = PRODUTOSDataGridView.Rows(j).Cells("Cod_Produto").Value


                            ' LowE is stored as 2 when the cell text is "True" and 1 otherwise. A
                            ' DBNull cell converts to an empty string and so gives 1.
                            If PRODUTOSDataGridView.Rows(j).Cells("LowE").Value.ToString = "True" Then
                                inf_chapa(totalVidrosAux).LowE = 2
                            Else
                                inf_chapa(totalVidrosAux).LowE = 1
                            End If

                            ' The index moves on only after the sheet and its inf_chapa entry are
                            ' both written, so each index holds one sheet.
                            totalVidrosAux += 1
                        Next
                    Next
                Else

                    ' In this branch only rows with Picked set add their QuantCHP. Unpicked rows
                    ' give no sheets.
                    totalVidrosAux = 0

                    For i As Integer = 0 To PRODUTOSDataGridView.Rows.Count - 1
                        ' The same Picked test is used here and in the fill loop, so the count
                        ' matches the number of sheets written.
                        If PRODUTOSDataGridView.Rows(i).Cells("Picked").Value = True Then
                            totalVidrosAux += PRODUTOSDataGridView.Rows(i).Cells("QuantCHP").Value
                        End If

                    Next

                    NoSheets = totalVidrosAux
                    ' The counter is reset before it is reused as the repository index in the fill
                    ' loop.
                    totalVidrosAux = 0
                    Optimization2DX1.NumberOfRepositoryPieces = NoSheets

                    ReDim draw_Dll.infoSheet(NoSheets)
                    ReDim inf_chapa(NoSheets)

                    ' The fill is the same as in the unpicked case, except that rows without
                    ' Picked are skipped.
                    For i As Integer = 0 To PRODUTOSDataGridView.Rows.Count - 1
                        If PRODUTOSDataGridView.Rows(i).Cells("Picked").Value = True Then


                            For j As Integer = 0 To PRODUTOSDataGridView.Rows(i).Cells("QuantCHP").Value - 1

                                Dim Med_X As Integer = PRODUTOSDataGridView.Rows(i).Cells("Medida_X").Value - PRODUTOSDataGridView.Rows(i).Cells("TarjaX").Value
                                Dim Med_Y As Integer = PRODUTOSDataGridView.Rows(i).Cells("Medida_Y").Value - PRODUTOSDataGridView.Rows(i).Cells("TarjaY").Value
                                Dim TarjaX As Integer = CInt(PRODUTOSDataGridView.Rows(i).Cells("TarjaX").Value)
                                Dim TarjaY As Integer = CInt(PRODUTOSDataGridView.Rows(i).Cells("TarjaY").Value)
                                Dim firstDir As Integer = CInt(PRODUTOSDataGridView.Rows(i).Cells("Prioritario").Value)

                                ' The trims go in the Y, X order used in the other branch, and the
                                ' index and id are again both totalVidrosAux.
                                Optimization2DX1.SetRepositoryPiece(totalVidrosAux, Med_X, Med_Y, 0, 0, TarjaY, TarjaX, totalVidrosAux, firstDir, 0)

                                '''NOVO GUARDAR INFORMAÇÃO DAS CHAPAS
                                inf_chapa(totalVidrosAux).CodChapa = PRODUTOSDataGridView.Rows(i).Cells("Cod_Produto").Value
                                inf_chapa(totalVidrosAux).MedX = PRODUTOSDataGridView.Rows(i).Cells("Medida_X").Value
                                inf_chapa(totalVidrosAux).MedY = PRODUTOSDataGridView.Rows(i).Cells("Medida_Y").Value
                                inf_chapa(totalVidrosAux).TarjaX = TarjaX
                                inf_chapa(totalVidrosAux).TarjaY = TarjaY
                                inf_chapa(totalVidrosAux).Descricao = PRODUTOSDataGridView.Rows(i).Cells("Descricao").Value
                                inf_chapa(totalVidrosAux).Espessura = PRODUTOSDataGridView.Rows(i).Cells("Espessura").Value


                                Chapa_Espessura = PRODUTOSDataGridView.Rows(i).Cells("Espessura").Value
                                Chapa_Altura = PRODUTOSDataGridView.Rows(i).Cells("Medida_X").Value
                                Chapa_Largura = PRODUTOSDataGridView.Rows(i).Cells("Medida_Y").Value
                                Chapa_CodChapa = PRODUTOSDataGridView.Rows(i).Cells("Cod_Produto").Value

                                ' The LowE code is set in the same way as in the other branch: 2
                                ' for "True", 1 otherwise.
                                If PRODUTOSDataGridView.Rows(i).Cells("LowE").Value.ToString = "True" Then
                                    inf_chapa(totalVidrosAux).LowE = 2
                                Else
                                    inf_chapa(totalVidrosAux).LowE = 1
                                End If

                                totalVidrosAux += 1
                            Next

                        End If
                    Next
                End If


                'Calcular o numeros de pecas
                Dim TotalPieces As Integer = 0

                ' TotalPieces is the count given to the optimizer. It has to match the number of
                ' SetDemandPiece calls made below.
                For i As Integer = 0 To LOTES_LNDataGridView.Rows.Count - 1

                    ' Only rows whose first two cells are numeric add to TotalPieces. The fill
                    ' loop below does not repeat this check, so every row it visits must pass it
                    ' for the counts to agree.
                    Dim cell1 As Object = LOTES_LNDataGridView.Rows(i).Cells(0).Value
                    Dim cell2 As Object = LOTES_LNDataGridView.Rows(i).Cells(1).Value


                    If IsNumeric(cell1) AndAlso IsNumeric(cell2) Then

                        TotalPieces += LOTES_LNDataGridView.Rows(i).Cells("QuantVD").Value
                    End If

                Next


                ' NoPieces is set to the same count the optimizer receives.
                NoPieces = TotalPieces
                Optimization2DX1.NumberOfDemandPieces = TotalPieces

                ' With NoPieces as the upper bound, inf_vidros has NoPieces + 1 slots, one more
                ' than the pieces set below.
                ReDim inf_vidros(NoPieces)

                Dim contVidros As Integer = 0
                ' Every demand piece in this branch gets priority 1.
                Dim varPriority As Integer = 1

                For i As Integer = 0 To LOTES_LNDataGridView.Rows.Count - 1

                    ' This loop applies no numeric filter, so it sets one piece per QuantVD unit
                    ' of every row it visits.
                    For j As Integer = 0 To LOTES_LNDataGridView.Rows(i).Cells("QuantVD").Value - 1

                        ' Raw grid measures go to the optimizer, while Lpedidos got the same
                        ' values divided by 10. For example, 1250 stays 1250 here but became 125
                        ' there.
                        Dim x As Integer = LOTES_LNDataGridView.Rows(i).Cells("Med_X").Value
                        ' These are Integer locals, so the grid value is converted, with rounding,
                        ' before it reaches the optimizer.
                        Dim y As Integer = LOTES_LNDataGridView.Rows(i).Cells("Med_Y").Value


                        ' contVidros is both the optimizer index and the piece id. It ties each
                        ' demand piece to inf_vidros(contVidros) and
                        ' draw_Dll.Lpedidos(contVidros). This holds because both loops walk the
                        ' rows in the same order and expand QuantVD the same way.
                        Optimization2DX1.SetDemandPiece(contVidros, x, y, varPriority, contVidros, priority)

                        ' CodOP and CodLinha are stored as text. OnFinish joins them as
                        ' "CodOP/CodLinha" to build the key for its start/end marks.
                        inf_vidros(contVidros).CodOP = LOTES_LNDataGridView.Rows(i).Cells("Cod_OP").Value.ToString
                        inf_vidros(contVidros).CodLinha = LOTES_LNDataGridView.Rows(i).Cells("Cod_Linha").Value.ToString
                        ' CodForma and the mold type are taken from Lpedidos at the same index,
                        ' which relies on both loops expanding the rows the same way.
                        inf_vidros(contVidros).CodForma = draw_Dll.Lpedidos(contVidros).CodForma
                        inf_vidros(contVidros).codMolde = draw_Dll.Lpedidos(contVidros).TipoMolde

                        ' After the last row, contVidros equals the number of demand pieces set.
                        contVidros += 1

                    Next
                Next

            Else
                ' This branch reads LOTES_TEMP_LN through its _tmp columns and repeats the steps
                ' of the lot branch.
                GroupBox2.Visible = True

                CodLoteData = Principal.CodLoteOptz.ToString
                CodLote = Principal.CodLoteOptz.ToString
                CodLoteData = CodLoteData

                ' As in the other branch, only the first character of PosicaoChapa is kept.
                Posicao_Chapa = View_MaquinasDataGridView.CurrentRow.Cells("PosicaoChapa").Value.ToString.Substring(0, 1).ToString
                'Codigo da Optimizacao e Lote
                Dim rowscount = LOTES_TEMP_LNDataGridView.RowCount

                TotalVidros = 0

                TxtCnc.Text = ""


                Chapa_Actual = 0
                Picture1.Width = Chapa_With
                Picture1.Height = Chapa_Height

                filePath = View_MaquinasDataGridView.CurrentRow.Cells(4).Value
                filePath2 = filePath


                ' TotalVidros here is the sum of QuantVD_tmp, which sizes Lpedidos for the
                ' temporary lines.
                For i = 0 To rowscount - 1

                    TotalVidros += LOTES_TEMP_LNDataGridView.Rows(i).Cells("QuantVD_tmp").Value

                Next

                ' Lpedidos is sized before the fill loop, and total must not exceed this size.
                draw_Dll.ReDim_Pedidos(TotalVidros)

                Dim total As Integer = 0

                For i = 0 To rowscount - 1

                    ' CodForma_tmp 0 marks a piece with no mold. In that case all mold fields are
                    ' zeroed and no query runs.
                    If LOTES_TEMP_LNDataGridView.Rows(i).Cells("CodForma_tmp").Value = 0 Then


                        Dim k As Integer = 0

                        For k = 0 To LOTES_TEMP_LNDataGridView.Rows(i).Cells("QuantVD_tmp").Value - 1

                            ' Cod_OP is stored from the raw cell value here. The mold branch
                            ' converts it to text.
                            draw_Dll.Lpedidos(total).Cod_OP = LOTES_TEMP_LNDataGridView.Rows(i).Cells("Cod_OP_tmp").Value

                            draw_Dll.Lpedidos(total).Cod_Linha = LOTES_TEMP_LNDataGridView.Rows(i).Cells("Cod_Linha_tmp").Value.ToString

                            draw_Dll.Lpedidos(total).Med_X = LOTES_TEMP_LNDataGridView.Rows(i).Cells("Med_X_tmp").Value / 10

                            draw_Dll.Lpedidos(total).Med_Y = LOTES_TEMP_LNDataGridView.Rows(i).Cells("Med_Y_tmp").Value / 10

                            draw_Dll.Lpedidos(total).Quantidade = 1

                            draw_Dll.Lpedidos(total).CodForma = LOTES_TEMP_LNDataGridView.Rows(i).Cells("CodForma_tmp").Value


                            draw_Dll.Lpedidos(total).Linha = 0

                            draw_Dll.Lpedidos(total).MrgT = 0
                            draw_Dll.Lpedidos(total).MrgB = 0
                            draw_Dll.Lpedidos(total).MrgE = 0
                            draw_Dll.Lpedidos(total).MrgD = 0
                            draw_Dll.Lpedidos(total).Diametro = 0
                            draw_Dll.Lpedidos(total).Raio = 0
                            draw_Dll.Lpedidos(total).AlturaEsq = 0
                            draw_Dll.Lpedidos(total).AlturaDir = 0
                            draw_Dll.Lpedidos(total).Base = 0
                            draw_Dll.Lpedidos(total).AnguloEntrada = 0
                            draw_Dll.Lpedidos(total).AnguloSaida = 0
                            draw_Dll.Lpedidos(total).TipoMolde = 0
                            draw_Dll.Lpedidos(total).Altura = 0

                            ' In this branch no InserirInfoLinhaLote call is made for each piece.
                            ' Only the Lpedidos slot is filled.
                            total += 1


                        Next
                    Else

                        ' The columns are cleared before each mold query, so the next bound table
                        ' brings its own column set.
                        GridFormaLinha.Columns.Clear()


                        Dim Cn_Local As SqlConnection = _modelContext.SqlConnection
                        ' The lookup runs on the open transaction's connection and transaction, as
                        ' in the lot branch.
                        Dim Cn_Transaction As SqlTransaction = _modelContext.SqlTransaction

                        Dim objcmd1 = New SqlCommand
                        objcmd1.CommandType = CommandType.Text
                        objcmd1.CommandText = "SELECT * FROM TABELA_MOLDES_CB WHERE codigo_auto = @codigo_auto"
                        ' The mold code is passed as a text parameter, taken from CodForma_tmp.
                        objcmd1.Parameters.AddWithValue("@codigo_auto", LOTES_TEMP_LNDataGridView.Rows(i).Cells("CodForma_tmp").Value.ToString)
                        objcmd1.Connection = Cn_Local
                        objcmd1.Transaction = Cn_Transaction

                        Dim sda As New SqlDataAdapter(objcmd1)
                        Dim ds As New DataSet()
                        Try
                            ' A failure here rolls back everything done in this click and ends the
                            ' method.
                            sda.Fill(ds, "TABELA_MOLDES_CB")
                        Catch ex As Exception

                            _modelContext.RollbackTransaction()
                            BrirobexComponents.MessageBox.Show("Erro ao carregar moldes!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            cbStartFinish()
                            Exit Sub

                        End Try

                        ' The positional reads below depend on the column order that SELECT *
                        ' returns, as they do in the lot branch.
                        GridFormaLinha.DataSource = ds.Tables("TABELA_MOLDES_CB")
                        GridFormaLinha.Refresh()

                        Dim k As Integer = 0


                        For k = 0 To LOTES_TEMP_LNDataGridView.Rows(i).Cells("QuantVD_tmp").Value - 1

                            draw_Dll.Lpedidos(total).Cod_OP = LOTES_TEMP_LNDataGridView.Rows(i).Cells("Cod_OP_tmp").Value.ToString
                            draw_Dll.Lpedidos(total).Cod_Linha = LOTES_TEMP_LNDataGridView.Rows(i).Cells("Cod_Linha_tmp").Value.ToString

                            draw_Dll.Lpedidos(total).Med_X = LOTES_TEMP_LNDataGridView.Rows(i).Cells("Med_X_tmp").Value / 10

                            draw_Dll.Lpedidos(total).Med_Y = LOTES_TEMP_LNDataGridView.Rows(i).Cells("Med_Y_tmp").Value / 10

                            draw_Dll.Lpedidos(total).Quantidade = 1

                            draw_Dll.Lpedidos(total).CodForma = LOTES_TEMP_LNDataGridView.Rows(i).Cells("CodForma_tmp").Value


                            ' Every piece of this row copies mold row 0, so the query must return
                            ' at least one row.
                            draw_Dll.Lpedidos(total).Linha = GridFormaLinha.Rows(0).Cells(0).Value.ToString

                            draw_Dll.Lpedidos(total).MrgT = GridFormaLinha.Rows(0).Cells(3).Value.ToString
                            draw_Dll.Lpedidos(total).MrgB = GridFormaLinha.Rows(0).Cells(4).Value.ToString
                            draw_Dll.Lpedidos(total).MrgE = GridFormaLinha.Rows(0).Cells(5).Value.ToString
                            draw_Dll.Lpedidos(total).MrgD = GridFormaLinha.Rows(0).Cells(6).Value.ToString
                            draw_Dll.Lpedidos(total).Diametro = GridFormaLinha.Rows(0).Cells(7).Value.ToString
                            draw_Dll.Lpedidos(total).Raio = GridFormaLinha.Rows(0).Cells(8).Value.ToString
                            draw_Dll.Lpedidos(total).AlturaEsq = GridFormaLinha.Rows(0).Cells(10).Value.ToString
                            draw_Dll.Lpedidos(total).AlturaDir = GridFormaLinha.Rows(0).Cells(11).Value.ToString
                            draw_Dll.Lpedidos(total).Base = GridFormaLinha.Rows(0).Cells(12).Value.ToString
                            draw_Dll.Lpedidos(total).AnguloEntrada = GridFormaLinha.Rows(0).Cells(13).Value.ToString
                            draw_Dll.Lpedidos(total).AnguloSaida = GridFormaLinha.Rows(0).Cells(14).Value.ToString
                            draw_Dll.Lpedidos(total).TipoMolde = GridFormaLinha.Rows(0).Cells(2).Value.ToString
                            draw_Dll.Lpedidos(total).Altura = GridFormaLinha.Rows(0).Cells(9).Value.ToString
                            ' total advances once per piece unit, in both the mold and no-mold
                            ' cases.
                            total += 1

                        Next
                    End If

                Next
                ' The grid is unbound and rebuilt with the same fifteen fixed columns as in the
                ' lot branch.
                GridFormaLinha.DataSource = Nothing
                GridFormaLinha.Columns.Clear()
                GridFormaLinha.Columns.Add("Codigo_Auto", "Codigo_Auto")
                GridFormaLinha.Columns.Add("Descricao", "Descricao")
                GridFormaLinha.Columns.Add("TipoMolde", "TipoMolde")
                GridFormaLinha.Columns.Add("MrgT", "MrgT")
                GridFormaLinha.Columns.Add("MrgB", "MrgB")
                GridFormaLinha.Columns.Add("MrgE", "MrgE")
                GridFormaLinha.Columns.Add("MrgD", "MrgD")
                GridFormaLinha.Columns.Add("Diametro", "Diametro")
                GridFormaLinha.Columns.Add("Raio", "Raio")
                GridFormaLinha.Columns.Add("AlturaEsq", "AlturaEsq")
                GridFormaLinha.Columns.Add("AlturaDir", "AlturaDir")
                GridFormaLinha.Columns.Add("Base", "Base")
                GridFormaLinha.Columns.Add("AnguloEntrada", "AnguloEntrada")
                GridFormaLinha.Columns.Add("AnguloSaida", "AnguloSaida")
                GridFormaLinha.Columns.Add("Altura", "Altura")
                ' The blank row 0 makes grid row i + 1 mirror Lpedidos(i) here as well.
                GridFormaLinha.Rows.Add()
                ' The bound is total inclusive, so Lpedidos must have a slot at index total.
                For i = 0 To total
                    GridFormaLinha.Rows.Add()
                    GridFormaLinha.Rows(i + 1).Cells(0).Value = draw_Dll.Lpedidos(i).Linha
                    GridFormaLinha.Rows(i + 1).Cells(2).Value = draw_Dll.Lpedidos(i).TipoMolde
                    GridFormaLinha.Rows(i + 1).Cells(3).Value = draw_Dll.Lpedidos(i).MrgT
                    GridFormaLinha.Rows(i + 1).Cells(4).Value = draw_Dll.Lpedidos(i).MrgB
                    GridFormaLinha.Rows(i + 1).Cells(5).Value = draw_Dll.Lpedidos(i).MrgE
                    GridFormaLinha.Rows(i + 1).Cells(6).Value = draw_Dll.Lpedidos(i).MrgD
                    GridFormaLinha.Rows(i + 1).Cells(7).Value = draw_Dll.Lpedidos(i).Diametro
                    GridFormaLinha.Rows(i + 1).Cells(8).Value = draw_Dll.Lpedidos(i).Raio
                    GridFormaLinha.Rows(i + 1).Cells(9).Value = draw_Dll.Lpedidos(i).AlturaEsq
                    GridFormaLinha.Rows(i + 1).Cells(10).Value = draw_Dll.Lpedidos(i).AlturaDir
                    GridFormaLinha.Rows(i + 1).Cells(11).Value = draw_Dll.Lpedidos(i).Base
                    GridFormaLinha.Rows(i + 1).Cells(12).Value = draw_Dll.Lpedidos(i).AnguloEntrada
                    GridFormaLinha.Rows(i + 1).Cells(13).Value = draw_Dll.Lpedidos(i).AnguloSaida
                    GridFormaLinha.Rows(i + 1).Cells(14).Value = draw_Dll.Lpedidos(i).Altura
                Next

                ' The progress bar is reset for the new run before the optimizer is configured.
                tsPrgBar1.Value = 0
                cbStart.Enabled = False
                ' Distancia_Min falls back to 10 when the cell cannot be read or converted, such
                ' as a DBNull value.
                Try
                    ' Distancia_Min again comes from the first product row only, with 10 as the
                    ' fallback.
                    Distancia_Minima = PRODUTOSDataGridView.Rows(0).Cells("Distancia_Min").Value
                Catch
                    Distancia_Minima = 10
                End Try
                ' The minimum distance is set before the sheets and pieces are loaded. It does not
                ' depend on them.
                Optimization2DX1.MinimalWidthBreakage = Distancia_Minima

                RefreshDisplay()
                cbStart.Enabled = False
                Cursor = Cursors.WaitCursor

                ' totalVidrosAux again counts stock sheets and serves as the repository index.
                Dim totalVidrosAux As Long = 0

                'Calcular o numeros de chapas disponiveis

                Dim totalAuto As Integer = Verifica_Stock_Chapas_Orcamento(_modelContext)

                ' Pending checkbox edits are committed so the Picked reads below see them.
                PRODUTOSDataGridView.EndEdit()


                'Ajustar o numero de chapas por orçamento a optimizar

                Dim cont As Integer = 0

                For i As Integer = 0 To PRODUTOSDataGridView.Rows.Count - 1

                    ' cont counts the picked rows. Zero means every product row is used.
                    If PRODUTOSDataGridView.Rows(i).Cells("Picked").Value = True Then cont += 1

                Next


                If cont = 0 Then

                    ' In this branch every product row gets totalAuto sheets, whatever its
                    ' QuantCHP. For example, totalAuto 4 and 3 rows give 12 sheets.
                    NoSheets = (totalAuto * Val(PRODUTOSDataGridView.Rows.Count))
                    ' The optimizer gets the count before any repository piece is set.
                    Optimization2DX1.NumberOfRepositoryPieces = NoSheets

                    ' Both arrays get NoSheets as their upper bound, one slot more than the sheets
                    ' written.
                    ReDim draw_Dll.infoSheet(NoSheets)
                    ReDim inf_chapa(NoSheets)

                    ' The index starts at 0, so sheet n in the optimizer matches inf_chapa(n).
                    totalVidrosAux = 0

                    For j As Integer = 0 To PRODUTOSDataGridView.Rows.Count - 1
                        ' The inner loop runs totalAuto times for each row, whatever that row's
                        ' QuantCHP. With totalAuto 0, no sheet is set.
                        For b As Integer = 0 To totalAuto - 1

                            Dim Med_X As Integer = PRODUTOSDataGridView.Rows(j).Cells("Medida_X").Value - PRODUTOSDataGridView.Rows(j).Cells("TarjaX").Value
                            Dim Med_Y As Integer = PRODUTOSDataGridView.Rows(j).Cells("Medida_Y").Value - PRODUTOSDataGridView.Rows(j).Cells("TarjaY").Value
                            Dim TarjaX As Integer = CInt(PRODUTOSDataGridView.Rows(j).Cells("TarjaX").Value)
                            Dim TarjaY As Integer = CInt(PRODUTOSDataGridView.Rows(j).Cells("TarjaY").Value)
                            Dim firstDir As Integer = CInt(PRODUTOSDataGridView.Rows(j).Cells("Prioritario").Value)

                            ' Usable size, trims and priority are passed in the same argument
                            ' order as in the lot branch.
                            Optimization2DX1.SetRepositoryPiece(totalVidrosAux, Med_X, Med_Y, 0, 0, TarjaY, TarjaX, totalVidrosAux, firstDir, 0)

                            '''NOVO GUARDAR INFORMAÇÃO DAS CHAPAS
                            inf_chapa(totalVidrosAux).CodChapa = PRODUTOSDataGridView.Rows(j).Cells("Cod_Produto").Value
                            inf_chapa(totalVidrosAux).MedX = PRODUTOSDataGridView.Rows(j).Cells("Medida_X").Value
                            inf_chapa(totalVidrosAux).MedY = PRODUTOSDataGridView.Rows(j).Cells("Medida_Y").Value
                            inf_chapa(totalVidrosAux).TarjaX = TarjaX
                            inf_chapa(totalVidrosAux).TarjaY = TarjaY
                            inf_chapa(totalVidrosAux).Descricao = PRODUTOSDataGridView.Rows(j).Cells("Descricao").Value
                            inf_chapa(totalVidrosAux).Espessura = PRODUTOSDataGridView.Rows(j).Cells("Espessura").Value

                            Chapa_Espessura = PRODUTOSDataGridView.Rows(j).Cells("Espessura").Value
                            Chapa_Altura = PRODUTOSDataGridView.Rows(j).Cells("Medida_X").Value
                            Chapa_Largura = PRODUTOSDataGridView.Rows(j).Cells("Medida_Y").Value
                            Chapa_CodChapa = PRODUTOSDataGridView.Rows(j).Cells("Cod_Produto").Value

                            ' The LowE cell text "True" gives 2. Any other text, including an
                            ' empty DBNull conversion, gives 1.
                            If PRODUTOSDataGridView.Rows(j).Cells("LowE").Value.ToString = "True" Then
                                inf_chapa(totalVidrosAux).LowE = 2
                            Else
                                inf_chapa(totalVidrosAux).LowE = 1
                            End If

                            totalVidrosAux += 1
                        Next
                    Next
                Else

                    ' The counter first counts picked rows and is then reset to serve as the sheet
                    ' index.
                    totalVidrosAux = 0

                    For i As Integer = 0 To PRODUTOSDataGridView.Rows.Count - 1
                        If PRODUTOSDataGridView.Rows(i).Cells("Picked").Value = True Then
                            ' This counts picked rows, not their QuantCHP. For example, 2 picked
                            ' rows with totalAuto 5 give NoSheets 10.
                            totalVidrosAux += 1
                        End If

                    Next

                    NoSheets = (totalAuto * totalVidrosAux)
                    totalVidrosAux = 0
                    ' NoSheets here is totalAuto times the number of picked rows, and the fill
                    ' loop writes that many sheets.
                    Optimization2DX1.NumberOfRepositoryPieces = NoSheets

                    ' Both arrays are sized again for this run, and ReDim drops the previous
                    ' contents.
                    ReDim draw_Dll.infoSheet(NoSheets)
                    ReDim inf_chapa(NoSheets)

                    For i As Integer = 0 To PRODUTOSDataGridView.Rows.Count - 1
                        If PRODUTOSDataGridView.Rows(i).Cells("Picked").Value = True Then

                            ' Each picked row gets totalAuto sheets. For example, totalAuto 3 with
                            ' picked rows 0 and 2 gives indexes 0-2 and 3-5.
                            For j As Integer = 0 To totalAuto - 1

                                Dim Med_X As Integer = PRODUTOSDataGridView.Rows(i).Cells("Medida_X").Value - PRODUTOSDataGridView.Rows(i).Cells("TarjaX").Value
                                Dim Med_Y As Integer = PRODUTOSDataGridView.Rows(i).Cells("Medida_Y").Value - PRODUTOSDataGridView.Rows(i).Cells("TarjaY").Value
                                Dim TarjaX As Integer = CInt(PRODUTOSDataGridView.Rows(i).Cells("TarjaX").Value)
                                Dim TarjaY As Integer = CInt(PRODUTOSDataGridView.Rows(i).Cells("TarjaY").Value)
                                Dim firstDir As Integer = CInt(PRODUTOSDataGridView.Rows(i).Cells("Prioritario").Value)

                                ' Index and id are both the running counter, as in every other
                                ' fill loop.
                                Optimization2DX1.SetRepositoryPiece(totalVidrosAux, Med_X, Med_Y, 0, 0, TarjaY, TarjaX, totalVidrosAux, firstDir, 0)

                                '''NOVO GUARDAR INFORMAÇÃO DAS CHAPAS
                                inf_chapa(totalVidrosAux).CodChapa = PRODUTOSDataGridView.Rows(i).Cells("Cod_Produto").Value()
                                inf_chapa(totalVidrosAux).MedX = PRODUTOSDataGridView.Rows(i).Cells("Medida_X").Value
                                inf_chapa(totalVidrosAux).MedY = PRODUTOSDataGridView.Rows(i).Cells("Medida_Y").Value
                                inf_chapa(totalVidrosAux).TarjaX = TarjaX
                                inf_chapa(totalVidrosAux).TarjaY = TarjaY
                                inf_chapa(totalVidrosAux).Descricao = PRODUTOSDataGridView.Rows(i).Cells("Descricao").Value
                                inf_chapa(totalVidrosAux).Espessura = PRODUTOSDataGridView.Rows(i).Cells("Espessura").Value

                                Chapa_Espessura = PRODUTOSDataGridView.Rows(i).Cells("Espessura").Value
                                Chapa_Altura = PRODUTOSDataGridView.Rows(i).Cells("Medida_X").Value
                                Chapa_Largura = PRODUTOSDataGridView.Rows(i).Cells("Medida_Y").Value
                                Chapa_CodChapa = PRODUTOSDataGridView.Rows(i).Cells("Cod_Produto").Value

                                If PRODUTOSDataGridView.Rows(i).Cells("LowE").Value.ToString = "True" Then
                                    inf_chapa(totalVidrosAux).LowE = 2
                                Else
                                    inf_chapa(totalVidrosAux).LowE = 1
                                End If


                                totalVidrosAux += 1
                            Next
                        End If
                    Next
                End If


                'Calcular o numeros de pecas
                Dim TotalPieces As Integer = 0

                For i As Integer = 0 To LOTES_TEMP_LNDataGridView.Rows.Count - 1

                    ' Rows count only when both Cod_lote_tmp and Cod_Auto_tmp are numeric.
                    If IsNumeric(LOTES_TEMP_LNDataGridView.Rows(i).Cells("Cod_lote_tmp").Value) AndAlso IsNumeric(LOTES_TEMP_LNDataGridView.Rows(i).Cells("Cod_Auto_tmp").Value) Then
                        ' Only rows that pass the numeric test add their QuantVD_tmp to the piece
                        ' count.
                        TotalPieces += LOTES_TEMP_LNDataGridView.Rows(i).Cells("QuantVD_tmp").Value
                    End If

                Next

                ' NoPieces and the optimizer's demand count are set to the same value before the
                ' pieces are filled.
                NoPieces = TotalPieces
                Optimization2DX1.NumberOfDemandPieces = TotalPieces

                ' inf_vidros gets NoPieces + 1 slots, indexed by contVidros.
                ReDim inf_vidros(NoPieces)

                Dim contVidros As Integer = 0
                ' Every demand piece gets the same priority of 1.
                Dim varPriority As Integer = 1

                ' This loop has no numeric filter, so it walks every row, as the lot branch does.
                For i As Integer = 0 To LOTES_TEMP_LNDataGridView.Rows.Count - 1

                    For j As Integer = 0 To LOTES_TEMP_LNDataGridView.Rows(i).Cells("QuantVD_tmp").Value - 1

                        ' The optimizer gets the raw _tmp measures, while Lpedidos holds them
                        ' divided by 10.
                        Dim x As Integer = LOTES_TEMP_LNDataGridView.Rows(i).Cells("Med_X_tmp").Value
                        Dim y As Integer = LOTES_TEMP_LNDataGridView.Rows(i).Cells("Med_Y_tmp").Value

                        ' contVidros is both the index and the id, tying the piece to inf_vidros
                        ' and Lpedidos at the same position.
                        Optimization2DX1.SetDemandPiece(contVidros, x, y, varPriority, contVidros, priority)

                        ' These are the text codes OnFinish joins to decide each pane's "+" or "*"
                        ' mark.
                        inf_vidros(contVidros).CodOP = LOTES_TEMP_LNDataGridView.Rows(i).Cells("Cod_OP_tmp").Value.ToString()
                        inf_vidros(contVidros).CodLinha = LOTES_TEMP_LNDataGridView.Rows(i).Cells("Cod_Linha_tmp").Value.ToString()
                        inf_vidros(contVidros).CodForma = draw_Dll.Lpedidos(contVidros).CodForma
                        inf_vidros(contVidros).codMolde = draw_Dll.Lpedidos(contVidros).TipoMolde


                        ' After the loops, contVidros equals the number of demand pieces set.
                        contVidros += 1

                    Next
                Next
            End If

            ' The blade width is zero, so no kerf is subtracted between cuts.
            thick = 0
            ' BladeWidth and thick are set after both branches, so they apply to whichever data
            ' was loaded.
            Optimization2DX1.BladeWidth = 0

            ' The quick option uses level 150; otherwise 450.
            If rbRapida.Checked = True Then
                ' rbRapida selects level 150. Any other choice gives 450.
                Optimization2DX1.OptimizationLevel = 150
            Else
                Optimization2DX1.OptimizationLevel = 450
            End If

            ' A new Random is created on each click, and only one value is drawn from it.
            Dim varRnd As New Random

            ' The seed is in 1 to 99 (the upper bound is exclusive). It is set once, so all
            ' retries share it, but each click differs.
            Dim iRndSeed = varRnd.Next(1, 100)
            ' The seed is set once, before the configuration check and the optimizer start.
            Optimization2DX1.RandomSeed = iRndSeed


            ' iteration counts OnProgress events. It is reset here and again after the
            ' configuration check.
            iteration = 0
            ' The waste list is cleared before the new run produces results.
            lbWaste.Items.Clear()

            ' Configurations are checked before the optimizer runs, and a failure rolls back.
            If Not Verifica_Configs(_modelContext) Then
                ' A failed configuration check rolls back the stock changes made earlier in this
                ' click.
                _modelContext.RollbackTransaction()
                BrirobexComponents.MessageBox.Show("Erro ao verificar configurações!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' The cursor is reset on this path because the wait cursor was set earlier in both
                ' branches.
                Cursor = Cursors.Default
                cbStartFinish()
                Exit Sub
            End If

            ' The start button is re-enabled before the optimizer runs.
            cbStart.Enabled = True
            ' The default cursor is back before StartMultiStages is called.
            Cursor = Cursors.Default
            iteration = 0

            ' _iterations counts passes, _not_finished ends the loop on success, and _lastError
            ' keeps the message shown if the run fails.
            Dim _iterations As Integer = 0
            Dim _not_finished As Boolean = True
            Dim _lastError As String = ""

            ' These Integer copies carry the Boolean options as 0 or 1 for the optimizer
            ' properties.
            Dim _forcaHorizontal As Integer = 0
            Dim _forcaTamanho As Integer = 0

            ' Vertical forcing maps to 1 only when horizontal is not also forced. Every other
            ' combination gives 0.
            If Forca_Vertical = True And Forca_Horizontal = False Then
                ' For example, Forca_Vertical True with Forca_Horizontal True gives 0, the same as
                ' no forcing.
                _forcaHorizontal = 1
            Else
                _forcaHorizontal = 0

            End If

            ' Converts the Boolean to the 0 or 1 the optimizer property takes.
            If Forcar_Tamanho = True Then
                ' For example, Forcar_Tamanho True gives CutAllStripsFirst 1 in every machine
                ' branch.
                _forcaTamanho = 1
            Else
                _forcaTamanho = 0
            End If

            ' Shows the machine from columns 0, 1 and 2 of the current row. Columns 1 and 2 are
            ' also what selects the branch below.
            tstMaquina.Text = (View_MaquinasDataGridView.CurrentRow.Cells(0).Value.ToString & " : " & View_MaquinasDataGridView.CurrentRow.Cells(1).Value.ToString & " - " & View_MaquinasDataGridView.CurrentRow.Cells(2).Value.ToString)


            ' Up to 21 attempts (counter 0 to 20). An exception thrown while setting up or
            ' running the optimizer ends the loop and its message is kept for the error shown
            ' below. Only a pass that reaches the end of the Try clears _not_finished.
            While _iterations <= 20 And _not_finished
                Try
                    ' Assigning a cell value to a String throws when the cell holds DBNull. The
                    ' Catch then records that message and leaves the loop.
                    Dim ss As String = View_MaquinasDataGridView.CurrentRow.Cells(1).Value
                    Dim sss As String = View_MaquinasDataGridView.CurrentRow.Cells(2).Value

                    'Tipo de Optimization
                    If (View_MaquinasDataGridView.CurrentRow.Cells(1).Value = "Bottero" And View_MaquinasDataGridView.CurrentRow.Cells(2).Value = "VSX") Then

                        ' This branch, like the others, copies the size-forcing option into
                        ' CutAllStripsFirst.
                        Optimization2DX1.CutAllStripsFirst = _forcaTamanho
                        ' NNiveis minus one is passed as the stage count. For example, 3 levels
                        ' give 2. Val yields 0 for non-numeric text, which gives -1.
                        Optimization2DX1.NumberOfStages = Val(View_MaquinasDataGridView.CurrentRow.Cells("NNiveis").Value.ToString) - 1
                        ' VSX always starts in direction 1, ignoring the forced direction.
                        Optimization2DX1.FirstDirectionMultiStages = 1
                        ' Each branch turns on basic CNC generation. OnFinish reads its cuts
                        ' through BasicCNCNumberOfCuts and BasicCNCGetCut.
                        Optimization2DX1.GenerateBasicCNC = 1
                        ' Each branch sets the same Identification value.
                        Optimization2DX1.Identification = 123454321
                        ' Val returns 0 when Corte_Maximo is empty or non-numeric.
                        Optimization2DX1.MaximalCutLength = Val(View_MaquinasDataGridView.CurrentRow.Cells("Corte_Maximo").Value.ToString)

                        ' The settings above are applied before StartMultiStages is called.
                        ' OnFinish is the handler for the optimizer's finish event.
                        Optimization2DX1.StartMultiStages()

                    ElseIf (View_MaquinasDataGridView.CurrentRow.Cells(1).Value = "Bottero" And View_MaquinasDataGridView.CurrentRow.Cells(2).Value = "MODULINEA 98") Then

                        Optimization2DX1.CutAllStripsFirst = _forcaTamanho
                        Optimization2DX1.NumberOfStages = Val(View_MaquinasDataGridView.CurrentRow.Cells("NNiveis").Value.ToString) - 1
                        ' Unlike VSX, this branch and all that follow pass the forced direction
                        ' computed above.
                        Optimization2DX1.FirstDirectionMultiStages = _forcaHorizontal
                        Optimization2DX1.GenerateBasicCNC = 1
                        Optimization2DX1.Identification = 123454321
                        Optimization2DX1.MaximalCutLength = Val(View_MaquinasDataGridView.CurrentRow.Cells("Corte_Maximo").Value.ToString)

                        ' The settings are the same as in the MODULINEA 98 branch.
                        Optimization2DX1.StartMultiStages()
                    ElseIf (View_MaquinasDataGridView.CurrentRow.Cells(1).Value = "Bottero" And View_MaquinasDataGridView.CurrentRow.Cells(2).Value = "546 LAM") Then

                        Optimization2DX1.CutAllStripsFirst = _forcaTamanho
                        Optimization2DX1.NumberOfStages = Val(View_MaquinasDataGridView.CurrentRow.Cells("NNiveis").Value.ToString) - 1
                        Optimization2DX1.FirstDirectionMultiStages = _forcaHorizontal
                        Optimization2DX1.GenerateBasicCNC = 1
                        Optimization2DX1.Identification = 123454321
                        Optimization2DX1.MaximalCutLength = Val(View_MaquinasDataGridView.CurrentRow.Cells("Corte_Maximo").Value.ToString)

                        ' The settings are the same as in the other Bottero branches, apart from
                        ' the fixed direction used for VSX.
                        Optimization2DX1.StartMultiStages()

                    ElseIf (View_MaquinasDataGridView.CurrentRow.Cells(1).Value = "Bottero" And View_MaquinasDataGridView.CurrentRow.Cells(2).Value = "MODULINEA 90") Then

                        Optimization2DX1.CutAllStripsFirst = _forcaTamanho
                        Optimization2DX1.NumberOfStages = Val(View_MaquinasDataGridView.CurrentRow.Cells("NNiveis").Value.ToString) - 1
                        Optimization2DX1.FirstDirectionMultiStages = _forcaHorizontal
                        Optimization2DX1.GenerateBasicCNC = 1
                        Optimization2DX1.Identification = 123454321
                        Optimization2DX1.MaximalCutLength = Val(View_MaquinasDataGridView.CurrentRow.Cells("Corte_Maximo").Value.ToString)

                        ' This branch matches the MODULINEA 98 branch line for line.
                        Optimization2DX1.StartMultiStages()

                    ElseIf (View_MaquinasDataGridView.CurrentRow.Cells(1).Value = "Bavelloni" And View_MaquinasDataGridView.CurrentRow.Cells(2).Value = "Syncro") Then

                        Optimization2DX1.CutAllStripsFirst = _forcaTamanho
                        Optimization2DX1.NumberOfStages = Val(View_MaquinasDataGridView.CurrentRow.Cells("NNiveis").Value.ToString) - 1
                        Optimization2DX1.FirstDirectionMultiStages = _forcaHorizontal
                        Optimization2DX1.GenerateBasicCNC = 1
                        Optimization2DX1.Identification = 123454321
                        Optimization2DX1.MaximalCutLength = Val(View_MaquinasDataGridView.CurrentRow.Cells("Corte_Maximo").Value.ToString)

                        ' The Bavelloni branches use the same property values as the Bottero ones
                        ' after VSX.
                        Optimization2DX1.StartMultiStages()

                    ElseIf (View_MaquinasDataGridView.CurrentRow.Cells(1).Value = "Bavelloni" And View_MaquinasDataGridView.CurrentRow.Cells(2).Value = "MLS") Then

                        Optimization2DX1.CutAllStripsFirst = _forcaTamanho
                        Optimization2DX1.NumberOfStages = Val(View_MaquinasDataGridView.CurrentRow.Cells("NNiveis").Value.ToString) - 1
                        Optimization2DX1.FirstDirectionMultiStages = _forcaHorizontal
                        Optimization2DX1.GenerateBasicCNC = 1
                        Optimization2DX1.Identification = 123454321
                        Optimization2DX1.MaximalCutLength = Val(View_MaquinasDataGridView.CurrentRow.Cells("Corte_Maximo").Value.ToString)

                        Optimization2DX1.StartMultiStages()

                    ElseIf (View_MaquinasDataGridView.CurrentRow.Cells(1).Value = "TecnoMetal" And View_MaquinasDataGridView.CurrentRow.Cells(2).Value = "TecnoMetal") Then

                        Optimization2DX1.CutAllStripsFirst = _forcaTamanho
                        Optimization2DX1.NumberOfStages = Val(View_MaquinasDataGridView.CurrentRow.Cells("NNiveis").Value.ToString) - 1
                        Optimization2DX1.FirstDirectionMultiStages = _forcaHorizontal
                        Optimization2DX1.GenerateBasicCNC = 1
                        Optimization2DX1.Identification = 123454321
                        Optimization2DX1.MaximalCutLength = Val(View_MaquinasDataGridView.CurrentRow.Cells("Corte_Maximo").Value.ToString)

                        ' Only the brand and model text decide which branch runs. The settings
                        ' inside are identical.
                        Optimization2DX1.StartMultiStages()

                    ElseIf (View_MaquinasDataGridView.CurrentRow.Cells(1).Value = "Bavelloni" And View_MaquinasDataGridView.CurrentRow.Cells(2).Value = "REV 372 PR") Then

                        Optimization2DX1.CutAllStripsFirst = _forcaTamanho
                        Optimization2DX1.NumberOfStages = Val(View_MaquinasDataGridView.CurrentRow.Cells("NNiveis").Value.ToString) - 1
                        Optimization2DX1.FirstDirectionMultiStages = _forcaHorizontal
                        Optimization2DX1.GenerateBasicCNC = 1
                        Optimization2DX1.Identification = 123454321
                        Optimization2DX1.MaximalCutLength = Val(View_MaquinasDataGridView.CurrentRow.Cells("Corte_Maximo").Value.ToString)

                        Optimization2DX1.StartMultiStages()

                    ElseIf (View_MaquinasDataGridView.CurrentRow.Cells(1).Value = "Bottero" And View_MaquinasDataGridView.CurrentRow.Cells(2).Value = "332 BKM-R") Then

                        Optimization2DX1.CutAllStripsFirst = _forcaTamanho
                        Optimization2DX1.NumberOfStages = Val(View_MaquinasDataGridView.CurrentRow.Cells("NNiveis").Value.ToString) - 1
                        Optimization2DX1.FirstDirectionMultiStages = _forcaHorizontal
                        Optimization2DX1.GenerateBasicCNC = 1
                        Optimization2DX1.Identification = 123454321
                        Optimization2DX1.MaximalCutLength = Val(View_MaquinasDataGridView.CurrentRow.Cells("Corte_Maximo").Value.ToString)

                        ' The model text must match exactly, spaces included, for this branch to
                        ' run.
                        Optimization2DX1.StartMultiStages()

                    ElseIf (View_MaquinasDataGridView.CurrentRow.Cells(1).Value = "Turomas" And View_MaquinasDataGridView.CurrentRow.Cells(2).Value = "Turomas") Then

                        Optimization2DX1.CutAllStripsFirst = _forcaTamanho
                        Optimization2DX1.NumberOfStages = Val(View_MaquinasDataGridView.CurrentRow.Cells("NNiveis").Value.ToString) - 1
                        Optimization2DX1.FirstDirectionMultiStages = _forcaHorizontal
                        Optimization2DX1.GenerateBasicCNC = 1
                        Optimization2DX1.Identification = 123454321
                        Optimization2DX1.MaximalCutLength = Val(View_MaquinasDataGridView.CurrentRow.Cells("Corte_Maximo").Value.ToString)

                        Optimization2DX1.StartMultiStages()

                    ElseIf (View_MaquinasDataGridView.CurrentRow.Cells(1).Value = "Intermac" And View_MaquinasDataGridView.CurrentRow.Cells(2).Value = "Intermac") Then

                        Optimization2DX1.CutAllStripsFirst = _forcaTamanho
                        Optimization2DX1.NumberOfStages = Val(View_MaquinasDataGridView.CurrentRow.Cells("NNiveis").Value.ToString) - 1
                        Optimization2DX1.FirstDirectionMultiStages = _forcaHorizontal
                        Optimization2DX1.GenerateBasicCNC = 1
                        Optimization2DX1.Identification = 123454321
                        Optimization2DX1.MaximalCutLength = Val(View_MaquinasDataGridView.CurrentRow.Cells("Corte_Maximo").Value.ToString)

                        ' The settings are the same as in the other branches that use the forced
                        ' direction.
                        Optimization2DX1.StartMultiStages()

                    ElseIf View_MaquinasDataGridView.CurrentRow.Cells(1).Value = "Optima" And View_MaquinasDataGridView.CurrentRow.Cells(2).Value = "Optima" Then


                        Optimization2DX1.CutAllStripsFirst = _forcaTamanho
                        Optimization2DX1.NumberOfStages = Val(View_MaquinasDataGridView.CurrentRow.Cells("NNiveis").Value.ToString) - 1
                        Optimization2DX1.FirstDirectionMultiStages = _forcaHorizontal
                        Optimization2DX1.GenerateBasicCNC = 1
                        Optimization2DX1.Identification = 123454321
                        Optimization2DX1.MaximalCutLength = Val(View_MaquinasDataGridView.CurrentRow.Cells("Corte_Maximo").Value.ToString)

                        ' Optima is the last listed pair before the fallback that leaves the loop
                        ' without starting the optimizer.
                        Optimization2DX1.StartMultiStages()

                    Else
                        ' No listed brand/model pair matches, so the optimizer is not started
                        ' and the run is rolled back below.
                        Exit While
                    End If

                    ' This is reached only after StartMultiStages has returned without throwing.
                    ' It is the one place that marks the run as finished.
                    _not_finished = False

                Catch ex As Exception
                    ' The message is appended to the error dialog shown after the loop.
                    _lastError = ex.Message
                    Exit While
                End Try

                ' This is reached only after a successful pass, when _not_finished is already
                ' False, so the loop does not run again. A throw or an unmatched machine leaves
                ' the loop before this line.
                _iterations += 1
            End While

            ' Reached when no attempt finished. The run is rolled back and nothing
            ' is committed.
            If _not_finished Then

                ' The Spanish text is used only for es-ES. The other listed settings get
                ' Portuguese.
                Select Case My.Settings.idioma
                    Case "it-IT"
                        msg = "Erro ao optimizar. Por favor tente de novo."
                    Case "fr-FR"
                        msg = "Erro ao optimizar. Por favor tente de novo."
                    Case "en-EN"
                        msg = "Erro ao optimizar. Por favor tente de novo."
                    Case "pt-PT"
                        msg = "Erro ao optimizar. Por favor tente de novo."
                    Case "es-ES"
                        msg = "Error al optimizar. Por favor, inténtelo de nuevo."
                End Select


                ' This rollback undoes the stock additions and discounts made earlier in this
                ' click.
                _modelContext.RollbackTransaction()

                ' _lastError is empty when no machine pair matched, so only the general message is
                ' shown then.
                BrirobexComponents.MessageBox.Show(msg & vbCrLf & _lastError, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                cbStartFinish()
                Exit Sub
            End If


            ' Commit happens only after the optimizer pass. A failed commit is rolled back.
            If Not _modelContext.CommitTransaction Then
                ' The rollback after a failed commit is the last database call on this path.
                _modelContext.RollbackTransaction()
                BrirobexComponents.MessageBox.Show("Erro ao submeter Transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                cbStartFinish()
                Exit Sub
            End If
            ' cbStartFinish runs on every exit path, success or failure.
            cbStartFinish()

        Else
            ' BeginTransaction returned False, so no rollback is made. Only the message and
            ' cbStartFinish run.
            BrirobexComponents.MessageBox.Show("Erro ao iniciar Transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' cbStartFinish runs here as well, so it is called on every path after the first
            ' validation.
            cbStartFinish()
        End If
    End Sub

#End Region

End Class
