' Handles the user events of the automatic customer payments form: the toolbar buttons, the
' payment list filters, the payment grid and the customer selection panel. Most handlers first
' write a log line with the user, the time and the control name. They then read ids from grid
' cells and load model objects through _modelContext, and on any failure they log, warn and stop.
' The filter handlers keep the text, year and month in shared fields, so any one change reloads
' the payment table with all three. Behaviour depends on _formMode: Master shows the list, Detail
' shows one opened payment, and Transition is for picking a customer, whose selection fills the
' documents, the debt labels and the Compute button.
Imports BrirobexComponents
Imports System.ComponentModel
Imports System.Collections.Generic
Imports System.Data.OleDb
Imports BrirobexInternetServices
Imports Brirobex.Model

Partial Public Class Pagamentos_Automaticos_ClientesNew
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Toolbar"

    ''' <summary>
    ''' Sends the payment by email through _Envia_Pagamento_Email, but only after the licence check
    ''' passes.
    ''' </summary>
    Private Sub BtnToolbarEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnToolbarEmail.Click

        ' Val(CStr(...)) turns the check's result into a number, and any value of zero or more is
        ' treated as expired. A non-numeric string gives 0 under Val, so it also blocks the
        ' action.
        If Val(CStr(Verifica_Validade_Licensa())) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Call _Envia_Pagamento_Email()
    End Sub


    ''' <summary>
    ''' Logs the click and prints the current list through PrintFormMasterData.
    ''' </summary>
    Private Sub BtnToolbarPrintList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnToolbarPrintList.Click

        Call Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & BtnToolbarPrintList.Name)

        Call PrintFormMasterData()

    End Sub

    ''' <summary>
    ''' Logs the click, then opens MapaPagamentos as a child of Principal, passing "Clientes" as its
    ''' only argument.
    ''' </summary>
    Private Sub BtnToolbarReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnToolbarReport.Click

        Call Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & BtnToolbarReport.Name)

        ' call to the Principal Window function    
        Principal.AddChildFormArgs(GetType(MapaPagamentos), sender, New Object() {"Clientes"}, True, Nothing)
    End Sub

    ''' <summary>
    ''' Cancel has two exits that depend on the mode and on whether a payment object is loaded.
    ''' </summary>
    Private Sub BtnToolbarCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnToolbarCancel.Click

        Call Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & BtnToolbarCancel.Name)

        ' In Detail mode with no loaded payment, the form goes back to the customer-picking
        ' Transition state. Every other case clears the payment and returns to the Master list.
        If _formMode = FormModeEnum.Detail And IsNothing(_pagamentoAutoCliCb) Then
            _pagamentoAutoCliCb = Nothing
            ChangeFormMode(FormModeEnum.Transition, Nothing)
            Exit Sub
        End If

        _pagamentoAutoCliCb = Nothing
        ChangeFormMode(FormModeEnum.Master, Nothing)
    End Sub

#End Region

