' ReSharper disable CheckNamespace
' ReSharper disable ArrangeThisQualifier
' ReSharper disable ConvertPropertyToExpressionBody
' ReSharper disable InconsistentNaming
' ReSharper disable ConvertIfToOrExpression
' ReSharper disable UseStringInterpolation

Imports System.Data.SqlClient
Imports System.Text
Imports BrirobexComponents

''' <summary>
''' Shows the document lines that contain up to five chosen products, optionally narrowed to one
''' customer or supplier, by document kind, by date window and by a row cap. Load creates the model
''' context, and Shown opens it and fills the product and entity auto-complete lists. Only after
''' that does it set _loaded, which every change handler checks before it queries. Text boxes hold
''' tagged strings such as 'code .:[produto] description'. Validating checks them against the
''' uppercase lists, then Validated and every checkbox or radio change call _LoadData, which parses
''' the tags back into codes and binds a parameterised query to the grid.
''' </summary>
Public Class FrmCheckingAccountProduct
    ''' <summary>
    ''' Method name that _IsFormClosing searches for on the call stack; the validation handlers use
    ''' that check to do nothing while the window is closing.
    ''' </summary>
    Private Const WMCLOSE As String = "WmClose"

    ''' <summary>
    ''' Database access for the whole form: created in Load, opened in Shown, used by every query,
    ''' and closed and released in FormClosed, so queries can only run between Shown and FormClosed.
    ''' </summary>
    Private _modelContext As Model.ModelContext = Nothing
    ''' <summary>
    ''' Set only after the initial lists load successfully. Change and validation handlers skip
    ''' their work while it is False, so events raised during InitializeComponent or the first
    ''' display do not query the database.
    ''' </summary>
    Private _loaded As Boolean = False
    ''' <summary>
    ''' Re-entrancy guard for _LoadData. It is True while a query is being built, so radio changes
    ''' made inside _LoadData call back into it and return at once instead of nesting a second load.
    ''' </summary>
    Private _loadingData As Boolean = False
    ''' <summary>
    ''' Display strings for product auto-complete, in query order. _uproducts holds the same rows in
    ''' uppercase at the same positions, and validation compares against that list.
    ''' </summary>
    Private _products As String() = Nothing
    Private _uproducts As String() = Nothing
    ''' <summary>
    ''' Entity (customer and supplier) counterparts of the product arrays, filled the same way by
    ''' __LoadEntities.
    ''' </summary>
    Private _entities As String() = Nothing
    Private _uentities As String() = Nothing

#Region "Constructors"

    Public Sub New()
        InitializeComponent()
        ' With generation off, binding a DataTable does not add a column for each query field.
        ' Only the columns defined in the designer appear, and _LoadData reaches some of them by
        ' name.
        DgvData.AutoGenerateColumns = False

    End Sub

#End Region

