' Maintains a client's grouped external codes: each header holds a code, description, optional
' target amount, optional extra service product and active flag, and its body lines each link one
' of the client's external codes with a quantity. When the form is first shown, it opens the
' database context and loads the client, the service products, the client's external codes and the
' header grid, closing the form if any of these loads fails. In master mode a double-click loads a
' header and its lines into the detail panel; in Pick mode the double-click instead closes the
' form with OK and leaves the loaded header in the fields. While editing, the composition lives
' only in LstExternalCodes as "quantity | code | price" text with the external code ID as item
' data, which SumExternalCodesAmount and BtnSave_Click parse back. Save and Remove run in one
' transaction on the shared _modelContext and refuse to change the composition once Documento_Ln
' rows reference the header.
Imports Brirobex.Model

Public Class FrmGroupedExternalCodes
    ''' <summary>
    ''' Holds the integer client ID as text; LoadHeaderListData binds it to a BigInt parameter and
    ''' LoadClient passes it to ClientesTable.
    ''' </summary>
    Private _clientID As String = Nothing
    ''' <summary>
    ''' "Pick" turns the form into a selector (active headers only, editable quantity column, closes
    ''' on double-click); any other value gives the maintenance behaviour.
    ''' </summary>
    Private _mode As String = Nothing
    Private _client As ClientesTable = Nothing
    Private _groupedExternalCodeHeader As GroupedExternalCodeHeaderTable = Nothing
    ''' <summary>
    ''' Lines of the header being edited, as returned by GetLines; reloaded from the database on
    ''' double-click, before Remove deletes, and again in the middle of Save.
    ''' </summary>
    Private _groupedExternalCodeBodyList As Dictionary(Of String, GroupedExternalCodeBodyTable) = Nothing
    Private _serviceProducts As Dictionary(Of String, ProdutosTable) = Nothing
    ''' <summary>
    ''' Replaced on every TxtExternalCodeFind change; DgvMain_CellDoubleClick and
    ''' LstExternalCodesAvailable_MouseDoubleClick look prices up in it by external code ID.
    ''' </summary>
    Private _externalCodesList As Dictionary(Of String, CodigosExternosClienteCbTable) = Nothing
    Private _headerListDataTable As DataTable = Nothing
    ''' <summary>
    ''' Created in Load, opened in Shown and closed in FormClosed; every query, save and transaction
    ''' in the form goes through this one context.
    ''' </summary>
    Private _modelContext As ModelContext = Nothing
    ''' <summary>
    ''' Drives which panel and buttons are visible; only Master mode reacts to grid double-clicks,
    ''' and BtnCancel_Click closes the form only when in Master mode.
    ''' </summary>
    Private _formMode As FormModeEnum = FormModeEnum.Master
    Enum FormModeEnum
        Master
        Detail
    End Enum

    ''' <summary>
    ''' Stores the arguments and resets state; InitializeComponent has to run before
    ''' CaptionedClientSize.Keep and Editable touch the controls.
    ''' </summary>
    Public Sub New(ByVal clientID As Integer, ByVal mode As String)
        ' The Integer argument is converted implicitly to the String field.
        _clientID = clientID
        _mode = mode

        _groupedExternalCodeHeader = Nothing
        _groupedExternalCodeBodyList = Nothing
        _headerListDataTable = Nothing
        _modelContext = Nothing
        _formMode = FormModeEnum.Master

        InitializeComponent()
        CaptionedClientSize.Keep(Me)
        ' Pick mode makes the grid editable: see ReadOnlyGridColumns.
        Editable(DgvMain)
    End Sub

    ''' <summary>
    ''' Only creates the context; opening it is left to Shown, where a failure can show a message
    ''' and close the form.
    ''' </summary>
    Private Sub FrmGroupedExternalCodes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ToolStripTextBoxes.Widen(Me)
        _modelContext = New ModelContext(My.Settings.BrirobexConnectionString)
    End Sub

    ''' <summary>
    ''' Load order matters: LoadExternalCodesList reads _client, so the client has to be loaded
    ''' first, and the header grid is bound last, after the column setup for the mode.
    ''' </summary>
    Private Sub FrmGroupedExternalCodes_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Switches to master mode first so the grid panel and the search box are active while the
        ' data loads.
        ChangeFormMode(FormModeEnum.Master)

        If _modelContext.Open() = False Then
            BrirobexComponents.MessageBox.Show("Erro Inesperado ao aceder a base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
            Exit Sub
        End If

        _client = LoadClient()
        If IsNothing(_client) = True Then
            BrirobexComponents.MessageBox.Show("Erro inesperado ao ler dados de cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
            Exit Sub
        End If

        _serviceProducts = LoadServiceProductList()
        If IsNothing(_serviceProducts) = True Then
            BrirobexComponents.MessageBox.Show("Erro inesperado ao ler serviços (tabela de produtos)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
            Exit Sub
        Else
            With CmbExtraServiceProduct
                ' Key is bound as ValueMember, so SelectedValue is the product's Cod_Auto;
                ' BtnSave_Click reads it and clearing sets it to 0.
                .DataSource = EntityContext(Of ProdutosTable).KeyValueDataSource(_serviceProducts, "Cod_Auto", "Codigo", True)
                .DisplayMember = "Value"
                .ValueMember = "Key"
            End With
        End If

        _externalCodesList = LoadExternalCodesList()
        If IsNothing(_externalCodesList) = True Then
            BrirobexComponents.MessageBox.Show("Erro inesperado ao ler códigos externos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
            Exit Sub
        Else
            With LstExternalCodesAvailable
                ' SelectedValue becomes the external code's Cod_Auto, which is what list entries
                ' store as ItemData.
                .DataSource = EntityContext(Of CodigosExternosClienteCbTable).KeyValueDataSource(_externalCodesList, "Cod_Auto", "Cod_Externo", True)
                .DisplayMember = "Value"
                .ValueMember = "Key"
            End With
        End If

        _headerListDataTable = LoadHeaderListData()
        If IsNothing(_headerListDataTable) = True Then
            BrirobexComponents.MessageBox.Show("Erro inesperado ao ler códigos externos agrupados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
            Exit Sub
        End If

        ' Parsed as (_mode = "Pick") = True; in Pick mode the quantity column is shown and the
        ' grid accepts edits, otherwise it is hidden and read-only.
        If _mode = "Pick" = True Then
            DgvMain.Columns("DgcQuantity").Visible = True
            DgvMain.ReadOnly = False
        Else
            DgvMain.Columns("DgcQuantity").Visible = False
            DgvMain.ReadOnly = True
        End If
        DgvMain.DataSource = _headerListDataTable
    End Sub

    Private Sub FrmGroupedExternalCodes_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        _modelContext.Close()
    End Sub

    ''' <summary>
    ''' Reads the client row by _clientID; a failed Refresh gives Nothing, which Shown treats as
    ''' fatal.
    ''' </summary>
    Private Function LoadClient() As ClientesTable
        Dim client As New ClientesTable(_modelContext, _clientID, Nothing)

        If client.Refresh() = False Then
            Return Nothing
        Else
            Return client
        End If
    End Function

    ''' <summary>
    ''' Lists products whose Tipo is "S", ordered by Codigo; the combo shows these as extra service
    ''' choices.
    ''' </summary>
    Private Function LoadServiceProductList() As Dictionary(Of String, ProdutosTable)
        Dim serviceProductContext = New EntityContext(Of ProdutosTable)(_modelContext, New ProdutosTable(_modelContext, Nothing, Nothing))

        Dim criteriaList As New Dictionary(Of String, Object)
        criteriaList.Add("Tipo", "S")

        Dim orderByList As New Dictionary(Of String, String)
        orderByList.Add("Codigo", "ASC")

        Return serviceProductContext.List(criteriaList, orderByList, Nothing)
    End Function

    ''' <summary>
    ''' Gives Nothing when no client is loaded, its EntityId is not positive or its EntityId2 is
    ''' blank; each caller then closes the form.
    ''' </summary>
    Private Function LoadExternalCodesList() As Dictionary(Of String, CodigosExternosClienteCbTable)
        If IsNothing(_client) = True Then Return Nothing
        If IsNothing(_client.EntityId) = True Or IsNothing(_client.EntityId2) = True Then Return Nothing
        If _client.EntityId <= 0 Or _client.EntityId2.ToString.Trim.Length = 0 Then Return Nothing

        Dim externalCodeCbClientContext = New EntityContext(Of CodigosExternosClienteCbTable)(_modelContext, New CodigosExternosClienteCbTable(_modelContext, Nothing, Nothing))

        Dim criteriaList As New Dictionary(Of String, Object)
        ' Filters by EntityId2, the client's code, not by the numeric EntityId.
        criteriaList.Add("Cod_Cliente", _client.EntityId2)
        ' Wraps the trimmed search text as a LIKE pattern, so "AB" becomes "%AB%" and blank text
        ' becomes "%%".
        criteriaList.Add("Cod_Externo", "%" & TxtExternalCodeFind.Text.Trim & "%")

        Dim orderByList As New Dictionary(Of String, String)
        orderByList.Add("Cod_Externo", "ASC")

        Return externalCodeCbClientContext.List(criteriaList, orderByList, Nothing)
    End Function

    ''' <summary>
    ''' Needs a header with both EntityId and Code; a header made by BtnCreate_Click has no EntityId
    ''' yet and yields Nothing.
    ''' </summary>
    Private Function LoadBodyList() As Dictionary(Of String, GroupedExternalCodeBodyTable)
        If IsNothing(_groupedExternalCodeHeader) = True Then Return Nothing
        If IsNothing(_groupedExternalCodeHeader.EntityId) = True Or IsNothing(_groupedExternalCodeHeader.Code) = True Then Return Nothing

        Return _groupedExternalCodeHeader.GetLines
    End Function

    ''' <summary>
    ''' Both queries filter by client and match the search text against Code or Description; Pick
    ''' mode also keeps only active headers. Gives Nothing when the reader reports failure.
    ''' </summary>
    Private Function LoadHeaderListData() As DataTable
        Dim isSuccess As Boolean
        Dim headerListData As DataTable
        Dim sqlParameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        Dim sqlQuery As String = Nothing
        If _mode = "Pick" = True Then
            sqlQuery = "SELECT ID, Code, Description, Amount" &
                        " FROM GroupedExternalCodeHeader" &
                        " WHERE (IsActive = 1 AND ClientID = @ClientID)" &
                        " AND (Code LIKE @SearchText OR Description LIKE @SearchText)" &
                        " ORDER BY Code"
        Else
            sqlQuery = "SELECT ID, Code, Description, Amount" &
                            " FROM GroupedExternalCodeHeader" &
                            " WHERE (ClientID = @ClientID)" &
                            " AND (Code LIKE @SearchText OR Description LIKE @SearchText)" &
                            " ORDER BY Code"
        End If
        sqlParameters.Add(New SqlClient.SqlParameter("@ClientID", SqlDbType.BigInt), _clientID)
        ' Typing "10" searches for "%10%" in both Code and Description.
        sqlParameters.Add(New SqlClient.SqlParameter("@SearchText", SqlDbType.NVarChar, 255), "%" & TxtFind.Text.Trim & "%")
        headerListData = _modelContext.ExecuteReader(sqlQuery, sqlParameters, isSuccess)
        If isSuccess = False Then
            Return Nothing
        Else
            Return headerListData
        End If
    End Function

    ''' <summary>
    ''' Counts Documento_Ln rows pointing at the current header and returns -1 when the query fails;
    ''' every caller treats -1 the same as "in use". Needs _groupedExternalCodeHeader to be set.
    ''' </summary>
    Private Function IsGroupedExternalCodeUsed() As Integer
        Dim isSuccess As Boolean
        Dim usageCount As Integer
        Dim sqlParameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        Dim sqlQuery = "SELECT COUNT(*) FROM Documento_Ln" &
                        " WHERE GroupedExternalCodeHeaderId = @GroupedExternalCodeHeaderId"
        sqlParameters.Add(New SqlClient.SqlParameter("@GroupedExternalCodeHeaderId", SqlDbType.Int), _groupedExternalCodeHeader.EntityId)
        usageCount = CInt(_modelContext.ExecuteScalar(sqlQuery, sqlParameters, isSuccess))
        If isSuccess = False Then
            Return -1
        Else
            Return usageCount
        End If
    End Function

    ''' <summary>
    ''' Detail mode reads _groupedExternalCodeHeader, so callers set it before switching to Detail.
    ''' </summary>
    Private Sub ChangeFormMode(ByVal formMode As FormModeEnum, Optional ByVal parameters As Dictionary(Of String, Object) = Nothing)
        _formMode = formMode

        Select Case _formMode
            Case FormModeEnum.Master
                PnlDetail.Visible = False
                PnlMaster.Visible = True
                BtnCreate.Visible = True
                BtnRemove.Visible = False
                BtnSave.Visible = False
                BtnCancel.Visible = True

                TxtFind.Focus()
            Case FormModeEnum.Detail
                PnlMaster.Visible = False
                PnlDetail.Visible = True
                BtnCreate.Visible = False

                ' A header without EntityId is new: the code can be typed and the composition is
                ' editable, and Remove stays hidden.
                If IsNothing(_groupedExternalCodeHeader.EntityId) = True Then
                    BtnRemove.Visible = False

                    TxtCode.Enabled = True
                    LstExternalCodes.Enabled = True
                    LstExternalCodesAvailable.Enabled = True
                    TxtExternalCodeFind.Enabled = True

                    TxtCode.Focus()
                Else
                    BtnRemove.Visible = True

                    ' A stored header's code is locked here; after saving, BtnSave_Click also
                    ' copies Code into EntityId2.
                    TxtCode.Enabled = False

                    Dim usageCounter = IsGroupedExternalCodeUsed()
                    ' -1 (query failed) or any use count locks the composition lists, while
                    ' description, amount and flags stay editable.
                    If usageCounter = -1 Or usageCounter > 0 = True Then
                        LstExternalCodes.Enabled = False
                        LstExternalCodesAvailable.Enabled = False
                        TxtExternalCodeFind.Enabled = False
                    Else
                        LstExternalCodes.Enabled = True
                        LstExternalCodesAvailable.Enabled = True
                        TxtExternalCodeFind.Enabled = True
                    End If

                    TxtDescription.Focus()
                End If

                BtnSave.Visible = True
                BtnCancel.Visible = True
        End Select
    End Sub

    Private Sub TxtFind_Enter(sender As Object, e As EventArgs) Handles TxtFind.Enter
        TxtFind.BackColor = Color.Yellow
    End Sub

    Private Sub TxtFind_Leave(sender As Object, e As EventArgs) Handles TxtFind.Leave
        TxtFind.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Re-queries the header grid on every keystroke in TxtFind; a failed reload closes the form.
    ''' </summary>
    Private Sub TxtFind_TextChanged(sender As Object, e As EventArgs) Handles TxtFind.TextChanged
        ' Removes the first row once per row counted at the start, which empties the grid before
        ' rebinding.
        For rowCounter = 0 To DgvMain.Rows.Count - 1
            DgvMain.Rows.RemoveAt(0)
        Next

        _headerListDataTable = Nothing

        _headerListDataTable = LoadHeaderListData()
        If IsNothing(_headerListDataTable) = True Then
            BrirobexComponents.MessageBox.Show("Erro Inesperado ao ler trabalhos compostos da base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
            Exit Sub
        End If

        DgvMain.DataSource = _headerListDataTable

        ' Stops one row short, skipping the grid's last row, which is the new-row placeholder when
        ' the grid allows adding rows, and gives each header a default quantity of 1.
        For rowCounter = 0 To DgvMain.Rows.Count - 2
            DgvMain.Rows(rowCounter).Cells("DgcQuantity").Value = 1
        Next rowCounter
    End Sub

    Private Sub DgvMain_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvMain.CellDoubleClick
        If _formMode = FormModeEnum.Master Then
            ' A row index of -1 is the column header row.
            If e.RowIndex = -1 Then Exit Sub

            Dim groupedExternalCodeHeaderID As Long = 0
            Try
                ' Reading and converting DgcID can throw, for example on a row without an ID; the
                ' error is logged with user and time, then shown.
                groupedExternalCodeHeaderID = DgvMain.Rows(e.RowIndex).Cells("DgcID").Value
            Catch ex As Exception
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter id de código externo agrupado!")
                BrirobexComponents.MessageBox.Show("Erro ao obter id de código externo agrupado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End Try

            ' Loads the header by ID, then its lines; either failure leaves the form in master
            ' mode.
            _groupedExternalCodeHeader = New GroupedExternalCodeHeaderTable(_modelContext, groupedExternalCodeHeaderID, Nothing)
            If _groupedExternalCodeHeader.Refresh() = False Then
                BrirobexComponents.MessageBox.Show("Erro ao ler código externo agrupado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            _groupedExternalCodeBodyList = LoadBodyList()
            If IsNothing(_groupedExternalCodeBodyList) = True Then
                BrirobexComponents.MessageBox.Show("Erro ao ler linhas de código externo agrupado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' Only checks that a positive extra product ID still reads from the database; the
            ' product itself is not used afterwards.
            If IsNothing(_groupedExternalCodeHeader.ExtraServiceProductID) = False AndAlso IsNumeric(_groupedExternalCodeHeader.ExtraServiceProductID) = True Then
                If _groupedExternalCodeHeader.ExtraServiceProductID > 0 Then
                    Dim extraProduct As New ProdutosTable(_modelContext, _groupedExternalCodeHeader.ExtraServiceProductID, Nothing)
                    If extraProduct.Refresh = False Then
                        BrirobexComponents.MessageBox.Show("Erro ao ler serviço extra!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                End If
            End If

            LblID.Text = _groupedExternalCodeHeader.ID
            TxtCode.Text = _groupedExternalCodeHeader.Code
            TxtDescription.Text = _groupedExternalCodeHeader.Description
            ChkHasAmount.Checked = _groupedExternalCodeHeader.HasAmount
            ' No extra product maps to 0, the same value BtnCreate_Click and BtnCancel_Click use
            ' to clear the combo.
            CmbExtraServiceProduct.SelectedValue = If(IsNothing(_groupedExternalCodeHeader.ExtraServiceProductID) = True, 0, _groupedExternalCodeHeader.ExtraServiceProductID)
            ChkIsActive.Checked = _groupedExternalCodeHeader.IsActive
            TxtAmount.Text = _groupedExternalCodeHeader.Amount

            LblCreated.Text = _groupedExternalCodeHeader.CreatedBy & " - " & _groupedExternalCodeHeader.CreatedAt.ToString("yyyy-MM-dd HH:mm:ss")
            LblModified.Text = String.Empty
            ' The modified label is filled only when both the user and the timestamp are present.
            If IsNothing(_groupedExternalCodeHeader.UpdatedBy) = False And IsNothing(_groupedExternalCodeHeader.UpdatedAt) = False Then
                LblModified.Text = _groupedExternalCodeHeader.UpdatedBy & " - " & _groupedExternalCodeHeader.UpdatedAt.Value.ToString("yyyy-MM-dd HH:mm:ss")
            End If

            ' Items are appended; the list is empty on entry because it starts empty and
            ' BtnCancel_Click clears it before returning to master. Each row is quantity
            ' right-aligned in 10, code padded to 30 and price right-aligned in 10, e.g. quantity
            ' 2, code "AB", price 5.5 gives "         2 | AB… |        5.5", with the external
            ' code ID as ItemData.
            For Each groupedExternalCodeBody In _groupedExternalCodeBodyList
                ' Shows "---" when the external code has no manual price or is not in
                ' _externalCodesList, which holds only codes matching the current
                ' TxtExternalCodeFind filter.
                LstExternalCodes.Items.Add(New Microsoft.VisualBasic.Compatibility.VB6.ListBoxItem(groupedExternalCodeBody.Value.Quantity.ToString.PadLeft(10, " ") & " | " & groupedExternalCodeBody.Value.ExternalCodeCode.PadRight(30, " ") & " | " & If(_externalCodesList.ContainsKey(groupedExternalCodeBody.Value.ExternalCodeID) = False OrElse IsNothing(_externalCodesList(groupedExternalCodeBody.Value.ExternalCodeID).Preco_Manual) = True, "---", _externalCodesList(groupedExternalCodeBody.Value.ExternalCodeID).Preco_Manual).ToString.PadLeft(10, " "), groupedExternalCodeBody.Value.ExternalCodeID))
            Next
            SumExternalCodesAmount()

            ' In Pick mode the form closes with OK, with the header and lines still held in the
            ' fields; otherwise it opens the detail panel.
            If _mode = "Pick" = True Then
                Me.DialogResult = DialogResult.OK
                Me.Close()
            Else
                ChangeFormMode(FormModeEnum.Detail)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Code is stored upper-case once the box loses focus after validating.
    ''' </summary>
    Private Sub TxtCode_Validated(sender As Object, e As EventArgs) Handles TxtCode.Validated
        TxtCode.Text = TxtCode.Text.ToUpper
    End Sub

    ''' <summary>
    ''' Each guard drops a double-click that hit no usable item, including keys of zero or below.
    ''' </summary>
    Private Sub LstExternalCodesAvailable_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles LstExternalCodesAvailable.MouseDoubleClick
        If LstExternalCodesAvailable.Items.Count = 0 Then Exit Sub
        If IsNothing(LstExternalCodesAvailable.SelectedValue) = True Then Exit Sub
        If LstExternalCodesAvailable.SelectedValue.ToString.Trim.Length = 0 Then Exit Sub
        If LstExternalCodesAvailable.SelectedValue <= 0 Then Exit Sub
        If IsNothing(LstExternalCodesAvailable.SelectedItem) = True Then Exit Sub
        If IsNothing(LstExternalCodesAvailable.GetItemText(LstExternalCodesAvailable.SelectedItem)) = True Then Exit Sub
        If LstExternalCodesAvailable.GetItemText(LstExternalCodesAvailable.SelectedItem).Trim.Length = 0 Then Exit Sub

        ' Each external code may appear only once in the composition; a second double-click on the
        ' same code does nothing.
        For Each selectedItem As Microsoft.VisualBasic.Compatibility.VB6.ListBoxItem In LstExternalCodes.Items
            If selectedItem.ItemData = LstExternalCodesAvailable.SelectedValue Then Exit Sub
        Next

        ' A new entry starts at quantity 1 and carries the external code ID as ItemData. Entries
        ' loaded in DgvMain_CellDoubleClick carry their line's external code ID as well.
        LstExternalCodes.Items.Add(New Microsoft.VisualBasic.Compatibility.VB6.ListBoxItem("1".PadLeft(10, " ") & " | " & LstExternalCodesAvailable.GetItemText(LstExternalCodesAvailable.SelectedItem).PadRight(30, " ") & " | " & If(IsNothing(_externalCodesList(LstExternalCodesAvailable.SelectedValue).Preco_Manual) = True, "---", _externalCodesList(LstExternalCodesAvailable.SelectedValue).Preco_Manual.ToString).PadLeft(10, " "), LstExternalCodesAvailable.SelectedValue))
        SumExternalCodesAmount()
    End Sub

    ''' <summary>
    ''' Removes the selected entry and recomputes the total; Save later deletes the stored line that
    ''' no longer has a matching entry.
    ''' </summary>
    Private Sub LstExternalCodes_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles LstExternalCodes.MouseDoubleClick
        If LstExternalCodes.Items.Count = 0 Then Exit Sub
        If IsNothing(LstExternalCodes.SelectedItem) = True Then Exit Sub
        If IsNothing(LstExternalCodes.GetItemText(LstExternalCodes.SelectedItem)) = True Then Exit Sub
        If LstExternalCodes.GetItemText(LstExternalCodes.SelectedItem).Trim.Length = 0 Then Exit Sub

        LstExternalCodes.Items.Remove(LstExternalCodes.SelectedItem)
        SumExternalCodesAmount()
    End Sub

    Private Sub BtnCreate_Click(sender As Object, e As EventArgs) Handles BtnCreate.Click
        ' Any value of zero or more from Verifica_Validade_Licensa blocks the action; Remove and
        ' Save use the same check.
        If Val(Funcoes_Partilhadas.Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        LblID.Text = String.Empty
        TxtCode.Text = String.Empty
        TxtDescription.Text = String.Empty
        ChkHasAmount.Checked = False
        ' Clears both the bound selection and any typed text in the combo.
        CmbExtraServiceProduct.SelectedValue = 0 : CmbExtraServiceProduct.SelectedText = String.Empty
        ChkIsActive.Checked = True
        TxtAmount.Text = String.Empty
        LstExternalCodes.Items.Clear()
        SumExternalCodesAmount()

        ' A header without an ID plus an empty line list means Save will insert the header and add
        ' every list entry as a new line.
        _groupedExternalCodeHeader = New GroupedExternalCodeHeaderTable(_modelContext, Nothing, Nothing)
        _groupedExternalCodeHeader.Init()
        _groupedExternalCodeBodyList = New Dictionary(Of String, GroupedExternalCodeBodyTable)

        ChangeFormMode(FormModeEnum.Detail)
    End Sub

    ''' <summary>
    ''' Runs in one transaction: usage check, line deletes, header delete, commit; any failure rolls
    ''' back and leaves the form in detail mode.
    ''' </summary>
    Private Sub BtnRemove_Click(sender As Object, e As EventArgs) Handles BtnRemove.Click
        If Val(Funcoes_Partilhadas.Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If _modelContext.BeginTransaction() = False Then
            BrirobexComponents.MessageBox.Show("Erro ao iniciar transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' A header referenced by any document line, or whose usage cannot be read, is never
        ' deleted.
        Dim usageCounter = IsGroupedExternalCodeUsed()
        If usageCounter = -1 Or usageCounter > 0 = True Then
            _modelContext.RollbackTransaction()
            BrirobexComponents.MessageBox.Show("O código já foi usado e não pode ser eliminado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Reloads the lines from the database so every stored line is deleted, not only the ones
        ' held in memory.
        _groupedExternalCodeBodyList = LoadBodyList()
        If IsNothing(_groupedExternalCodeBodyList) = True Then
            _modelContext.RollbackTransaction()
            BrirobexComponents.MessageBox.Show("Erro ao carregar códigos externos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' Lines are deleted before the header they belong to.
        For Each groupedExternalCodeBody In _groupedExternalCodeBodyList
            If groupedExternalCodeBody.Value.Delete = False Then
                _modelContext.RollbackTransaction()
                BrirobexComponents.MessageBox.Show("Erro ao eliminar código externo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        Next

        If _groupedExternalCodeHeader.Delete = False Then
            _modelContext.RollbackTransaction()
            BrirobexComponents.MessageBox.Show("Erro ao eliminar código externo agrupado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If _modelContext.CommitTransaction() = False Then
            _modelContext.RollbackTransaction()
            BrirobexComponents.MessageBox.Show("Erro ao submeter transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        BrirobexComponents.MessageBox.Show("Código externo agrupado eliminado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        ' In Detail mode BtnCancel_Click does not close the form; it clears the panel, returns to
        ' master and reloads the grid.
        BtnCancel_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Order: license, transaction, server date, extra product, header save, usage count, delete
    ''' removed lines, reload lines, update or add lines, commit. Any failure rolls back the whole
    ''' save and keeps the detail panel open.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        If Val(Funcoes_Partilhadas.Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If _modelContext.BeginTransaction() = False Then
            BrirobexComponents.MessageBox.Show("Erro ao iniciar transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' GetDate supplies the server time; a missing value falls back to MinValue, which aborts
        ' the save.
        Dim saveDate As DateTime = If(_groupedExternalCodeHeader.GetDate(), DateTime.MinValue)
        If saveDate = DateTime.MinValue Then
            _modelContext.RollbackTransaction()
            BrirobexComponents.MessageBox.Show("Erro ao obter data de servidor para gravar código externo agrupado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim extraServiceProduct As ProdutosTable = Nothing
        ' Only a numeric selection above 0 is treated as an extra product, and it has to read back
        ' before it is linked.
        If IsNothing(CmbExtraServiceProduct.SelectedValue) = False Then
            If IsNumeric(CmbExtraServiceProduct.SelectedValue) = True Then
                If CmbExtraServiceProduct.SelectedValue > 0 Then
                    extraServiceProduct = New ProdutosTable(_modelContext, CmbExtraServiceProduct.SelectedValue, Nothing)
                    If extraServiceProduct.Refresh = False Then
                        _modelContext.RollbackTransaction()
                        BrirobexComponents.MessageBox.Show("Erro ao ler serviço extra!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                End If
            End If
        End If

        With _groupedExternalCodeHeader
            .Code = TxtCode.Text.Trim
            ' ClientID takes the client's numeric EntityId and ClientCode its EntityId2.
            .ClientID = _client.EntityId
            .ClientCode = _client.EntityId2
            .Description = TxtDescription.Text.Trim
            If IsNothing(extraServiceProduct) = True Then
                .ExtraServiceProductID = Nothing
                .ExtraServiceProductCode = Nothing
            Else
                .ExtraServiceProductID = CmbExtraServiceProduct.SelectedValue
                .ExtraServiceProductCode = extraServiceProduct.Codigo
            End If
            .HasAmount = ChkHasAmount.Checked
            ' TxtAmount holds the formatted text from TextBoxMoeda; non-numeric or empty text is
            ' stored as 0.
            .Amount = If(IsNumeric(TxtAmount.Text), TxtAmount.Text, 0)
            .IsActive = ChkIsActive.Checked
            .IsDeleted = False
            ' New headers get creation stamps and empty update stamps; existing ones keep their
            ' creation stamps and get update stamps.
            If IsNothing(_groupedExternalCodeHeader.EntityId) = True Then
                .CreatedAt = saveDate
                .CreatedBy = Principal.lblUser.Text
                .UpdatedAt = Nothing
                .UpdatedBy = Nothing
            Else
                .UpdatedAt = saveDate
                .UpdatedBy = Principal.lblUser.Text
            End If
            .DeletedAt = Nothing
            .DeletedBy = Nothing

            If IsNothing(_groupedExternalCodeHeader.EntityId) = True Then
                ' The duplicate check runs only for new headers, whose code can still be typed; a
                ' result of 1 aborts with "code already exists".
                If .IsInDatabase = 1 Then
                    _modelContext.RollbackTransaction()
                    BrirobexComponents.MessageBox.Show("O código já existe!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            End If

            If .Save(Nothing) = False Then
                _modelContext.RollbackTransaction()
                BrirobexComponents.MessageBox.Show("Erro ao gravar código externo agrupado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' EntityId2 is set to the saved code so later reads of this header use it.
            _groupedExternalCodeHeader.EntityId2 = _groupedExternalCodeHeader.Code
        End With

        ' Counted after the header save, so it refers to the saved header; any non-zero result
        ' later blocks every change to the lines.
        Dim usageCounter = IsGroupedExternalCodeUsed()

        Dim isFound As Boolean = False
        ' Collects EntityIds of stored lines to delete.
        Dim removableExternalCodeList As New List(Of Integer)
        ' A stored line whose ExternalCodeID matches no list entry's ItemData was taken out by the user.
        For Each externalCode In _groupedExternalCodeBodyList
            isFound = False
            For Each selectedItem As Microsoft.VisualBasic.Compatibility.VB6.ListBoxItem In LstExternalCodes.Items
                If selectedItem.ItemData = externalCode.Value.ExternalCodeID Then
                    isFound = True
                    Exit For
                End If
            Next
            If isFound = False Then removableExternalCodeList.Add(externalCode.Value.EntityId)
        Next

        ' Removing lines from a used header, or one whose usage is unknown, aborts and rolls back
        ' the header changes too.
        If (usageCounter = -1 Or usageCounter > 0) And removableExternalCodeList.Count > 0 Then
            _modelContext.RollbackTransaction()
            BrirobexComponents.MessageBox.Show("O código já foi usado. A composição não pode ser alterada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' Deletes each collected line by matching its EntityId in the in-memory list.
        For Each removableExternalCodeID In removableExternalCodeList
            For Each externalCode In _groupedExternalCodeBodyList
                If externalCode.Value.EntityId = removableExternalCodeID Then
                    If externalCode.Value.Delete = False Then
                        _modelContext.RollbackTransaction()
                        BrirobexComponents.MessageBox.Show("Erro ao eliminar código externo de agrupamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                End If
            Next
        Next

        ' Reloads so the matching loop below sees only lines that still exist after the deletes.
        _groupedExternalCodeBodyList = LoadBodyList()
        If IsNothing(_groupedExternalCodeBodyList) = True Then
            _modelContext.RollbackTransaction()
            BrirobexComponents.MessageBox.Show("Erro ao carregar códigos externos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        For Each selectedItem As Microsoft.VisualBasic.Compatibility.VB6.ListBoxItem In LstExternalCodes.Items
            isFound = False

            For Each externalCode In _groupedExternalCodeBodyList
                If selectedItem.ItemData = externalCode.Value.ExternalCodeID Then
                    isFound = True
                    ' A used header (or -1) keeps its stored lines unchanged, even if the quantity
                    ' text differs.
                    If usageCounter <> 0 Then
                        Exit For
                    End If

                    ' Field 1 of the item text is the code and field 0 the quantity, as written by
                    ' the list-building code.
                    externalCode.Value.ExternalCodeCode = selectedItem.ItemString.Split("|")(1).Trim
                    externalCode.Value.Quantity = selectedItem.ItemString.Split("|")(0).Trim
                    If externalCode.Value.Save(Nothing) = False Then
                        _modelContext.RollbackTransaction()
                        BrirobexComponents.MessageBox.Show("Erro ao atualizar código externo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If

                    Exit For
                End If
            Next

            ' Adding a line to a used header is refused the same way as removing one.
            If isFound = False Then
                If usageCounter = -1 Or usageCounter > 0 Then
                    _modelContext.RollbackTransaction()
                    BrirobexComponents.MessageBox.Show("O código já foi usado. A composição não pode ser alterada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                Dim addExternalCode As New GroupedExternalCodeBodyTable(_modelContext, Nothing, Nothing)
                addExternalCode.Init()
                With addExternalCode
                    .HeaderID = _groupedExternalCodeHeader.EntityId
                    .HeaderCode = _groupedExternalCodeHeader.Code
                    .ExternalCodeID = selectedItem.ItemData
                    .ExternalCodeCode = selectedItem.ItemString.Split("|")(1).Trim
                    .Quantity = selectedItem.ItemString.Split("|")(0).Trim
                End With
                If addExternalCode.Save(Nothing) = False Then
                    _modelContext.RollbackTransaction()
                    BrirobexComponents.MessageBox.Show("Erro ao adicionar código externo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            End If
        Next

        ' The commit is attempted once; a failure rolls back and keeps the panel open.
        If _modelContext.CommitTransaction() = False Then
            _modelContext.RollbackTransaction()
            BrirobexComponents.MessageBox.Show("Erro ao submeter transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        BrirobexComponents.MessageBox.Show("Código externo agrupado gravado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        BtnCancel_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' In master mode this closes the form; in detail mode it discards the edit, returns to master
    ''' and reloads the grid, closing the form if the reload fails.
    ''' </summary>
    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        If _formMode = FormModeEnum.Master Then
            Me.Close()
            Exit Sub
        End If

        LblID.Text = String.Empty
        TxtCode.Text = String.Empty
        TxtDescription.Text = String.Empty
        ChkHasAmount.Checked = False
        ChkIsActive.Checked = True
        TxtAmount.Text = String.Empty
        CmbExtraServiceProduct.SelectedValue = 0 : CmbExtraServiceProduct.SelectedText = String.Empty
        LstExternalCodes.Items.Clear()
        SumExternalCodesAmount()
        _groupedExternalCodeHeader = Nothing
        _groupedExternalCodeBodyList = Nothing

        ChangeFormMode(FormModeEnum.Master)

        _headerListDataTable = LoadHeaderListData()
        If IsNothing(_headerListDataTable) = True Then
            BrirobexComponents.MessageBox.Show("Erro inesperado ao ler códigos externos agrupados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
            Exit Sub
        End If

        DgvMain.DataSource = _headerListDataTable
    End Sub

    ''' <summary>
    ''' Unchecking clears the amount, and AmountsCompare then greys out all three indicator labels.
    ''' </summary>
    Private Sub ChkHasAmount_CheckedChanged(sender As Object, e As EventArgs) Handles ChkHasAmount.CheckedChanged
        If ChkHasAmount.Checked = True Then
            TxtAmount.Enabled = True
            TxtAmount.Focus()
        Else
            TxtAmount.Enabled = False
            TxtAmount.Text = String.Empty
        End If
        AmountsCompare()
    End Sub

    ''' <summary>
    ''' A failed reload closes the form, like the first load in Shown.
    ''' </summary>
    Private Sub TxtExternalCodeFind_TextChanged(sender As Object, e As EventArgs) Handles TxtExternalCodeFind.TextChanged
        _externalCodesList = LoadExternalCodesList()
        If IsNothing(_externalCodesList) = True Then
            BrirobexComponents.MessageBox.Show("Erro inesperado ao ler códigos externos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
            Exit Sub
        Else
            With LstExternalCodesAvailable
                .DataSource = EntityContext(Of CodigosExternosClienteCbTable).KeyValueDataSource(_externalCodesList, "Cod_Auto", "Cod_Externo", True)
                .DisplayMember = "Value"
                .ValueMember = "Key"
            End With
        End If
    End Sub

    Private Sub TxtAmount_TextChanged(sender As Object, e As EventArgs) Handles TxtAmount.TextChanged
        ' Empty text is left alone, so unchecking ChkHasAmount can clear the box without it being
        ' reformatted to 0.00.
        If TxtAmount.Text = "" Then Exit Sub

        ' TextBoxMoeda rewrites Text, which raises this handler again; the second pass reads the
        ' already formatted value and gives the same result.
        TextBoxMoeda(TxtAmount)
        AmountsCompare()
    End Sub

    ''' <summary>
    ''' Treats every typed digit as cents: separators are stripped, the digits are read as a whole
    ''' number and divided by 100. Example: "0.15" plus a typed "5" is "0.155", stripped to "0155",
    ''' the leading zero dropped to "155", giving 1.55.
    ''' </summary>
    Private Sub TextBoxMoeda(ByRef txt As TextBox)
        Dim aux As String = String.Empty
        Dim val As Double = 0
        Try
            aux = txt.Text.Replace(",", "").Replace(".", "")

            If aux.Equals("") Then
                aux = "000"
            End If

            ' Padding to three digits keeps at least one digit before the two cents digits, e.g.
            ' "5" becomes "005" and gives 0.05.
            aux = aux.PadLeft(3, "0")

            ' Drops one leading zero so the number does not keep growing with zeros as digits are
            ' added.
            If aux.Length > 3 And aux.Substring(0, 1) = "0" Then
                aux = aux.Substring(1, aux.Length - 1)
            End If

            val = Convert.ToDouble(aux) / 100

            ' The "N" format uses the current culture's separators and two decimals.
            txt.Text = String.Format("{0:N}", val)

            ' Puts the caret at the end so the next typed digit is appended.
            txt.SelectionStart = txt.Text.Length
        Catch ex As Exception
            txt.Text = ""
            MessageBox.Show(ex.Message, "TextBoxMoeda")
        End Try
    End Sub

    ''' <summary>
    ''' Right-click selects the entry under the pointer, copies its quantity into the menu's
    ''' quantity box and opens the menu there; IndexFromPoint gives -1 when no entry is under the
    ''' pointer.
    ''' </summary>
    Private Sub LstExternalCodes_MouseUp(sender As Object, e As MouseEventArgs) Handles LstExternalCodes.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim loc As New Point(e.X, e.Y)
            LstExternalCodes.SelectedIndex = LstExternalCodes.IndexFromPoint(loc)
            If LstExternalCodes.SelectedIndex >= 0 Then
                TSTBQuantity.Text = LstExternalCodes.GetItemText(LstExternalCodes.SelectedItem).Split("|")(0).Trim
                ' Converts the quantity text to a whole number, e.g. "0002" becomes "2".
                TSTBQuantity.Text = CInt(TSTBQuantity.Text)
                CmsExternalCodes.Show(LstExternalCodes, loc)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moves the selected entry one place up by inserting it at the target index, removing the old
    ''' copy and selecting the new position; the first entry cannot move.
    ''' </summary>
    Private Sub TSMIUp_Click(sender As Object, e As EventArgs) Handles TSMIUp.Click
        If LstExternalCodes.SelectedIndex <= 0 Then Exit Sub

        Dim idx As Integer = LstExternalCodes.SelectedIndex - 1
        LstExternalCodes.Items.Insert(idx, LstExternalCodes.SelectedItem)
        LstExternalCodes.Items.RemoveAt(LstExternalCodes.SelectedIndex)
        LstExternalCodes.SelectedIndex = idx
    End Sub

    ''' <summary>
    ''' Inserting at index + 2 places the entry after its next neighbour before the old copy is
    ''' removed, e.g. index 1 in a list of three is inserted at 3 and ends at 2.
    ''' </summary>
    Private Sub TSMIDown_Click(sender As Object, e As EventArgs) Handles TSMIDown.Click
        If LstExternalCodes.SelectedIndex >= LstExternalCodes.Items.Count - 1 Then Exit Sub

        Dim idx As Integer = LstExternalCodes.SelectedIndex + 2
        LstExternalCodes.Items.Insert(idx, LstExternalCodes.SelectedItem)
        LstExternalCodes.Items.RemoveAt(LstExternalCodes.SelectedIndex)
        LstExternalCodes.SelectedIndex = idx - 1
    End Sub

    ''' <summary>
    ''' Enter accepts a whole number of at most three characters with no separators; anything else
    ''' is ignored and the menu stays open.
    ''' </summary>
    Private Sub TSTBQuantity_KeyDown(sender As Object, e As KeyEventArgs) Handles TSTBQuantity.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' `code` gets the third field (the price text) and `price` the second (the code text);
            ' the rebuild puts each back in its own slot, so only the quantity changes and
            ' ItemData is kept.
            Dim selectedItem = LstExternalCodes.GetItemText(LstExternalCodes.SelectedItem).Trim
            Dim code = selectedItem.Split("|")(2).Trim
            Dim price = selectedItem.Split("|")(1).Trim
            Dim quantity = TSTBQuantity.Text.Trim
            If quantity.Trim.Length > 3 Then Exit Sub
            If quantity.Trim.IndexOf(".") <> -1 Or quantity.Trim.IndexOf(",") <> -1 Then Exit Sub
            If IsNumeric(quantity) = False Then Exit Sub

            ' Numbers below 1, such as "0" or "-5", become "1".
            If CInt(quantity) < 1 Then
                quantity = "1"
            End If

            LstExternalCodes.Items(LstExternalCodes.SelectedIndex) = New Microsoft.VisualBasic.Compatibility.VB6.ListBoxItem(quantity.PadLeft(10, " ") & " | " & price.PadRight(30, " ") & " | " & code.PadLeft(10, " "), CType(LstExternalCodes.SelectedItem, Microsoft.VisualBasic.Compatibility.VB6.ListBoxItem).ItemData)
            CmsExternalCodes.Close()
            SumExternalCodesAmount()
        End If
    End Sub

    ''' <summary>
    ''' Totals quantity × price over all entries, rounded to 3 decimals, e.g. 2 × 5.50 + 1 × 3 = 14.
    ''' An entry with a non-numeric or "0" quantity or price (such as "---") sets the total to -1
    ''' and stops the loop.
    ''' </summary>
    Private Sub SumExternalCodesAmount()
        Dim externalCodesAmount As Decimal = 0
        For Each externalCode As Microsoft.VisualBasic.Compatibility.VB6.ListBoxItem In LstExternalCodes.Items
            Dim quantity = externalCode.ItemString.Split("|")(0).Trim
            Dim amount = externalCode.ItemString.Split("|")(2).Trim
            Dim quantityValue As Decimal = 0
            Dim amountValue As Decimal = 0

            If IsNumeric(quantity) = False Then
                quantity = "0"
            End If
            If IsNumeric(amount) = False Then
                amount = "0"
            End If

            ' Only the exact text "0" is caught here, which is what a non-numeric field was turned
            ' into just above.
            If quantity = "0" Then externalCodesAmount = -1 : Exit For
            If amount = "0" Then externalCodesAmount = -1 : Exit For

            quantityValue = quantity
            amountValue = amount

            externalCodesAmount += quantityValue * amountValue
        Next
        externalCodesAmount = Math.Round(externalCodesAmount, 3)

        ' AmountsCompare reads the total back from this label.
        LblAmount.Text = externalCodesAmount
        AmountsCompare()
    End Sub

    ''' <summary>
    ''' With ChkHasAmount checked it compares the typed amount with the computed total: greater
    ''' lights LblAmount1 green, equal lights LblAmount2 gold, and smaller lights LblAmount3 red.
    ''' Unchecked greys all three.
    ''' </summary>
    Private Sub AmountsCompare()
        If ChkHasAmount.Checked = False Then
            LblAmount1.BackColor = Color.LightGray
            LblAmount2.BackColor = Color.LightGray
            LblAmount3.BackColor = Color.LightGray
            Exit Sub
        End If

        ' Non-numeric text counts as 0, so a total of -1 from an unpriced entry against an amount
        ' of 10 lights the green label.
        Dim value1 As Decimal = If(IsNumeric(TxtAmount.Text) = True, TxtAmount.Text, 0)
        Dim value2 As Decimal = If(IsNumeric(LblAmount.Text) = True, LblAmount.Text, 0)
        If value1 > value2 Then
            LblAmount1.BackColor = Color.Green
            LblAmount2.BackColor = Color.LightGray
            LblAmount3.BackColor = Color.LightGray
        ElseIf value1 = value2 Then
            LblAmount1.BackColor = Color.LightGray
            LblAmount2.BackColor = Color.Gold
            LblAmount3.BackColor = Color.LightGray
        Else
            LblAmount1.BackColor = Color.LightGray
            LblAmount2.BackColor = Color.LightGray
            LblAmount3.BackColor = Color.Red
        End If
    End Sub
End Class