#Region "Filtros"

    ''' <summary>
    ''' Double-clicking the label empties the filter box, which raises TextChanged and reloads the
    ''' list without a text filter.
    ''' </summary>
    Private Sub LblPagamentosFind_DoubleClick(sender As Object, e As EventArgs) Handles LblPagamentosFind.DoubleClick

        Call Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - DClick: " & LblPagamentosFind.Name)

        TxtPagamentosFilter.Text = ""
    End Sub

    ''' <summary>
    ''' Returns until _modelContext is set, so no query runs before the model exists.
    ''' </summary>
    Private Sub TxtPagamentosFilter_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPagamentosFilter.TextChanged

        If IsNothing(_modelContext) Then
            Exit Sub
        End If

        ' The trimmed text is stored in a shared field so that the year and month handler can
        ' reuse it.
        _pagamentosFilterText = TxtPagamentosFilter.Text.Trim()

        ' The current year and month filters are passed along, so a text change keeps them. A
        ' Nothing result is the error signal, and in that case the grid keeps its previous rows.
        _pagamentoAutoCliCbDataTable = LoadPagamentos(_pagamentosFilterText, _pagamentosFilterAno, _pagamentosFilterMes)

        If IsNothing(_pagamentoAutoCliCbDataTable) Then

            Call Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler pagamentos!")

            BrirobexComponents.MessageBox.Show("Erro ao ler pagamentos!", Application.ProductName, _
                MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub
        End If

        ' Rebinding the grid lets DataBindingComplete reselect the last opened payment.
        LoadControlData(DgvPagamentos, Nothing)

    End Sub

    ''' <summary>
    ''' Shared by the month and year combos, so a change to either one reloads with both values.
    ''' </summary>
    Private Sub CmbPagamentosFilter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbPagamentosMesesFilter.SelectedIndexChanged, CmbPagamentosAnosFilter.SelectedIndexChanged

        If Not DgvPagamentos.Visible Then
            Exit Sub
        End If

        ' Both combos need a selection; a negative SelectedIndex means there is none yet.
        If CmbPagamentosAnosFilter.SelectedIndex < 0 Or CmbPagamentosMesesFilter.SelectedIndex < 0 Then
            Exit Sub
        End If

        ' _pagamentosFilterText stays Nothing until the text box handler has run, and until then a
        ' combo change does not query.
        If IsNothing(_pagamentosFilterText) Then
            Exit Sub
        End If

        ' The year is parsed from the item text, while the month is the combo's zero-based index.
        ' The entry order of the month combo therefore has to match what LoadPagamentos expects.
        _pagamentosFilterAno = CInt(CmbPagamentosAnosFilter.Items(CmbPagamentosAnosFilter.SelectedIndex))
        _pagamentosFilterMes = CmbPagamentosMesesFilter.SelectedIndex

        _pagamentoAutoCliCbDataTable = LoadPagamentos(_pagamentosFilterText, _pagamentosFilterAno, _pagamentosFilterMes)

        If IsNothing(_pagamentoAutoCliCbDataTable) Then

            Call Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler pagamentos!")

            BrirobexComponents.MessageBox.Show("Erro ao ler pagamentos!", Application.ProductName, _
                MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub
        End If

        LoadControlData(DgvPagamentos, Nothing)

    End Sub

#End Region

#Region "Pagamentos"

    ''' <summary>
    ''' Runs on every formatting event but recolours every row, not only the cell in e. This only
    ''' happens in Master mode.
    ''' </summary>
    Private Sub DgvPagamentos_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles DgvPagamentos.CellFormatting

        If _formMode <> FormModeEnum.Master Then
            Exit Sub
        End If

        For Each row As DataGridViewRow In DgvPagamentos.Rows
            Try
                ' Rows with PaymentStatus "A" get a pale red background.
                If row.Cells("PaymentStatus").Value = "A" Then
                    row.DefaultCellStyle.BackColor = Color.PaleVioletRed
                End If

                ' A discount above zero is shown in gold text. If CDec fails, the Catch ignores
                ' that row and the background set just before stays.
                If CDec(row.Cells("Desconto").Value) > 0 Then
                    row.Cells("Desconto").Style.ForeColor = Color.DarkGoldenrod
                End If
            Catch ex As Exception
            End Try
        Next

    End Sub

    ''' <summary>
    ''' Clicking the Codigo header sorts by the Codigo_Auto column instead. The direction comes from
    ''' the glyph: None or Descending gives Ascending, and Ascending gives Descending. This handler
    ''' does nothing for other headers.
    ''' </summary>
    Private Sub DgvPagamentos_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles DgvPagamentos.ColumnHeaderMouseClick

        If _formMode <> FormModeEnum.Master Then
            Exit Sub
        End If

        Dim column As DataGridViewColumn = DgvPagamentos.Columns(e.ColumnIndex)
        Dim sortColumn As DataGridViewColumn = DgvPagamentos.Columns("Codigo_Auto")

        If column.Name = "Codigo" Then
            Select Case column.HeaderCell.SortGlyphDirection
                Case SortOrder.None, SortOrder.Descending
                    DgvPagamentos.Sort(sortColumn, ListSortDirection.Ascending)
                    column.HeaderCell.SortGlyphDirection = SortOrder.Ascending
                Case SortOrder.Ascending
                    DgvPagamentos.Sort(sortColumn, ListSortDirection.Descending)
                    column.HeaderCell.SortGlyphDirection = SortOrder.Descending
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Opens the double-clicked payment in Detail mode. Clicks on the header row (index -1) and
    ''' clicks outside Master mode are ignored.
    ''' </summary>
    Private Sub DgvPagamentos_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DgvPagamentos.CellDoubleClick

        If _formMode <> FormModeEnum.Master OrElse e.RowIndex = -1 Then
            Exit Sub
        End If

        Call Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - DClick: " & DgvPagamentos.Name)

        Dim pagamentoId As Long = 0

        Try
            pagamentoId = CLng(DgvPagamentos.Rows(e.RowIndex).Cells("Codigo_Auto").Value)
        Catch ex As Exception

            Call Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter id de pagamento!")

            BrirobexComponents.MessageBox.Show("Erro ao obter id de pagamento!", Application.ProductName, _
                MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub
        End Try

        ' The payment object is built from the id and then filled by Refresh, which returns False
        ' when the read fails.
        _pagamentoAutoCliCb = New PagamentoAutoCliCbTable(_modelContext, pagamentoId, Nothing)

        If Not _pagamentoAutoCliCb.Refresh() Then

            Call Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler pagamento!")

            BrirobexComponents.MessageBox.Show("Erro ao ler pagamento!", Application.ProductName, _
                MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub
        End If

        ' Remembered so that DataBindingComplete can reselect this row when the list is rebound
        ' later.
        _lastPagamentoAutoCliCbId = pagamentoId

        ChangeFormMode(FormModeEnum.Detail, Nothing)

        ' The Return button starts disabled and is re-enabled below only when no devolução has
        ' been issued. If the list cannot be read, it stays disabled while Detail is already
        ' shown.
        BtnToolbarReturn.Enabled = False

        Dim devolucoesList As Dictionary(Of String, DocumentoCbTable) = _pagamentoAutoCliCb.GetDevolucoesList()

        If IsNothing(devolucoesList) Then
            BrirobexComponents.MessageBox.Show("Erro ao obter lista de devoluções do pagamento!", Application.ProductName, _
                MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim devolucoesEmitidas As New Dictionary(Of String, DocumentoCbTable)

        For Each devolucao As KeyValuePair(Of String, DocumentoCbTable) In devolucoesList
            ' An entry counts as issued when Emitir is true and its InvoiceStatus is not "A". For
            ' example, one entry with Emitir and status "A" plus one entry without Emitir gives
            ' zero issued, so Return is enabled.
            If devolucao.Value.Emitir And devolucao.Value.InvoiceStatus <> "A" Then
                devolucoesEmitidas.Add(devolucao.Key, devolucao.Value)
            End If
        Next

        If devolucoesEmitidas.Count = 0 Then
            BtnToolbarReturn.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' After each rebind, this handler finds the row whose Codigo_Auto equals the last opened
    ''' payment and makes it current. It does nothing while that id is 0 or less.
    ''' </summary>
    Private Sub DgvPagamentos_DataBindingComplete(ByVal sender As Object, ByVal e As DataGridViewBindingCompleteEventArgs) Handles DgvPagamentos.DataBindingComplete

        If _lastPagamentoAutoCliCbId <= 0 Then
            Exit Sub
        End If

        For Each row As DataGridViewRow In DgvPagamentos.Rows
            Dim rowId As Long = 0

            Try
                rowId = CLng(row.Cells("Codigo_Auto").Value)
            Catch ex As Exception
                ' The first row whose id cannot be converted ends the whole search, not just that
                ' row.
                Exit Sub
            End Try

            If rowId = _lastPagamentoAutoCliCbId Then
                ' Setting CurrentCell moves the grid's current row to the match. The loop does not
                ' stop there and checks the remaining rows too.
                DgvPagamentos.CurrentCell = DgvPagamentos.Rows(row.Index).Cells("Codigo")
                row.Selected = True
            End If
        Next

    End Sub

    ''' <summary>
    ''' Opens the attachment form modally in "Inserir" mode for the current row's payment, after the
    ''' same licence check as the email button.
    ''' </summary>
    Private Sub BtnPagamentosAnexoCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPagamentosAnexoCreate.Click

        If Val(CStr(Verifica_Validade_Licensa())) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Without a current row there is no payment id to attach to.
        If IsNothing(DgvPagamentos.CurrentRow) Then
            Exit Sub
        End If

        Call Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & BtnPagamentosAnexoCreate.Name)

        Dim pagamentoId As Long = 0

        Try
            pagamentoId = CLng(DgvPagamentos.CurrentRow.Cells("Codigo_Auto").Value)
        Catch ex As Exception

            Call Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter id de pagamento!")

            BrirobexComponents.MessageBox.Show("Erro ao obter id de pagamento!", Application.ProductName, _
                MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub
        End Try

        Dim frmImagens As New Imagens_Recebimentos("Inserir", CStr(pagamentoId))
        frmImagens.ShowDialog()

    End Sub

    ''' <summary>
    ''' Shows the attachments of the current row's payment. It needs no licence check and works from
    ''' the Master list.
    ''' </summary>
    Private Sub BtnPagamentosAnexoView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPagamentosAnexoView.Click

        If IsNothing(DgvPagamentos.CurrentRow) Then
            Exit Sub
        End If

        Call Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & BtnPagamentosAnexoView.Name)

        Dim pagamentoId As Long = 0
        Dim pagamento As PagamentoAutoCliCbTable
        Dim imagensList As Dictionary(Of String, ImagensRecebimentosTable)

        Try
            pagamentoId = CLng(DgvPagamentos.CurrentRow.Cells("Codigo_Auto").Value)
        Catch ex As Exception

            Call Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter id de pagamento!")

            BrirobexComponents.MessageBox.Show("Erro ao obter id de pagamento!", Application.ProductName, _
                MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub
        End Try

        ' The payment is reloaded fresh instead of reusing _pagamentoAutoCliCb, so this does not
        ' depend on Detail mode.
        pagamento = New PagamentoAutoCliCbTable(_modelContext, pagamentoId, Nothing)

        If Not pagamento.Refresh() Then

            Call Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler pagamento!")

            BrirobexComponents.MessageBox.Show("Erro ao ler pagamento!", Application.ProductName, _
                MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub
        End If

        imagensList = pagamento.GetImagensRecebimentosList()

        If IsNothing(imagensList) Then

            Call Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler imagens!")

            BrirobexComponents.MessageBox.Show("Erro ao ler imagens!", Application.ProductName, _
                MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub
        End If

        ' When there are no attachments, an information message is shown instead of opening an
        ' empty viewer.
        If imagensList.Count = 0 Then
            BrirobexComponents.MessageBox.Show("Este documento não tem ficheiros anexados!", Application.ProductName, _
                MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Opened as a child of Principal in "Consulta" mode, with the id passed as a string.
        Principal.AddChildFormArgs(GetType(Imagens_Recebimentos), sender, New Object() {"Consulta", pagamentoId.ToString()}, True, Nothing)

    End Sub

#End Region

#Region "Clientes"

    ''' <summary>
    ''' Clearing the customer search box raises TextChanged, which reloads the full customer list.
    ''' </summary>
    Private Sub LblClientesFind_DoubleClick(sender As Object, e As EventArgs) Handles LblClientesFind.DoubleClick

        Call Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - DClick: " & LblClientesFind.Name)

        TxtClientesFind.Text = ""
    End Sub

    ''' <summary>
    ''' Reloads the customer grid from the trimmed text. A Nothing table is the error signal, as
    ''' with the payments.
    ''' </summary>
    Private Sub TxtClientesFind_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtClientesFind.TextChanged

        If IsNothing(_modelContext) Then
            Exit Sub
        End If

        _clientesFilterText = TxtClientesFind.Text.Trim()

        _clientesDataTable = LoadClientes(_clientesFilterText)

        If IsNothing(_clientesDataTable) Then

            Call Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler clientes!")

            BrirobexComponents.MessageBox.Show("Erro ao ler clientes!", Application.ProductName, _
                MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub
        End If

        LoadControlData(DgvClientes, Nothing)

    End Sub

    ''' <summary>
    ''' Double-clicking a customer acts like pressing Compute, but only in Transition mode and only
    ''' while Compute is enabled.
    ''' </summary>
    Private Sub DgvClientes_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DgvClientes.CellDoubleClick

        ' Compute is enabled only after SelectionChanged has loaded a customer who has at least
        ' one pending document. This guard therefore stops a double-click on a customer that has
        ' not loaded.
        If _formMode <> FormModeEnum.Transition OrElse Not BtnToolbarCompute.Enabled Then
            Exit Sub
        End If

        Call Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - DClick: " & DgvClientes.Name)

        BtnToolbarCompute_Click(Nothing, Nothing)

    End Sub

    Private Sub DgvClientes_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DgvClientes.SelectionChanged

        If _formMode <> FormModeEnum.Transition OrElse IsNothing(DgvClientes.CurrentRow) Then
            Exit Sub
        End If

        ' Compute is disabled first, so any failed step below leaves it off until a later
        ' selection succeeds.
        BtnToolbarCompute.Enabled = False

        Dim clienteId As Long = 0

        Try
            clienteId = CLng(DgvClientes.CurrentRow.Cells("Codigo").Value)
        Catch ex As Exception

            Call Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler id de cliente!")

            BrirobexComponents.MessageBox.Show("Erro ao ler id de cliente!", Application.ProductName, _
                MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub
        End Try

        ' The chosen customer is loaded and kept in _cliente for the later steps and for Compute.
        _cliente = LoadCliente(clienteId)

        If IsNothing(_cliente) Then

            Call Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler cliente!")

            BrirobexComponents.MessageBox.Show("Erro ao ler cliente!", Application.ProductName, _
                MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub
        End If

        ' The customer's unsettled documents are kept in a shared field, and a Nothing result
        ' means the read failed.
        _documentoCbPorLiquidarList = _cliente.GetDocumentoCbPorLiquidarList()

        If IsNothing(_documentoCbPorLiquidarList) Then

            Call Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler documentos por liquidar de cliente!")

            BrirobexComponents.MessageBox.Show("Erro ao ler documentos por liquidar de cliente!", Application.ProductName, _
                MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub
        End If

        ' GetCredito signals an error with -1, so a credit of exactly -1 cannot be told apart from
        ' a failure.
        _clienteCredito = CDec(_cliente.GetCredito())

        If _clienteCredito = -1 Then

            Call Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler crédito de cliente!")

            BrirobexComponents.MessageBox.Show("Erro ao ler crédito de cliente!", Application.ProductName, _
                MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub
        End If

        ' The document grid is bound first, and only then is _clienteDivida rounded and shown.
        LoadControlData(DgvClienteDocumentos, Nothing)

        ' The debt is rounded half away from zero to two decimals, so 10.125 becomes 10.13 and is
        ' shown as "10.13".
        _clienteDivida = Math.Round(_clienteDivida, 2, MidpointRounding.AwayFromZero)
        LblClienteDividaValue.Text = Format(_clienteDivida, "0.00")

        ' A customer whose document grid has no rows cannot be computed.
        BtnToolbarCompute.Enabled = DgvClienteDocumentos.Rows.Count > 0

    End Sub

    ''' <summary>
    ''' Recomputes the pending total of the selected documents and its share of the customer's total
    ''' debt. This only happens in Transition mode.
    ''' </summary>
    Private Sub DgvClienteDocumentos_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DgvClienteDocumentos.SelectionChanged

        If _formMode <> FormModeEnum.Transition Then
            Exit Sub
        End If

        ' The totals and labels are reset first, so an empty grid or an empty selection shows 0.00
        ' and 0%.
        _clienteDividaDocumento = 0
        _clienteDividaPercentDocumento = 0

        LblDocumentoDividaValue.Text = Format(0.0, "0.00")
        LblDocumentoDividaPercentValue.Text = "0%"

        If DgvClienteDocumentos.Rows.Count = 0 Then
            Exit Sub
        End If

        For Each row As DataGridViewRow In DgvClienteDocumentos.Rows
            If row.Selected Then
                ' Only the selected rows add their VPendente value to the total.
                _clienteDividaDocumento += row.Cells("VPendente").Value
            End If
        Next

        _clienteDividaDocumento = Math.Round(_clienteDividaDocumento, 2, MidpointRounding.AwayFromZero)
        ' A debt of zero gives 0% and avoids dividing by zero. Otherwise the share is rounded to
        ' three decimals: 10.00 selected of 30.00 gives 33.333, shown as "33.333%".
        _clienteDividaPercentDocumento = If(CDbl(_clienteDivida) = 0, 0, CDbl(Math.Round(_clienteDividaDocumento * 100 / _clienteDivida, 3, MidpointRounding.AwayFromZero)))

        LblDocumentoDividaValue.Text = Format(_clienteDividaDocumento, "0.00")
        LblDocumentoDividaPercentValue.Text = _clienteDividaPercentDocumento.ToString() & "%"

    End Sub

#End Region

End Class
