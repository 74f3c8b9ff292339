' Form events of the optimisation that no piece held: opening (data context, machines, the lot's
' panes and its sheets), resizing (redraw of the current sheet), saving the result and closing.
Partial Class Optimizacao

    ''' <summary>
    ''' Opens the data context, lists the cutting machines (the selection change fills the stock
    ''' sheets for the chosen machine) and the panes of the lot being optimised
    ''' (Principal.CodLoteOptz).
    ''' </summary>
    Private Sub Optimizacao_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ToolStripTextBoxes.Widen(Me)
        Principal.Refresh()
        _modelContext = New Model.ModelContext(My.Settings.BrirobexConnectionString)
        If Not _modelContext.Open() Then
            BrirobexComponents.MessageBox.Show("Erro ao aceder a base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Close()
            Exit Sub
        End If

        CodLote = Principal.CodLoteOptz.ToString
        lblVersao.Text = Application.ProductVersion
        Try
            View_MaquinasTableAdapter.Fill(BrirobexDataSet.View_Maquinas)
            LOTES_LNTableAdapter.FillByCodigoLote(BrirobexDataSet.LOTES_LN, CInt(Val(CodLote)))
            ' A quote's batch (Optimiza_ORC) is read from its temporary lines.
            If Tipo_Optimize <> "Optimizacao" Then
                LOTES_TEMP_LNTableAdapter.Fill(BrirobexDataSet.LOTES_TEMP_LN)
                LOTES_TEMP_LNBindingSource.Filter = "Cod_Lote = " & CInt(Val(CodLote))
            End If
        Catch ex As Exception
            LogException(ex)
            BrirobexComponents.MessageBox.Show("Erro ao carregar dados do lote!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
        RefreshDisplay()
    End Sub

    ''' <summary>
    ''' Redraws the current sheet at the new size.
    ''' </summary>
    Private Sub Optimizacao_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
            If draw_Dll.infoSheet IsNot Nothing AndAlso draw_Dll.indexListaDeChapas IsNot Nothing AndAlso NoUsedSheets > 0 Then
                Draw(draw_Dll.infoSheet(draw_Dll.indexListaDeChapas(curentSheet)))
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Saves the batch's optimisation (Gravar_Opt) in one transaction, committed only when every
    ''' sheet was stored.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        If Not _modelContext.BeginTransaction Then
            BrirobexComponents.MessageBox.Show("Erro ao iniciar Transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim message As String = String.Empty
        If Not Gravar_Opt(_modelContext, message) Then
            _modelContext.RollbackTransaction()
            BrirobexComponents.MessageBox.Show(message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If Not _modelContext.CommitTransaction Then
            _modelContext.RollbackTransaction()
            BrirobexComponents.MessageBox.Show("Erro ao submeter Transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Logs the closing and releases the data context.
    ''' </summary>
    Private Sub Optimizacao_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - FECHAR")
        If _modelContext IsNot Nothing Then _modelContext.Close()
        Principal.Refresh()
    End Sub

End Class
