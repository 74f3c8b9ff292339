' Loads one customer's external-code rows that have a positive manual price, optionally narrowed
' to one glass product code and a price range, and lets the user recompute and save new manual
' prices for the rows they tick. The work moves through stages that unlock in order: filter, close
' the filter, pick rows (BtnGo), choose value or percent, choose the basis (flat, per glass or per
' area), type the adjustment, preview, then submit. Each change to an earlier stage copies the
' current price in grid column 11 back into the new-price column 13, so a stale preview is never
' submitted. Column 12 holds the selection tick. Submit writes column 13 back by row ID inside one
' transaction and rolls back every row if any single row fails. The shared _modelContext is
' created on Load, opened on Shown and closed on FormClosed.
Imports System.Threading
Imports BrirobexComponents

Public Class FrmExternalCodesPriceAdjustment

    ''' <summary>
    ''' Gate for _ApplyFilter: while False the filter returns at once, so events fired while
    ''' controls are being bound or filled run no query.
    ''' </summary>
    Private _isLoaded As Boolean = False
    ''' <summary>
    ''' Database context shared by every query in the form; created in Load, opened in Shown, closed
    ''' and released in FormClosed.
    ''' </summary>
    Private _modelContext As Brirobex.Model.ModelContext = Nothing
    ''' <summary>
    ''' In the shown code this only picks the window title; the queries are the same for both kinds.
    ''' </summary>
    Private _type As ExternalCodesType = ExternalCodesType.Simple
    ''' <summary>
    ''' Number of ticked rows (column 12); BtnGo, BtnPreview_Click and BtnSubmit_Click each recount
    ''' it before they use it, and the log lines report it.
    ''' </summary>
    Private _count As Integer = 0

    ''' <summary>
    ''' The two form variants, stored as 1 and 2.
    ''' </summary>
    Enum ExternalCodesType
        Simple = 1
        Grouped = 2
    End Enum

    ''' <summary>
    ''' A blank or whitespace customer code leaves the text box untouched; a non-blank one is copied
    ''' as given, which raises TxtCustomerCode_TextChanged and fills the name before the form is
    ''' shown.
    ''' </summary>
    Public Sub New(ByVal type As ExternalCodesType, ByVal customerCode As String)
        InitializeComponent()
        ' Closing the filter makes the grid editable: see ReadOnlyGridColumns.
        Editable(DgvData)

        _isLoaded = False
        ' Grid columns come from the designer rather than from the query, so the code below
        ' addresses them by index (0 ID, 1 code, 9 and 10 area and glass-count operands, 11
        ' current price, 12 tick, 13 new price).
        DgvData.AutoGenerateColumns = False

        _type = type

        Text = "Códigos Externos - Ajuste de Preço"
        If _type = ExternalCodesType.Grouped Then Text = "Códigos Externos Agrupados - Ajuste de Preço"

        If Not IsNothing(customerCode) AndAlso customerCode.Trim.Length > 0 Then
            TxtCustomerCode.Text = customerCode
        End If
    End Sub

    ''' <summary>
    ''' Puts every control that follows the filter stage into its locked starting state; Shown
    ''' unlocks the filter once the data is loaded.
    ''' </summary>
    Private Sub FrmExternalCodesPriceAdjustmentByGlassType_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _isLoaded = False

        ' Only constructed here; the connection is opened in Shown, so nothing in Load can query
        ' yet.
        _modelContext = New Brirobex.Model.ModelContext(My.Settings.BrirobexConnectionString)

        CmbGlassCode.Enabled = False
        TxtPriceMin.Enabled = False
        TxtPriceMax.Enabled = False
        BtnFilterClose.Enabled = False

        BtnNone.Enabled = False
        BtnAll.Enabled = False
        ' The grid stays read-only until BtnFilterClose_Click, so ticks and new prices cannot be
        ' edited while the filter can still replace the rows.
        DgvData.ReadOnly = True

        BtnGo.Enabled = False

        GrpOperationType.Enabled = False

        GrpOperation.Enabled = False

        RadPriceAdjustmentCE.Enabled = False
        RadPriceGlassAdjustmentGlass.Enabled = False
        RadPriceGlassAdjustmentGlassM2.Enabled = False
        TxtPriceAdjustment.Enabled = False
        BtnPreview.Enabled = False
        BtnSubmit.Enabled = False
    End Sub

    ''' <summary>
    ''' Opens the database, resolves the customer name, fills the glass-code list and runs the first
    ''' filter; any failure shows a message and closes the form, which then runs FormClosed.
    ''' </summary>
    Private Sub FrmExternalCodesPriceAdjustmentByGlassType_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        If Not _modelContext.Open() Then
            MessageBox.Show("Erro ao aceder a base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
            Exit Sub
        End If

        '
        ' CUSTOMER NAME
        '
        Dim _query1_sql As String = "SELECT TOP 1 Nome_Cliente FROM Clientes WHERE Codigo_Manual = @CustomerCode ORDER BY Codigo DESC"
        Dim _query1_args As New Dictionary(Of SqlClient.SqlParameter, Object)
        Dim _query1_error As Boolean = False
        Dim _query1_result As Object = Nothing

        _query1_args = New Dictionary(Of SqlClient.SqlParameter, Object)
        ' The code is trimmed and passed as a VarChar(10) parameter; TOP 1 with ORDER BY Codigo
        ' DESC picks the highest Codigo when several customers share the same manual code.
        _query1_args.Add(New SqlClient.SqlParameter("@CustomerCode", SqlDbType.VarChar, 10), TxtCustomerCode.Text.Trim)
        _query1_result = _modelContext.ExecuteScalar(_query1_sql, _query1_args, _query1_error)

        ' The code treats a False flag after the call as failure: it logs the context's last
        ' exception and closes the form.
        If Not _query1_error Then
            _modelContext.LogException(_modelContext.LastException)
            MessageBox.Show("Erro ao obter Nome de Cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
            Exit Sub
        End If

        ' A missing row and a blank name are both rejected, so the form only continues with a
        ' known customer.
        If IsNothing(_query1_result) Then
            MessageBox.Show("Erro ao obter Nome de Cliente (nada)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
            Exit Sub
        End If

        If _query1_result.ToString.Trim.Length = 0 Then
            MessageBox.Show("Erro ao obter Nome de Cliente (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
            Exit Sub
        End If

        ' Overwrites any name filled earlier by TxtCustomerCode_TextChanged with the value from
        ' this parameterised query.
        TxtCustomerName.Text = _query1_result.ToString.Trim

        '
        ' CODEs
        '
        _query1_sql = String.Empty
        ' The leading '' row becomes the blank choice meaning no glass filter; because it is an
        ' empty string it sorts first under ORDER BY ProductCode.
        _query1_sql += "SELECT '' AS ProductCode " & vbNewLine
        _query1_sql += "UNION " & vbNewLine
        _query1_sql += "SELECT DISTINCT" & vbNewLine
        _query1_sql += "    cecb.Cod_Prod" & vbNewLine
        _query1_sql += "FROM Codigos_Externos_Cliente_Cb cecb" & vbNewLine
        ' The conditions on p in the WHERE clause drop any code with no matching product row,
        ' since NULL columns fail the tests.
        _query1_sql += "LEFT OUTER JOIN Produtos p ON cecb.Cod_Prod = p.Codigo" & vbNewLine
        _query1_sql += "WHERE" & vbNewLine
        ' The same block is repeated for Cod_Prod, Cod_Prod_2 and Cod_Prod_3; UNION merges the
        ' three lists and removes duplicates, so a product used in more than one slot appears
        ' once.
        _query1_sql += "    cecb.Tipo IN ('VS', 'VD', 'VT')" & vbNewLine
        _query1_sql += "    AND" & vbNewLine
        _query1_sql += "    (" & vbNewLine
        _query1_sql += "        p.Tipo_Prod_1 = 1" & vbNewLine
        _query1_sql += "        OR p.Tipo_Prod_2 = 1" & vbNewLine
        _query1_sql += "        OR p.Tipo_Prod_3 = 1" & vbNewLine
        _query1_sql += "        OR p.Tipo_Prod_6 = 1" & vbNewLine
        _query1_sql += "        OR p.TpTemperado = 1" & vbNewLine
        _query1_sql += "    )" & vbNewLine
        _query1_sql += "    AND p.Med_X > 0" & vbNewLine
        _query1_sql += "    AND p.Med_Y > 0" & vbNewLine
        _query1_sql += "    AND p.Activo = 1" & vbNewLine
        _query1_sql += "    AND cecb.Cod_Cliente = @CustomerCode" & vbNewLine
        _query1_sql += "UNION" & vbNewLine
        _query1_sql += "SELECT DISTINCT" & vbNewLine
        _query1_sql += "    cecb.Cod_Prod_2" & vbNewLine
        _query1_sql += "FROM Codigos_Externos_Cliente_Cb cecb" & vbNewLine
        _query1_sql += "LEFT OUTER JOIN Produtos p ON cecb.Cod_Prod_2 = p.Codigo" & vbNewLine
        _query1_sql += "WHERE" & vbNewLine
        _query1_sql += "    cecb.Tipo IN ('VS', 'VD', 'VT')" & vbNewLine
        _query1_sql += "    AND" & vbNewLine
        _query1_sql += "    (" & vbNewLine
        _query1_sql += "        p.Tipo_Prod_1 = 1" & vbNewLine
        _query1_sql += "        OR p.Tipo_Prod_2 = 1" & vbNewLine
        _query1_sql += "        OR p.Tipo_Prod_3 = 1" & vbNewLine
        _query1_sql += "        OR p.Tipo_Prod_6 = 1" & vbNewLine
        _query1_sql += "        OR p.TpTemperado = 1" & vbNewLine
        _query1_sql += "    )" & vbNewLine
        _query1_sql += "    AND p.Med_X > 0" & vbNewLine
        _query1_sql += "    AND p.Med_Y > 0" & vbNewLine
        _query1_sql += "    AND p.Activo = 1" & vbNewLine
        _query1_sql += "    AND cecb.Cod_Cliente = @CustomerCode" & vbNewLine
        _query1_sql += "UNION" & vbNewLine
        _query1_sql += "SELECT DISTINCT" & vbNewLine
        _query1_sql += "    cecb.Cod_Prod_3" & vbNewLine
        _query1_sql += "FROM Codigos_Externos_Cliente_Cb cecb" & vbNewLine
        _query1_sql += "LEFT OUTER JOIN Produtos p ON cecb.Cod_Prod_3 = p.Codigo" & vbNewLine
        _query1_sql += "WHERE" & vbNewLine
        _query1_sql += "    cecb.Tipo IN ('VS', 'VD', 'VT')" & vbNewLine
        _query1_sql += "    AND" & vbNewLine
        _query1_sql += "    (" & vbNewLine
        _query1_sql += "        p.Tipo_Prod_1 = 1" & vbNewLine
        _query1_sql += "        OR p.Tipo_Prod_2 = 1" & vbNewLine
        _query1_sql += "        OR p.Tipo_Prod_3 = 1" & vbNewLine
        _query1_sql += "        OR p.Tipo_Prod_6 = 1" & vbNewLine
        _query1_sql += "        OR p.TpTemperado = 1" & vbNewLine
        _query1_sql += "    )" & vbNewLine
        _query1_sql += "    AND p.Med_X > 0" & vbNewLine
        _query1_sql += "    AND p.Med_Y > 0" & vbNewLine
        _query1_sql += "    AND p.Activo = 1" & vbNewLine
        _query1_sql += "    AND cecb.Cod_Cliente = @CustomerCode" & vbNewLine
        _query1_sql += "ORDER BY" & vbNewLine
        _query1_sql += "    ProductCode" & vbNewLine
        _query1_args = New Dictionary(Of SqlClient.SqlParameter, Object)
        _query1_error = False
        Dim _query1_table As DataTable = Nothing
        _query1_args = New Dictionary(Of SqlClient.SqlParameter, Object)
        _query1_args.Add(New SqlClient.SqlParameter("@CustomerCode", SqlDbType.VarChar, 10), TxtCustomerCode.Text.Trim)
        ' The same customer code is bound again; the parameter appears in all three branches of
        ' the union.
        _query1_table = _modelContext.ExecuteReader(_query1_sql, _query1_args, _query1_error)

        ' Same failure convention as the name query: a False flag means failure and closes the
        ' form.
        If Not _query1_error Then
            _modelContext.LogException(_modelContext.LastException)
            MessageBox.Show("Erro ao obter Códigos de Produtos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
            Exit Sub
        End If

        If IsNothing(_query1_table) Then
            MessageBox.Show("Erro ao obter Códigos de Produtos (nada)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
            Exit Sub
        End If

        ' Binding the data source raises SelectedValueChanged, but _isLoaded is still False here,
        ' so _ApplyFilter returns at once without querying.
        With CmbGlassCode
            .DataSource = _query1_table
            .DisplayMember = "ProductCode"
            .ValueMember = "ProductCode"
        End With

        ' The filter controls unlock only after the list is bound, so the first selected value is
        ' the blank entry.
        CmbGlassCode.Enabled = True
        TxtPriceMin.Enabled = True
        TxtPriceMax.Enabled = True
        CmbGlassCode.Focus()

        ' Set only after binding so the call below, and every later filter event, runs the real
        ' query.
        _isLoaded = True

        ' The filter can only be closed when the first load returned rows; later filter changes do
        ' not touch this button.
        If _ApplyFilter() Then
            If DgvData.Rows.Count > 0 Then
                BtnFilterClose.Enabled = True
            Else
                BtnFilterClose.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Releases the context even when the form closes from a failure in Shown.
    ''' </summary>
    Private Sub FrmExternalCodesPriceAdjustmentByGlassType_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        _modelContext.Close()
        _modelContext = Nothing
    End Sub

    ''' <summary>
    ''' Clears the name for an empty box; otherwise looks the name up on every keystroke.
    ''' </summary>
    Private Sub TxtCustomerCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCustomerCode.TextChanged
        If TxtCustomerCode.Text = "" Then
            TxtCustomerName.Clear()
        Else
            ' Single quotes in the typed code are doubled so the value fits inside the SQL string
            ' literal.
            TxtCustomerName.Text = Executa_Query_Retorna_Scalar_String_No_ErrorMsg("SELECT Nome_Cliente FROM CLIENTES WHERE CODIGO_MANUAL = '" & TxtCustomerCode.Text.Replace("'", "''") & "'", "", "", "")
        End If
    End Sub

    ''' <summary>
    ''' A code of "0" locks the box after validation; any other value keeps it editable.
    ''' </summary>
    Private Sub TxtCustomerCode_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCustomerCode.Validated
        If TxtCustomerCode.Text.Trim = "0" Then
            TxtCustomerCode.Enabled = False
        Else
            TxtCustomerCode.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Opens the customer picker and copies the code from the first cell of the picked row, locking
    ''' the box when that code is "0".
    ''' </summary>
    Private Sub BtnCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Frm As New PickCliente("1")

        If Frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The lock state is set before the text so TextChanged runs with the box already in
            ' its final state.
            If Frm.CLIENTESDataGridView.CurrentRow.Cells(0).Value.ToString.Trim <> "0" Then
                TxtCustomerCode.Enabled = True
            Else
                TxtCustomerCode.Enabled = False
            End If
            TxtCustomerCode.Text = Frm.CLIENTESDataGridView.CurrentRow.Cells(0).Value.ToString
        End If
    End Sub

    ''' <summary>
    ''' Each change of glass code reruns the query, which clears and rebinds the grid and resets all
    ''' ticks.
    ''' </summary>
    Private Sub CmbGlassCode_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbGlassCode.SelectedValueChanged
        _ApplyFilter()
    End Sub

    ''' <summary>
    ''' Both price boxes requery on every keystroke; partial text that is not numeric falls back to
    ''' the default range inside _ApplyFilter.
    ''' </summary>
    Private Sub TxtPriceMin_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPriceMin.TextChanged
        _ApplyFilter()
    End Sub

    Private Sub TxtPriceMax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPriceMax.TextChanged
        _ApplyFilter()
    End Sub

    ''' <summary>
    ''' Clears the tick in column 12 on every row; the grid is disabled during the loop and enabled
    ''' again afterwards.
    ''' </summary>
    Private Sub BtnNone_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNone.Click
        DgvData.Enabled = False

        For Each _Row As DataGridViewRow In DgvData.Rows
            _Row.Cells(12).Value = False
        Next

        DgvData.Enabled = True
    End Sub

    ''' <summary>
    ''' Sets the tick in column 12 on every row, with the grid disabled during the loop.
    ''' </summary>
    Private Sub BtnAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnAll.Click
        DgvData.Enabled = False

        For Each _Row As DataGridViewRow In DgvData.Rows
            _Row.Cells(12).Value = True
        Next

        DgvData.Enabled = True
    End Sub

    ''' <summary>
    ''' Writes column 13 into Preco_Manual for each ticked row inside one transaction; any bad row
    ''' or failed update rolls back the whole batch and unlocks the grid and operation groups.
    ''' </summary>
    Private Sub BtnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSubmit.Click
        BtnSubmit.Enabled = False

        GrpOperationType.Enabled = False

        GrpOperation.Enabled = False

        DgvData.Enabled = False

        _count = 0
        ' Recounts ticks here because the rows could have changed since the preview.
        For Each _Row As DataGridViewRow In DgvData.Rows
            If _Row.Cells(12).Value = True Then
                _count += 1
            End If
        Next

        ' With nothing ticked the form is unlocked but BtnSubmit stays disabled, so a new preview
        ' is needed before another submit.
        If _count = 0 Then
            MessageBox.Show("Sem Códigos Externos Selecionados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            DgvData.Enabled = True
            GrpOperationType.Enabled = True
            GrpOperation.Enabled = True
            Exit Sub
        End If

        ' Any answer other than Yes returns without opening a transaction.
        Dim _result As DialogResult = MessageBox.Show("Deseja prosseguir com a atualização de preços?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If _result <> Windows.Forms.DialogResult.Yes Then
            DgvData.Enabled = True
            GrpOperationType.Enabled = True
            GrpOperation.Enabled = True
            Exit Sub
        End If


        ' The start line records the user, customer, glass filter, typed adjustment and ticked
        ' count before the transaction opens.
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Inicio de Atualização de Preços [Cliente: " & TxtCustomerCode.Text.Trim & " | Vidro: " & CmbGlassCode.SelectedValue.ToString.Trim & " | Aumento por M2: " & TxtPriceAdjustment.Text.Trim & " | Contagem de Códigos: " & _count.ToString & "]")

        ' Every update below runs in this transaction, so either all ticked rows change or none
        ' do.
        If Not _modelContext.BeginTransaction() Then
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Erro na Atualização de Preços [Cliente: " & TxtCustomerCode.Text.Trim & " | Vidro: " & CmbGlassCode.SelectedValue.ToString.Trim & " | Aumento por M2: " & TxtPriceAdjustment.Text.Trim & "] - Não foi possível Iniciar a Transação!")

            MessageBox.Show("Erro ao iniciar transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            DgvData.Enabled = True
            GrpOperationType.Enabled = True
            GrpOperation.Enabled = True
            Exit Sub
        End If

        '
        ' QUERY
        '
        Dim _query1_sql As String
        Dim _query1_args As Dictionary(Of SqlClient.SqlParameter, Object)
        Dim _query1_error As Boolean
        Dim _query1_affectedRowsCount As Long
        ' The statement is built once and reused for each row, with fresh parameters each time.
        _query1_sql = "UPDATE Codigos_Externos_Cliente_Cb SET Preco_Manual = @Amount WHERE Cod_Auto = @ID"
        _query1_args = Nothing
        _query1_error = False
        _query1_affectedRowsCount = 0

        For Each _row As DataGridViewRow In DgvData.Rows
            ' The checks below run per ticked row in grid order: numeric ID, non-blank code,
            ' numeric current price, numeric new price, new price above zero. The first failing
            ' check rolls back, logs, shows the bad value and stops.
            If _row.Cells(12).Value = True Then
                '
                ' CAREFUL WITH THIS CHECK
                '
                If Not IsNumeric(_row.Cells(0).Value) Then
                    _modelContext.RollbackTransaction()
                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Erro na Atualização de Preços [Cliente: " & TxtCustomerCode.Text.Trim & " | Vidro: " & CmbGlassCode.SelectedValue.ToString.Trim & " | Aumento por M2: " & TxtPriceAdjustment.Text.Trim & "] - Não foi possível obter ID de linha!")
                    MessageBox.Show("ID Inválido " + If(IsNothing(_row.Cells(0).Value), String.Empty, _row.Cells(0).Value.ToString) + "!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    DgvData.Enabled = True
                    GrpOperationType.Enabled = True
                    GrpOperation.Enabled = True
                    Exit Sub
                End If

                ' A null code cell is turned into an empty string first, so null and blank codes
                ' are both rejected.
                If If(IsNothing(_row.Cells(1).Value), String.Empty, _row.Cells(1).Value).ToString.Trim.Length = 0 Then
                    _modelContext.RollbackTransaction()
                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Erro na Atualização de Preços [Cliente: " & TxtCustomerCode.Text.Trim & " | Vidro: " & CmbGlassCode.SelectedValue.ToString.Trim & " | Aumento por M2: " & TxtPriceAdjustment.Text.Trim & "] - Não foi possível obter Código de linha!")
                    MessageBox.Show("Código Inválido " + If(IsNothing(_row.Cells(1).Value), String.Empty, _row.Cells(1).Value.ToString) + "!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    DgvData.Enabled = True
                    GrpOperationType.Enabled = True
                    GrpOperation.Enabled = True
                    Exit Sub
                End If

                If Not IsNumeric(_row.Cells(11).Value) Then
                    _modelContext.RollbackTransaction()
                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Erro na Atualização de Preços [Cliente: " & TxtCustomerCode.Text.Trim & " | Vidro: " & CmbGlassCode.SelectedValue.ToString.Trim & " | Aumento por M2: " & TxtPriceAdjustment.Text.Trim & "] - Não foi possível obter Preço atual de linha!")
                    MessageBox.Show("Preço Inválido " + If(IsNothing(_row.Cells(11).Value), String.Empty, _row.Cells(11).Value.ToString) + "!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    DgvData.Enabled = True
                    GrpOperationType.Enabled = True
                    GrpOperation.Enabled = True
                    Exit Sub
                End If

                If Not IsNumeric(_row.Cells(13).Value) Then
                    _modelContext.RollbackTransaction()
                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Erro na Atualização de Preços [Cliente: " & TxtCustomerCode.Text.Trim & " | Vidro: " & CmbGlassCode.SelectedValue.ToString.Trim & " | Aumento por M2: " & TxtPriceAdjustment.Text.Trim & "] - Não foi possível obter novo preço de linha!")
                    MessageBox.Show("Novo Preço Inválido " + If(IsNothing(_row.Cells(13).Value), String.Empty, _row.Cells(13).Value.ToString) + "!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    DgvData.Enabled = True
                    GrpOperationType.Enabled = True
                    GrpOperation.Enabled = True
                    Exit Sub
                End If

                ' Blocks zero or negative results, which a large negative preview can produce; for
                ' example a current price of 10 with a value cut of 15 gives -5 and stops the
                ' whole batch.
                If _row.Cells(13).Value <= 0 Then
                    _modelContext.RollbackTransaction()
                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Erro na Atualização de Preços [Cliente: " & TxtCustomerCode.Text.Trim & " | Vidro: " & CmbGlassCode.SelectedValue.ToString.Trim & " | Aumento por M2: " & TxtPriceAdjustment.Text.Trim & "] - Novo preço de linha <= 0!")
                    MessageBox.Show("Novo Preço Inválido " + If(IsNothing(_row.Cells(13).Value), String.Empty, _row.Cells(13).Value.ToString) + "!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    DgvData.Enabled = True
                    GrpOperationType.Enabled = True
                    GrpOperation.Enabled = True
                    Exit Sub
                End If

                ' The conversions below rely on the numeric checks above; the current price is
                ' read only for the log lines.
                Dim _rowID As Int64 = _row.Cells(0).Value
                Dim _rowCode As String = _row.Cells(1).Value.ToString.Trim
                Dim _rowAmount1 As Decimal = _row.Cells(11).Value
                Dim _rowAmount2 As Decimal = _row.Cells(13).Value

                ' The new price is sent as Decimal(10,2) and the ID as BigInt.
                _query1_args = New Dictionary(Of SqlClient.SqlParameter, Object)()
                _query1_args.Add(New SqlClient.SqlParameter("@Amount", SqlDbType.Decimal), _rowAmount2)
                _query1_args.Last.Key.Precision = 10
                _query1_args.Last.Key.Scale = 2
                _query1_args.Add(New SqlClient.SqlParameter("@ID", SqlDbType.BigInt), _rowID)

                _query1_error = False
                ' The returned count is checked below on its own, apart from the error flag.
                _query1_affectedRowsCount = _modelContext.ExecuteNonQuery(_query1_sql, _query1_args, _query1_error)
                ' Same failure convention as the reads: a False flag means the update failed, so
                ' the exception is logged and the batch rolled back.
                If Not _query1_error Then
                    _modelContext.LogException(_modelContext.LastException)
                    _modelContext.RollbackTransaction()
                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Erro na Atualização de Preços [Cliente: " & TxtCustomerCode.Text.Trim & " | Vidro: " & CmbGlassCode.SelectedValue.ToString.Trim & " | Aumento por M2: " & TxtPriceAdjustment.Text.Trim & " | ID: " & _rowID & " | Código: " & _rowCode & " | Preço Inícial: " & _rowAmount1 & " | Preço Final: " & _rowAmount2 & "] - Erro ao atualizar!")
                    MessageBox.Show("Erro ao atualizar preço de código externo (" & _rowCode & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    DgvData.Enabled = True
                    GrpOperationType.Enabled = True
                    GrpOperation.Enabled = True
                    Exit Sub
                End If

                ' Exactly one row must change per ID; zero (row gone) or more than one rolls back
                ' everything.
                If _query1_affectedRowsCount <> 1 Then
                    _modelContext.RollbackTransaction()
                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Erro na Atualização de Preços [Cliente: " & TxtCustomerCode.Text.Trim & " | Vidro: " & CmbGlassCode.SelectedValue.ToString.Trim & " | Aumento por M2: " & TxtPriceAdjustment.Text.Trim & " | ID: " & _rowID & " | Código: " & _rowCode & " | Preço Inícial: " & _rowAmount1 & " | Preço Final: " & _rowAmount2 & "] - Erro ao atualizar <> 1!")
                    MessageBox.Show("Erro ao atualizar preço de código externo <> 1 (" & _rowCode & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    DgvData.Enabled = True
                    GrpOperationType.Enabled = True
                    GrpOperation.Enabled = True
                    Exit Sub
                End If

                ' One log line per saved row, holding the old and new price.
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ... Atualização de Preços [Cliente: " & TxtCustomerCode.Text.Trim & " | Vidro: " & CmbGlassCode.SelectedValue.ToString.Trim & " | Aumento por M2: " & TxtPriceAdjustment.Text.Trim & " | ID: " & _rowID & " | Código: " & _rowCode & " | Preço Inícial: " & _rowAmount1 & " | Preço Final: " & _rowAmount2 & "]")
            End If
        Next

        ' A failed commit is followed by an explicit rollback so the context is not left inside a
        ' transaction.
        If Not _modelContext.CommitTransaction() Then
            _modelContext.RollbackTransaction()
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Erro na Atualização de Preços [Cliente: " & TxtCustomerCode.Text.Trim & " | Vidro: " & CmbGlassCode.SelectedValue.ToString.Trim & " | Aumento por M2: " & TxtPriceAdjustment.Text.Trim & "] - Não foi possível Finalizar a Transação!")
            MessageBox.Show("Erro ao submeter transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            DgvData.Enabled = True
            GrpOperationType.Enabled = True
            GrpOperation.Enabled = True
            Exit Sub
        End If

        ' After a successful commit the grid and operation groups stay disabled and BtnSubmit
        ' stays off.
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Fim de Atualização de Preços [Cliente: " & TxtCustomerCode.Text.Trim & " | Vidro: " & CmbGlassCode.SelectedValue.ToString.Trim & " | Aumento por M2: " & TxtPriceAdjustment.Text.Trim & " | Contagem de Códigos: " & _count.ToString & "]")

        MessageBox.Show("Preços Atualizados com Sucesso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Clears the grid, then, once loaded, fills default price bounds, queries the customer's rows
    ''' and rebinds the grid with column 13 primed from column 11. Returns False when not loaded or
    ''' when the query or binding fails (those failures also close the form), True otherwise.
    ''' </summary>
    Private Function _ApplyFilter() As Boolean
        ' Unbinding first means that an early return or failure leaves an empty grid rather than
        ' rows from an older filter.
        DgvData.DataSource = Nothing
        Application.DoEvents()

        ' Returns before touching the price boxes, so events raised during construction and
        ' binding change nothing.
        If Not _isLoaded Then Return False

        ' Assigning the default text raises TxtPriceMin_TextChanged, which re-enters this function
        ' and runs a full query before this call goes on with its own.
        If TxtPriceMin.Text.Trim.Length = 0 Then
            TxtPriceMin.Text = "0" & Thread.CurrentThread.CurrentUICulture.NumberFormat.NumberDecimalSeparator & "00"
        End If

        If TxtPriceMax.Text.Trim.Length = 0 Then
            TxtPriceMax.Text = "99999" & Thread.CurrentThread.CurrentUICulture.NumberFormat.NumberDecimalSeparator & "99"
        End If

        ' These defaults stay in force unless both boxes hold numbers; if either is invalid, both
        ' bounds fall back to 0 and 99999.99.
        Dim _priceMin As Decimal = 0
        Dim _priceMax As Decimal = 99999.99D
        ' Both "." and "," become the UI culture's decimal separator; with "," as separator,
        ' "12.50" becomes "12,50" and parses as 12.5, while "1.234,56" becomes "1,234,56", fails
        ' IsNumeric and drops to the defaults.
        Dim _strPriceMin As String = TxtPriceMin.Text.Trim.Replace(".", Thread.CurrentThread.CurrentUICulture.NumberFormat.NumberDecimalSeparator).Replace(",", Thread.CurrentThread.CurrentUICulture.NumberFormat.NumberDecimalSeparator)
        Dim _strPriceMax As String = TxtPriceMax.Text.Trim.Replace(".", Thread.CurrentThread.CurrentUICulture.NumberFormat.NumberDecimalSeparator).Replace(",", Thread.CurrentThread.CurrentUICulture.NumberFormat.NumberDecimalSeparator)

        If IsNumeric(_strPriceMin) And IsNumeric(_strPriceMax) Then
            _priceMin = _strPriceMin
            _priceMax = _strPriceMax
        End If

        '
        ' QUERY 1
        '
        Dim _query1_sql As String = String.Empty
        Dim _query1_args As New Dictionary(Of SqlClient.SqlParameter, Object)
        Dim _query1_error As Boolean = False
        Dim _query1_table As DataTable = Nothing

        ' Columns are aliased in English; the grid's designer columns map to these names.
        _query1_sql = String.Empty
        _query1_sql += "Select" & vbNewLine
        _query1_sql += "    Cod_Auto As ID" & vbNewLine
        _query1_sql += "    , Cod_Cliente As CustomerCode" & vbNewLine
        _query1_sql += "    , Cod_Externo As Code" & vbNewLine
        _query1_sql += "    , Tipo As Type" & vbNewLine
        _query1_sql += "    , Quant As Quantity" & vbNewLine
        _query1_sql += "    , Cod_Prod As ProductCode" & vbNewLine
        _query1_sql += "    , Cod_Prod_2 As ProductCode2" & vbNewLine
        _query1_sql += "    , Cod_Prod_3 As ProductCode3" & vbNewLine
        ' Each dimension prefers the V-prefixed value and falls back to the plain one when it is
        ' NULL.
        _query1_sql += "    , ISNULL(VMed_Y, Med_Y) As Height" & vbNewLine
        _query1_sql += "    , ISNULL(VMed_X, Med_X) As Width" & vbNewLine
        ' Area is height times width over 1,000,000; for 1000 by 2000 it gives 2.000.
        _query1_sql += "    , CAST(ISNULL(VMed_Y, Med_Y) AS DECIMAL(18,3)) * CAST(ISNULL(VMed_X, Med_X) AS DECIMAL(18,3)) / CAST(1000000 AS DECIMAL(18,3)) As Area" & vbNewLine
        ' With a glass chosen, AreaTotal adds one area for each slot holding that code; a row with
        ' the code in Cod_Prod and Cod_Prod_3 and an area of 2 gives 4.
        If CmbGlassCode.SelectedValue.ToString.Trim.Length > 0 Then
            _query1_sql += "    , CASE Cod_Prod WHEN @ProductCode THEN CAST(ISNULL(VMed_Y, Med_Y) AS DECIMAL(18,3)) * CAST(ISNULL(VMed_X, Med_X) AS DECIMAL(18,3)) / CAST(1000000 AS DECIMAL(18,3)) ELSE 0 END" & vbNewLine
            _query1_sql += "    + CASE Cod_Prod_2 WHEN @ProductCode THEN CAST(ISNULL(VMed_Y, Med_Y) AS DECIMAL(18,3)) * CAST(ISNULL(VMed_X, Med_X) AS DECIMAL(18,3)) / CAST(1000000 AS DECIMAL(18,3)) ELSE 0 END" & vbNewLine
            _query1_sql += "    + CASE Cod_Prod_3 WHEN @ProductCode THEN CAST(ISNULL(VMed_Y, Med_Y) AS DECIMAL(18,3)) * CAST(ISNULL(VMed_X, Med_X) AS DECIMAL(18,3)) / CAST(1000000 AS DECIMAL(18,3)) ELSE 0 END As AreaTotal" & vbNewLine
        Else
            ' With no glass chosen, AreaTotal is one area plus one more for each non-blank
            ' Cod_Prod_2 and Cod_Prod_3, so a row using all three slots with an area of 2 gives 6.
            _query1_sql += "    , CAST(ISNULL(VMed_Y, Med_Y) AS DECIMAL(18,3)) * CAST(ISNULL(VMed_X, Med_X) AS DECIMAL(18,3)) / CAST(1000000 AS DECIMAL(18,3))" & vbNewLine
            _query1_sql += "    + CASE WHEN LEN(LTRIM(RTRIM(ISNULL(Cod_Prod_2, '')))) > 0 THEN CAST(ISNULL(VMed_Y, Med_Y) AS DECIMAL(18,3)) * CAST(ISNULL(VMed_X, Med_X) AS DECIMAL(18,3)) / CAST(1000000 AS DECIMAL(18,3)) ELSE 0 END" & vbNewLine
            _query1_sql += "    + CASE WHEN LEN(LTRIM(RTRIM(ISNULL(Cod_Prod_3, '')))) > 0 THEN CAST(ISNULL(VMed_Y, Med_Y) AS DECIMAL(18,3)) * CAST(ISNULL(VMed_X, Med_X) AS DECIMAL(18,3)) / CAST(1000000 AS DECIMAL(18,3)) ELSE 0 END As AreaTotal" & vbNewLine
        End If
        ' With a glass chosen, GlassCount is the chosen code's share of the slots filled up to the
        ' matching one: a match in Cod_Prod divides 1 by 1 plus each filled later slot, a match in
        ' Cod_Prod_2 by 2 plus a filled Cod_Prod_3, a match in Cod_Prod_3 by 3. With all three
        ' filled and the match in Cod_Prod it is about 0.333; with only Cod_Prod filled it is 1.
        If CmbGlassCode.SelectedValue.ToString.Trim.Length > 0 Then
            _query1_sql += "    , (Case Cod_Prod WHEN @ProductCode THEN CAST(1 AS DECIMAL(18,3)) / CAST((1 + CASE WHEN LEN(LTRIM(RTRIM(ISNULL(Cod_Prod_2, '')))) > 0 THEN 1 ELSE 0 END + CASE WHEN LEN(LTRIM(RTRIM(ISNULL(Cod_Prod_3, '')))) > 0 THEN 1 ELSE 0 END) AS DECIMAL(18,3)) ELSE 0 END)" & vbNewLine
            _query1_sql += "      + (CASE Cod_Prod_2 WHEN @ProductCode THEN CAST(1 AS DECIMAL(18,3)) / CAST((1 + 1 + CASE WHEN LEN(LTRIM(RTRIM(ISNULL(Cod_Prod_3, '')))) > 0 THEN 1 ELSE 0 END) AS DECIMAL(18,3)) ELSE 0 END)" & vbNewLine
            _query1_sql += "      + (CASE Cod_Prod_3 WHEN @ProductCode THEN CAST(1 AS DECIMAL(18,3)) / CAST((1 + 1 + 1) AS DECIMAL(18,3)) ELSE 0 END) AS GlassCount" & vbNewLine
        Else
            ' Without a glass filter every row counts as one glass.
            _query1_sql += "    , CAST(1 AS DECIMAL(18,3)) AS GlassCount" & vbNewLine
        End If
        _query1_sql += "    , Preco_Manual AS Amount" & vbNewLine
        _query1_sql += "FROM Codigos_Externos_Cliente_Cb" & vbNewLine
        _query1_sql += "WHERE" & vbNewLine
        _query1_sql += "    Cod_Cliente = @CustomerCode" & vbNewLine

        If CmbGlassCode.SelectedValue.ToString.Trim.Length > 0 Then
            _query1_sql += "    AND" & vbNewLine
            _query1_sql += "    (" & vbNewLine
            _query1_sql += "        Cod_Prod = @ProductCode" & vbNewLine
            _query1_sql += "        OR Cod_Prod_2 = @ProductCode" & vbNewLine
            _query1_sql += "        OR Cod_Prod_3 = @ProductCode" & vbNewLine
            _query1_sql += "    )" & vbNewLine
        End If

        ' Rows with no positive manual price never appear, and BETWEEN includes both bounds.
        _query1_sql += "    AND Preco_Manual > 0" & vbNewLine
        _query1_sql += "    AND Preco_Manual BETWEEN @PriceMin AND @PriceMax" & vbNewLine

        _query1_sql += "ORDER BY" & vbNewLine
        _query1_sql += "    Cod_Externo ASC" & vbNewLine

        ' The product parameter is always bound, even when the SQL does not use it, because the
        ' blank choice leaves it out of the text.
        _query1_args.Add(New SqlClient.SqlParameter("@CustomerCode", SqlDbType.VarChar, 10), TxtCustomerCode.Text.Trim)
        _query1_args.Add(New SqlClient.SqlParameter("@ProductCode", SqlDbType.VarChar, 30), CmbGlassCode.SelectedValue.ToString.Trim)
        _query1_args.Add(New SqlClient.SqlParameter("@PriceMin", SqlDbType.Decimal), _priceMin)
        _query1_args.Last.Key.Precision = 18
        _query1_args.Last.Key.Scale = 2
        _query1_args.Add(New SqlClient.SqlParameter("@PriceMax", SqlDbType.Decimal), _priceMax)
        _query1_args.Last.Key.Precision = 18
        _query1_args.Last.Key.Scale = 2

        ' The query runs on every call, including each keystroke in the price boxes.
        _query1_table = _modelContext.ExecuteReader(_query1_sql, _query1_args, _query1_error)

        ' Same failure convention as in Shown: a False flag means failure, and the form closes.
        If Not _query1_error Then
            _modelContext.LogException(_modelContext.LastException)
            MessageBox.Show("Erro ao obter Códigos Externos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
            Return False
        End If

        If IsNothing(_query1_table) Then
            MessageBox.Show("Erro ao obter Códigos Externos (nada)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
            Return False
        End If
        '
        ' QUERY 1
        '

        Try
            ' A binding failure closes the form rather than leaving a partly bound grid.
            DgvData.DataSource = _query1_table
        Catch ex As Exception
            Me.Close()
            Return False
        End Try

        Application.DoEvents()

        ' The new-price column starts equal to the current price, so an untouched row would be
        ' written back unchanged.
        If DgvData.Rows.Count > 0 Then
            For Each _Row As DataGridViewRow In DgvData.Rows
                _Row.Cells(13).Value = _Row.Cells(11).Value
            Next
        End If

        Return True
    End Function

    ''' <summary>
    ''' Ends the filter stage: the filter group locks so the rows can no longer be replaced, and row
    ''' selection and BtnGo unlock.
    ''' </summary>
    Private Sub BtnFilterClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnFilterClose.Click
        GrpFilter.Enabled = False
        BtnNone.Enabled = True
        BtnAll.Enabled = True
        DgvData.ReadOnly = False
        BtnGo.Enabled = True
    End Sub

    ''' <summary>
    ''' Confirms at least one tick, then freezes the selection and opens the operation-type stage.
    ''' </summary>
    Private Sub BtnGo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnGo.Click
        DgvData.Enabled = False

        _count = 0
        For Each _Row As DataGridViewRow In DgvData.Rows
            If _Row.Cells(12).Value = True Then
                _count += 1
            End If
        Next

        If _count = 0 Then
            MessageBox.Show("Sem Códigos Externos Selecionados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            DgvData.Enabled = True
            Exit Sub
        End If

        ' The grid goes read-only here, so ticks cannot change between this point and submit.
        BtnGo.Enabled = False
        BtnNone.Enabled = False
        BtnAll.Enabled = False
        DgvData.ReadOnly = True

        DgvData.Enabled = True

        ' Only the operation-type group unlocks; the adjustment choices unlock once a type is
        ' picked.
        GrpOperationType.Enabled = True
    End Sub

    ''' <summary>
    ''' Handles both value and percent buttons; it resets every later stage (adjustment radios,
    ''' adjustment text, preview and submit) and reopens the adjustment choices only when a type is
    ''' checked.
    ''' </summary>
    Private Sub RadOperationTypePercent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadOperationTypeValue.CheckedChanged, RadOperationTypePercent.CheckedChanged
        GrpOperationType.Enabled = False
        GrpOperation.Enabled = False
        BtnPreview.Enabled = False
        BtnSubmit.Enabled = False
        RadPriceAdjustmentCE.Enabled = False
        RadPriceGlassAdjustmentGlass.Enabled = False
        RadPriceGlassAdjustmentGlassM2.Enabled = False
        RadPriceAdjustmentCE.Checked = False
        RadPriceGlassAdjustmentGlass.Checked = False
        RadPriceGlassAdjustmentGlassM2.Checked = False
        TxtPriceAdjustment.Enabled = False
        TxtPriceAdjustment.Text = String.Empty

        DgvData.Enabled = False

        ' Clears any earlier preview by copying current prices back into column 13.
        If DgvData.Rows.Count > 0 Then
            For Each _Row As DataGridViewRow In DgvData.Rows
                _Row.Cells(13).Value = _Row.Cells(11).Value
            Next
        End If

        DgvData.Enabled = True

        ' Both buttons raise CheckedChanged when one replaces the other, so this runs twice per
        ' switch; the second run sees the final state.
        If RadOperationTypePercent.Checked Or RadOperationTypeValue.Checked Then
            GrpOperation.Enabled = True
            RadPriceAdjustmentCE.Enabled = True
            RadPriceGlassAdjustmentGlass.Enabled = True
            RadPriceGlassAdjustmentGlassM2.Enabled = True
        End If

        GrpOperationType.Enabled = True
    End Sub

    ''' <summary>
    ''' Shared by the three basis buttons (flat, per glass, per area); it clears the adjustment text
    ''' and preview and unlocks the text box once any basis is checked.
    ''' </summary>
    Private Sub RadPriceAdjustment_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadPriceAdjustmentCE.CheckedChanged, RadPriceGlassAdjustmentGlass.CheckedChanged, RadPriceGlassAdjustmentGlassM2.CheckedChanged
        GrpOperationType.Enabled = False
        GrpOperation.Enabled = False
        BtnPreview.Enabled = False
        BtnSubmit.Enabled = False
        TxtPriceAdjustment.Text = String.Empty

        DgvData.Enabled = False

        If DgvData.Rows.Count > 0 Then
            For Each _Row As DataGridViewRow In DgvData.Rows
                _Row.Cells(13).Value = _Row.Cells(11).Value
            Next
        End If

        DgvData.Enabled = True

        ' Clearing the text above already raised TxtPriceAdjustment_TextChanged, which reset the
        ' preview and left BtnPreview off.
        If RadPriceAdjustmentCE.Checked Or RadPriceGlassAdjustmentGlass.Checked Or RadPriceGlassAdjustmentGlassM2.Checked Then
            TxtPriceAdjustment.Enabled = True
        End If

        GrpOperationType.Enabled = True
        GrpOperation.Enabled = True
    End Sub

    ''' <summary>
    ''' Validates the typed adjustment on each keystroke; only a number in the range (-100, 100]
    ''' unlocks BtnPreview, and every path first resets the preview.
    ''' </summary>
    Private Sub TxtPriceAdjustment_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPriceAdjustment.TextChanged
        GrpOperationType.Enabled = False

        RadPriceAdjustmentCE.Enabled = False
        RadPriceGlassAdjustmentGlass.Enabled = False
        RadPriceGlassAdjustmentGlassM2.Enabled = False

        BtnPreview.Enabled = False
        BtnSubmit.Enabled = False

        DgvData.Enabled = False

        ' Any edit to the number invalidates a preview that was already shown.
        If DgvData.Rows.Count > 0 Then
            For Each _Row As DataGridViewRow In DgvData.Rows
                _Row.Cells(13).Value = _Row.Cells(11).Value
            Next
        End If

        DgvData.Enabled = True

        ' Empty or non-numeric text unlocks the earlier choices again but keeps BtnPreview off.
        If TxtPriceAdjustment.Text.Trim.Length = 0 Then
            GrpOperationType.Enabled = True

            RadPriceAdjustmentCE.Enabled = True
            RadPriceGlassAdjustmentGlass.Enabled = True
            RadPriceGlassAdjustmentGlassM2.Enabled = True

            Exit Sub
        End If

        If Not IsNumeric(TxtPriceAdjustment.Text.Trim) Then
            GrpOperationType.Enabled = True

            RadPriceAdjustmentCE.Enabled = True
            RadPriceGlassAdjustmentGlass.Enabled = True
            RadPriceGlassAdjustmentGlassM2.Enabled = True

            Exit Sub
        End If

        Dim _priceAdjustment As Decimal = 0
        Try
            ' Uses the same separator normalisation as the price filter, so "." and "," both work
            ' as the decimal mark.
            _priceAdjustment = TxtPriceAdjustment.Text.Trim.Replace(".", Thread.CurrentThread.CurrentUICulture.NumberFormat.NumberDecimalSeparator).Replace(",", Thread.CurrentThread.CurrentUICulture.NumberFormat.NumberDecimalSeparator)
        Catch ex As Exception
            _priceAdjustment = 0

            MessageBox.Show("Número Inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            GrpOperationType.Enabled = True

            RadPriceAdjustmentCE.Enabled = True
            RadPriceGlassAdjustmentGlass.Enabled = True
            RadPriceGlassAdjustmentGlassM2.Enabled = True

            Exit Sub
        End Try

        ' The bound is checked for value mode too: -100 is rejected and 100 is accepted.
        If _priceAdjustment <= -100 Or _priceAdjustment > 100 Then
            MessageBox.Show("Número fora de intervalo permitido [-100;100]% !", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            GrpOperationType.Enabled = True

            RadPriceAdjustmentCE.Enabled = True
            RadPriceGlassAdjustmentGlass.Enabled = True
            RadPriceGlassAdjustmentGlassM2.Enabled = True

            Exit Sub
        End If

        _priceAdjustment = Math.Round(_priceAdjustment, 2, MidpointRounding.AwayFromZero)

        GrpOperationType.Enabled = True

        RadPriceAdjustmentCE.Enabled = True
        RadPriceGlassAdjustmentGlass.Enabled = True
        RadPriceGlassAdjustmentGlassM2.Enabled = True

        BtnPreview.Enabled = True
    End Sub

    ''' <summary>
    ''' Recomputes column 13 for every ticked row from column 11, the chosen basis and the chosen
    ''' type, rounding to cents; BtnSubmit unlocks only when every row succeeds.
    ''' </summary>
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        GrpOperationType.Enabled = False

        GrpOperation.Enabled = False

        BtnPreview.Enabled = False

        BtnSubmit.Enabled = False


        ' The early returns below show a message and leave the operation groups and preview button
        ' disabled.
        If TxtPriceAdjustment.Text.Trim.Length = 0 Then
            MessageBox.Show("Sem Ajuste de Preço!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If Not IsNumeric(TxtPriceAdjustment.Text.Trim) Then
            MessageBox.Show("Sem Ajuste de Preço Válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim _priceAdjustment As Decimal

        Try
            _priceAdjustment = TxtPriceAdjustment.Text.Trim.Replace(".", Thread.CurrentThread.CurrentUICulture.NumberFormat.NumberDecimalSeparator).Replace(",", Thread.CurrentThread.CurrentUICulture.NumberFormat.NumberDecimalSeparator)
        Catch ex As Exception
            _priceAdjustment = 0
        End Try

        ' A zero adjustment changes nothing: it unlocks the groups and BtnPreview again but not
        ' BtnSubmit.
        If _priceAdjustment = 0 Then
            GrpOperationType.Enabled = True
            GrpOperation.Enabled = True
            BtnPreview.Enabled = True
            Exit Sub
        End If

        ' Checks the same range as TxtPriceAdjustment_TextChanged again before any row is touched.
        If _priceAdjustment <= -100 Or _priceAdjustment > 100 Then
            MessageBox.Show("Ajuste de preço fora dos parâmetros!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Counts ticks again so that an empty selection stops here, before any cell is written.
        _count = 0
        For Each _Row As DataGridViewRow In DgvData.Rows
            If _Row.Cells(12).Value = True Then
                _count += 1
            End If
        Next

        If _count = 0 Then
            MessageBox.Show("Sem Registos Selecionados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Rows are processed in grid order; a bad row stops the loop, leaving earlier rows already
        ' changed and BtnSubmit off.
        For Each _Row As DataGridViewRow In DgvData.Rows
            If _Row.Cells(12).Value = True Then
                If Not IsNumeric(_Row.Cells(11).Value) Then
                    MessageBox.Show("Preço Inválido " + If(IsNothing(_Row.Cells(11).Value), String.Empty, _Row.Cells(11).Value.ToString) + "!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If Not IsNumeric(_Row.Cells(10).Value) Then
                    MessageBox.Show("Área Inválida " + If(IsNothing(_Row.Cells(10).Value), String.Empty, _Row.Cells(10).Value.ToString) + "!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                Dim _rowAmount As Decimal = _Row.Cells(11).Value
                ' _rowArea reads column 9 (AreaTotal) and _rowGlassCount reads column 10
                ' (GlassCount). The "per glass" mode below scales by GlassCount and the "per M2"
                ' mode scales by AreaTotal.
                Dim _rowArea As Decimal = If(Not IsNumeric(_Row.Cells(9).Value), 0, _Row.Cells(9).Value)
                ' Non-numeric cells in columns 9 and 10 become 0, which makes the per-area or
                ' per-glass operand 0.
                Dim _rowGlassCount As Decimal = If(Not IsNumeric(_Row.Cells(10).Value), 0, _Row.Cells(10).Value)
                Dim _rowOperand As Decimal = 0
                Dim _rowNewPrice As Decimal = 0

                ' Flat uses the adjustment as is, per glass multiplies it by the column 10 value
                ' and per area by the column 9 value; for example 10 per area on a row where
                ' column 9 holds 2.5 gives an operand of 25.
                If RadPriceAdjustmentCE.Checked Then
                    _rowOperand = _priceAdjustment
                ElseIf RadPriceGlassAdjustmentGlass.Checked Then
                    _rowOperand = _priceAdjustment * _rowGlassCount
                ElseIf RadPriceGlassAdjustmentGlassM2.Checked Then
                    _rowOperand = _priceAdjustment * _rowArea
                Else
                    MessageBox.Show("Sem Tipo de Aumento de Preço definido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                ' The sign always comes from the typed adjustment and the size from the operand's
                ' absolute value; in value mode a price of 50 with an adjustment of -3 per glass
                ' and a glass value of 0.333 gives 50 - 0.999 = 49.001.
                If RadOperationTypeValue.Checked Then
                    If _priceAdjustment < 0 Then
                        _rowNewPrice = _rowAmount - Math.Abs(_rowOperand)
                    ElseIf _priceAdjustment > 0 Then
                        _rowNewPrice = _rowAmount + Math.Abs(_rowOperand)
                    End If
                ElseIf RadOperationTypePercent.Checked Then
                    ' Percent mode applies the operand as a percentage of the current price: a
                    ' price of 50 with an operand of 25 gives 50 + 12.5 = 62.50. The operand may
                    ' exceed 100 on a large area, which can drive the price below zero; Submit
                    ' rejects such rows.
                    If _priceAdjustment < 0 Then
                        _rowNewPrice = _rowAmount - (_rowAmount * Math.Abs(_rowOperand)) / 100
                    ElseIf _priceAdjustment > 0 Then
                        _rowNewPrice = _rowAmount + (_rowAmount * Math.Abs(_rowOperand)) / 100
                    End If
                Else
                    MessageBox.Show("Sem Tipo de Aumento de Preço definido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                ' Rounds to cents with midpoints away from zero, so 49.001 becomes 49.00 and
                ' 12.345 becomes 12.35.
                _rowNewPrice = Math.Round(_rowNewPrice, 2, MidpointRounding.AwayFromZero)

                ' Only column 13 changes; the current price in column 11 is kept for the next
                ' reset and for the submit log.
                _Row.Cells(13).Value = _rowNewPrice
            End If
        Next

        GrpOperationType.Enabled = True
        GrpOperation.Enabled = True

        ' Submit unlocks only after a full pass, so what is written is always the last preview.
        BtnSubmit.Enabled = True
    End Sub
End Class
