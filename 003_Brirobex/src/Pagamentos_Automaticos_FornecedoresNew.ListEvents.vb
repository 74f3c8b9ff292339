' Event handlers for the automatic supplier payments form drive two lists: payments and suppliers.
' Filter text and the year/month combos are stored in shared fields and passed to LoadPagamentos
' or LoadFornecedores, after which LoadControlData rebinds the grid; each failed load is logged
' through Escreve_Log and shown in a message box. The form mode gates the handlers: Master mode
' lets a payment row be opened into Detail mode, Detail mode enables row colouring and sorting,
' and Transition mode lets a supplier selection load its unsettled documents, credit and debt
' totals. After a rebind, the last opened payment or supplier is reselected by id.
Imports System.ComponentModel
Imports BrirobexComponents


Partial Public Class Pagamentos_Automaticos_FornecedoresNew
    Inherits DevComponents.DotNetBar.Office2007Form


#Region " Events - Parent Form "

#Region " Pagamentos "

    ''' <summary>
    ''' Double-clicking the find label clears the filter box, which fires
    ''' TxtPagamentosFilter_TextChanged and reloads the list with an empty text filter.
    ''' </summary>
    Private Sub LblPagamentosFind_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblPagamentosFind.DoubleClick

        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - DClick: " & LblPagamentosFind.Name)

        TxtPagamentosFilter.Text = ""

    End Sub

    Private Sub TxtPagamentosFilter_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPagamentosFilter.TextChanged
        ' Without a model context there is nothing to query, so edits made before the context is
        ' set are ignored.
        If IsNothing(_modelContext) Then
            Exit Sub
        End If

        ' The trimmed text is kept in _pagamentosFilterText so the year/month handler can reuse
        ' it; for example "  123 " filters as "123".
        _pagamentosFilterText = TxtPagamentosFilter.Text.Trim()

        ' Year and month come from the fields last set by the combo handler, so the text and
        ' period filters combine.
        _pagamentoAutoFornCbDataTable = LoadPagamentos(_pagamentosFilterText, _pagamentosFilterAno, _pagamentosFilterMes)

        If IsNothing(_pagamentoAutoFornCbDataTable) Then
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao ler pagamentos!")
            MessageBox.Show("Erro ao ler pagamentos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' The grid is rebound only after a successful load; on failure LoadControlData is not
        ' called and the table field is left Nothing.
        LoadControlData(DgvPagamentos, Nothing)
    End Sub

    ''' <summary>
    ''' One handler serves both combos and runs on every selection change, including changes made
    ''' while the grid is hidden or before both combos have a selection, so the guards below skip
    ''' those cases.
    ''' </summary>
    Private Sub CmbPagamentosFilter_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbPagamentosMesesFilter.SelectedIndexChanged, CmbPagamentosAnosFilter.SelectedIndexChanged
        If Not DgvPagamentos.Visible Then
            Exit Sub
        End If

        ' Either combo without a selection (index -1) means the period is incomplete.
        If (CmbPagamentosAnosFilter.SelectedIndex < 0) Or (CmbPagamentosMesesFilter.SelectedIndex < 0) Then
            Exit Sub
        End If

        ' _pagamentosFilterText stays Nothing until something assigns it, such as the text filter
        ' handler, so a period change waits for that.
        If IsNothing(_pagamentosFilterText) Then
            Exit Sub
        End If

        ' The year is parsed from the selected item, while the month is the selected index itself,
        ' so the order of items in the month combo defines the month number passed to
        ' LoadPagamentos.
        _pagamentosFilterAno = CInt(CmbPagamentosAnosFilter.Items(CmbPagamentosAnosFilter.SelectedIndex))
        _pagamentosFilterMes = CmbPagamentosMesesFilter.SelectedIndex

        _pagamentoAutoFornCbDataTable = LoadPagamentos(_pagamentosFilterText, _pagamentosFilterAno, _pagamentosFilterMes)

        If IsNothing(_pagamentoAutoFornCbDataTable) Then
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao ler pagamentos!")
            MessageBox.Show("Erro ao ler pagamentos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        LoadControlData(DgvPagamentos, Nothing)
    End Sub

    ''' <summary>
    ''' Colouring applies only in Detail mode. Each formatting event walks every row: rows with
    ''' status "A" get a pale violet-red background, and a positive Desconto is shown in dark
    ''' goldenrod.
    ''' </summary>
    Private Sub DgvPagamentos_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DgvPagamentos.CellFormatting
        If _formMode <> FormModeEnum.Detail Then
            Exit Sub
        End If

        For Each docRow As DataGridViewRow In DgvPagamentos.Rows
            ' A row whose cells are missing, or hold values that cannot be compared or converted,
            ' throws here and is skipped by the empty Catch, so it keeps its default style.
            Try
                If docRow.Cells("PaymentStatus").Value = "A" Then
                    docRow.DefaultCellStyle.BackColor = Color.PaleVioletRed
                End If

                If CDec(docRow.Cells("Desconto").Value) > 0 Then
                    docRow.Cells("Desconto").Style.ForeColor = Color.DarkGoldenrod
                End If
            Catch ex As Exception
                ' Código Inválido?!
            End Try
        Next
    End Sub
    ''' <summary>
    ''' In Detail mode, clicking the Codigo header sorts the grid by the Codigo_Auto column instead,
    ''' and the glyph on Codigo records the direction.
    ''' </summary>
    Private Sub DgvPagamentos_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DgvPagamentos.ColumnHeaderMouseClick
        If _formMode <> FormModeEnum.Detail Then
            Exit Sub
        End If

        Dim cCol As DataGridViewColumn = DgvPagamentos.Columns(e.ColumnIndex)
        Dim orderbyCol As DataGridViewColumn = DgvPagamentos.Columns("Codigo_Auto")

        If cCol.Name <> "Codigo" Then
            Exit Sub
        End If

        ' Ascending flips to Descending, while None or Descending starts Ascending, so the first
        ' click always sorts ascending.
        Select Case cCol.HeaderCell.SortGlyphDirection
            Case SortOrder.Ascending
                DgvPagamentos.Sort(orderbyCol, ListSortDirection.Descending)
                cCol.HeaderCell.SortGlyphDirection = SortOrder.Descending
            Case Else
                DgvPagamentos.Sort(orderbyCol, ListSortDirection.Ascending)
                cCol.HeaderCell.SortGlyphDirection = SortOrder.Ascending
        End Select
    End Sub
    Private Sub DgvPagamentos_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgvPagamentos.CellDoubleClick
        ' Only Master mode opens a payment; RowIndex -1 is the header row.
        If (_formMode <> FormModeEnum.Master) OrElse (e.RowIndex = -1) Then
            Exit Sub
        End If

        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - DClick: " & DgvPagamentos.Name)

        Dim pagamentoId As Long = 0

        ' A row whose Codigo_Auto cannot be converted to Long stops the open and shows a message.
        Try
            pagamentoId = CLng(DgvPagamentos.Rows(e.RowIndex).Cells("Codigo_Auto").Value)
        Catch ex As Exception
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao obter id de pagamento!")
            MessageBox.Show("Erro ao obter id de pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        ' The shared field is replaced before Refresh runs. If the read fails, the field holds the
        ' unread record and the form mode stays unchanged.
        _pagamentoAutoFornCb = New Model.PagamentoAutoFornCbTable(_modelContext, pagamentoId, Nothing)

        If Not _pagamentoAutoFornCb.Refresh() Then
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao ler pagamento!")
            MessageBox.Show("Erro ao ler pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Storing the id lets DgvPagamentos_DataBindingComplete reselect this row after the grid
        ' is rebound.
        _lastPagamentoAutoFornCbId = pagamentoId

        ChangeFormMode(FormModeEnum.Detail, Nothing)
    End Sub

    Private Sub DgvPagamentos_DataBindingComplete(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles DgvPagamentos.DataBindingComplete
        ' With no id stored yet (0 or less) there is nothing to reselect.
        If _lastPagamentoAutoFornCbId <= 0 Then
            Exit Sub
        End If

        For Each docRow As DataGridViewRow In DgvPagamentos.Rows
            Dim cpId As Long = 0

            ' The first row whose Codigo_Auto does not convert ends the whole scan, so rows after
            ' it are not checked.
            Try
                cpId = CLng(docRow.Cells("Codigo_Auto").Value)
            Catch ex As Exception
                Exit Sub
            End Try

            ' Setting CurrentCell to the Codigo cell makes the row current and brings it into
            ' view. The loop keeps going, so every matching row is selected.
            If cpId = _lastPagamentoAutoFornCbId Then
                DgvPagamentos.CurrentCell = DgvPagamentos.Rows(docRow.Index).Cells("Codigo")
                docRow.Selected = True
            End If
        Next
    End Sub

    Private Sub BtnPagamentosAnexoCreate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPagamentosAnexoCreate.Click
        ' A license check value of zero or above blocks the attachment with an expiry error,
        ' before the row or its id is read.
        If Val(CStr(Verifica_Validade_Licensa())) >= 0 Then
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Without a current row there is no payment to attach a file to.
        If IsNothing(DgvPagamentos.CurrentRow) Then
            Exit Sub
        End If

        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - Click: " & BtnPagamentosAnexoCreate.Name)

        Dim pagametoId As Long = 0

        Try
            pagametoId = CLng(DgvPagamentos.CurrentRow.Cells("Codigo_Auto").Value)
        Catch ex As Exception
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao obter id de pagamento!")
            MessageBox.Show("Erro ao obter id de pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        ' The attachment form receives the "Inserir" mode and the id as text. It is shown modally,
        ' so this handler waits until the form closes.
        Dim frm As New Imagens_Recebimentos("Inserir", CStr(pagametoId))
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Unlike creating an attachment, viewing one has no license check.
    ''' </summary>
    Private Sub BtnPagamentosAnexoView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPagamentosAnexoView.Click
        If IsNothing(DgvPagamentos.CurrentRow) Then
            Exit Sub
        End If

        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - Click: " & BtnPagamentosAnexoView.Name)

        Dim pagamentoId As Long = 0

        Try
            pagamentoId = CLng(DgvPagamentos.CurrentRow.Cells("Codigo_Auto").Value)
        Catch ex As Exception
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao obter id de pagamento!")
            MessageBox.Show("Erro ao obter id de pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        ' A separate local record is read here, so _pagamentoAutoFornCb is left untouched.
        Dim pagamento As New Model.PagamentoAutoFornCbTable(_modelContext, pagamentoId, Nothing)

        If Not pagamento.Refresh() Then
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao ler pagamento!")
            MessageBox.Show("Erro ao ler pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Nothing from GetImagensRecebimentosList signals a read error, while an empty dictionary
        ' means there are no attachments; only a non-empty list opens the viewer.
        Dim imagensList As Dictionary(Of String, Model.ImagensRecebimentosTable) = pagamento.GetImagensRecebimentosList()

        If IsNothing(imagensList) Then
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao ler imagens!")
            MessageBox.Show("Erro ao ler imagens!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If imagensList.Count = 0 Then
            MessageBox.Show("Este documento não tem ficheiros anexados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The viewer opens as a child of Principal in "Consulta" mode with the id as text, and the
        ' button is passed on as the sender.
        Principal.AddChildFormArgs(GetType(Imagens_Recebimentos), sender, New Object() {"Consulta", pagamentoId.ToString()}, True, Nothing)
    End Sub

#End Region

#Region " Fornecedores "

    ''' <summary>
    ''' Clearing the text fires TxtFornecedoresFind_TextChanged, which reloads the suppliers with an
    ''' empty filter.
    ''' </summary>
    Private Sub LblFornecedoresFind_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblFornecedoresFind.DoubleClick

        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - DClick: " & LblFornecedoresFind.Name)

        TxtFornecedoresFind.Text = ""

    End Sub

    Private Sub TxtFornecedoresFind_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFornecedoresFind.TextChanged
        If IsNothing(_modelContext) Then
            Exit Sub
        End If

        ' The trimmed text is stored in _fornecedoresFilterText; supplier loading takes only the
        ' text and no period.
        _fornecedoresFilterText = TxtFornecedoresFind.Text.Trim()

        _fornecedoresDataTable = LoadFornecedores(_fornecedoresFilterText)

        If IsNothing(_fornecedoresDataTable) Then
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao ler fornecedores!")
            MessageBox.Show("Erro ao ler fornecedores!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        LoadControlData(DgvFornecedores, Nothing)
    End Sub
    Private Sub DgvFornecedores_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgvFornecedores.CellDoubleClick
        ' Double-clicking a supplier is a shortcut for the compute button. It works only in
        ' Transition mode with the button enabled, and DgvFornecedores_SelectionChanged enables
        ' the button only after documents were loaded for that supplier.
        If (_formMode <> FormModeEnum.Transition) OrElse Not BtnToolbarCompute.Enabled Then
            Exit Sub
        End If

        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - DClick: " & DgvFornecedores.Name)

        ' The compute handler is called with Nothing for both sender and event data.
        BtnToolbarCompute_Click(Nothing, Nothing)
    End Sub
    Private Sub DgvFornecedores_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DgvFornecedores.SelectionChanged
        ' A supplier selection matters only in Transition mode and only when a current row exists.
        If (_formMode <> FormModeEnum.Transition) OrElse (IsNothing(DgvFornecedores.CurrentRow)) Then
            Exit Sub
        End If

        ' The compute button is disabled first, so any failed step below leaves it disabled until
        ' a later selection succeeds.
        BtnToolbarCompute.Enabled = False

        Dim fornId As Long = 0

        Try
            fornId = CLng(DgvFornecedores.CurrentRow.Cells("Codigo").Value)
        Catch ex As Exception
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao ler id de fornecedor!")
            MessageBox.Show("Erro ao ler id de fornecedor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        _fornecedor = LoadFornecedor(fornId)

        If IsNothing(_fornecedor) Then
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao ler fornecedor!")
            MessageBox.Show("Erro ao ler fornecedor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Nothing from GetDocumentoCbPorLiquidarList marks a read error, while an empty list is
        ' accepted.
        _documentoCbPorLiquidarList = _fornecedor.GetDocumentoCbPorLiquidarList()

        If IsNothing(_documentoCbPorLiquidarList) Then
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao ler documentos por liquidar de fornecedor!")
            MessageBox.Show("Erro ao ler documentos por liquidar de fornecedor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' GetCredito's result is converted to Decimal, and a value of -1 is treated as a failed
        ' read.
        _fornecedorCredito = CDec(_fornecedor.GetCredito())

        If _fornecedorCredito = -1 Then
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao ler crédito de fornecedor!")
            MessageBox.Show("Erro ao ler crédito de fornecedor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        LoadControlData(DgvFornecedorDocumentos, Nothing)

        ' The debt total is rounded to two places, half away from zero, so 10.125 becomes 10.13.
        ' This rounded total is the base for the percentage in
        ' DgvFornecedorDocumentos_SelectionChanged.
        _fornecedorDivida = Math.Round(_fornecedorDivida, 2, MidpointRounding.AwayFromZero)
        LblFornecedorDividaValue.Text = Format(_fornecedorDivida, "0.00")

        ' Compute becomes available only when the supplier has at least one document row.
        BtnToolbarCompute.Enabled = (DgvFornecedorDocumentos.Rows.Count > 0)
    End Sub
    Private Sub DgvFornecedorDocumentos_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DgvFornecedorDocumentos.SelectionChanged
        ' Outside Transition mode, selection changes leave the totals and labels alone.
        If _formMode = FormModeEnum.Transition Then
            ' Totals and labels are reset to zero before summing, so an empty grid or an empty
            ' selection shows 0.00 and 0%.
            _fornecedorDividaDocumento = 0
            _fornecedorDividaPercentDocumento = 0

            LblDocumentoDividaValue.Text = Format(0.0, "0.00")
            LblDocumentoDividaPercentValue.Text = "0" & "%"

            If DgvFornecedorDocumentos.Rows.Count = 0 Then
                Exit Sub
            End If

            ' VPendente of each selected row is added to the total; for example, selecting rows of
            ' 25.00 and 12.50 gives 37.50.
            For Each docRow As DataGridViewRow In DgvFornecedorDocumentos.Rows
                If docRow.Selected = True Then
                    _fornecedorDividaDocumento += docRow.Cells("VPendente").Value
                End If
            Next

            _fornecedorDividaDocumento = Math.Round(_fornecedorDividaDocumento, 2, MidpointRounding.AwayFromZero)

            ' The share of the total debt is rounded to three places, and zero debt gives 0
            ' instead of dividing. Continuing the example with a debt of 150.00: 37.50 * 100 /
            ' 150.00 = 25, shown as 25%.
            _fornecedorDividaPercentDocumento = If((CDbl(_fornecedorDivida) = 0), 0.0, Math.Round((_fornecedorDividaDocumento * 100 / _fornecedorDivida), 3, MidpointRounding.AwayFromZero))

            LblDocumentoDividaValue.Text = Format(_fornecedorDividaDocumento, "0.00")
            LblDocumentoDividaPercentValue.Text = _fornecedorDividaPercentDocumento.ToString() & "%"

        End If
    End Sub
    ''' <summary>
    ''' After the supplier grid is rebound, the row of _lastFornecedorId is reselected and its
    ''' documents are reloaded.
    ''' </summary>
    Private Sub DgvFornecedores_DataBindingComplete(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles DgvFornecedores.DataBindingComplete
        If _lastFornecedorId <= 0 Then
            Exit Sub
        End If

        For Each docRow As DataGridViewRow In DgvFornecedores.Rows
            Dim fornId As Long = 0

            ' A row whose Codigo does not convert ends the scan early.
            Try
                fornId = CLng(docRow.Cells("Codigo").Value)
            Catch ex As Exception
                Exit Sub
            End Try

            If fornId = _lastFornecedorId Then
                ' The current cell is placed on Codigo_Manual. The selection handler is then
                ' called directly, so the document list and totals follow the restored row, still
                ' subject to that handler's Transition-mode guard.
                DgvFornecedores.CurrentCell = DgvFornecedores.Rows(docRow.Index).Cells("Codigo_Manual")
                docRow.Selected = True
                DgvFornecedores_SelectionChanged(Nothing, Nothing)
            End If
        Next
    End Sub

#End Region

#End Region

End Class