#Region "Form Events"

    Private Sub FrmCheckingAccountProduct_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Only creates the context from the configured connection string; the connection itself is
        ' opened in Shown, once the form is on screen.
        _modelContext = New Model.ModelContext(My.Settings.BrirobexConnectionString)

    End Sub

    Private Sub FrmCheckingAccountProduct_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The wait cursor covers opening the connection and both list queries.
        Cursor.Current = Cursors.WaitCursor

        ' Without an open connection nothing else can work, so the form closes before it logs its
        ' start or loads any list.
        If (Not _modelContext.Open()) Then
            MessageBox.Show("Erro Inesperado ao aceder a base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Close()
            Exit Sub

        End If

        ' Start-of-session log line: the user label from the main form, the date, the time, the
        ' form title and the marker INICIO. FormClosing writes the matching FECHO line.
        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - INICIO")

        ' The auto-complete and validation lists must exist before _loaded is set. A failure has
        ' already shown its own message, so the form just closes.
        If (_LoadInitialData() = False) Then
            Me.Close()
            Exit Sub

        End If

        ' From here on the validation and change handlers react. The grid stays empty until
        ' product 1 holds a tagged value.
        _loaded = True

        Cursor.Current = Cursors.Default

    End Sub

    Private Sub FrmCheckingAccountProduct_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Logged in FormClosing, before FormClosed releases the context.
        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - FECHO")

    End Sub

    Private Sub FrmCheckingAccountProduct_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the context opened in Shown. After this no query can run, which is why the
        ' validation handlers check _IsFormClosing first.
        _modelContext.Close()
        _modelContext = Nothing

    End Sub

#End Region

    ''' <summary>
    ''' Fills the product and entity arrays and attaches them as auto-complete sources. If either
    ''' query failed, it logs, shows a message and returns False so the caller closes the form.
    ''' </summary>
    Private Function _LoadInitialData() As Boolean
        ' products
        _products = __LoadProducts(_uproducts)
        ' __LoadProducts returns Nothing and leaves the ByRef array unassigned when the query
        ' fails, so checking both catches that case. An empty result gives empty arrays and counts
        ' as success.
        If (IsNothing(_products) Or IsNothing(_uproducts)) Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler produtos!")
            MessageBox.Show("Erro ao ler produtos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False

        End If

        ' entities
        _entities = __LoadEntities(_uentities)
        ' Same check for the entity lists, which are loaded only after the products succeed.
        If (IsNothing(_entities) Or IsNothing(_uentities)) Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler entidades!")
            MessageBox.Show("Erro ao ler entidades!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False

        End If

        ' setup auto complete
        Dim productsSource As New AutoCompleteStringCollection()
        ' One collection is shared by all five product boxes, so each box offers the same
        ' suggestions, in both the code-first and the description-first form.
        productsSource.AddRange(_products)
        With (TxtProduct1)
            .AutoCompleteMode = AutoCompleteMode.SuggestAppend
            .AutoCompleteSource = AutoCompleteSource.CustomSource
            .AutoCompleteCustomSource = productsSource

        End With
        With (TxtProduct2)
            .AutoCompleteMode = AutoCompleteMode.SuggestAppend
            .AutoCompleteSource = AutoCompleteSource.CustomSource
            .AutoCompleteCustomSource = productsSource

        End With
        With (TxtProduct3)
            .AutoCompleteMode = AutoCompleteMode.SuggestAppend
            .AutoCompleteSource = AutoCompleteSource.CustomSource
            .AutoCompleteCustomSource = productsSource

        End With
        With (TxtProduct4)
            .AutoCompleteMode = AutoCompleteMode.SuggestAppend
            .AutoCompleteSource = AutoCompleteSource.CustomSource
            .AutoCompleteCustomSource = productsSource

        End With
        With (TxtProduct5)
            .AutoCompleteMode = AutoCompleteMode.SuggestAppend
            .AutoCompleteSource = AutoCompleteSource.CustomSource
            .AutoCompleteCustomSource = productsSource

        End With
        ' Entity suggestions mix customers and suppliers. The tag inside each string tells
        ' _LoadData which kind was chosen.
        Dim entitiesSource As New AutoCompleteStringCollection()
        entitiesSource.AddRange(_entities)
        With (TxtEntity)
            .AutoCompleteMode = AutoCompleteMode.SuggestAppend
            .AutoCompleteSource = AutoCompleteSource.CustomSource
            .AutoCompleteCustomSource = entitiesSource

        End With

        ' True only when both lists loaded; the auto-complete setup itself has no failure path
        ' here.
        Return True

    End Function

    ''' <summary>
    ''' Runs one union query over three product sources and returns the display strings, passing the
    ''' uppercase versions back through uproducts. If the query fails, it logs the exception and
    ''' returns Nothing without assigning uproducts.
    ''' </summary>
    Private Function __LoadProducts(Optional ByRef uproducts As String() = Nothing) As String()
        Dim isSuccess As Boolean
        Dim dt As DataTable
        Dim sql As StringBuilder = New StringBuilder(String.Empty)

        ' types: 1 produtos; 2 CEx; 3 CExA
        sql.Append("SELECT LTRIM(RTRIM(Codigo)) AS Code, LTRIM(RTRIM(Descricao)) AS Description, LTRIM(RTRIM(ISNULL(Codigo  + ' .:[produto] ' + Descricao, ''))) AS Product, LTRIM(RTRIM(UPPER(ISNULL(Codigo  + ' .:[produto] ' + Descricao, '')))) AS UProduct, 1 AS TypeID FROM Produtos" & vbNewLine)
        ' Each source is read twice, once as 'code .:[tag] description' and once as 'description
        ' [tag]:. code', so typing either the code or the description finds a suggestion.
        ' _LoadData accepts both orders. Example: code X1 with description Vidro gives 'X1
        ' .:[produto] Vidro' and 'Vidro [produto]:. X1'.
        sql.Append("UNION ALL" & vbNewLine)
        sql.Append("SELECT LTRIM(RTRIM(Codigo)) AS Code, LTRIM(RTRIM(Descricao)) AS Description, LTRIM(RTRIM(ISNULL(Descricao  + ' [produto]:. ' + Codigo, ''))) AS Product, LTRIM(RTRIM(UPPER(ISNULL(Descricao  + ' [produto]:. ' + Codigo, '')))) AS UProduct, 1 AS TypeID FROM Produtos" & vbNewLine)

        sql.Append("UNION ALL" & vbNewLine)
        ' External client codes have no separate description column, so the code appears on both
        ' sides, as in 'K7 .:[CEx] K7'.
        sql.Append("SELECT LTRIM(RTRIM(Cod_Externo)) AS Code, LTRIM(RTRIM(Cod_Externo)) AS Description, LTRIM(RTRIM(ISNULL(Cod_Externo  + ' .:[CEx] ' + Cod_Externo, ''))) AS Product, LTRIM(RTRIM(UPPER(ISNULL(Cod_Externo  + ' .:[CEx] ' + Cod_Externo, '')))) AS UProduct, 2 AS TypeID FROM CODIGOS_EXTERNOS_CLIENTE_CB" & vbNewLine)
        sql.Append("UNION ALL" & vbNewLine)
        sql.Append("SELECT LTRIM(RTRIM(Cod_Externo)) AS Code, LTRIM(RTRIM(Cod_Externo)) AS Description, LTRIM(RTRIM(ISNULL(Cod_Externo  + ' [CEx]:. ' + Cod_Externo, ''))) AS Product, LTRIM(RTRIM(UPPER(ISNULL(Cod_Externo  + ' [CEx]:. ' + Cod_Externo, '')))) AS UProduct, 2 AS TypeID FROM CODIGOS_EXTERNOS_CLIENTE_CB" & vbNewLine)

        sql.Append("UNION ALL" & vbNewLine)
        ' ISNULL turns a concatenation that hits a null code or description into an empty string,
        ' so such rows give an empty entry rather than a null.
        sql.Append("SELECT LTRIM(RTRIM(Code)) AS Code, LTRIM(RTRIM(Description)) AS Description, LTRIM(RTRIM(ISNULL(Code  + ' .:[CExA] ' + Description, ''))) AS Product, LTRIM(RTRIM(UPPER(ISNULL(Code  + ' .:[CExA] ' + Description, '')))) AS UProduct, 3 AS TypeID FROM GroupedExternalCodeHeader" & vbNewLine)
        sql.Append("UNION ALL" & vbNewLine)
        sql.Append("SELECT LTRIM(RTRIM(Code)) AS Code, LTRIM(RTRIM(Description)) AS Description, LTRIM(RTRIM(ISNULL(Description  + ' [CExA]:. ' + Code, ''))) AS Product, LTRIM(RTRIM(UPPER(ISNULL(Description  + ' [CExA]:. ' + Code, '')))) AS UProduct, 3 AS TypeID FROM GroupedExternalCodeHeader" & vbNewLine)

        ' TypeID puts plain products first, then external codes, then grouped codes, each sorted
        ' by display string. Both arrays keep this order.
        sql.Append("ORDER BY TypeID ASC, Product ASC")

        ' load data
        dt = _modelContext.ExecuteReader(sql.ToString(), Nothing, isSuccess)
        ' The exception is logged here; the caller shows the message to the user.
        If (Not isSuccess) Then
            _modelContext.LogException(_modelContext.LastException)
            Return Nothing

        End If

        ' convert
        Dim productQuery As IEnumerable(Of String) = From row In dt.AsEnumerable()
                                                     Let productRows = row.Field(Of String)(2)
                                                     Select productRows

        ' Column 2 is the display string and column 3 its uppercase form, both read by ordinal, so
        ' the SELECT column order must not change. Both queries walk the same table, so position i
        ' in each array comes from the same row.
        Dim uproductQuery As IEnumerable(Of String) = From row In dt.AsEnumerable()
                                                      Let productRows = row.Field(Of String)(3)
                                                      Select productRows

        uproducts = uproductQuery.ToArray()
        Return productQuery.ToArray()

    End Function

    ''' <summary>
    ''' Same pattern as __LoadProducts for customers and suppliers: two display orders per table,
    ''' tagged [cliente] or [fornecedor], sorted by display string, with the uppercase list returned
    ''' through uentities.
    ''' </summary>
    Private Function __LoadEntities(Optional ByRef uentities As String() = Nothing) As String()
        Dim isSuccess As Boolean
        Dim dt As DataTable
        Dim sql As StringBuilder = New StringBuilder(String.Empty)

        sql.Append("SELECT LTRIM(RTRIM(Codigo_Manual)) AS Code, LTRIM(RTRIM(Nome_Cliente)) AS Name, LTRIM(RTRIM(ISNULL(Codigo_Manual  + ' .:[cliente] ' + Nome_Cliente, ''))) AS Entity, LTRIM(RTRIM(UPPER(ISNULL(Codigo_Manual  + ' .:[cliente] ' + Nome_Cliente, '')))) AS UEntity FROM Clientes" & vbNewLine)
        sql.Append("UNION ALL" & vbNewLine)
        sql.Append("SELECT LTRIM(RTRIM(Codigo_Manual)) AS Code, LTRIM(RTRIM(Nome_Cliente)) AS Name, LTRIM(RTRIM(ISNULL(Nome_Cliente  + ' [cliente]:. ' + Codigo_Manual, ''))) AS Entity, LTRIM(RTRIM(UPPER(ISNULL(Nome_Cliente  + ' [cliente]:. ' + Codigo_Manual, '')))) AS UEntity FROM Clientes" & vbNewLine)

        sql.Append("UNION ALL" & vbNewLine)
        ' Supplier rows read Nome instead of Nome_Cliente but use the same aliases, so the union's
        ' columns line up.
        sql.Append("SELECT LTRIM(RTRIM(Codigo_Manual)) AS Code, LTRIM(RTRIM(Nome)) AS Name, LTRIM(RTRIM(ISNULL(Codigo_Manual  + ' .:[fornecedor] ' + Nome, ''))) AS Entity, LTRIM(RTRIM(UPPER(ISNULL(Codigo_Manual  + ' .:[fornecedor] ' + Nome, '')))) AS UEntity FROM Fornecedores" & vbNewLine)
        sql.Append("UNION ALL" & vbNewLine)
        sql.Append("SELECT LTRIM(RTRIM(Codigo_Manual)) AS Code, LTRIM(RTRIM(Nome)) AS Name, LTRIM(RTRIM(ISNULL(Nome  + ' [fornecedor]:. ' + Codigo_Manual, ''))) AS Entity, LTRIM(RTRIM(UPPER(ISNULL(Nome  + ' [fornecedor]:. ' + Codigo_Manual, '')))) AS UEntity FROM Fornecedores" & vbNewLine)

        sql.Append("ORDER BY Entity ASC")

        ' load data
        dt = _modelContext.ExecuteReader(sql.ToString(), Nothing, isSuccess)
        ' Same failure handling as the product list: log, return Nothing, leave uentities
        ' unassigned.
        If (Not isSuccess) Then
            _modelContext.LogException(_modelContext.LastException)
            Return Nothing

        End If

        ' convert
        Dim entityQuery As IEnumerable(Of String) = From row In dt.AsEnumerable()
                                                    Let entityRows = row.Field(Of String)(2)
                                                    Select entityRows

        ' Columns 2 and 3 are again read by position, so the two arrays stay index-aligned.
        Dim uentityQuery As IEnumerable(Of String) = From row In dt.AsEnumerable()
                                                     Let entityRows = row.Field(Of String)(3)
                                                     Select entityRows

        uentities = uentityQuery.ToArray()
        Return entityQuery.ToArray()

    End Function

#Region "Form Control Events - Customer / Supplier / Products"

    ''' <summary>
    ''' Opens PickCliente with argument 1 and writes the chosen row as 'code .:[cliente] name'. That
    ''' is the code-first form the entity list contains, so TxtEntity_Validating accepts it when it
    ''' matches a listed entry.
    ''' </summary>
    Private Sub BtnCustomer_Click(sender As Object, e As EventArgs) Handles BtnCustomer.Click
        Dim frm As PickCliente = New PickCliente(1)
        If (frm.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            TxtEntity.Text = frm.CLIENTESDataGridView.CurrentRow.Cells(0).Value.ToString & " .:[cliente] " & frm.CLIENTESDataGridView.CurrentRow.Cells(1).Value.ToString

        End If

    End Sub

    ''' <summary>
    ''' Same as the customer button, but with argument 14 and the [fornecedor] tag, which makes
    ''' _LoadData limit the query to supplier document kinds.
    ''' </summary>
    Private Sub BtnSupplier_Click(sender As Object, e As EventArgs) Handles BtnSupplier.Click
        Dim frm As PickCliente = New PickCliente(14)
        If (frm.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            TxtEntity.Text = frm.CLIENTESDataGridView.CurrentRow.Cells(0).Value.ToString & " .:[fornecedor] " & frm.CLIENTESDataGridView.CurrentRow.Cells(1).Value.ToString

        End If

    End Sub

    ''' <summary>
    ''' Writes the picked product in the code-first 'code .:[produto] description' form that
    ''' validation and _LoadData parse.
    ''' </summary>
    Private Sub BtnProduct1_Click(sender As Object, e As EventArgs) Handles BtnProduct1.Click
        Dim frm As PickProduto = New PickProduto
        If (frm.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            TxtProduct1.Text = frm.PRODUTOSDataGridView.CurrentRow.Cells(0).Value.ToString & " .:[produto] " & frm.PRODUTOSDataGridView.CurrentRow.Cells(1).Value.ToString

        End If

    End Sub
    ''' <summary>
    ''' Same as BtnProduct1_Click, filling the second product box.
    ''' </summary>
    Private Sub BtnProduct2_Click(sender As Object, e As EventArgs) Handles BtnProduct2.Click
        Dim frm As PickProduto = New PickProduto
        If (frm.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            TxtProduct2.Text = frm.PRODUTOSDataGridView.CurrentRow.Cells(0).Value.ToString & " .:[produto] " & frm.PRODUTOSDataGridView.CurrentRow.Cells(1).Value.ToString

        End If

    End Sub
    ''' <summary>
    ''' Same as BtnProduct1_Click, filling the third product box.
    ''' </summary>
    Private Sub BtnProduct3_Click(sender As Object, e As EventArgs) Handles BtnProduct3.Click
        Dim frm As PickProduto = New PickProduto
        If (frm.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            TxtProduct3.Text = frm.PRODUTOSDataGridView.CurrentRow.Cells(0).Value.ToString & " .:[produto] " & frm.PRODUTOSDataGridView.CurrentRow.Cells(1).Value.ToString

        End If

    End Sub
    ''' <summary>
    ''' Same as BtnProduct1_Click, filling the fourth product box.
    ''' </summary>
    Private Sub BtnProduct4_Click(sender As Object, e As EventArgs) Handles BtnProduct4.Click
        Dim frm As PickProduto = New PickProduto
        If (frm.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            TxtProduct4.Text = frm.PRODUTOSDataGridView.CurrentRow.Cells(0).Value.ToString & " .:[produto] " & frm.PRODUTOSDataGridView.CurrentRow.Cells(1).Value.ToString

        End If

    End Sub
    ''' <summary>
    ''' Same as BtnProduct1_Click, filling the fifth product box.
    ''' </summary>
    Private Sub BtnProduct5_Click(sender As Object, e As EventArgs) Handles BtnProduct5.Click

        Dim frm As PickProduto = New PickProduto
        If (frm.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            TxtProduct5.Text = frm.PRODUTOSDataGridView.CurrentRow.Cells(0).Value.ToString & " .:[produto] " & frm.PRODUTOSDataGridView.CurrentRow.Cells(1).Value.ToString

        End If

    End Sub

#End Region

#Region "Form Control Events - Products"

    ''' <summary>
    ''' Enter moves focus to the next tab stop, which raises Validating and then Validated on this
    ''' box. Marking the key handled stops the text box from processing it further.
    ''' </summary>
    Private Sub TxtProduct1_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtProduct1.KeyDown
        If (e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Enter) Then
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            e.Handled = True

        End If

    End Sub
    ''' <summary>
    ''' Same Enter handling for product box 2; boxes 3 to 5 below repeat it.
    ''' </summary>
    Private Sub TxtProduct2_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtProduct2.KeyDown
        If (e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Enter) Then
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            e.Handled = True

        End If

    End Sub
    Private Sub TxtProduct3_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtProduct3.KeyDown
        If (e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Enter) Then
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            e.Handled = True

        End If

    End Sub
    Private Sub TxtProduct4_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtProduct4.KeyDown
        If (e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Enter) Then
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            e.Handled = True

        End If

    End Sub
    Private Sub TxtProduct5_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtProduct5.KeyDown
        If (e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Enter) Then
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            e.Handled = True

        End If

    End Sub

    ''' <summary>
    ''' Locks the entity, document-kind, row and interval controls and the grid. It unlocks them
    ''' only if the text is blank or exactly matches a listed product, ignoring case and surrounding
    ''' spaces. Otherwise the grid is cleared and e.Cancel keeps focus in the box until the entry is
    ''' fixed.
    ''' </summary>
    Private Sub TxtProduct1_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtProduct1.Validating
        ' reset
        e.Cancel = False

        ' During closing, validation is skipped so an unmatched entry cannot block the close.
        If (_IsFormClosing()) Then
            Exit Sub

        End If

        ' Before the lists are loaded there is nothing to compare against.
        If (_loaded = False) Then
            Exit Sub

        End If

        Dim disableFilters As Boolean = False

        TxtEntity.Enabled = False
        BtnCustomer.Enabled = False
        BtnSupplier.Enabled = False

        GrpDocumentType.Enabled = False
        GrpRows.Enabled = False
        GrpInterval.Enabled = False

        DgvData.Enabled = False

        disableFilters = False

        ' If _uproducts is Nothing, the flag stays False and every locked control stays disabled.
        If (Not IsNothing(_uproducts)) Then
            ' The comparison uses the uppercase list. ' x1 .:[produto] vidro ' becomes 'X1
            ' .:[PRODUTO] VIDRO', which matches the row built from code X1 and description Vidro.
            ' Partial text such as 'X1' alone fails and cancels.
            If (Not String.IsNullOrWhiteSpace(TxtProduct1.Text) And Not _uproducts.Contains(TxtProduct1.Text.Trim().ToUpper())) Then
                DgvData.DataSource = Nothing
                e.Cancel = True

            Else
                disableFilters = True

            End If

        End If

        ' disableFilters is True only for a blank or listed entry, and every locked control takes
        ' that value.
        TxtEntity.Enabled = disableFilters
        BtnCustomer.Enabled = disableFilters
        BtnSupplier.Enabled = disableFilters

        GrpDocumentType.Enabled = disableFilters
        GrpRows.Enabled = disableFilters
        GrpInterval.Enabled = disableFilters

        DgvData.Enabled = disableFilters
    End Sub
    ''' <summary>
    ''' Same rules as TxtProduct1_Validating, applied to the second product box.
    ''' </summary>
    Private Sub TxtProduct2_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtProduct2.Validating
        ' reset
        e.Cancel = False

        If (_IsFormClosing()) Then
            Exit Sub

        End If

        If (_loaded = False) Then
            Exit Sub

        End If

        Dim disableFilters As Boolean = False

        TxtEntity.Enabled = False
        BtnCustomer.Enabled = False
        BtnSupplier.Enabled = False

        GrpDocumentType.Enabled = False
        GrpRows.Enabled = False
        GrpInterval.Enabled = False

        DgvData.Enabled = False

        disableFilters = False

        If (Not IsNothing(_uproducts)) Then
            If (Not String.IsNullOrWhiteSpace(TxtProduct2.Text) And Not _uproducts.Contains(TxtProduct2.Text.Trim().ToUpper())) Then
                DgvData.DataSource = Nothing
                e.Cancel = True

            Else
                disableFilters = True

            End If

        End If

        TxtEntity.Enabled = disableFilters
        BtnCustomer.Enabled = disableFilters
        BtnSupplier.Enabled = disableFilters

        GrpDocumentType.Enabled = disableFilters
        GrpRows.Enabled = disableFilters
        GrpInterval.Enabled = disableFilters

        DgvData.Enabled = disableFilters
    End Sub
    ''' <summary>
    ''' Same rules as TxtProduct1_Validating, applied to the third product box.
    ''' </summary>
    Private Sub TxtProduct3_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtProduct3.Validating
        ' reset
        e.Cancel = False

        If (_IsFormClosing()) Then
            Exit Sub

        End If

        If (_loaded = False) Then
            Exit Sub

        End If

        Dim disableFilters As Boolean = False

        TxtEntity.Enabled = False
        BtnCustomer.Enabled = False
        BtnSupplier.Enabled = False

        GrpDocumentType.Enabled = False
        GrpRows.Enabled = False
        GrpInterval.Enabled = False

        DgvData.Enabled = False

        disableFilters = False

        If (Not IsNothing(_uproducts)) Then
            If (Not String.IsNullOrWhiteSpace(TxtProduct3.Text) And Not _uproducts.Contains(TxtProduct3.Text.Trim().ToUpper())) Then
                DgvData.DataSource = Nothing
                e.Cancel = True

            Else
                disableFilters = True

            End If

        End If

        TxtEntity.Enabled = disableFilters
        BtnCustomer.Enabled = disableFilters
        BtnSupplier.Enabled = disableFilters

        GrpDocumentType.Enabled = disableFilters
        GrpRows.Enabled = disableFilters
        GrpInterval.Enabled = disableFilters

        DgvData.Enabled = disableFilters
    End Sub
    ''' <summary>
    ''' Same rules as TxtProduct1_Validating, applied to the fourth product box.
    ''' </summary>
    Private Sub TxtProduct4_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtProduct4.Validating
        ' reset
        e.Cancel = False

        If (_IsFormClosing()) Then
            Exit Sub

        End If

        If (_loaded = False) Then
            Exit Sub

        End If

        Dim disableFilters As Boolean = False

        TxtEntity.Enabled = False
        BtnCustomer.Enabled = False
        BtnSupplier.Enabled = False

        GrpDocumentType.Enabled = False
        GrpRows.Enabled = False
        GrpInterval.Enabled = False

        DgvData.Enabled = False

        disableFilters = False

        If (Not IsNothing(_uproducts)) Then
            If (Not String.IsNullOrWhiteSpace(TxtProduct4.Text) And Not _uproducts.Contains(TxtProduct4.Text.Trim().ToUpper())) Then
                DgvData.DataSource = Nothing
                e.Cancel = True

            Else
                disableFilters = True

            End If

        End If

        TxtEntity.Enabled = disableFilters
        BtnCustomer.Enabled = disableFilters
        BtnSupplier.Enabled = disableFilters

        GrpDocumentType.Enabled = disableFilters
        GrpRows.Enabled = disableFilters
        GrpInterval.Enabled = disableFilters

        DgvData.Enabled = disableFilters
    End Sub
    ''' <summary>
    ''' Same rules as TxtProduct1_Validating, applied to the fifth product box.
    ''' </summary>
    Private Sub TxtProduct5_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtProduct5.Validating
        ' reset
        e.Cancel = False

        If (_IsFormClosing()) Then
            Exit Sub

        End If

        If (_loaded = False) Then
            Exit Sub

        End If

        Dim disableFilters As Boolean = False

        TxtEntity.Enabled = False
        BtnCustomer.Enabled = False
        BtnSupplier.Enabled = False

        GrpDocumentType.Enabled = False
        GrpRows.Enabled = False
        GrpInterval.Enabled = False

        DgvData.Enabled = False

        disableFilters = False

        If (Not IsNothing(_uproducts)) Then
            If (Not String.IsNullOrWhiteSpace(TxtProduct5.Text) And Not _uproducts.Contains(TxtProduct5.Text.Trim().ToUpper())) Then
                DgvData.DataSource = Nothing
                e.Cancel = True

            Else
                disableFilters = True

            End If

        End If

        TxtEntity.Enabled = disableFilters
        BtnCustomer.Enabled = disableFilters
        BtnSupplier.Enabled = disableFilters

        GrpDocumentType.Enabled = disableFilters
        GrpRows.Enabled = disableFilters
        GrpInterval.Enabled = disableFilters

        DgvData.Enabled = disableFilters
    End Sub

    ''' <summary>
    ''' Runs only after Validating accepted the text. It reloads the grid with all current filters
    ''' and moves focus on; a failed load closes the form.
    ''' </summary>
    Private Sub TxtProduct1_Validated(sender As Object, e As EventArgs) Handles TxtProduct1.Validated
        If (_IsFormClosing()) Then
            Exit Sub

        End If

        If (_loaded = False) Then
            Exit Sub

        End If

        If (_LoadData() = False) Then
            Me.Close()

        End If

        ' Focus goes product 1 to 2 to 3 to 4 to 5, then to the entity box.
        TxtProduct2.Select()

    End Sub
    ''' <summary>
    ''' Same as TxtProduct1_Validated, passing focus to product 3.
    ''' </summary>
    Private Sub TxtProduct2_Validated(sender As Object, e As EventArgs) Handles TxtProduct2.Validated
        If (_IsFormClosing()) Then
            Exit Sub

        End If

        If (_loaded = False) Then
            Exit Sub

        End If

        If (_LoadData() = False) Then
            Me.Close()

        End If

        TxtProduct3.Select()

    End Sub
    ''' <summary>
    ''' Same as TxtProduct1_Validated, passing focus to product 4.
    ''' </summary>
    Private Sub TxtProduct3_Validated(sender As Object, e As EventArgs) Handles TxtProduct3.Validated
        If (_IsFormClosing()) Then
            Exit Sub

        End If

        If (_loaded = False) Then
            Exit Sub

        End If

        If (_LoadData() = False) Then
            Me.Close()

        End If

        TxtProduct4.Select()

    End Sub
    ''' <summary>
    ''' Same as TxtProduct1_Validated, passing focus to product 5.
    ''' </summary>
    Private Sub TxtProduct4_Validated(sender As Object, e As EventArgs) Handles TxtProduct4.Validated
        If (_IsFormClosing()) Then
            Exit Sub

        End If

        If (_loaded = False) Then
            Exit Sub

        End If

        If (_LoadData() = False) Then
            Me.Close()

        End If

        TxtProduct5.Select()

    End Sub
    ''' <summary>
    ''' Last product box; after reloading it hands focus to the entity box.
    ''' </summary>
    Private Sub TxtProduct5_Validated(sender As Object, e As EventArgs) Handles TxtProduct5.Validated
        If (_IsFormClosing()) Then
            Exit Sub

        End If

        If (_loaded = False) Then
            Exit Sub

        End If

        If (_LoadData() = False) Then
            Me.Close()

        End If

        TxtEntity.Select()

    End Sub

#End Region

#Region "Form Control Events - Entity"

    ''' <summary>
    ''' Same Enter-to-next-control handling as the product boxes.
    ''' </summary>
    Private Sub TxtEntity_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtEntity.KeyDown
        If (e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Enter) Then
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            e.Handled = True

        End If

    End Sub

    ''' <summary>
    ''' Accepts blank text or an exact case-insensitive match in the entity list. A rejected entry
    ''' clears the grid and keeps focus. Unlike the product boxes, no other controls are locked
    ''' here.
    ''' </summary>
    Private Sub TxtEntity_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtEntity.Validating
        ' reset
        e.Cancel = False
        If (_IsFormClosing()) Then
            Exit Sub

        End If

        If (_loaded = False) Then
            Exit Sub

        End If

        ' With no entity list loaded, any text passes.
        If (IsNothing(_uentities)) Then
            Exit Sub

        End If

        ' Example: 'c12 .:[cliente] abc' is compared as 'C12 .:[CLIENTE] ABC'.
        If (TxtEntity.Text.Trim().Length > 0 And Not _uentities.Contains(TxtEntity.Text.Trim().ToUpper())) Then
            DgvData.DataSource = Nothing
            e.Cancel = True

        End If

    End Sub

    ''' <summary>
    ''' Passes itself as sender so _LoadData can unlock and reset the customer/supplier document
    ''' radios when the entity box holds no tag.
    ''' </summary>
    Private Sub TxtEntity_Validated(sender As Object, e As EventArgs) Handles TxtEntity.Validated
        If (_IsFormClosing()) Then
            Exit Sub

        End If

        If (_loaded = False) Then
            Exit Sub

        End If

        If (_LoadData(sender) = False) Then
            Me.Close()
            Exit Sub

        End If

    End Sub

#End Region

#Region "Form Control Events - Document Type"

    ''' <summary>
    ''' Each document-kind box reruns _LoadData once loading has finished; a failed query closes the
    ''' form.
    ''' </summary>
    Private Sub ChkInvoice_CheckedChanged(sender As Object, e As EventArgs) Handles ChkInvoice.CheckedChanged
        If (_loaded) Then
            If (_LoadData() = False) Then
                Me.Close()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Same reload on change as the invoice box.
    ''' </summary>
    Private Sub ChkCreditNote_CheckedChanged(sender As Object, e As EventArgs) Handles ChkCreditNote.CheckedChanged
        If (_loaded) Then
            If (_LoadData() = False) Then
                Me.Close()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Same reload on change as the invoice box.
    ''' </summary>
    Private Sub ChkShippingGuide_CheckedChanged(sender As Object, e As EventArgs) Handles ChkShippingGuide.CheckedChanged
        If (_loaded) Then
            If (_LoadData() = False) Then
                Me.Close()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Same reload on change as the invoice box.
    ''' </summary>
    Private Sub ChkOrder_CheckedChanged(sender As Object, e As EventArgs) Handles ChkOrder.CheckedChanged
        If (_loaded) Then
            If (_LoadData() = False) Then
                Me.Close()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Same reload on change as the invoice box.
    ''' </summary>
    Private Sub ChkBudget_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBudget.CheckedChanged
        If (_loaded) Then
            If (_LoadData() = False) Then
                Me.Close()

            End If

        End If

    End Sub

#End Region

#Region "Form Control Events - Interval"

    ''' <summary>
    ''' The interval radios only change the date condition built in _LoadData. A switch raises
    ''' CheckedChanged on both the cleared and the newly set button, so a reload can be requested
    ''' twice, and the _loadingData guard absorbs any nested call.
    ''' </summary>
    Private Sub RadTwoYears_CheckedChanged(sender As Object, e As EventArgs) Handles Rad2Years.CheckedChanged
        If (_loaded) Then
            If (_LoadData() = False) Then
                Me.Close()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Same reload for the five-year window.
    ''' </summary>
    Private Sub Rad5Years_CheckedChanged(sender As Object, e As EventArgs) Handles Rad5Years.CheckedChanged
        If (_loaded) Then
            If (_LoadData() = False) Then
                Me.Close()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Same reload for the unbounded window.
    ''' </summary>
    Private Sub RadAllYears_CheckedChanged(sender As Object, e As EventArgs) Handles RadAllYears.CheckedChanged
        If (_loaded) Then
            If (_LoadData() = False) Then
                Me.Close()

            End If

        End If

    End Sub

#End Region

#Region "Form Control Events - Rows"

    ''' <summary>
    ''' The row radios only choose the TOP value in _LoadData.
    ''' </summary>
    Private Sub Rad100Rows_CheckedChanged(sender As Object, e As EventArgs) Handles Rad100Rows.CheckedChanged
        If (_loaded) Then
            If (_LoadData() = False) Then
                Me.Close()

            End If

        End If

    End Sub

    Private Sub Rad500Rows_CheckedChanged(sender As Object, e As EventArgs) Handles Rad500Rows.CheckedChanged
        If (_loaded) Then
            If (_LoadData() = False) Then
                Me.Close()

            End If

        End If

    End Sub

    Private Sub Rad1000Rows_CheckedChanged(sender As Object, e As EventArgs) Handles Rad1000Rows.CheckedChanged
        If (_loaded) Then
            If (_LoadData() = False) Then
                Me.Close()

            End If

        End If

    End Sub

    ''' <summary>
    ''' All rows maps to the largest cap in _LoadData.
    ''' </summary>
    Private Sub RadAllRows_CheckedChanged(sender As Object, e As EventArgs) Handles RadAllRows.CheckedChanged
        If (_loaded) Then
            If (_LoadData() = False) Then
                Me.Close()

            End If

        End If

    End Sub

#End Region

    ''' <summary>
    ''' Rebuilds the grid from the current controls. It checks its preconditions, then assembles SQL
    ''' with a TOP cap, a date window, an optional entity code, a document-type list and one clause
    ''' per product, adds parameters, runs the query and binds the result. It returns True when it
    ''' ran, was skipped or was re-entered, and False only when the query or binding failed.
    ''' </summary>
    Private Function _LoadData(Optional sender As Object = Nothing) As Boolean
        ' prevent recursive calls
        If (_loadingData) Then
            ' A nested call, caused by radio changes made further down, reports success and does
            ' nothing, so the outer call's result is the one that counts.
            Return True

        End If

        Cursor.Current = Cursors.WaitCursor
        _loadingData = True

        Dim isSuccess As Boolean
        Dim dt As DataTable
        Dim sql As StringBuilder
        Dim customParameters As Dictionary(Of SqlParameter, Object)

        ' The grid and description are cleared first, so every early return below leaves an empty
        ' grid.
        DgvData.DataSource = Nothing
        LblDescription.Text = String.Empty

        ' When the entity box holds no customer or supplier tag and the call came from that box,
        ' the document-kind radios are unlocked and reset to Both. This undoes the lock applied
        ' when an entity was chosen; setting Checked re-enters this method and stops at the guard.
        If (TxtEntity.Text.IndexOf(" .:[cliente] ") = -1 And TxtEntity.Text.IndexOf(" [cliente]:. ") = -1 And TxtEntity.Text.IndexOf(" .:[fornecedor] ") = -1 And TxtEntity.Text.IndexOf(" [fornecedor]:. ") = -1) Then
            If (Not IsNothing(sender) AndAlso sender.Equals(TxtEntity)) Then
                RadDocumentsBoth.Checked = True
                RadDocumentsBoth.Enabled = True
                RadDocumentsCustomer.Enabled = True
                RadDocumentsSupplier.Enabled = True

            End If

        End If

        ' Product 1 is required: without one of the six tags in its text, no query runs. Products
        ' 2 to 5 are optional.
        If (TxtProduct1.Text.IndexOf(" [produto]:. ") = -1 And TxtProduct1.Text.IndexOf(" .:[produto] ") = -1 And
            TxtProduct1.Text.IndexOf(" [CEx]:. ") = -1 And TxtProduct1.Text.IndexOf(" .:[CEx] ") = -1 And
            TxtProduct1.Text.IndexOf(" [CExA]:. ") = -1 And TxtProduct1.Text.IndexOf(" .:[CExA] ") = -1) Then
            Cursor.Current = Cursors.Default
            _loadingData = False
            Return True

        End If

        ' With no document kind ticked there would be no type codes for the IN list, so nothing is
        ' queried.
        If (ChkInvoice.Checked = False And ChkCreditNote.Checked = False And ChkShippingGuide.Checked = False And ChkOrder.Checked = False And ChkBudget.Checked = False) Then
            Cursor.Current = Cursors.Default
            _loadingData = False
            Return True

        End If

        Dim entityCode As String = Nothing
        Dim entityCode1 As String = Nothing

        Dim listDocumentsTypes As List(Of String) = Nothing
        Dim productCode1 As String = Nothing
        Dim productCode2 As String = Nothing
        Dim productCode3 As String = Nothing
        Dim productCode4 As String = Nothing
        Dim productCode5 As String = Nothing

        sql = New StringBuilder(String.Empty)

        sql.Append("SELECT")

        ' The row cap is 100, 500 or 1000 from the radios; any other choice, including all rows,
        ' uses 100000.
        If (Rad100Rows.Checked) Then
            sql.Append(" TOP 100" & vbNewLine)

        ElseIf (Rad500Rows.Checked) Then
            sql.Append(" TOP 500" & vbNewLine)

        ElseIf (Rad1000Rows.Checked) Then
            sql.Append(" TOP 1000" & vbNewLine)

        Else
            sql.Append(" TOP 100000" & vbNewLine)

        End If
        sql.Append("    dln.Codigo_Auto AS ID" & vbNewLine)
        sql.Append("    , dln.Descricao AS Description" & vbNewLine)
        sql.Append("    , dcb.Codigo AS DocumentCode" & vbNewLine)
        sql.Append("    , dcb.Cod_Cliente + ' .: ' + dcb.Nome_Cliente AS Entity" & vbNewLine)
        ' Style 102 formats the issue date as yyyy.mm.dd text.
        sql.Append("    , CONVERT(VARCHAR, dcb.DataEmissao, 102) AS DocumentIssueDate" & vbNewLine)
        sql.Append("    , dln.Linha AS LineCode" & vbNewLine)
        sql.Append("    , dln.Quantidade AS Quantity" & vbNewLine)
        sql.Append("    , dln.Largura AS Width" & vbNewLine)
        sql.Append("    , dln.Altura AS Height" & vbNewLine)
        sql.Append("    , dln.Area AS Area" & vbNewLine)
        sql.Append("    , dln.Preco_Unit AS UnitPrice" & vbNewLine)
        sql.Append("    , dln.Descontos AS Discount" & vbNewLine)
        sql.Append("    , dln.Preco_Total AS Total" & vbNewLine)
        sql.Append("FROM Documento_Ln dln" & vbNewLine)
        ' The join is outer, but the WHERE conditions on dcb columns drop lines that have no
        ' matching header row.
        sql.Append("LEFT OUTER JOIN Documento_Cb dcb ON dln.Codigo = dcb.Codigo_Auto" & vbNewLine)
        sql.Append("WHERE" & vbNewLine)
        ' Every condition from here to the type list ends in AND, so the clause for product 1 is
        ' the one that closes the WHERE.
        sql.Append("    dcb.Emitir = 1 AND" & vbNewLine)
        sql.Append("    dcb.InvoiceStatus <> 'A' AND" & vbNewLine)

        ' The date window reaches 2 or 5 years back from the server's current date; otherwise it
        ' uses a fixed lower bound of 2000-01-01.
        If (Rad2Years.Checked) Then
            sql.Append("dcb.DataEmissao >= DATEADD(YEAR, -2, GETDATE()) AND" & vbNewLine)

        ElseIf (Rad5Years.Checked) Then
            sql.Append("dcb.DataEmissao >= DATEADD(YEAR, -5, GETDATE()) AND" & vbNewLine)

        Else
            sql.Append("dcb.DataEmissao >= '2000-01-01 00:00:00' AND" & vbNewLine)

        End If


        ' Decides whether the entity text names a customer or a supplier. entityCode becomes 'c'
        ' or 's', and stays Nothing when neither tag is present.
        If (TxtEntity.Text.Trim().Length > 0 AndAlso ((TxtEntity.Text.Trim().IndexOf(".:[cliente]") > -1 Or TxtEntity.Text.Trim().IndexOf("[cliente]:.") > -1 Or TxtEntity.Text.Trim().IndexOf(".:[fornecedor]") > -1 Or TxtEntity.Text.Trim().IndexOf("[fornecedor]:.")))) Then
            If (TxtEntity.Text.Trim().IndexOf(".:[cliente]") > -1 Or TxtEntity.Text.Trim().IndexOf("[cliente]:.") > -1) Then
                entityCode = "c"

            ElseIf (TxtEntity.Text.Trim().IndexOf(".:[fornecedor]") > -1 Or TxtEntity.Text.Trim().IndexOf("[fornecedor]:.") > -1) Then
                entityCode = "s"

            End If

            ' part0 is the index of the code after splitting: 0 for 'code .:[tag] name' and 1 for
            ' 'name [tag]:. code'.
            Dim part0 As Int16 = 0
            ' Example: 'C12 .:[cliente] Abc' splits into 'C12' and 'Abc', with the code at index
            ' 0. For 'Abc [cliente]:. C12' this split gives one part, so the fallback splits on
            ' the reversed tag and takes index 1. With entityCode Nothing, the combined separator
            ' is used.
            Dim customerParts As String() = TxtEntity.Text.Trim().Split(If(entityCode = "c", {" .:[cliente] "}, If(entityCode = "s", {" .:[fornecedor] "}, {" .:[cliente] .:[fornecedor] "})), StringSplitOptions.None)

            If (customerParts.Length < 2) Then
                part0 = 1
                customerParts = TxtEntity.Text.Trim().Split(If(entityCode = "c", {" [cliente]:. "}, If(entityCode = "s", {" [fornecedor]:. "}, {" [cliente]:. [fornecedor]:. "})), StringSplitOptions.None)

            End If

            ' Exactly two parts are required, and the code must be 1 to 10 characters, the size of
            ' the @EntityCode parameter; otherwise entityCode1 stays Nothing.
            If (customerParts.Length = 2) Then
                If (customerParts(part0).Trim().Length > 0 And customerParts(part0).Trim().Length < 11) Then
                    entityCode1 = customerParts(part0).Trim()

                End If

            End If

            ' The entity condition is added only when both the kind and the code are known; the
            ' parameter is added under the same test.
            If (Not IsNothing(entityCode) And Not IsNothing(entityCode1)) Then
                sql.Append("dcb.Cod_Cliente = @EntityCode AND" & vbNewLine)

            End If

        End If

        listDocumentsTypes = New List(Of String)

        ' Once an entity kind is known, the document-kind radios are locked. The entity-box branch
        ' near the start unlocks them when the tag is removed.
        If (entityCode = "c" Or entityCode = "s") Then
            RadDocumentsBoth.Enabled = False
            RadDocumentsCustomer.Enabled = False
            RadDocumentsSupplier.Enabled = False

        End If

        ' A customer entity, or the Customer radio without a supplier entity, selects the customer
        ' type codes. A supplier entity or the Supplier radio selects the supplier codes, and
        ' otherwise both sets are used. Forcing the radio to match re-enters _LoadData, which
        ' returns at the guard.
        If (entityCode = "c" Or (entityCode <> "s" And RadDocumentsCustomer.Checked)) Then
            RadDocumentsCustomer.Checked = True
            ' Each ticked box adds its own fixed group of Tipo_Doc values. The earlier check
            ' guarantees at least one box is ticked, so the list is never empty.
            If (ChkInvoice.Checked) Then
                listDocumentsTypes.Add(1)
                listDocumentsTypes.Add(13)
                listDocumentsTypes.Add(45)

            End If

            If (ChkCreditNote.Checked) Then
                listDocumentsTypes.Add(10)
                listDocumentsTypes.Add(11)

            End If

            If (ChkShippingGuide.Checked) Then
                listDocumentsTypes.Add(7)
                listDocumentsTypes.Add(8)
                listDocumentsTypes.Add(9)
                listDocumentsTypes.Add(19)

            End If

            If (ChkOrder.Checked) Then
                listDocumentsTypes.Add(3)
                listDocumentsTypes.Add(4)
                listDocumentsTypes.Add(5)
                listDocumentsTypes.Add(6)

            End If

            If (ChkBudget.Checked) Then
                listDocumentsTypes.Add(12)

            End If

        ElseIf (entityCode = "s" Or RadDocumentsSupplier.Checked) Then
            ' Supplier-side groups for the same five boxes.
            RadDocumentsSupplier.Checked = True
            If (ChkInvoice.Checked) Then
                listDocumentsTypes.Add(14)
                listDocumentsTypes.Add(24)

            End If

            If (ChkCreditNote.Checked) Then
                listDocumentsTypes.Add(17)
                listDocumentsTypes.Add(18)

            End If

            If (ChkShippingGuide.Checked) Then
                listDocumentsTypes.Add(15)
                listDocumentsTypes.Add(16)
                listDocumentsTypes.Add(20)
                listDocumentsTypes.Add(22)

            End If

            If (ChkOrder.Checked) Then
                listDocumentsTypes.Add(23)

            End If

            If (ChkBudget.Checked) Then
                listDocumentsTypes.Add(0)

            End If

        Else
            ' For both sides, each ticked box adds the customer group followed by the supplier
            ' group. Example: with only invoices ticked the list is 1,13,45,14,24.
            If (ChkInvoice.Checked) Then
                listDocumentsTypes.Add(1)
                listDocumentsTypes.Add(13)
                listDocumentsTypes.Add(45)

                listDocumentsTypes.Add(14)
                listDocumentsTypes.Add(24)

            End If

            If (ChkCreditNote.Checked) Then
                listDocumentsTypes.Add(10)
                listDocumentsTypes.Add(11)

                listDocumentsTypes.Add(17)
                listDocumentsTypes.Add(18)

            End If

            If (ChkShippingGuide.Checked) Then
                listDocumentsTypes.Add(7)
                listDocumentsTypes.Add(8)
                listDocumentsTypes.Add(9)
                listDocumentsTypes.Add(19)

                listDocumentsTypes.Add(15)
                listDocumentsTypes.Add(16)
                listDocumentsTypes.Add(20)
                listDocumentsTypes.Add(22)

            End If

            If (ChkOrder.Checked) Then
                listDocumentsTypes.Add(3)
                listDocumentsTypes.Add(4)
                listDocumentsTypes.Add(5)
                listDocumentsTypes.Add(6)

                listDocumentsTypes.Add(23)

            End If

            If (ChkBudget.Checked) Then
                listDocumentsTypes.Add(12)
                listDocumentsTypes.Add(0)

            End If

        End If
        ' The values go straight into the text, for example 'dcb.Tipo_Doc IN (1,13,45) AND'. They
        ' come only from the fixed groups above, not from typed input.
        sql.Append("dcb.Tipo_Doc IN (" & String.Join(",", listDocumentsTypes.ToArray()) & ") AND" & vbNewLine)

        ' Product 1 is parsed like the entity. The code picks the code-first tag that occurs,
        ' trying produto, CEx, CExA in that order, and splits on it. If that fails it falls back
        ' to the description-first tag and index 1. A code of 1 to 50 characters is accepted.
        If (TxtProduct1.Text.Trim().Length > 0 AndAlso (TxtProduct1.Text.IndexOf(" .:[produto] ") > -1 Or TxtProduct1.Text.IndexOf(" [produto]:. ") > -1 Or TxtProduct1.Text.IndexOf(" .:[CEx] ") > -1 Or TxtProduct1.Text.IndexOf(" [CEx]:. ") > -1 Or TxtProduct1.Text.IndexOf(" .:[CExA] ") > -1 Or TxtProduct1.Text.IndexOf(" [CExA]:. ") > -1)) Then
            Dim part0 As Int16 = 0
            ' Example: 'Vidro [produto]:. X1' has no code-first tag, so the combined separator
            ' leaves one part. The fallback splits on ' [produto]:. ' into 'Vidro' and 'X1', and
            ' X1 becomes productCode1.
            Dim productParts As String() = TxtProduct1.Text.Trim().Split(If(TxtProduct1.Text.IndexOf(" .:[produto] ") > -1, {" .:[produto] "}, If(TxtProduct1.Text.IndexOf(" .:[CEx] ") > -1, {" .:[CEx] "}, If(TxtProduct1.Text.IndexOf(" .:[CExA] ") > -1, {" .:[CExA] "}, {" .:[produto] .:[CEx] .:[CExA] "}))), StringSplitOptions.None)

            If (productParts.Length < 2) Then
                part0 = 1
                productParts = TxtProduct1.Text.Trim().Split(If(TxtProduct1.Text.IndexOf(" [produto]:. ") > -1, {" [produto]:. "}, If(TxtProduct1.Text.IndexOf(" [CEx]:. ") > -1, {" [CEx]:. "}, If(TxtProduct1.Text.IndexOf(" [CExA]:. ") > -1, {" [CExA]:. "}, {" [produto]:. [CEx]:. [CExA]:. "}))), StringSplitOptions.None)

            End If

            If (productParts.Length = 2) Then
                If (productParts(part0).Trim().Length > 0 And productParts(part0).Trim().Length < 51) Then
                    productCode1 = productParts(part0).Trim()

                End If

                If (Not IsNothing(productCode1)) Then
                    ' The code is matched against all seven listed line columns, so a line
                    ' qualifies if it carries the code in any of them. No leading AND is needed
                    ' because the preceding clause ends in one.
                    sql.Append("(dln.Cod_Prod = @productCode1 OR dln.Cod_Prod_Dp = @productCode1 OR dln.Cod_Prod_Trp = @productCode1 OR dln.CaixaDp = @productCode1 OR dln.CaixaTrp = @productCode1 OR dln.CodigoExternoClienteCbCode = @productCode1 OR dln.GroupedExternalCodeHeaderCode = @productCode1)" & vbNewLine)

                End If

            End If

        End If

        ' Products 2 to 5 are parsed the same way. Each accepted code adds a further AND clause,
        ' so a single line must carry every chosen code.
        If (TxtProduct2.Text.Trim().Length > 0 AndAlso (TxtProduct2.Text.IndexOf(" .:[produto] ") > -1 Or TxtProduct2.Text.IndexOf(" [produto]:. ") > -1 Or TxtProduct2.Text.IndexOf(" .:[CEx] ") > -1 Or TxtProduct2.Text.IndexOf(" [CEx]:. ") > -1 Or TxtProduct2.Text.IndexOf(" .:[CExA] ") > -1 Or TxtProduct2.Text.IndexOf(" [CExA]:. ") > -1)) Then
            Dim part0 As Int16 = 0
            Dim productParts As String() = TxtProduct2.Text.Trim().Split(If(TxtProduct2.Text.IndexOf(" .:[produto] ") > -1, {" .:[produto] "}, If(TxtProduct2.Text.IndexOf(" .:[CEx] ") > -1, {" .:[CEx] "}, If(TxtProduct2.Text.IndexOf(" .:[CExA] ") > -1, {" .:[CExA] "}, {" .:[produto] .:[CEx] .:[CExA] "}))), StringSplitOptions.None)

            If (productParts.Length < 2) Then
                part0 = 1
                productParts = TxtProduct2.Text.Trim().Split(If(TxtProduct2.Text.IndexOf(" [produto]:. ") > -1, {" [produto]:. "}, If(TxtProduct2.Text.IndexOf(" [CEx]:. ") > -1, {" [CEx]:. "}, If(TxtProduct2.Text.IndexOf(" [CExA]:. ") > -1, {" [CExA]:. "}, {" [produto]:. [CEx]:. [CExA]:. "}))), StringSplitOptions.None)

            End If

            If (productParts.Length = 2) Then
                If (productParts(part0).Trim().Length > 0 And productParts(part0).Trim().Length < 51) Then
                    productCode2 = productParts(part0).Trim()

                End If

                If (Not IsNothing(productCode2)) Then
                    sql.Append(" AND (dln.Cod_Prod = @productCode2 OR dln.Cod_Prod_Dp = @productCode2 OR dln.Cod_Prod_Trp = @productCode2 OR dln.CaixaDp = @productCode2 OR dln.CaixaTrp = @productCode2 OR dln.CodigoExternoClienteCbCode = @productCode2 OR dln.GroupedExternalCodeHeaderCode = @productCode2)" & vbNewLine)

                End If

            End If

        End If

        ' Third product, with the same parsing and AND clause as the second.
        If (TxtProduct3.Text.Trim().Length > 0 AndAlso (TxtProduct3.Text.IndexOf(" .:[produto] ") > -1 Or TxtProduct3.Text.IndexOf(" [produto]:. ") > -1 Or TxtProduct3.Text.IndexOf(" .:[CEx] ") > -1 Or TxtProduct3.Text.IndexOf(" [CEx]:. ") > -1 Or TxtProduct3.Text.IndexOf(" .:[CExA] ") > -1 Or TxtProduct3.Text.IndexOf(" [CExA]:. ") > -1)) Then
            Dim part0 As Int16 = 0
            Dim productParts As String() = TxtProduct3.Text.Trim().Split(If(TxtProduct3.Text.IndexOf(" .:[produto] ") > -1, {" .:[produto] "}, If(TxtProduct3.Text.IndexOf(" .:[CEx] ") > -1, {" .:[CEx] "}, If(TxtProduct3.Text.IndexOf(" .:[CExA] ") > -1, {" .:[CExA] "}, {" .:[produto] .:[CEx] .:[CExA] "}))), StringSplitOptions.None)

            If (productParts.Length < 2) Then
                part0 = 1
                productParts = TxtProduct3.Text.Trim().Split(If(TxtProduct3.Text.IndexOf(" [produto]:. ") > -1, {" [produto]:. "}, If(TxtProduct3.Text.IndexOf(" [CEx]:. ") > -1, {" [CEx]:. "}, If(TxtProduct3.Text.IndexOf(" [CExA]:. ") > -1, {" [CExA]:. "}, {" [produto]:. [CEx]:. [CExA]:. "}))), StringSplitOptions.None)

            End If

            If (productParts.Length = 2) Then
                If (productParts(part0).Trim().Length > 0 And productParts(part0).Trim().Length < 51) Then
                    productCode3 = productParts(part0).Trim()

                End If

                If (Not IsNothing(productCode3)) Then
                    sql.Append(" AND (dln.Cod_Prod = @productCode3 OR dln.Cod_Prod_Dp = @productCode3 OR dln.Cod_Prod_Trp = @productCode3 OR dln.CaixaDp = @productCode3 OR dln.CaixaTrp = @productCode3 OR dln.CodigoExternoClienteCbCode = @productCode3 OR dln.GroupedExternalCodeHeaderCode = @productCode3)" & vbNewLine)

                End If

            End If

        End If

        ' Fourth product, with the same parsing and AND clause as the second.
        If (TxtProduct4.Text.Trim().Length > 0 AndAlso (TxtProduct4.Text.IndexOf(" .:[produto] ") > -1 Or TxtProduct4.Text.IndexOf(" [produto]:. ") > -1 Or TxtProduct4.Text.IndexOf(" .:[CEx] ") > -1 Or TxtProduct4.Text.IndexOf(" [CEx]:. ") > -1 Or TxtProduct4.Text.IndexOf(" .:[CExA] ") > -1 Or TxtProduct4.Text.IndexOf(" [CExA]:. ") > -1)) Then
            Dim part0 As Int16 = 0
            Dim productParts As String() = TxtProduct4.Text.Trim().Split(If(TxtProduct4.Text.IndexOf(" .:[produto] ") > -1, {" .:[produto] "}, If(TxtProduct4.Text.IndexOf(" .:[CEx] ") > -1, {" .:[CEx] "}, If(TxtProduct4.Text.IndexOf(" .:[CExA] ") > -1, {" .:[CExA] "}, {" .:[produto] .:[CEx] .:[CExA] "}))), StringSplitOptions.None)

            If (productParts.Length < 2) Then
                part0 = 1
                productParts = TxtProduct4.Text.Trim().Split(If(TxtProduct4.Text.IndexOf(" [produto]:. ") > -1, {" [produto]:. "}, If(TxtProduct4.Text.IndexOf(" [CEx]:. ") > -1, {" [CEx]:. "}, If(TxtProduct4.Text.IndexOf(" [CExA]:. ") > -1, {" [CExA]:. "}, {" [produto]:. [CEx]:. [CExA]:. "}))), StringSplitOptions.None)

            End If

            If (productParts.Length = 2) Then
                If (productParts(part0).Trim().Length > 0 And productParts(part0).Trim().Length < 51) Then
                    productCode4 = productParts(part0).Trim()

                End If

                If (Not IsNothing(productCode4)) Then
                    sql.Append(" AND (dln.Cod_Prod = @productCode4 OR dln.Cod_Prod_Dp = @productCode4 OR dln.Cod_Prod_Trp = @productCode4 OR dln.CaixaDp = @productCode4 OR dln.CaixaTrp = @productCode4 OR dln.CodigoExternoClienteCbCode = @productCode4 OR dln.GroupedExternalCodeHeaderCode = @productCode4)" & vbNewLine)

                End If

            End If

        End If

        ' Fifth product, with the same parsing and AND clause as the second.
        If (TxtProduct5.Text.Trim().Length > 0 AndAlso (TxtProduct5.Text.IndexOf(" .:[produto] ") > -1 Or TxtProduct5.Text.IndexOf(" [produto]:. ") > -1 Or TxtProduct5.Text.IndexOf(" .:[CEx] ") > -1 Or TxtProduct5.Text.IndexOf(" [CEx]:. ") > -1 Or TxtProduct5.Text.IndexOf(" .:[CExA] ") > -1 Or TxtProduct5.Text.IndexOf(" [CExA]:. ") > -1)) Then
            Dim part0 As Int16 = 0
            Dim productParts As String() = TxtProduct5.Text.Trim().Split(If(TxtProduct5.Text.IndexOf(" .:[produto] ") > -1, {" .:[produto] "}, If(TxtProduct5.Text.IndexOf(" .:[CEx] ") > -1, {" .:[CEx] "}, If(TxtProduct5.Text.IndexOf(" .:[CExA] ") > -1, {" .:[CExA] "}, {" .:[produto] .:[CEx] .:[CExA] "}))), StringSplitOptions.None)

            If (productParts.Length < 2) Then
                part0 = 1
                productParts = TxtProduct5.Text.Trim().Split(If(TxtProduct5.Text.IndexOf(" [produto]:. ") > -1, {" [produto]:. "}, If(TxtProduct5.Text.IndexOf(" [CEx]:. ") > -1, {" [CEx]:. "}, If(TxtProduct5.Text.IndexOf(" [CExA]:. ") > -1, {" [CExA]:. "}, {" [produto]:. [CEx]:. [CExA]:. "}))), StringSplitOptions.None)

            End If

            If (productParts.Length = 2) Then
                If (productParts(part0).Trim().Length > 0 And productParts(part0).Trim().Length < 51) Then
                    productCode5 = productParts(part0).Trim()

                End If

                If (Not IsNothing(productCode5)) Then
                    sql.Append(" AND (dln.Cod_Prod = @productCode5 OR dln.Cod_Prod_Dp = @productCode5 OR dln.Cod_Prod_Trp = @productCode5 OR dln.CaixaDp = @productCode5 OR dln.CaixaTrp = @productCode5 OR dln.CodigoExternoClienteCbCode = @productCode5 OR dln.GroupedExternalCodeHeaderCode = @productCode5)" & vbNewLine)

                End If

            End If

        End If

        ' Newest documents come first, so the TOP cap keeps the most recent lines within the
        ' window.
        sql.Append("ORDER BY dcb.DataEmissao DESC" & vbNewLine)

        ' Every placeholder that was appended gets a matching parameter. The sizes, 10 and 51,
        ' cover the length limits checked while parsing.
        customParameters = New Dictionary(Of SqlParameter, Object)

        If (Not IsNothing(entityCode) And Not IsNothing(entityCode1)) Then
            customParameters.Add(New SqlParameter("@EntityCode", SqlDbType.VarChar, 10), entityCode1.Trim())

        End If

        ' Product 1 is the only product parameter added without a test.
        customParameters.Add(New SqlParameter("@ProductCode1", SqlDbType.VarChar, 51), productCode1.Trim())

        If (Not String.IsNullOrWhiteSpace(productCode2)) Then
            customParameters.Add(New SqlParameter("@ProductCode2", SqlDbType.VarChar, 51), productCode2.Trim())

        End If

        If (Not String.IsNullOrWhiteSpace(productCode3)) Then
            customParameters.Add(New SqlParameter("@ProductCode3", SqlDbType.VarChar, 51), productCode3.Trim())

        End If

        If (Not String.IsNullOrWhiteSpace(productCode4)) Then
            customParameters.Add(New SqlParameter("@ProductCode4", SqlDbType.VarChar, 51), productCode4.Trim())

        End If

        If (Not String.IsNullOrWhiteSpace(productCode5)) Then
            customParameters.Add(New SqlParameter("@ProductCode5", SqlDbType.VarChar, 51), productCode5.Trim())

        End If

        ' load data
        dt = _modelContext.ExecuteReader(sql.ToString(), customParameters, isSuccess)
        ' On failure the user is told, the exception is logged, and the cursor and busy flag are
        ' reset before returning False, which makes the caller close the form.
        If (Not isSuccess) Then
            MessageBox.Show("Erro ao ler Conta Corrente de Produto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            _modelContext.LogException(_modelContext.LastException)
            Cursor.Current = Cursors.Default
            _loadingData = False
            Return False

        End If

        Try
            ' Binding errors are caught separately so they also reset the cursor and _loadingData.
            ' A flag left True would make every later load return at the guard.
            DgvData.DataSource = dt
        Catch ex As Exception
            MessageBox.Show("Erro ao carregar Conta Corrente de Produto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Cursor.Current = Cursors.Default
            _loadingData = False
            Return False
        End Try

        LblDescription.Text = String.Empty
        ' When rows exist, the first row's document-code cell is selected and the label shows that
        ' row's description, matching what a click on that row shows.
        If (DgvData.Rows.Count > 0) Then
            DgvData.Rows(0).Cells("DgcDocumentCode").Selected = True
            LblDescription.Text = Convert.ToString(DgvData.Rows(0).Cells("DgcDescription").Value)

        End If

        Cursor.Current = Cursors.Default
        _loadingData = False

        Return True

    End Function

    ''' <summary>
    ''' Shows the value of the clicked row's second cell in the label. Header clicks give row index
    ''' -1 and only clear it, and Nothing or DBNull values also leave it empty.
    ''' </summary>
    Private Sub _LoadDataDescription(rowIndex As Integer)
        LblDescription.Text = String.Empty

        If (rowIndex > -1) Then
            If (Not IsNothing(DgvData.Rows(rowIndex).Cells(1).Value) And Not IsDBNull(DgvData.Rows(rowIndex).Cells(1).Value)) Then
                LblDescription.Text = DgvData.Rows(rowIndex).Cells(1).Value

            End If

        End If

    End Sub

    ''' <summary>
    ''' Content clicks and plain cell clicks both refresh the description, so clicking a cell's text
    ''' or its empty space behaves the same.
    ''' </summary>
    Private Sub DgvData_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvData.CellContentClick
        _LoadDataDescription(e.RowIndex)

    End Sub

    Private Sub DgvData_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvData.CellClick
        _LoadDataDescription(e.RowIndex)

    End Sub

    ''' <summary>
    ''' These three radios pass themselves as sender, but only the entity box as sender changes what
    ''' _LoadData does, so for them this is a plain reload. Radio changes made inside _LoadData
    ''' arrive here while _loadingData is set and do nothing.
    ''' </summary>
    Private Sub RadDocumentsBoth_CheckedChanged(sender As Object, e As EventArgs) Handles RadDocumentsBoth.CheckedChanged
        If (_loaded) Then
            If (_LoadData(sender) = False) Then
                Me.Close()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Same reload as the Both radio, for the customer choice.
    ''' </summary>
    Private Sub RadDocumentsCustomer_CheckedChanged(sender As Object, e As EventArgs) Handles RadDocumentsCustomer.CheckedChanged
        If (_loaded) Then
            If (_LoadData(sender) = False) Then
                Me.Close()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Same reload as the Both radio, for the supplier choice.
    ''' </summary>
    Private Sub RadDocumentsSupplier_CheckedChanged(sender As Object, e As EventArgs) Handles RadDocumentsSupplier.CheckedChanged
        If (_loaded) Then
            If (_LoadData(sender) = False) Then
                Me.Close()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Walks the current call stack and returns True if any frame's method has the name held in
    ''' WMCLOSE. The Validating and Validated handlers use it to skip their work while the form is
    ''' being closed.
    ''' </summary>
    Private Function _IsFormClosing() As Boolean
        Dim stackTrace As StackTrace = New StackTrace()
        For Each frame As StackFrame In stackTrace.GetFrames()
            If (frame.GetMethod().Name = WMCLOSE) Then
                Return True

            End If

        Next

        Return False

    End Function

End Class
