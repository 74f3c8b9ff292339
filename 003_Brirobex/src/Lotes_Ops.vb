' Manages optimization batches: a header grid (LOTES_CB) and a line grid (LOTES_LN), both filled
' by typed table adapters, with a ModelContext opened on load for parameterized statements and
' transactions. The optimize button refreshes the grids and reselects the batch. It then rejects
' batches already exported, counted in OptCNC and StockBody, groups the lines by size into
' DataGridView1, copies them into shared Principal fields and opens the Optimizacao child form.
' Deleting and merging do all checks first, then run every statement inside one ModelContext
' transaction that is rolled back on the first failure. Editing quantities, deleting a line or
' inserting a line disables the refresh button and header grid. Only a completed optimize hand-off
' enables them again.
Imports System.Drawing.Printing
Imports System.ComponentModel.Design
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D
Imports System.Data
Imports System.Data.SqlClient
Imports Brirobex.Model

Public Class Lotes_Ops

    ''' <summary>
    ''' Opened in Load and dropped in FormClosing. BeginTransaction, CommitTransaction and
    ''' RollbackTransaction act on this object, so Apaga_Lote and JuntaLote must issue their
    ''' statements through it to fall inside the transaction. Preenche_Filtro uses a separate
    ''' SqlConnection instead.
    ''' </summary>
    Private _modelContext As ModelContext
    ''' <summary>
    ''' Shared buffer for the localized message text. Each Select Case overwrites it just before it
    ''' is shown.
    ''' </summary>
    Dim msg As String = String.Empty

    Private Sub Lotes_Ops_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only the reference is cleared here. After that, a close entry with the user label, date
        ' and time is written to the log.
        _modelContext = Nothing

        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - FECHAR")
        Principal.Refresh()
    End Sub

    Private Sub Lotes_Ops_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ToolStripTextBoxes.Widen(Me)

        Me.WindowState = FormWindowState.Normal
        Principal.Refresh()

        _modelContext = New ModelContext(My.Settings.BrirobexConnectionString)
        ' When Open fails, the form logs the failure, warns the user and closes itself. Exit Sub
        ' keeps the Fill calls below from running without a database.
        If Not _modelContext.Open Then
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - INICIO - Erro ao aceder a base de dados!")
            MessageBox.Show("Erro ao aceder a base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
            Exit Sub
        End If

        ' Headers are filled before lines. The same pair of Fill calls is repeated after every
        ' change that succeeds.
        LOTES_CBTableAdapter.Fill(BrirobexDataSet.LOTES_CB)
        LOTES_LNTableAdapter.Fill(BrirobexDataSet.LOTES_LN)
    End Sub

    Private Function Parametros_Texto(ByVal ParamArray valores() As String) As Dictionary(Of SqlParameter, Object)
        Dim query_params As New Dictionary(Of SqlParameter, Object)
        For index As Integer = 0 To valores.Length - 1
            query_params.Add(New SqlParameter("@P" & index.ToString, SqlDbType.NVarChar), If(valores(index), String.Empty))
        Next
        Return query_params
    End Function

    ''' <summary>
    ''' Groups the batch's lines by size and adds the safety quantity, treating a null one as 0. For
    ''' example, two 1000x500 lines with 3+1 and 2+0 give one row with Quantidade 6.
    ''' SqlDataAdapter.Fill opens and closes the connection itself. ToolStripButton1 reads the
    ''' result from DataGridView1 by column position 0, 1 and 2.
    ''' </summary>
    Private Sub Preenche_Filtro(ByVal Cod_Lote As String)
        Dim myConn As String = My.Settings.BrirobexConnectionString

        Dim connection As New SqlConnection(myConn)
        Dim SQL1 As String

        SQL1 = "SELECT Med_X, Med_Y, SUM(Quantidade+ISNULL(Quant_Seguranca,'0')) AS Quantidade FROM LOTES_LN WHERE Cod_Lote = @Cod_Lote GROUP BY Med_X, Med_Y"
        Dim command As New SqlDataAdapter(SQL1, connection)
        command.SelectCommand.Parameters.Add("@Cod_Lote", SqlDbType.NVarChar).Value = If(Cod_Lote, String.Empty)
        Dim dataset As New DataSet()
        command.Fill(dataset, "Lotes_LN")
        DataGridView1.DataSource = dataset.Tables("Lotes_LN")
    End Sub

    ''' <summary>
    ''' Starts an optimization for the current batch. It remembers the code, refreshes, reselects
    ''' the same batch, checks that it was not exported and asks before re-optimizing. It then hands
    ''' the grouped sizes to Principal and opens the Optimizacao form.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click

        Dim Cod_Lote As String = String.Empty

        ' A non-numeric code ends the handler without any message.
        If Not IsNumeric(LOTES_CBDataGridView.CurrentRow.Cells("Cod_Lote").Value.ToString) Then
            Exit Sub
        End If

        Cod_Lote = LOTES_CBDataGridView.CurrentRow.Cells("Cod_Lote").Value.ToString.Trim()

        'REFRESH
        ToolStripButton2.PerformClick()
        ' Lets the grid rebind to the refilled table before the rows are searched below.
        Application.DoEvents()

        'REDESSELEÇÃO DO LOTE ACTUAL..IE CB
        LOTES_CBDataGridView.ClearSelection()
        ' Selects the first row whose trimmed code equals the remembered one and makes it current.
        ' Every later CurrentRow read then refers to that same batch.
        For Each dr As DataGridViewRow In LOTES_CBDataGridView.Rows
            If IsNumeric(dr.Cells("Cod_Lote").Value.ToString) Then
                If Cod_Lote = dr.Cells("Cod_Lote").Value.ToString.Trim() Then
                    dr.Selected = True
                    LOTES_CBDataGridView.CurrentCell = dr.Cells(0)
                    Exit For
                End If
            End If
        Next

        ' If the batch no longer exists after the refresh, no row is selected and the handler
        ' stops.
        If LOTES_CBDataGridView.SelectedRows.Count <> 1 Then
            Exit Sub
        End If

        'Check for Exported Optimization
        Dim ret_val As Boolean = False
        Dim sqlQuery As String = String.Empty
        Dim query_params As Dictionary(Of SqlParameter, Object) = Nothing
        Dim ret_scalar As Integer = 0
        Dim param_error As String = String.Empty
        Dim loteID_Number As Object = Nothing

        loteID_Number = LOTES_CBDataGridView.CurrentRow.Cells("Cod_Lote").Value.ToString

        query_params = New Dictionary(Of SqlParameter, Object)
        query_params.Add(New SqlParameter("@ID", SqlDbType.Int), loteID_Number)

        ' Adds the OptCNC rows for this ID to the StockBody rows for this BatchID. For example, 0
        ' and 2 give 2, which counts as exported. ret_val is passed to ExecuteScalar, and the code
        ' treats False there as a failed query.
        sqlQuery = "SELECT SUM(dt.Cnt) FROM (SELECT COUNT(*) AS Cnt FROM OptCNC WHERE ID = @ID UNION ALL SELECT COUNT(*) AS Cnt FROM StockBody WHERE BatchID = @ID) dt"

        ret_scalar = CInt(_modelContext.ExecuteScalar(sqlQuery, query_params, ret_val))
        If (Not ret_val) Or IsNothing(ret_scalar) Then
            BrirobexComponents.MessageBox.Show("Error Checking for Exported Optimization!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' For an exported batch the viewer is offered, and the handler returns whatever the
        ' answer.
        If ret_scalar > 0 Then
            If BrirobexComponents.MessageBox.Show("Esta optimização já foi exportada!" & Chr(13) & Chr(10) & "Pretende visualizar?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Dim frmoptview As New fmOptiview(LOTES_CBDataGridView.CurrentRow.Cells("Cod_Lote").Value.ToString)
                frmoptview.Show()
            End If
            Return
        End If

        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Otimizar Lote: " & LOTES_CBDataGridView.CurrentRow.Cells("Cod_Lote").Value.ToString)

        Principal.QuantVD = 0
        ' Commits any pending edit in the line grid before the batch data is read.
        LOTES_LNDataGridView.EndEdit()

        ' Already optimized: answering No opens the viewer instead of optimizing again. A null Optz
        ' counts as not optimized, as in the merge.
        If Not IsDBNull(LOTES_CBDataGridView.CurrentRow.Cells("Optz").Value) AndAlso CBool(LOTES_CBDataGridView.CurrentRow.Cells("Optz").Value) = True Then
            ' The prompt language comes from My.Settings.idioma. Any value not listed gets the
            ' pt-PT text.
            Select Case My.Settings.idioma
                Case "it-IT"
                    msg = "Questo lotto è stato ottimizzato!" & Chr(13) & Chr(10) & "Vuoi ottimizzare nuovamente ?"
                Case "fr-FR"
                    msg = "Este lote já foi optimizado!" & Chr(13) & Chr(10) & "Deseja re-optimizar ?"
                Case "en-EN"
                    msg = "This lot has been optimized!" & Chr(13) & Chr(10) & "Want to re-optimize ?"
                Case "pt-PT"
                    msg = "Este lote já foi optimizado!" & Chr(13) & Chr(10) & "Deseja re-optimizar ?"
                Case "es-ES"
                    msg = "Este lote se ha optimizado!" & Chr(13) & Chr(10) & "Quieres volver a optimizar ?"
                Case Else
                    msg = "Este lote já foi optimizado!" & Chr(13) & Chr(10) & "Deseja re-optimizar ?"

            End Select

            If BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                'ver apenas
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Reotimizar Lote: " & LOTES_CBDataGridView.CurrentRow.Cells("Cod_Lote").Value.ToString)
                Dim frmoptview As New fmOptiview(LOTES_CBDataGridView.CurrentRow.Cells("Cod_Lote").Value.ToString)
                frmoptview.Show()
                Return
            End If
        End If

        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Lote: " & LOTES_CBDataGridView.CurrentRow.Cells("Cod_Lote").Value.ToString & " - Iniciar Transação")

        ' Header cells are read by position 1, 2 and 3 into Principal's shared fields, so these
        ' lines depend on the column order of LOTES_CBDataGridView.
        Principal.C_planoPedido = LOTES_CBDataGridView.CurrentRow.Cells(1).Value.ToString
        Principal.C_Descricao = LOTES_CBDataGridView.CurrentRow.Cells(2).Value.ToString
        Principal.C_data = LOTES_CBDataGridView.CurrentRow.Cells(3).Value.ToString

        Dim Cod_Lote_Selecionado As String = ""
        ' Keeps the code of the last selected row in grid order. After the reselection above only
        ' one row is selected, so this is the same batch.
        For counter As Integer = 0 To LOTES_CBDataGridView.RowCount - 1 Step 1
            If LOTES_CBDataGridView.Rows(counter).Selected Then
                Cod_Lote_Selecionado = LOTES_CBDataGridView.Rows(counter).Cells("Cod_Lote").Value.ToString
            End If
        Next

        Preenche_Filtro(Cod_Lote_Selecionado)

        Principal.Numero_Linhas_Lote = DataGridView1.RowCount.ToString

        Dim counter2 As Integer
        ' Copies each grouped row into Principal.LinhasLote by index from 0, so LinhasLote needs
        ' at least as many entries as DataGridView1 has rows. CInt fails on a value that is not
        ' numeric.
        For counter2 = 0 To DataGridView1.RowCount - 1 Step 1

            Principal.LinhasLote(counter2).Med_X = CInt(DataGridView1.Rows(counter2).Cells(0).Value.ToString)
            Principal.LinhasLote(counter2).Med_Y = CInt(DataGridView1.Rows(counter2).Cells(1).Value.ToString)
            Principal.LinhasLote(counter2).Quantidade = CInt(DataGridView1.Rows(counter2).Cells(2).Value.ToString)
        Next

        Principal.CodProdOptz = LOTES_CBDataGridView.CurrentRow.Cells("Cod_Produto").Value.ToString
        Principal.CodLoteOptz = CStr(LOTES_CBDataGridView.CurrentRow.Cells("Cod_Lote").Value)

        ' Enables again the controls that quantity edits, line deletes and line inserts disabled,
        ' then opens Optimizacao as a child of Principal.
        ToolStripButton2.Enabled = True
        LOTES_CBDataGridView.Enabled = True
        Principal.AddChildFormArgs(GetType(Brirobex.Optimizacao), sender, New Object() {"Optimizacao"}, True, Nothing)

    End Sub

    ''' <summary>
    ''' Refresh: refills headers, then lines. ToolStripButton1 calls it through PerformClick.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        LOTES_CBTableAdapter.Fill(BrirobexDataSet.LOTES_CB)
        LOTES_LNTableAdapter.Fill(BrirobexDataSet.LOTES_LN)
    End Sub

    ''' <summary>
    ''' Deletes one batch. Confirmation and the optimized and exported checks all come before the
    ''' transaction. Inside it, Apaga_Lote returns quantities to the documents and deletes the batch
    ''' rows, then RevertDocument runs, and the transaction is committed only if both succeed.
    ''' </summary>
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click

        Dim sel_count As Integer = 0


        ' Counts selected rows. More than one stops the delete, while zero falls through and acts
        ' on CurrentRow.
        For counter As Integer = 0 To LOTES_CBDataGridView.RowCount - 1 Step 1
            If LOTES_CBDataGridView.Rows(counter).Selected Then
                sel_count += 1
            End If
        Next

        If sel_count > 1 Then
            Select Case My.Settings.idioma
                Case "it-IT"
                    msg = "Selezionare solo un batch per cancellare."
                Case "fr-FR"
                    msg = "Seleccione apenas um lote para apagar."
                Case "en-EN"
                    msg = "Select only one batch to delete."
                Case "pt-PT"
                    msg = "Seleccione apenas um lote para apagar."
                Case "es-ES"
                    msg = "Seleccionar sólo un lote a eliminar."
                Case Else
                    msg = "Seleccione apenas um lote para apagar."

            End Select

            BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

            Return
        End If


        If BrirobexComponents.MessageBox.Show("Deseja apagar o lote seleccionado?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then
            Exit Sub
        End If

        ' Optimized batches only get an extra confirmation (a null Optz counts as not optimized). The
        ' export check below still applies.
        If Not IsDBNull(LOTES_CBDataGridView.CurrentRow.Cells("Optz").Value) AndAlso CBool(LOTES_CBDataGridView.CurrentRow.Cells("Optz").Value) = True Then
            If BrirobexComponents.MessageBox.Show("Este lote já foi optimizado!" & Chr(13) & Chr(10) & "Deseja continuar ?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then
                Exit Sub
            End If
        End If

        Application.DoEvents()

        ' Checks the raw cell value, because it is passed as an Int parameter below.
        If Not IsNumeric(LOTES_CBDataGridView.CurrentRow.Cells("Cod_Lote").Value) Then
            Exit Sub
        End If

        'Check for Exported Optimization
        Dim ret_val As Boolean = False
        Dim sqlQuery As String = String.Empty
        Dim query_params As Dictionary(Of SqlParameter, Object) = Nothing
        Dim ret_scalar As Integer = 0
        Dim param_error As String = String.Empty
        Dim loteID_Number As Object = Nothing

        ' The raw cell value is sent as the @ID Int parameter. The same count query as the
        ' optimize path decides whether the batch was exported.
        loteID_Number = LOTES_CBDataGridView.CurrentRow.Cells("Cod_Lote").Value

        query_params = New Dictionary(Of SqlParameter, Object)
        query_params.Add(New SqlParameter("@ID", SqlDbType.Int), loteID_Number)

        sqlQuery = "SELECT SUM(dt.Cnt) FROM (SELECT COUNT(*) AS Cnt FROM OptCNC WHERE ID = @ID UNION ALL SELECT COUNT(*) AS Cnt FROM StockBody WHERE BatchID = @ID) dt"

        ret_scalar = CInt(_modelContext.ExecuteScalar(sqlQuery, query_params, ret_val))
        If (Not ret_val) Or IsNothing(ret_scalar) Then
            BrirobexComponents.MessageBox.Show("Error Checking for Exported Optimization!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' An exported batch cannot be deleted. This check runs after the optimized prompt, so the
        ' user may confirm twice before being refused.
        If ret_scalar > 0 Then
            BrirobexComponents.MessageBox.Show("Esta optimização já foi exportada e não pode ser apagada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' The transaction starts only after every check, so none of the earlier exits leaves a
        ' transaction open.
        If Not _modelContext.BeginTransaction() Then
            BrirobexComponents.MessageBox.Show("Erro ao iniciar transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Read before Apaga_Lote deletes the header in the database. The grid keeps the value
        ' because it is not refilled until the commit succeeds.
        Dim stockBatchID As Long = CLng(LOTES_CBDataGridView.CurrentRow.Cells("Cod_Lote").Value)

        Dim resultado = Apaga_Lote(LOTES_CBDataGridView.CurrentRow.Cells("Cod_Lote").Value.ToString)
        If resultado <> True Then
            '  Rollback
            _modelContext.RollbackTransaction()
            BrirobexComponents.MessageBox.Show("Erro ao eliminar lote!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim doc_import As New StockDocImportClass(_modelContext, -1, -1, Nothing, True)
        Dim errmsg As Exception = Nothing
        ' errmsg is filled by RevertDocument. Both it and LastException are logged only when
        ' errmsg is set, and every failure path rolls back Apaga_Lote's changes as well.
        If Not doc_import.RevertDocument(_modelContext, stockBatchID, -1, errmsg) Then
            If Not IsNothing(errmsg) Then
                _modelContext.LogException(_modelContext.LastException)
                _modelContext.LogException(errmsg)
            End If
            _modelContext.RollbackTransaction()
            BrirobexComponents.MessageBox.Show("Erro ao anular documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' A failed commit is followed by a rollback, and the grids keep their old contents.
        If (Not _modelContext.CommitTransaction()) Then
            _modelContext.RollbackTransaction()
            BrirobexComponents.MessageBox.Show("Erro ao submeter transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Refill happens only after a successful commit, which removes the deleted batch from both
        ' grids.
        LOTES_CBTableAdapter.Fill(BrirobexDataSet.LOTES_CB)
        LOTES_LNTableAdapter.Fill(BrirobexDataSet.LOTES_LN)

    End Sub

    '--------------------------------------------------------------------------ACTUALIZA PARAMTROS NA BDs
    Private Function Actualiza_Quant_Lote(ByVal CodLote As String, ByVal QuantL As String, ByVal QuantS As String)

        ' Sets QUANTIDADE and QUANT_SEGURANCA of one line matched by COD_AUTO. Arguments map by
        ' position: QuantL to @P0, QuantS to @P1 and CodLote to @P2, so CodLote must hold a line's
        ' Cod_Auto. It returns the success flag, not a row count.
        Dim ret_boolean As Boolean = False
        _modelContext.ExecuteNonQuery("UPDATE LOTES_LN SET QUANTIDADE = @P0 ,  QUANT_SEGURANCA= @P1 WHERE COD_AUTO = @P2", _
                    Parametros_Texto(QuantL, QuantS, CodLote), ret_boolean)

        Return ret_boolean
    End Function

    '--------------------------------------------------------------------------APAGA PARAMTROS NA BDs
    Private Function Apaga_Lote(ByVal CodLoteApg As String)

        ' Removes a batch inside the caller's transaction. It deletes the Lotes_Opt_Lotes_Internos
        ' rows, gives each line's quantity back to the matching document line, then deletes
        ' Lotes_Ln and Lotes_Cb. It returns False at the first failure without rolling back, so
        ' ToolStripButton3 must do the rollback.
        Dim Sqlcmnd As String = String.Empty
        Dim ret_boolean As Boolean = False

        Sqlcmnd = String.Empty
        Sqlcmnd += "DELETE FROM [Lotes_Opt_Lotes_Internos] WHERE [Cod_Lote] = @P0"
        ' Only the success flag is checked, so a batch with no rows in this table still continues.
        _modelContext.ExecuteNonQuery(Sqlcmnd, Parametros_Texto(CodLoteApg), ret_boolean)
        If Not ret_boolean Then
            Return False
        End If

        ' Maps a document line number to the slots (1, 2, 3) already given back for the current
        ' Cod_Op. This lets each slot of a document line absorb at most one batch line.
        Dim StockDocs As New Dictionary(Of Integer, List(Of Integer))

        'Get Documents & Stock Pieces
        Sqlcmnd = "SELECT lcb.Cod_Produto, lln.Cod_Op, lln.Cod_Linha, lln.Quantidade FROM Lotes_Ln lln LEFT OUTER JOIN Lotes_Cb lcb ON lln.Cod_Lote = lcb.Cod_Lote WHERE lln.Cod_Lote = @P0 ORDER BY lln.Cod_Lote ASC, lln.Cod_Op, CAST(lln.Cod_Linha AS INT) ASC, lln.Cod_Auto ASC"

        ' Ordered by Cod_Op so that rows of the same operation are consecutive, which the
        ' StockDocs reset depends on. Cod_Produto comes from the header through a LEFT JOIN and is
        ' null when the header is missing.
        Dim myDataTable As DataTable = _modelContext.ExecuteReader(Sqlcmnd, Parametros_Texto(CodLoteApg), ret_boolean)
        If Not ret_boolean Then
            Return False
        End If

        ' A batch without lines skips the give-back loop and goes straight to the deletes.
        If myDataTable.Rows.Count > 0 Then
            ' Only the first row is checked for product and operation, since Cod_Produto is the
            ' same header value on every row. A missing or blank value fails the whole delete.
            If IsNothing(myDataTable.Rows(0).Item("Cod_Produto")) Or _
               IsDBNull(myDataTable.Rows(0).Item("Cod_Produto")) Or _
               IsNothing(myDataTable.Rows(0).Item("Cod_Op")) Or _
               IsDBNull(myDataTable.Rows(0).Item("Cod_Op")) Then
                Return False
            End If

            If myDataTable.Rows(0).Item("Cod_Produto").ToString.Trim.Length = 0 Or _
               myDataTable.Rows(0).Item("Cod_Op").ToString.Trim.Length = 0 Then
                Return False
            End If

            Dim Cod_Produto As String = myDataTable.Rows(0).Item("Cod_Produto").ToString.Trim
            Dim Cod_Op As String = myDataTable.Rows(0).Item("Cod_Op").ToString.Trim


            For Each dr As DataRow In myDataTable.Rows
                ' Every line needs a numeric Cod_Linha and Quantidade, otherwise the delete fails
                ' before the Lotes_Ln and Lotes_Cb deletes run.
                If IsNothing(dr.Item("Cod_Linha")) Or _
                   IsDBNull(dr.Item("Cod_Linha")) Or _
                   IsNothing(dr.Item("Quantidade")) Or _
                   IsDBNull(dr.Item("Quantidade")) Then
                    Return False
                End If

                If Not IsNumeric(dr.Item("Cod_Linha")) Or Not IsNumeric(dr.Item("Quantidade")) Then
                    Return False
                End If

                ' Cod_Linha and Quantidade are Integers, so they are joined into the SQL text as
                ' plain numbers.
                Dim Cod_Linha As Integer = CInt(dr.Item("Cod_Linha"))

                Dim Quantidade As Integer = CInt(dr.Item("Quantidade"))

                Dim newCodOP As String = dr.Item("Cod_Op").ToString.Trim

                ' When the operation changes, the slots used so far belong to another document, so
                ' tracking starts over.
                If Not newCodOP.Equals(Cod_Op) Then
                    Cod_Op = newCodOP
                    StockDocs = New Dictionary(Of Integer, List(Of Integer))
                End If

                If Not StockDocs.Keys.Contains(Cod_Linha) Then
                    StockDocs(Cod_Linha) = New List(Of Integer)
                End If

                Dim iCnt As Object = Nothing

                'CASE STOCK
                Sqlcmnd = "SELECT COUNT(*) FROM Documento_Ln dln LEFT OUTER JOIN Documento_Cb dcb ON dln.Codigo = dcb.Codigo_Auto WHERE dcb.Codigo = @P0 AND dln.Linha = " & Cod_Linha & " AND Cod_Prod = @P1"
                ' Slot 1: counts document lines of the document whose Codigo is Cod_Op, with this
                ' Linha and the product in Cod_Prod.
                iCnt = _modelContext.ExecuteScalar(Sqlcmnd, Parametros_Texto(Cod_Op, Cod_Produto), ret_boolean)
                If Not ret_boolean Then
                    Return False
                End If

                If Not IsNumeric(iCnt) Then
                    Return False
                End If

                Dim ret_number As Long = -1

                If iCnt > 0 AndAlso Not StockDocs(Cod_Linha).Contains(1) Then
                    ' Gives the quantity back and clears the optimized flag, with null counts as
                    ' 0. For example, QuantProduzir 10 and QuantProduzido 20 with Quantidade 5
                    ' become 15 and 15.
                    Sqlcmnd = "UPDATE Documento_Ln SET Optimizado = 0, QuantProduzir = ISNULL(QuantProduzir, 0) + " & Quantidade & ", QuantProduzido = ISNULL(QuantProduzido, 0) - " & Quantidade & " WHERE Codigo = (SELECT TOP 1 Codigo_Auto FROM Documento_Cb WHERE Codigo = @P0) AND Linha = " & Cod_Linha & " AND Cod_Prod = @P1"

                    ret_number = _modelContext.ExecuteNonQuery(Sqlcmnd, Parametros_Texto(Cod_Op, Cod_Produto), ret_boolean)
                    If Not ret_boolean Then
                        Return False
                    End If

                    ' Exactly one row must change. Two document lines with the same Linha and
                    ' product make the whole delete fail.
                    If ret_number <> 1 Then
                        Return False
                    End If

                    StockDocs(Cod_Linha).Add(1)
                Else
                    'CASE STOCK PRODUCIDO
                    Sqlcmnd = "SELECT COUNT(*) FROM Documento_Ln dln LEFT OUTER JOIN Documento_Cb dcb ON dln.Codigo = dcb.Codigo_Auto WHERE dcb.Codigo = @P0 AND dln.Linha = " & Cod_Linha & " AND Cod_Prod_Dp = @P1"
                    ' Slot 2: the same lookup, with the product in Cod_Prod_Dp.
                    iCnt = _modelContext.ExecuteScalar(Sqlcmnd, Parametros_Texto(Cod_Op, Cod_Produto), ret_boolean)
                    If Not ret_boolean Then
                        Return False
                    End If
                    If Not IsNumeric(iCnt) Then
                        Return False
                    End If

                    If iCnt > 0 AndAlso Not StockDocs(Cod_Linha).Contains(2) Then
                        ' Same give-back on the _2 columns and Optimizado2.
                        Sqlcmnd = "UPDATE Documento_Ln SET Optimizado2 = 0, QuantProduzir_2 = ISNULL(QuantProduzir_2, 0) + " & Quantidade & ", QuantProduzido_2 = ISNULL(QuantProduzido_2, 0) - " & Quantidade & " WHERE Codigo = (SELECT TOP 1 Codigo_Auto FROM Documento_Cb WHERE Codigo = @P0) AND Linha = " & Cod_Linha & " AND Cod_Prod_Dp = @P1"

                        ret_number = _modelContext.ExecuteNonQuery(Sqlcmnd, Parametros_Texto(Cod_Op, Cod_Produto), ret_boolean)
                        If Not ret_boolean Then
                            Return False
                        End If

                        If ret_number <> 1 Then
                            Return False
                        End If

                        StockDocs(Cod_Linha).Add(2)
                    Else
                        'CASE STOCK PRODUCIDO TRATADO
                        Sqlcmnd = "SELECT COUNT(*) FROM Documento_Ln dln LEFT OUTER JOIN Documento_Cb dcb ON dln.Codigo = dcb.Codigo_Auto WHERE dcb.Codigo = @P0 AND dln.Linha = " & Cod_Linha & " AND Cod_Prod_Trp = @P1"
                        ' Slot 3: the same lookup, with the product in Cod_Prod_Trp.
                        iCnt = _modelContext.ExecuteScalar(Sqlcmnd, Parametros_Texto(Cod_Op, Cod_Produto), ret_boolean)
                        If Not ret_boolean Then
                            Return False
                        End If
                        If Not IsNumeric(iCnt) Then
                            Return False
                        End If

                        If iCnt > 0 AndAlso Not StockDocs(Cod_Linha).Contains(3) Then
                            ' Same give-back on the _3 columns and Optimizado3. If this slot is
                            ' taken or does not match, the row changes nothing.
                            Sqlcmnd = "UPDATE Documento_Ln SET Optimizado3 = 0, QuantProduzir_3 = ISNULL(QuantProduzir_3, 0) + " & Quantidade & ", QuantProduzido_3 = ISNULL(QuantProduzido_3, 0) - " & Quantidade & " WHERE Codigo = (SELECT TOP 1 Codigo_Auto FROM Documento_Cb WHERE Codigo = @P0) AND Linha = " & Cod_Linha & " AND Cod_Prod_Trp = @P1"

                            ret_number = _modelContext.ExecuteNonQuery(Sqlcmnd, Parametros_Texto(Cod_Op, Cod_Produto), ret_boolean)
                            If Not ret_boolean Then
                                Return False
                            End If

                            If ret_number <> 1 Then
                                Return False
                            End If

                            StockDocs(Cod_Linha).Add(3)
                        End If
                    End If
                End If
            Next
        End If

        'Delete Optimization

        Sqlcmnd = String.Empty
        ' Lines are deleted before their header, the same order JuntaLote keeps when it moves
        ' lines before deleting the old header.
        Sqlcmnd += "DELETE FROM [Lotes_Ln] WHERE [Cod_Lote] = @P0"

        _modelContext.ExecuteNonQuery(Sqlcmnd, Parametros_Texto(CodLoteApg), ret_boolean)
        If Not ret_boolean Then
            ' Only this failure logs the context's last exception before returning.
            _modelContext.LogException(_modelContext.LastException)
            Return False
        End If

        Sqlcmnd = String.Empty
        Sqlcmnd += "DELETE FROM [Lotes_Cb] WHERE [Cod_Lote] = @P0"

        ' The header goes last. Its failure also returns False, so the caller rolls back
        ' everything above.
        _modelContext.ExecuteNonQuery(Sqlcmnd, Parametros_Texto(CodLoteApg), ret_boolean)
        If Not ret_boolean Then
            Return False
        End If

        Return True
    End Function

    Private Sub ApagarLoteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApagarLoteToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Merges two or more batches into the one with the largest code in column position 1. Checks
    ''' run first: numeric codes, the optimized prompt, no exported batch, the same column-2 value
    ''' in every row and valid codes. Then JuntaLote runs for every other batch in one transaction.
    ''' </summary>
    Private Sub JuntarLotesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JuntarLotesToolStripMenuItem.Click

        If LOTES_CBDataGridView.SelectedRows.Count < 2 Then
            BrirobexComponents.MessageBox.Show("É necessário escolher mais que um lote!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim index As Integer

        ' Any non-numeric Cod_Lote stops the merge without a message.
        For index = 0 To LOTES_CBDataGridView.SelectedRows.Count - 1
            If Not IsNumeric(LOTES_CBDataGridView.SelectedRows(index).Cells("Cod_Lote").Value) Then
                Exit Sub
            End If
        Next

        Dim optimized As Boolean = False
        For index = 0 To LOTES_CBDataGridView.SelectedRows.Count - 1
            ' One optimized batch in the selection is enough to ask for confirmation. The value is
            ' compared with True late-bound.
            If Not (IsNothing(LOTES_CBDataGridView.SelectedRows(index).Cells("Optz").Value) Or _
               IsDBNull(LOTES_CBDataGridView.SelectedRows(index).Cells("Optz").Value)) Then
                If LOTES_CBDataGridView.SelectedRows(index).Cells("Optz").Value = True Then
                    optimized = True
                End If
            End If
        Next

        If optimized Then
            If BrirobexComponents.MessageBox.Show("Existe(m) lote(s) já optimizado(s)!" & Chr(13) & Chr(10) & "Deseja continuar ?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If
        End If

        ' Each selected batch gets the export count. One exported batch cancels the whole merge
        ' before any transaction begins.
        For index = 0 To LOTES_CBDataGridView.SelectedRows.Count - 1

            'Check for Exported Optimization
            Dim ret_val As Boolean = False
            Dim sqlQuery As String = String.Empty
            Dim query_params As Dictionary(Of SqlParameter, Object) = Nothing
            Dim ret_scalar As Integer = 0
            Dim param_error As String = String.Empty
            Dim loteID_Number As Object = Nothing

            loteID_Number = LOTES_CBDataGridView.SelectedRows(index).Cells("Cod_Lote").Value

            query_params = New Dictionary(Of SqlParameter, Object)
            query_params.Add(New SqlParameter("@ID", SqlDbType.Int), loteID_Number)

            sqlQuery = "SELECT SUM(dt.Cnt) FROM (SELECT COUNT(*) AS Cnt FROM OptCNC WHERE ID = @ID UNION ALL SELECT COUNT(*) AS Cnt FROM StockBody WHERE BatchID = @ID) dt"

            ret_scalar = CInt(_modelContext.ExecuteScalar(sqlQuery, query_params, ret_val))
            If (Not ret_val) Or IsNothing(ret_scalar) Then
                BrirobexComponents.MessageBox.Show("Error Checking for Exported Optimization!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If ret_scalar > 0 Then
                BrirobexComponents.MessageBox.Show("Esta optimização já foi exportada e não pode ser alterada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

        Next

        'Check If LoteType is the same...
        Dim tipoVdr1 As String = String.Empty

        Dim codLote2 As String = String.Empty

        Dim vlrCodLote As String = String.Empty

        ' The first selected row supplies the starting code and the reference text. Every other
        ' row must have the same text in column position 2.
        For index = 0 To LOTES_CBDataGridView.SelectedRows.Count - 1
            If index = 0 Then
                vlrCodLote = LOTES_CBDataGridView.SelectedRows(index).Cells(1).Value.ToString
                tipoVdr1 = LOTES_CBDataGridView.SelectedRows(index).Cells(2).Value.ToString
            Else
                If Not tipoVdr1 = LOTES_CBDataGridView.SelectedRows(index).Cells(2).Value.ToString Then
                    BrirobexComponents.MessageBox.Show("O Tipo de Vidro não é igual em todos os lotes!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            End If
        Next

        If Not IsNumeric(vlrCodLote) Then
            BrirobexComponents.MessageBox.Show("Não é possível determinar o Código de Lote!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Keeps the largest code as the target. For example, 12, 15 and 9 give 15. A CLng failure
        ' leaves -1, which the check below rejects along with any code under 1.
        For index = 0 To LOTES_CBDataGridView.SelectedRows.Count - 1
            codLote2 = LOTES_CBDataGridView.SelectedRows(index).Cells(1).Value.ToString
            If Not IsNumeric(codLote2) Then
                BrirobexComponents.MessageBox.Show("Não é possível determinar o Código de Lote!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Dim lngCodLote1 As Long = -1
            Dim lngCodLote2 As Long = -1
            Try
                lngCodLote1 = CLng(vlrCodLote)
                lngCodLote2 = CLng(codLote2)
            Catch ex As Exception
            End Try

            If lngCodLote1 < 1 Or lngCodLote2 < 1 Then
                BrirobexComponents.MessageBox.Show("Não é possível determinar o Código de Lote!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            If lngCodLote2 > lngCodLote1 Then
                lngCodLote1 = lngCodLote2
                vlrCodLote = lngCodLote2.ToString
            End If
        Next

        Dim str_lotes As String = "" 'LIST OF LOTES_CB OF THE OPTIMIZATION
        For index = 0 To LOTES_CBDataGridView.SelectedRows.Count - 1
            str_lotes += LOTES_CBDataGridView.SelectedRows(index).Cells(1).Value.ToString + ","
        Next
        ' Cuts the trailing comma: "12,15,9," becomes "12,15,9".
        str_lotes = str_lotes.Substring(0, str_lotes.Trim.Length - 1)

        If BrirobexComponents.MessageBox.Show("Confirma Juntar os Lotes " + str_lotes + " no Lote " + vlrCodLote, Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then
            Exit Sub
        End If

        'Begin Transaction
        If Not _modelContext.BeginTransaction() Then
            BrirobexComponents.MessageBox.Show("Erro ao iniciar transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' The target batch itself is skipped. The rest are folded into it one by one, and the
        ' first failure logs, rolls back all earlier moves and stops.
        For index = 0 To LOTES_CBDataGridView.SelectedRows.Count - 1
            codLote2 = LOTES_CBDataGridView.SelectedRows(index).Cells(1).Value.ToString
            If codLote2.Equals(vlrCodLote) Then
                Continue For
            End If
            If Not JuntaLote(_modelContext, codLote2, vlrCodLote) Then
                '  Rollback
                _modelContext.LogException(_modelContext.LastException)
                _modelContext.RollbackTransaction()
                BrirobexComponents.MessageBox.Show("Erro ao Juntar Lotes!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        Next
        'Commit Transaction
        If (Not _modelContext.CommitTransaction()) Then
            _modelContext.RollbackTransaction()
            BrirobexComponents.MessageBox.Show("Erro ao submeter transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        LOTES_CBTableAdapter.Fill(BrirobexDataSet.LOTES_CB)
        LOTES_LNTableAdapter.Fill(BrirobexDataSet.LOTES_LN)
    End Sub

    Private Function JuntaLote(ByRef modelContext As ModelContext, ByVal CodLote As String, ByVal NewCodLote As String) As Boolean

        Dim ret_boolean As Boolean = False

        Dim query As String = "UPDATE LOTES_LN SET COD_LOTE = @P0 WHERE COD_LOTE = @P1"

        modelContext.ExecuteNonQuery(query, Parametros_Texto(NewCodLote, CodLote), ret_boolean)
        If Not ret_boolean Then
            Return False
        End If

        ret_boolean = False
        query = "DELETE FROM LOTES_CB WHERE COD_LOTE = @P0"

        modelContext.ExecuteNonQuery(query, Parametros_Texto(CodLote), ret_boolean)
        If Not ret_boolean Then
            Return False
        End If

        Return True
    End Function

    Private Sub LOTES_CBDataGridView_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles LOTES_CBDataGridView.DataError
        ' Suppresses only errors whose message equals this exact text, so whether it matches
        ' depends on the message language. Other errors are left unchanged.
        If e.Exception.Message = "O índice 0 não contém um valor." Then
            e.ThrowException = False
        End If
    End Sub

    ''' <summary>
    ''' Hit position saved on MouseDown. MouseUp uses it to select the right-clicked row, so
    ''' context-menu actions such as the merge act on it.
    ''' </summary>
    Dim hit As System.Windows.Forms.DataGridView.HitTestInfo
    Private Sub LOTES_CBDataGridView_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LOTES_CBDataGridView.MouseDown
        hit = Me.LOTES_CBDataGridView.HitTest(e.X, e.Y)
    End Sub
    Private Sub LOTES_CBDataGridView_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LOTES_CBDataGridView.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' Clicks on headers or empty space give negative indexes and are ignored.
            If hit Is Nothing OrElse hit.RowIndex < 0 OrElse hit.ColumnIndex < 0 Then
                Exit Sub
            End If
            Me.LOTES_CBDataGridView.Rows(hit.RowIndex).Selected = True
            Me.LOTES_CBDataGridView.CurrentCell = Me.LOTES_CBDataGridView.Rows(hit.RowIndex).Cells(hit.ColumnIndex)
        End If
    End Sub

    Private Sub CódigoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CódigoToolStripMenuItem.Click
        ' Código and Descrição are kept mutually exclusive for the filter handler. Switching mode
        ' does not reapply the filter until the text changes again.
        CódigoToolStripMenuItem.Checked = True
        DescriçãoToolStripMenuItem.Checked = False
    End Sub

    Private Sub DescriçãoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DescriçãoToolStripMenuItem.Click
        CódigoToolStripMenuItem.Checked = False
        DescriçãoToolStripMenuItem.Checked = True
    End Sub

    Private Sub ToolStripTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripTextBox1.TextChanged
        If ToolStripTextBox1.Text = "" Then
            Me.LOTES_CBBindingSource.Filter = Nothing
            Exit Sub
        End If
        ' Código searches for an exact Cod_Lote. Descrição searches for a Cod_Produto prefix, so
        ' "4F" matches "4F CLEAR". The text is matched as typed, quotes and wildcards included.
        Dim texto As String = Me.ToolStripTextBox1.Text.Trim.Replace("'", "''")
        If Me.CódigoToolStripMenuItem.Checked = True Then
            ' Example: with "10%" in Descrição mode, the filter becomes Cod_Produto like '10[%]%'.
            Me.LOTES_CBBindingSource.Filter = "CONVERT(Cod_Lote, 'System.String') = '" + texto + "'"
        Else
            Me.LOTES_CBBindingSource.Filter = "Cod_Produto like '" + texto.Replace("[", "[[]").Replace("%", "[%]").Replace("*", "[*]") + "%'"
        End If
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click

        ' Deletes one line by its Cod_Auto, without a transaction. Refresh and the header grid are
        ' disabled first and stay disabled even if the delete fails. Only the lines are refilled.
        If BrirobexComponents.MessageBox.Show("Deseja apagar a linha do lote seleccionada?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            ToolStripButton2.Enabled = False

            LOTES_CBDataGridView.Enabled = False

            Dim resultado = Apaga_Linha_Lote(LOTES_LNDataGridView.CurrentRow.Cells("Cod_Auto").Value.ToString)
            If resultado <> True Then
                BrirobexComponents.MessageBox.Show("Erro ao eliminar linha de lote!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            LOTES_LNTableAdapter.Fill(BrirobexDataSet.LOTES_LN)

        End If

    End Sub

    Private Function Apaga_Linha_Lote(ByVal CodLote As String)

        ' The CodLote argument is matched against Cod_Auto, so it must be a line's Cod_Auto, not a
        ' batch code.
        Dim ret_boolean As Boolean = False

        Dim Sqlcmnd As String = String.Empty
        Sqlcmnd += "DELETE FROM [Lotes_Ln] WHERE [Cod_Auto] = @P0"

        _modelContext.ExecuteNonQuery(Sqlcmnd, Parametros_Texto(CodLote), ret_boolean)
        If Not ret_boolean Then
            Return False
        End If

        Return True
    End Function

    Private Sub LOTES_LNDataGridView_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles LOTES_LNDataGridView.DataError
        If e.Exception.Message = "O índice 0 não contém um valor." Then
            e.ThrowException = False
        End If
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click

        ' Adds a manual line to the current batch from the InserirVidroLote dialog, after checking
        ' that the batch code, line, width, height and quantity are numeric.
        Dim inserirVdrDlg As New InserirVidroLote

        If inserirVdrDlg.ShowDialog = Windows.Forms.DialogResult.OK Then

            If Not IsNumeric(LOTES_CBDataGridView.CurrentRow.Cells("Cod_Lote").Value) Or Not IsNumeric(inserirVdrDlg.txtLinha.Text) Or Not IsNumeric(inserirVdrDlg.txtLargura.Text) Or _
               Not IsNumeric(inserirVdrDlg.txtAltura.Text) Or Not IsNumeric(inserirVdrDlg.txtQuantidade.Text) Then
                BrirobexComponents.MessageBox.Show("Erro ao inserir o vidro no lote!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ToolStripButton2.Enabled = False

            LOTES_CBDataGridView.Enabled = False

            ' Cod_Op becomes "M " plus the trimmed document text with '-' turned into '/'. For
            ' example, "12-3" becomes 'M 12/3'. CODFORMA and QUANT_SEGURANCA are set to 0, and the
            ' numeric fields go into the SQL text as typed.
            Executa_Query_Sem_Retorno_Sem_OK("INSERT INTO LOTES_LN (COD_LOTE,COD_OP,COD_LINHA,MED_X,MED_Y,QUANTIDADE,CODFORMA,QUANT_SEGURANCA) VALUES (" & LOTES_CBDataGridView.CurrentRow.Cells("Cod_Lote").Value.ToString & ",'M " & Trim(inserirVdrDlg.txtDoc.Text).Replace("-", "/").Replace("'", "''") & "'," & inserirVdrDlg.txtLinha.Text & "," & inserirVdrDlg.txtLargura.Text & "," & inserirVdrDlg.txtAltura.Text & "," & inserirVdrDlg.txtQuantidade.Text & ",0,0)", "", "Erro ao inserir o vidro no lote!")

            LOTES_LNTableAdapter.Fill(BrirobexDataSet.LOTES_LN)
        End If
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click

        ' No report is produced. The button only shows this notice.
        BrirobexComponents.MessageBox.Show("Ficheiro de Relatório não disponível!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Quant and Quant_Seguranca as they were when the cell edit began, with DBNull stored as "0".
    ''' The warning flag makes the disabling below happen once. Nothing in this class sets it back
    ''' to False.
    ''' </summary>
    Dim _LOTES_LNDataGridView_Quant_Initial As String = Nothing
    Dim _LOTES_LNDataGridView_Quant_Seguranca_Initial As String = Nothing
    Dim _LOTES_LNDataGridView_Quant_Warning As Boolean = False

    Private Sub LOTES_LNDataGridView_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles LOTES_LNDataGridView.CellBeginEdit
        ' Both values are captured on any cell edit, not only on the quantity columns.
        _LOTES_LNDataGridView_Quant_Initial = If(IsDBNull(LOTES_LNDataGridView.CurrentRow.Cells("Quant").Value), 0, LOTES_LNDataGridView.CurrentRow.Cells("Quant").Value)
        _LOTES_LNDataGridView_Quant_Seguranca_Initial = If(IsDBNull(LOTES_LNDataGridView.CurrentRow.Cells("Quant_Seguranca").Value), 0, LOTES_LNDataGridView.CurrentRow.Cells("Quant_Seguranca").Value)
    End Sub

    Private Sub LOTES_LNDataGridView_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles LOTES_LNDataGridView.CellEndEdit
        Dim _LOTES_LNDataGridView_Quant_Final As String = If(IsDBNull(LOTES_LNDataGridView.CurrentRow.Cells("Quant").Value), 0, LOTES_LNDataGridView.CurrentRow.Cells("Quant").Value)
        Dim _LOTES_LNDataGridView_Quant_Seguranca_Final As String = If(IsDBNull(LOTES_LNDataGridView.CurrentRow.Cells("Quant_Seguranca").Value), 0, LOTES_LNDataGridView.CurrentRow.Cells("Quant_Seguranca").Value)

        ' After the first real change to either quantity, refresh and batch switching are
        ' disabled. Equal values, such as an unchanged "3", do nothing.
        If Not _LOTES_LNDataGridView_Quant_Warning And ((_LOTES_LNDataGridView_Quant_Initial <> _LOTES_LNDataGridView_Quant_Final) Or (_LOTES_LNDataGridView_Quant_Seguranca_Initial <> _LOTES_LNDataGridView_Quant_Seguranca_Final)) Then
            _LOTES_LNDataGridView_Quant_Warning = True
            ToolStripButton2.Enabled = False
            LOTES_CBDataGridView.Enabled = False
        End If

    End Sub

    Private Sub BtnManualStockDiscount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnManualStockDiscount.Click
        ' Needs a current row with a non-blank Cod_Lote, then opens FrmStockImport modally for
        ' that batch. CInt fails on a code that is not numeric.
        If (IsNothing(LOTES_CBDataGridView.CurrentRow)) Then
            Exit Sub
        End If
        If (IsNothing(LOTES_CBDataGridView.CurrentRow.Cells("Cod_Lote").Value)) Then
            Exit Sub
        End If

        Dim loteID As Object = LOTES_CBDataGridView.CurrentRow.Cells("Cod_Lote").Value.ToString
        If IsNothing(loteID) Then
            Exit Sub
        End If
        If loteID.Trim.Length = 0 Then
            Exit Sub
        End If

        Dim newStockImportDlg As New FrmStockImport(CInt(loteID), -1, Nothing)
        newStockImportDlg.ShowDialog(Me)
    End Sub
End Class
