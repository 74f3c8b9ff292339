' Maintains composite works: each is a header with a code and description, plus body lines that
' each point at a simple work row and carry an optional quantity. The model context is created in
' Load, opened in Shown and closed in FormClosed, and every query, save and transaction goes
' through it. The two grids drive the shared state. Selecting a header row sets _headerID and
' loads its body lines, and selecting a body line sets _bodyID and fills the body detail controls.
' ChangeFormMode switches between browsing, editing a header and editing a body line by locking
' and unlocking controls. A new header is first written when its first body line is saved, inside
' the same transaction as that line.
Imports System.Data.SqlClient

Public Class FrmCompositeWork

    '### ENUMS ##############################################
    Public Enum FormModeEnum

        ''' <summary>
        ''' Browsing mode: the header list and search box are active, and both detail panels are
        ''' read-only.
        ''' </summary>
        ParentListDetail = 0
        ''' <summary>
        ''' Header editing mode: used both for a header not yet created (_headerID 0) and for an
        ''' existing one.
        ''' </summary>
        ParentCreateUpdate = 1

        ''' <summary>
        ''' Body line editing mode: everything outside the body detail panel is locked.
        ''' </summary>
        ChildCreateUpdate = 11

    End Enum

    '### VARS ###############################################

    Private _modelContext As Model.ModelContext = Nothing

    ''' <summary>
    ''' Source for the work combobox. It holds a blank row with ID 0 first, then rows of ID and
    ''' 'code » description' text. It is loaded and bound only once, in Shown.
    ''' </summary>
    Private _workListDataTable As DataTable = Nothing

    ''' <summary>
    ''' Header rows matching the search box. Each reload replaces this table with a new instance,
    ''' which rebinds the header grid.
    ''' </summary>
    Private _headerListDataTable As DataTable = Nothing
    ''' <summary>
    ''' Body lines of the selected header. It is Nothing before any header is selected, and cleared
    ''' in place when the selection changes.
    ''' </summary>
    Private _bodyListDataTable As DataTable = Nothing

    ''' <summary>
    ''' ID of the selected header. 0 means none is selected or a header is still being created,
    ''' which unlocks the code box and makes the body save create the header first.
    ''' </summary>
    Private _headerID As Long = 0
    ''' <summary>
    ''' ID of the selected body line. 0 means a new line is being entered, which enables the work
    ''' combobox and makes the body save insert a new row.
    ''' </summary>
    Private _bodyID As Long = 0

    ''' <summary>
    ''' Current layout mode, written only by ChangeFormMode.
    ''' </summary>
    Private _formMode As FormModeEnum = FormModeEnum.ParentListDetail

    '### METHODS ############################################
    Private Sub FrmCompositeWork_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Load only creates the context from the application connection string; the connection
        ' itself is opened later, in Shown.
        ToolStripTextBoxes.Widen(Me)

        ' ## OPEN DATABASE ##
        _modelContext = New Model.ModelContext(My.Settings.BrirobexConnectionString)

    End Sub

    ''' <summary>
    ''' Shown runs after Load, so the context already exists here. Any failed step shows a message
    ''' and closes the form.
    ''' </summary>
    Private Sub FrmCompositeWork_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        ' Locks the detail panels before any grid is filled.
        ChangeFormMode(FormModeEnum.ParentListDetail)

        ' ## OPEN CONNECTION ##
        If Not _modelContext.Open() Then

            BrirobexComponents.MessageBox.Show("Erro Inesperado ao aceder a base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Me.Close()
            Exit Sub

        End If

        ' ## LOAD WORK LIST ##
        _workListDataTable = LoadWorksListData()

        ' The works list must load and bind before the header grid. Filling the header grid runs
        ' the selection handlers down to the body grid, and the body handler selects combobox
        ' entries by work ID.
        If IsNothing(_workListDataTable) Then

            BrirobexComponents.MessageBox.Show("Erro Inesperado ao ler trabalhos simples da base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Me.Close()
            Exit Sub

        End If

        ' ## POPULATE COMBOBOXES ##
        CmbCompositeWorkBodyDetailWorkID.DataSource = _workListDataTable
        ' ID is the selected value and the combined 'code » description' text is the display;
        ' later handlers split that text on '»'.
        CmbCompositeWorkBodyDetailWorkID.ValueMember = "ID"
        CmbCompositeWorkBodyDetailWorkID.DisplayMember = "Codigo"

        ' ## LOAD HEADER DATA ##
        _headerListDataTable = LoadHeaderListData()

        ' Binding this table raises DataSourceChanged on the header grid, which runs the header
        ' selection handler and loads the body lines of the current row.
        If IsNothing(_headerListDataTable) Then

            BrirobexComponents.MessageBox.Show("Erro Inesperado ao ler trabalhos compostos da base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Me.Close()
            Exit Sub

        End If

        ' ## POPULATE DATAGRIDVIEWS ##
        DgvCompositeWorkHeaderList.DataSource = _headerListDataTable

    End Sub

    ''' <summary>
    ''' Closes the context for every way the form ends, including the Me.Close calls in the error
    ''' branches.
    ''' </summary>
    Private Sub FrmCompositeWork_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed

        ' ## CLOSE DATABASE ##
        _modelContext.Close()

    End Sub

    ''' <summary>
    ''' Resets the form to an empty selection and reloads the headers that match the search text.
    ''' Other handlers call it with Nothing arguments to get the same full reset and reload.
    ''' </summary>
    Private Sub TxtCompositeWorkHeaderListFind_TextChanged(sender As Object, e As EventArgs) Handles TxtCompositeWorkHeaderListFind.TextChanged

        ' ## CLEAR HEADER LIST DATAGRIDVIEW ##
        For i As Integer = 0 To DgvCompositeWorkHeaderList.Rows.Count - 1

            ' Removing index 0 once per original row empties the grid whatever its length. The
            ' loop bound is read only once, when the loop starts.
            DgvCompositeWorkHeaderList.Rows.RemoveAt(0)

        Next

        ' ## CLEAR BODY LIST DATAGRIDVIEW ##
        For i As Integer = 0 To DgvCompositeWorkBodyList.Rows.Count - 1

            DgvCompositeWorkBodyList.Rows.RemoveAt(0)

        Next

        ' ## CLEAR DETAIL HEADER TEXT CONTROLS ##
        TxtCompositeWorkHeaderDetailCode.Text = String.Empty
        ' Header detail boxes are blanked here; the selection handler refills them once a row
        ' becomes current.
        TxtCompositeWorkHeaderDetailDescription.Text = String.Empty

        ' ## CLEAR DETAIL BODY TEXT CONTROLS ##
        CmbCompositeWorkBodyDetailWorkID.Text = String.Empty
        ' Quantity 0 is the same value a null quantity maps to elsewhere on the form.
        NudCompositeWorkBodyDetailQuantity.Value = 0

        ' ## CLEAR DATABASE DATA ##
        _headerListDataTable = Nothing
        _bodyListDataTable = Nothing

        ' ## CLEAR ID VARS ##
        _headerID = 0
        ' Both IDs are reset so that no stale selection survives the reload. Binding the new table
        ' then raises DataSourceChanged, which runs the header selection handler.
        _bodyID = 0

        ' ## LOAD HEADER DATA ##
        _headerListDataTable = LoadHeaderListData()

        ' Nothing here means the read failed, and the form closes.
        If IsNothing(_headerListDataTable) Then

            BrirobexComponents.MessageBox.Show("Erro Inesperado ao ler trabalhos compostos da base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Me.Close()
            Exit Sub

        End If

        ' ## POPULATE DATAGRIDVIEWS ##
        DgvCompositeWorkHeaderList.DataSource = _headerListDataTable

    End Sub

    ''' <summary>
    ''' Prints the header list through FastReport, using the same search filter as the grid. A load
    ''' or setup failure is logged and reported, then the handler returns without showing the
    ''' report.
    ''' </summary>
    Private Sub BtnCompositeWorkHeaderListPrint_Click(sender As Object, e As EventArgs) Handles BtnCompositeWorkHeaderListPrint.Click

        ' ## PRINT HEADER REPORT ##

        ' ## CREATE NEW REPORT OBJECT ##
        Using report As New FastReport.Report

        ' ## LOAD REPORT FROM DISK ##
        Try

            ' The report layout is read from the folder in the Reports setting. Any exception in
            ' this block, a missing file included, lands in the catch below.
            report.Load(My.Settings.Reports.ToString & "\Trabalhos_Compostos.frx")

            ' ## SET CONNECTION STRINGS FOR REPORT DATA SOURCES (IF NEEDED) ##
            For i As Integer = 0 To report.Dictionary.Connections.Count - 1

                ' Every connection defined in the report is pointed at the application database,
                ' so the layout file needs no connection string of its own.
                report.Dictionary.Connections(i).ConnectionString = My.Settings.BrirobexConnectionString

            Next

        Catch

            ' The log entry is built from the user label, short date, long time and form title,
            ' followed by the message.
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO" & " - " & "Ficheiro de relatório não encontrado!")

            BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub

        End Try

        ' ## SET REPORT FILTERS ##
        Try

            ' Each apostrophe is doubled so that a typed quote stays inside the quoted LIKE
            ' literal; for example, O'NEIL becomes O''NEIL.
            Dim filterText As String = TxtCompositeWorkHeaderListFind.Text.Trim.Replace("'", "''")

            Dim ds1 As FastReport.Data.TableDataSource
            ds1 = report.GetDataSource("CompositeWorkHeader")
            ' Same match as LoadHeaderListData (code or description contains the text, ordered by
            ' code), but written straight into the command text of the report's data source.
            ds1.SelectCommand = "SELECT ID, Code, Description FROM CompositeWorkHeader WHERE Code LIKE '%" & filterText & "%' OR Description LIKE '%" & filterText & "%' ORDER BY Code"

            Dim referenceText As FastReport.TextObject
            ' Text object that shows the active filter. It is blanked first and filled only when
            ' the search box holds text.
            referenceText = report.FindObject("TxtFilter")
            referenceText.Text = ""
            If TxtCompositeWorkHeaderListFind.Text.Trim.Length > 0 Then

                referenceText.Text = "Filtro: " & TxtCompositeWorkHeaderListFind.Text.Trim

            End If

        Catch

            ' Any exception while setting the data source or text object is reported as missing
            ' report fields.
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO" & " - " & "Campos de relátório não encontrados!")

            BrirobexComponents.MessageBox.Show("Campos de relátório não encontrados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub

        End Try

        ' ## SHOW PREVIEW WITH ALL BUTTONS (BEFORE SHOW REPORT) ##
        FastReport.Utils.Config.PreviewSettings.Buttons = FastReport.PreviewButtons.All

        ' ## SHOW REPORT ##
        report.Show()

        End Using

    End Sub

    ''' <summary>
    ''' Starts a new header: it clears both selections and detail panels and zeroes both IDs.
    ''' Nothing is written to the database until the first body line is saved.
    ''' </summary>
    Private Sub BtnCompositeWorkHeaderListCreate_Click(sender As Object, e As EventArgs) Handles BtnCompositeWorkHeaderListCreate.Click

        ' ## VALIDATE LICENCA ##
        If Val(Funcoes_Partilhadas.Verifica_Validade_Licensa()) >= 0 Then

            ' The result of Verifica_Validade_Licensa goes through Val. Zero or more blocks the
            ' action, and only a negative number lets it continue. The same gate opens every
            ' create, remove, edit and save handler.
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub

        End If

        ' ## CLEAR HEADER LIST DATAGRIDVIEW ##
        DgvCompositeWorkHeaderList.CurrentCell = Nothing

        ' ## CLEAR BODY LIST DATAGRIDVIEW ##
        For i As Integer = 0 To DgvCompositeWorkBodyList.Rows.Count - 1

            ' Clearing the header grid's current cell raises CurrentCellChanged, which resets
            ' _headerID and empties the body table. The rows still in the body grid are then
            ' removed from the top.
            DgvCompositeWorkBodyList.Rows.RemoveAt(0)

        Next

        ' ## CLEAR DETAIL HEADER TEXT CONTROLS ##
        TxtCompositeWorkHeaderDetailCode.Text = String.Empty
        TxtCompositeWorkHeaderDetailDescription.Text = String.Empty

        ' ## CLEAR DETAIL BODY TEXT CONTROLS ##
        CmbCompositeWorkBodyDetailWorkID.Text = String.Empty
        NudCompositeWorkBodyDetailQuantity.Value = 0

        ' ## CLEAR DATABASE DATA ##
        _bodyListDataTable = Nothing

        ' ## CLEAR ID VARS ##
        _headerID = 0
        ' With both IDs at 0, ChangeFormMode unlocks the code box and focuses it.
        _bodyID = 0

        ' ## SET FORM MODE ##
        ChangeFormMode(FormModeEnum.ParentCreateUpdate)

    End Sub

    ''' <summary>
    ''' Removes the selected header and all its body lines in one transaction: body lines first,
    ''' then the header. Any failed step rolls back and closes the form.
    ''' </summary>
    Private Sub BtnCompositeWorkHeaderListRemove_Click(sender As Object, e As EventArgs) Handles BtnCompositeWorkHeaderListRemove.Click

        ' ## VALIDATE LICENCA ##
        If Val(Funcoes_Partilhadas.Verifica_Validade_Licensa()) >= 0 Then

            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub

        End If

        ' ## LOAD DATABASE ROW ##
        Dim tempCompositeWorkHeader As New Brirobex.Model.CompositeWorkHeaderTable(_modelContext, _headerID, Nothing)

        ' Refresh loads the header for _headerID so the confirmation can show its current code.
        If Not tempCompositeWorkHeader.Refresh() Then

            BrirobexComponents.MessageBox.Show("Erro ao carregar trabalho composto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Me.Close()
            Exit Sub

        End If

        ' The code is kept locally because the final message needs it after the row is deleted.
        Dim headerCode As String = tempCompositeWorkHeader.Code

        ' ## CONFIRM REMOVE ##
        If BrirobexComponents.MessageBox.Show("Confirma remoção do trabalho composto " & headerCode & "?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then

            Exit Sub

        End If

        ' ## OPEN TRANSATION ##
        If Not _modelContext.BeginTransaction() Then

            BrirobexComponents.MessageBox.Show("Erro ao iniciar transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Me.Close()
            Exit Sub

        End If

        ' ## LOAD BODY DATA ##
        Dim tempCompositeWorkBodyLines = tempCompositeWorkHeader.GetLines()

        ' GetLines is read inside the transaction, and its Values are iterated as body line
        ' objects. Nothing means the read failed.
        If IsNothing(tempCompositeWorkBodyLines) Then

            _modelContext.RollbackTransaction()

            BrirobexComponents.MessageBox.Show("Erro ao ler corpo do trabalho composto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Me.Close()
            Exit Sub

        End If

        ' ## REMOVE BODY DATA ##
        For Each tempCompositeWorkBodyLine In tempCompositeWorkBodyLines.Values

            ' Lines are deleted one by one before the header, so the header delete is the last
            ' step inside the same transaction.
            If Not tempCompositeWorkBodyLine.Delete() Then

                _modelContext.RollbackTransaction()

                BrirobexComponents.MessageBox.Show("Erro ao remover trabalhos simples!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Me.Close()
                Exit Sub

            End If

        Next

        ' ## REMOVE HEADER DATA ##
        If Not tempCompositeWorkHeader.Delete() Then

            _modelContext.RollbackTransaction()

            BrirobexComponents.MessageBox.Show("Erro ao remover trabalho composto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Me.Close()
            Exit Sub

        End If

        ' ## COMMIT CHANGES ON DATABASE ##
        If Not _modelContext.CommitTransaction() Then

            ' Rollback is attempted even when the commit itself fails.
            _modelContext.RollbackTransaction()

            BrirobexComponents.MessageBox.Show("Erro ao submeter transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Me.Close()
            Exit Sub

        End If

        BrirobexComponents.MessageBox.Show("Trabalho composto " & headerCode & " removido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

        ' ## CLEAR ID VARS ##
        _headerID = 0

        ' ## LOAD HEADER DATA ##
        _headerListDataTable = LoadHeaderListData()

        ' The list is loaded here and again by the TextChanged call below. That call also clears
        ' both grids, the detail controls and both IDs before rebinding, which leaves no header
        ' selected after the removal.
        If IsNothing(_headerListDataTable) Then

            BrirobexComponents.MessageBox.Show("Erro Inesperado ao ler trabalhos compostos da base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Me.Close()
            Exit Sub

        End If

        ' ## POPULATE DATAGRIDVIEWS FROM BEGGING ##
        TxtCompositeWorkHeaderListFind_TextChanged(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Runs on selection changes and on every rebinding of the header grid, so each reload of the
    ''' header list also reloads the body list for whichever row becomes current. _headerID is set
    ''' only after the body lines load; failures leave it at 0 or close the form.
    ''' </summary>
    Private Sub DgvCompositeWorkHeaderList_CurrentCellChanged(sender As Object, e As EventArgs) Handles DgvCompositeWorkHeaderList.CurrentCellChanged, DgvCompositeWorkHeaderList.DataSourceChanged

        ' ## CLEAR ID VAR ##
        _headerID = 0

        ' ## CLEAR BODY LIST ##
        If Not IsNothing(_bodyListDataTable) Then

            ' Old body rows are cleared and the grid rebound, so the body grid never shows lines
            ' of the previous header while nothing or a new header is selected.
            _bodyListDataTable.Clear()

            DgvCompositeWorkBodyList.DataSource = _bodyListDataTable

        End If

        ' With no rows or no current row (for example after CurrentCell = Nothing), _headerID
        ' stays 0 and the body grid stays empty.
        If DgvCompositeWorkHeaderList.Rows.Count = 0 OrElse IsNothing(DgvCompositeWorkHeaderList.CurrentRow) Then

            Exit Sub

        End If

        ' ## GET ID ##
        Dim id As Long = 0

        Try

            ' The first cell holds the ID column. A DBNull or non-numeric value throws on
            ' conversion to Long and is caught below.
            id = DgvCompositeWorkHeaderList.CurrentRow.Cells(0).Value

        Catch ex As Exception

            BrirobexComponents.MessageBox.Show("Erro Inesperado ao ler ID do trabalho composto da base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Me.Close()
            Exit Sub

        End Try

        ' An ID of zero or below is treated as unreadable too, since 0 is reserved for no
        ' selection.
        If id <= 0 Then

            BrirobexComponents.MessageBox.Show("Erro Inesperado ao ler ID do trabalho composto da base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Me.Close()
            Exit Sub

        End If

        ' ## LOAD BODY DATA ##
        _bodyListDataTable = LoadBodyListData(id)

        If IsNothing(_bodyListDataTable) Then

            BrirobexComponents.MessageBox.Show("Erro Inesperado ao ler trabalhos do trabalho compostos da base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Me.Close()
            Exit Sub

        End If

        ' ## POPULATE DATAGRIDVIEW ##
        DgvCompositeWorkBodyList.DataSource = _bodyListDataTable

        ' ## UPDATE ID VAR ##
        _headerID = id

        ' ## POPULATE DETAIL HEADER TEXT CONTROLS ##
        Try

            ' Reads the named columns ColHeaderCode and ColHeaderDescription. A DBNull value
            ' throws on conversion to String and is caught.
            TxtCompositeWorkHeaderDetailCode.Text = DgvCompositeWorkHeaderList.CurrentRow.Cells("ColHeaderCode").Value
            TxtCompositeWorkHeaderDetailDescription.Text = DgvCompositeWorkHeaderList.CurrentRow.Cells("ColHeaderDescription").Value

        Catch ex As Exception

            BrirobexComponents.MessageBox.Show("Erro Inesperado ao ler dados do trabalho composto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Me.Close()
            Exit Sub

        End Try

    End Sub

    ''' <summary>
    ''' Opens the selected header for editing. Because _headerID is already set, the code stays
    ''' read-only and only the description can change.
    ''' </summary>
    Private Sub DgvCompositeWorkHeaderList_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvCompositeWorkHeaderList.CellDoubleClick

        ' ## VALIDATE LICENCA ##
        If Val(Funcoes_Partilhadas.Verifica_Validade_Licensa()) >= 0 Then

            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub

        End If

        ' ## SET FORM MODE ##
        ChangeFormMode(FormModeEnum.ParentCreateUpdate)

    End Sub

    ''' <summary>
    ''' Saves the code and description of an existing header only. A new header still has _headerID
    ''' 0 here and is refused, because it is created by BtnCompositeWorkBodyDetailSave_Click
    ''' instead. The save runs without a transaction.
    ''' </summary>
    Private Sub BtnCompositeWorkHeaderDetailSave_Click(sender As Object, e As EventArgs) Handles BtnCompositeWorkHeaderDetailSave.Click

        ' ## VALIDATE LICENCA ##
        If Val(Funcoes_Partilhadas.Verifica_Validade_Licensa()) >= 0 Then

            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub

        End If

        ' ## VERIFY DATA ##
        If TxtCompositeWorkHeaderDetailCode.Text.Trim.Length = 0 Then

            BrirobexComponents.MessageBox.Show("O campo < Código > é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub

        End If

        ' The code must be one or more letters, digits, underscores, dots or hyphens and nothing
        ' else. AB-12.X passes and 'AB 12' fails. The check runs on the untrimmed text, so leading
        ' or trailing spaces also fail.
        If Not System.Text.RegularExpressions.Regex.IsMatch(TxtCompositeWorkHeaderDetailCode.Text, "^[A-Za-z0-9_.\-]+$") Then

            BrirobexComponents.MessageBox.Show("O campo < Código > é possui caracteres inválidos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub

        End If

        If TxtCompositeWorkHeaderDetailDescription.Text.Trim.Length = 0 Then

            BrirobexComponents.MessageBox.Show("O campo < Descrição > é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub

        End If

        ' Body row bounds: 0 rows, or 26 or more, stop the save; 1 to 25 rows pass.
        If DgvCompositeWorkBodyList.Rows.Count < 1 Then

            BrirobexComponents.MessageBox.Show("Um trabalho composto tem que conter pelo menos um trabalho simples!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub

        End If

        If DgvCompositeWorkBodyList.Rows.Count > 25 Then

            BrirobexComponents.MessageBox.Show("Um trabalho composto não pode conter mais que 25 trabalhos simples!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub

        End If

        ' ## LOAD DATABASE ROW ##
        Dim tempCompositeWorkHeader As Brirobex.Model.CompositeWorkHeaderTable = Nothing

        If _headerID = 0 Then

            BrirobexComponents.MessageBox.Show("Erro inesperado ao obter ID do trabalho composto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub

        Else

            ' The existing row is reloaded before its fields are overwritten and saved.
            tempCompositeWorkHeader = New Brirobex.Model.CompositeWorkHeaderTable(_modelContext, _headerID, Nothing)

            If Not tempCompositeWorkHeader.Refresh() Then

                BrirobexComponents.MessageBox.Show("Erro ao carregar trabalho composto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Me.Close()
                Exit Sub

            End If

        End If

        ' ## POPULATE DATABASE ROW ##
        tempCompositeWorkHeader.Code = TxtCompositeWorkHeaderDetailCode.Text.Trim.ToUpper
        ' The code is stored trimmed and upper-cased (' ab-1 ' becomes AB-1), while the
        ' description is only trimmed.
        tempCompositeWorkHeader.Description = TxtCompositeWorkHeaderDetailDescription.Text.Trim

        ' ## SAVE DATA ##
        If tempCompositeWorkHeader.Save(Nothing) = False Then

            ' A failed save closes the form; no header list reload happens.
            BrirobexComponents.MessageBox.Show("Erro ao gravar trabalho composto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Me.Close()
            Exit Sub

        End If

        ' ## UPDATE ID VAR ##
        Dim newId As Long = _headerID

        ' ## LOAD HEADER DATA ##
        _headerListDataTable = LoadHeaderListData()

        ' newId keeps the saved ID because the TextChanged call below resets _headerID to 0, and
        ' rebinding then selects whichever row comes first.
        If IsNothing(_headerListDataTable) Then

            BrirobexComponents.MessageBox.Show("Erro Inesperado ao ler trabalhos compostos da base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Me.Close()
            Exit Sub

        End If

        ' ## POPULATE DATAGRIDVIEWS FROM BEGGING ##
        TxtCompositeWorkHeaderListFind_TextChanged(Nothing, Nothing)

        ' ## SET FORM MODE ##
        ChangeFormMode(FormModeEnum.ParentListDetail)

        ' ## CURRENT CELL FIX ##
        If newId > 0 And DgvCompositeWorkHeaderList.Rows.Count > 0 Then

            ' Finds the saved ID among the reloaded rows and makes its code cell current. That
            ' raises CurrentCellChanged, which reloads its body lines and sets _headerID;
            ' _headerID is also assigned directly.
            For Each header As DataGridViewRow In DgvCompositeWorkHeaderList.Rows

                If header.Cells("ColHeaderID").Value = newId Then

                    DgvCompositeWorkHeaderList.CurrentCell = header.Cells("ColHeaderCode")

                    _headerID = newId

                    Exit For

                End If

            Next

        End If

    End Sub

    ''' <summary>
    ''' Discards header edits by reloading the list from the database and reselecting the previous
    ''' header. A header created by a body line save already has _headerID set, so it is found and
    ''' reselected too.
    ''' </summary>
    Private Sub BtnCompositeWorkHeaderDetailCancel_Click(sender As Object, e As EventArgs) Handles BtnCompositeWorkHeaderDetailCancel.Click

        ' ## GET CURRENT HEADER VARS ##
        Dim currId As Long = _headerID

        ' ## LOAD HEADER DATA ##
        TxtCompositeWorkHeaderListFind_TextChanged(Nothing, Nothing)

        ' ## SET FORM MODE ##
        ChangeFormMode(FormModeEnum.ParentListDetail)

        ' ## CURRENT CELL FIX ##
        If currId > 0 And DgvCompositeWorkHeaderList.Rows.Count > 0 Then

            ' Matching is done on the ColHeaderID column; the first match wins and the loop stops.
            For Each header As DataGridViewRow In DgvCompositeWorkHeaderList.Rows

                If header.Cells("ColHeaderID").Value = currId Then

                    DgvCompositeWorkHeaderList.CurrentCell = header.Cells("ColHeaderCode")

                    _headerID = currId

                    Exit For

                End If

            Next

        End If

    End Sub

    ''' <summary>
    ''' Prepares a new body line. Clearing the current cell and _bodyID makes ChildCreateUpdate
    ''' enable the work combobox and focus it.
    ''' </summary>
    Private Sub BtnCompositeWorkBodyListCreate_Click(sender As Object, e As EventArgs) Handles BtnCompositeWorkBodyListCreate.Click

        ' ## VALIDATE LICENCA ##
        If Val(Funcoes_Partilhadas.Verifica_Validade_Licensa()) >= 0 Then

            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub

        End If

        ' ## CLEAR BODY LIST DATAGRIDVIEW ##
        DgvCompositeWorkBodyList.CurrentCell = Nothing

        ' ## CLEAR DETAIL BODY TEXT CONTROLS ##
        CmbCompositeWorkBodyDetailWorkID.Text = String.Empty
        ' The description box is cleared here; the combobox change handler refills it when a work
        ' is chosen.
        TxtCompositeWorkBodyDetailWorkDescription.Text = String.Empty
        NudCompositeWorkBodyDetailQuantity.Value = 0

        ' ## CLEAR ID VARS ##
        _bodyID = 0

        ' ## SET FORM MODE ##
        ChangeFormMode(FormModeEnum.ChildCreateUpdate)

    End Sub

    ''' <summary>
    ''' Deletes the selected body line directly, with no transaction. A header must keep at least
    ''' one line, so removal is refused when only one row is left.
    ''' </summary>
    Private Sub BtnCompositeWorkBodyListRemove_Click(sender As Object, e As EventArgs) Handles BtnCompositeWorkBodyListRemove.Click

        ' ## VALIDATE LICENCA ##
        If Val(Funcoes_Partilhadas.Verifica_Validade_Licensa()) >= 0 Then

            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub

        ElseIf DgvCompositeWorkBodyList.Rows.Count = 1 Then

            BrirobexComponents.MessageBox.Show("Um trabalho composto tem que conter pelo menos um código simples!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub

        End If

        ' ## LOAD DATABASE ROW ##
        Dim tempCompositeWorkBody As New Brirobex.Model.CompositeWorkBodyTable(_modelContext, _bodyID, Nothing)

        ' _bodyID comes from the current body row through the body selection handler; Refresh
        ' reloads that row.
        If Not tempCompositeWorkBody.Refresh() Then

            BrirobexComponents.MessageBox.Show("Erro ao carregar trabalho simples!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Me.Close()
            Exit Sub

        End If

        ' WorkCode is kept for the confirmation and for the message shown after the delete.
        Dim bodyCode As String = tempCompositeWorkBody.WorkCode

        ' ## CONFIRM REMOVE ##
        If BrirobexComponents.MessageBox.Show("Confirma remoção do trabalho simples " & bodyCode & "?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then

            Exit Sub

        End If

        ' ## REMOVE DATA ##
        If Not tempCompositeWorkBody.Delete() Then

            BrirobexComponents.MessageBox.Show("Erro ao remover trabalho simples!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Me.Close()
            Exit Sub

        End If

        BrirobexComponents.MessageBox.Show("Trabalho simples " & bodyCode & " removido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

        ' ## CLEAR ID VARS ##
        _bodyID = 0

        ' ## LOAD BODY DATA ##
        _bodyListDataTable = LoadBodyListData(_headerID)

        ' Rebinding the body grid runs the body selection handler, which sets _bodyID from
        ' whichever row becomes current.
        If IsNothing(_bodyListDataTable) Then

            BrirobexComponents.MessageBox.Show("Erro Inesperado ao ler trabalhos do trabalho compostos da base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Me.Close()
            Exit Sub

        End If

        ' ## POPULATE DATAGRIDVIEW ##
        DgvCompositeWorkBodyList.DataSource = _bodyListDataTable

    End Sub

    ''' <summary>
    ''' Runs on selection changes and on each rebinding of the body grid. The body detail controls
    ''' are reset first, so an empty or failed selection leaves them blank with _bodyID 0.
    ''' </summary>
    Private Sub DgvCompositeWorkBodyList_CurrentCellChanged(sender As Object, e As EventArgs) Handles DgvCompositeWorkBodyList.CurrentCellChanged, DgvCompositeWorkBodyList.DataSourceChanged

        ' ## CLEAR ID VAR ##
        _bodyID = 0

        ' ## CLEAR DETAIL BODY TEXT CONTROLS ##
        CmbCompositeWorkBodyDetailWorkID.SelectedValue = 0
        ' SelectedValue 0 picks the blank first entry of the works list.
        TxtCompositeWorkBodyDetailWorkDescription.Text = String.Empty
        NudCompositeWorkBodyDetailQuantity.Value = 0

        ' With no rows or no current row, the detail panel stays blank and _bodyID stays 0.
        If DgvCompositeWorkBodyList.Rows.Count = 0 OrElse IsNothing(DgvCompositeWorkBodyList.CurrentRow) Then

            Exit Sub

        End If

        ' ## GET ID ##
        Dim id As Long = 0

        Try

            ' As in the header grid, the first cell holds the ID, and a non-numeric value throws
            ' and is caught.
            id = DgvCompositeWorkBodyList.CurrentRow.Cells(0).Value

        Catch ex As Exception

            BrirobexComponents.MessageBox.Show("Erro Inesperado ao ler ID do trabalho simples da base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Me.Close()
            Exit Sub

        End Try

        If id <= 0 Then

            BrirobexComponents.MessageBox.Show("Erro Inesperado ao ler ID do trabalho simples da base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Me.Close()
            Exit Sub

        End If

        ' ## UPDATE ID VAR ##
        _bodyID = id

        ' ## POPULATE DETAIL BODY TEXT CONTROLS ##
        Try

            ' Selecting by work ID raises SelectedValueChanged, which fills the description from
            ' the combobox text. The next line then overwrites that text with the description
            ' column of the row.
            CmbCompositeWorkBodyDetailWorkID.SelectedValue = DgvCompositeWorkBodyList.CurrentRow.Cells("ColBodyWorkID").Value
            TxtCompositeWorkBodyDetailWorkDescription.Text = DgvCompositeWorkBodyList.CurrentRow.Cells("ColBodyWorkDescription").Value
            ' The quantity arrives from the body query as text, '---' when the column is null.
            ' '---' maps to 0. Otherwise the part before the first '.' and then before a comma
            ' separator is converted, so '12.50' gives 12 and '7' gives 7.
            NudCompositeWorkBodyDetailQuantity.Value = If(DgvCompositeWorkBodyList.CurrentRow.Cells("ColBodyQuantity").Value = "---", 0, CInt(DgvCompositeWorkBodyList.CurrentRow.Cells("ColBodyQuantity").Value.split(".")(0).split(", ")(0)))

        Catch ex As Exception

            BrirobexComponents.MessageBox.Show("Erro Inesperado ao ler dados Do trabalho simples!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Me.Close()
            Exit Sub

        End Try

    End Sub

    ''' <summary>
    ''' Opens the selected line for editing. Because _bodyID is set, the combobox stays disabled and
    ''' only the quantity can change.
    ''' </summary>
    Private Sub DgvCompositeWorkBodyList_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvCompositeWorkBodyList.CellDoubleClick

        ' ## VALIDATE LICENCA ##
        If Val(Funcoes_Partilhadas.Verifica_Validade_Licensa()) >= 0 Then

            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub

        End If

        ' ## SET FORM MODE ##
        ChangeFormMode(FormModeEnum.ChildCreateUpdate)

    End Sub

    ''' <summary>
    ''' Saves one body line in a single transaction, creating the header first when _headerID is 0.
    ''' Order: validate inputs, begin the transaction, create or reload the header, take the work
    ''' code from the combobox text, create or reload the body row, set the quantity, save, commit,
    ''' then reload the body grid and return to header editing.
    ''' </summary>
    Private Sub BtnCompositeWorkBodyDetailSave_Click(sender As Object, e As EventArgs) Handles BtnCompositeWorkBodyDetailSave.Click

        ' ## VALIDATE LICENCA ##
        If Val(Funcoes_Partilhadas.Verifica_Validade_Licensa()) >= 0 Then

            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub

        End If

        ' ## VERIFY DATA ##
        If IsNothing(CmbCompositeWorkBodyDetailWorkID.SelectedValue) Then

            BrirobexComponents.MessageBox.Show("O campo < Código > é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub

        ElseIf CmbCompositeWorkBodyDetailWorkID.SelectedValue <= 0 Then

            ' SelectedValue 0 is the blank first entry, so it counts as no work chosen.
            BrirobexComponents.MessageBox.Show("O campo < Código > não é válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub

        ElseIf IsNothing(CmbCompositeWorkBodyDetailWorkID.Text) Then

            BrirobexComponents.MessageBox.Show("O campo < Código > é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub

        ElseIf CmbCompositeWorkBodyDetailWorkID.Text.Trim.Length = 0 Then

            BrirobexComponents.MessageBox.Show("O campo < Código > é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub

        ElseIf TxtCompositeWorkBodyDetailWorkDescription.Text.Trim.Length = 0 Then

            ' The description box is filled from the combobox text after '»', so it is empty when
            ' no valid work is selected.
            BrirobexComponents.MessageBox.Show("O campo < Descrição > é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub

        End If

        ' ## OPEN TRANSATION ##
        If Not _modelContext.BeginTransaction() Then

            ' Every later exit before the commit rolls back first.
            BrirobexComponents.MessageBox.Show("Erro ao iniciar transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Me.Close()
            Exit Sub

        End If

        ' ## SAVE HEADER DATA ##
        Dim tempCompositeWorkHeader As Brirobex.Model.CompositeWorkHeaderTable = Nothing

        ' No header yet: the header field checks run here as well, and the header is inserted
        ' inside this same transaction, so a later failure also undoes it.
        If _headerID = 0 Then

            If TxtCompositeWorkHeaderDetailCode.Text.Trim.Length = 0 Then

                _modelContext.RollbackTransaction()

                BrirobexComponents.MessageBox.Show("O campo < Código > é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Exit Sub

            End If

            If Not System.Text.RegularExpressions.Regex.IsMatch(TxtCompositeWorkHeaderDetailCode.Text, "^[A-Za-z0-9_.\-]+$") Then

                _modelContext.RollbackTransaction()

                BrirobexComponents.MessageBox.Show("O campo < Código > é possui caracteres inválidos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Exit Sub

            End If

            If TxtCompositeWorkHeaderDetailDescription.Text.Trim.Length = 0 Then

                _modelContext.RollbackTransaction()

                BrirobexComponents.MessageBox.Show("O campo < Descrição > é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Exit Sub

            End If

            ' Init prepares an empty entity. EntityId2 receives the upper-cased code so that
            ' IsInDatabase can look for an existing header with the same code.
            tempCompositeWorkHeader = New Brirobex.Model.CompositeWorkHeaderTable(_modelContext, Nothing, Nothing)
            tempCompositeWorkHeader.Init()

            tempCompositeWorkHeader.EntityId2 = TxtCompositeWorkHeaderDetailCode.Text.Trim.ToUpper
            Dim tempId = tempCompositeWorkHeader.IsInDatabase()

            ' IsInDatabase results: -1 is a failed lookup and closes the form; a positive value
            ' means the code is taken, so the user can change it; any other value goes on to the
            ' insert.
            If tempId = -1 Then

                _modelContext.RollbackTransaction()

                BrirobexComponents.MessageBox.Show("Erro ao verificar código existente na base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Me.Close()
                Exit Sub

            ElseIf tempId > 0 Then

                _modelContext.RollbackTransaction()

                BrirobexComponents.MessageBox.Show("Código de código composto existente na base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Exit Sub

            End If

            tempCompositeWorkHeader.Code = TxtCompositeWorkHeaderDetailCode.Text.Trim.ToUpper
            tempCompositeWorkHeader.Description = TxtCompositeWorkHeaderDetailDescription.Text.Trim

            ' After the save, the entity's ID is copied into _headerID. Later body saves then take
            ' the existing-header branch, and the code box becomes read-only.
            If tempCompositeWorkHeader.Save(Nothing) = False Then

                _modelContext.RollbackTransaction()

                BrirobexComponents.MessageBox.Show("Erro ao gravar trabalho composto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Me.Close()
                Exit Sub

            End If

            ' ## UPDATE ID VAR ##
            _headerID = tempCompositeWorkHeader.ID

        Else

            ' The existing header is reloaded so that its Code can be copied onto a new body line.
            tempCompositeWorkHeader = New Brirobex.Model.CompositeWorkHeaderTable(_modelContext, _headerID, Nothing)

            If Not tempCompositeWorkHeader.Refresh() Then

                _modelContext.RollbackTransaction()

                BrirobexComponents.MessageBox.Show("Erro ao carregar trabalho composto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Me.Close()
                Exit Sub

            End If

        End If

        ' ## GET CODE ##
        Dim code As String = Nothing

        ' The work code is the trimmed text before the first '»' of the combobox display, so 'ABC
        ' » Desc' gives 'ABC'. The '»' must come after the first character; text without it leaves
        ' the code as Nothing.
        If Not IsNothing(CmbCompositeWorkBodyDetailWorkID.Text) AndAlso CmbCompositeWorkBodyDetailWorkID.Text.Trim.Length > 0 AndAlso CmbCompositeWorkBodyDetailWorkID.Text.Trim.IndexOf("»") > 0 Then

            Dim tempSplit = CmbCompositeWorkBodyDetailWorkID.Text.Trim.Split("»")

            If tempSplit.Count > 1 Then

                code = tempSplit(0).Trim

            End If

        End If

        ' A missing code ends the save with a rollback and closes the form.
        If IsNothing(code) Then

            _modelContext.RollbackTransaction()

            BrirobexComponents.MessageBox.Show("Erro ao obter código de trabalho simples!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Me.Close()
            Exit Sub

        End If

        ' ## SAVE BODY DATA ##
        Dim tempCompositeWorkBody As Brirobex.Model.CompositeWorkBodyTable = Nothing

        If _bodyID = 0 Then

            ' A new body line is linked to the header by both ID and code, and takes the chosen
            ' work's ID and code.
            tempCompositeWorkBody = New Brirobex.Model.CompositeWorkBodyTable(_modelContext, Nothing, Nothing)
            tempCompositeWorkBody.Init()

            tempCompositeWorkBody.CompositeWorkHeaderID = _headerID
            tempCompositeWorkBody.CompositeWorkHeaderCode = tempCompositeWorkHeader.Code

            tempCompositeWorkBody.WorkID = CLng(CmbCompositeWorkBodyDetailWorkID.SelectedValue)
            tempCompositeWorkBody.WorkCode = code

            ' Existing lines of this header are read so that a work already present is refused,
            ' matched by WorkID or by WorkCode.
            Dim tempCompositeWorkBodyLines = tempCompositeWorkHeader.GetLines()

            If IsNothing(tempCompositeWorkBodyLines) Then

                _modelContext.RollbackTransaction()

                BrirobexComponents.MessageBox.Show("Erro ao ler corpo do trabalho composto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Me.Close()
                Exit Sub

            End If

            For Each tempCompositeWorkBodyLine In tempCompositeWorkBodyLines.Values

                If tempCompositeWorkBodyLine.WorkID = tempCompositeWorkBody.WorkID Or tempCompositeWorkBodyLine.WorkCode = tempCompositeWorkBody.WorkCode Then

                    _modelContext.RollbackTransaction()

                    BrirobexComponents.MessageBox.Show("O trabalho simples já existe para este trabalho composto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Exit Sub

                End If

            Next

        Else

            ' Existing line: only the quantity is changed below. The combobox is disabled while a
            ' line is edited, and the work fields are not reassigned.
            tempCompositeWorkBody = New Brirobex.Model.CompositeWorkBodyTable(_modelContext, _bodyID, Nothing)

            If Not tempCompositeWorkBody.Refresh() Then

                _modelContext.RollbackTransaction()

                BrirobexComponents.MessageBox.Show("Erro ao carregar trabalho simples!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Me.Close()
                Exit Sub

            End If

        End If

        ' ## POPULATE DATABASE ROW ##
        If NudCompositeWorkBodyDetailQuantity.Value = 0 Then

            ' A quantity of 0 is stored as Nothing. The body query shows it as '---', and the
            ' selection handler maps that back to 0.
            tempCompositeWorkBody.Quantity = Nothing

        Else

            tempCompositeWorkBody.Quantity = NudCompositeWorkBodyDetailQuantity.Value

        End If

        ' ## SAVE DATA ##
        If tempCompositeWorkBody.Save(Nothing) = False Then

            ' A failed save rolls back the body line and, when it was created in this call, the
            ' header too.
            _modelContext.RollbackTransaction()

            BrirobexComponents.MessageBox.Show("Erro ao gravar trabalho simples!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Me.Close()
            Exit Sub

        End If

        ' ## COMMIT CHANGES ON DATABASE ##
        If Not _modelContext.CommitTransaction() Then

            ' Rollback is attempted even after a failed commit.
            _modelContext.RollbackTransaction()

            BrirobexComponents.MessageBox.Show("Erro ao submeter transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Me.Close()
            Exit Sub

        End If

        ' ## UPDATE ID VAR ##
        _bodyID = tempCompositeWorkBody.ID

        ' newId keeps the saved ID because rebinding the body grid below resets _bodyID through
        ' the selection handler.
        Dim newId As Long = _bodyID

        ' ## LOAD BODY DATA ##
        _bodyListDataTable = LoadBodyListData(_headerID)

        ' The body list is reloaded for _headerID, which for a header created in this call is the
        ' new ID.
        If IsNothing(_bodyListDataTable) Then

            BrirobexComponents.MessageBox.Show("Erro Inesperado ao ler trabalhos do trabalho compostos da base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Me.Close()
            Exit Sub

        End If

        ' ## POPULATE DATAGRIDVIEW ##
        DgvCompositeWorkBodyList.DataSource = _bodyListDataTable

        ' ## SET FORM MODE ##
        ChangeFormMode(FormModeEnum.ParentCreateUpdate)

        ' ## CURRENT CELL FIX ##
        If newId > 0 And DgvCompositeWorkBodyList.Rows.Count > 0 Then

            ' Finds the saved line by ColBodyID and makes its ColBodyWorkCode cell current, which
            ' runs the selection handler and refills the detail panel.
            For Each body As DataGridViewRow In DgvCompositeWorkBodyList.Rows

                If body.Cells("ColBodyID").Value = newId Then

                    DgvCompositeWorkBodyList.CurrentCell = body.Cells("ColBodyWorkCode")

                    _bodyID = newId

                    Exit For

                End If

            Next

        End If

    End Sub

    ''' <summary>
    ''' Discards body line edits by reloading the lines of the current header, returning to header
    ''' editing and reselecting the previous line.
    ''' </summary>
    Private Sub BtnCompositeWorkBodyDetailCancel_Click(sender As Object, e As EventArgs) Handles BtnCompositeWorkBodyDetailCancel.Click

        ' ## GET CURRENT BODY VARS ##
        Dim currId As Long = _bodyID

        ' ## LOAD BODY DATA ##
        _bodyListDataTable = LoadBodyListData(_headerID)

        ' Nothing here means the read failed, and the form closes.
        If IsNothing(_bodyListDataTable) Then

            BrirobexComponents.MessageBox.Show("Erro Inesperado ao ler trabalhos do trabalho compostos da base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Me.Close()
            Exit Sub

        End If

        ' ## POPULATE DATAGRIDVIEW ##
        DgvCompositeWorkBodyList.DataSource = _bodyListDataTable

        ' ## SET FORM MODE ##
        ChangeFormMode(FormModeEnum.ParentCreateUpdate)

        ' ## CURRENT CELL FIX ##
        If currId > 0 And DgvCompositeWorkBodyList.Rows.Count > 0 Then

            ' currId is 0 for a cancelled new line, so no reselection happens in that case.
            For Each body As DataGridViewRow In DgvCompositeWorkBodyList.Rows

                If body.Cells("ColBodyID").Value = currId Then

                    DgvCompositeWorkBodyList.CurrentCell = body.Cells("ColBodyWorkCode")

                    _bodyID = currId

                    Exit For

                End If

            Next

        End If

    End Sub

    ''' <summary>
    ''' Fills the description box from the display text after the code part, whenever the combobox
    ''' selection changes.
    ''' </summary>
    Private Sub CmbCompositeWorkBodyDetailWorkID_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbCompositeWorkBodyDetailWorkID.SelectedValueChanged

        TxtCompositeWorkBodyDetailWorkDescription.Text = String.Empty

        ' Runs only for a real work (a numeric ID above 0) whose text has '»' after the first
        ' character; otherwise the description stays empty.
        If Not IsNothing(CmbCompositeWorkBodyDetailWorkID.SelectedValue) AndAlso IsNumeric(CmbCompositeWorkBodyDetailWorkID.SelectedValue) AndAlso CmbCompositeWorkBodyDetailWorkID.SelectedValue > 0 AndAlso Not IsNothing(CmbCompositeWorkBodyDetailWorkID.Text) AndAlso CmbCompositeWorkBodyDetailWorkID.Text.Trim.Length <> 0 AndAlso CmbCompositeWorkBodyDetailWorkID.Text.Trim.IndexOf("»") > 0 Then

            Dim tempSplit = CmbCompositeWorkBodyDetailWorkID.Text.Trim.Split("»")

            If tempSplit.Count >= 2 Then

                ' Shifts every part one place left and drops the last slot, which removes the code
                ' part; the rest is joined back with '»'. 'A » B » C' splits into 'A ', ' B ', '
                ' C' and becomes ' B » C', keeping the spaces around each part.
                For tempSplitCounter As Integer = 1 To UBound(tempSplit, 1)

                    tempSplit(tempSplitCounter - 1) = tempSplit(tempSplitCounter)

                Next

                ReDim Preserve tempSplit(UBound(tempSplit, 1) - 1)
                TxtCompositeWorkBodyDetailWorkDescription.Text = String.Join("»", tempSplit)

            End If

        End If

    End Sub

    ''' <summary>
    ''' The search box turns yellow on focus only when it is editable; on leave it goes back to
    ''' Honeydew.
    ''' </summary>
    Private Sub TxtCompositeWorkHeaderListFind_Enter(sender As Object, e As EventArgs) Handles TxtCompositeWorkHeaderListFind.Enter

        If Not TxtCompositeWorkHeaderListFind.ReadOnly Then

            TxtCompositeWorkHeaderListFind.BackColor = Color.Yellow

        End If

    End Sub

    Private Sub TxtCompositeWorkHeaderListFind_Leave(sender As Object, e As EventArgs) Handles TxtCompositeWorkHeaderListFind.Leave

        TxtCompositeWorkHeaderListFind.BackColor = Color.Honeydew

    End Sub

    ''' <summary>
    ''' Header detail boxes use the same pattern: yellow only when editable, Honeydew on leave.
    ''' </summary>
    Private Sub TxtCompositeWorkHeaderDetailCode_Enter(sender As Object, e As EventArgs) Handles TxtCompositeWorkHeaderDetailCode.Enter

        If Not TxtCompositeWorkHeaderDetailCode.ReadOnly Then

            TxtCompositeWorkHeaderDetailCode.BackColor = Color.Yellow

        End If

    End Sub

    Private Sub TxtCompositeWorkHeaderDetailCode_Leave(sender As Object, e As EventArgs) Handles TxtCompositeWorkHeaderDetailCode.Leave

        TxtCompositeWorkHeaderDetailCode.BackColor = Color.Honeydew

    End Sub

    Private Sub TxtCompositeWorkHeaderDetailDescription_Enter(sender As Object, e As EventArgs) Handles TxtCompositeWorkHeaderDetailDescription.Enter

        If Not TxtCompositeWorkHeaderDetailDescription.ReadOnly Then

            TxtCompositeWorkHeaderDetailDescription.BackColor = Color.Yellow

        End If

    End Sub

    Private Sub TxtCompositeWorkHeaderDetailDescription_Leave(sender As Object, e As EventArgs) Handles TxtCompositeWorkHeaderDetailDescription.Leave

        TxtCompositeWorkHeaderDetailDescription.BackColor = Color.Honeydew

    End Sub

    ''' <summary>
    ''' The combobox is locked through Enabled rather than ReadOnly. A disabled control cannot take
    ''' focus, so no check is needed here; on leave it turns Azure like the quantity box.
    ''' </summary>
    Private Sub CmbCompositeWorkBodyDetailWorkID_Enter(sender As Object, e As EventArgs) Handles CmbCompositeWorkBodyDetailWorkID.Enter

        CmbCompositeWorkBodyDetailWorkID.BackColor = Color.Yellow

    End Sub

    Private Sub CmbCompositeWorkBodyDetailWorkID_Leave(sender As Object, e As EventArgs) Handles CmbCompositeWorkBodyDetailWorkID.Leave

        CmbCompositeWorkBodyDetailWorkID.BackColor = Color.Azure

    End Sub

    ''' <summary>
    ''' The quantity box is locked through ReadOnly, so it can still take focus and needs the check.
    ''' </summary>
    Private Sub NudCompositeWorkBodyDetailQuantity_Enter(sender As Object, e As EventArgs) Handles NudCompositeWorkBodyDetailQuantity.Enter

        If Not NudCompositeWorkBodyDetailQuantity.ReadOnly Then

            NudCompositeWorkBodyDetailQuantity.BackColor = Color.Yellow

        End If

    End Sub

    Private Sub NudCompositeWorkBodyDetailQuantity_Leave(sender As Object, e As EventArgs) Handles NudCompositeWorkBodyDetailQuantity.Leave

        NudCompositeWorkBodyDetailQuantity.BackColor = Color.Azure

    End Sub

    ''' <summary>
    ''' Builds the combobox source: a first row with ID 0 and a NULL Codigo, followed by
    ''' NEW_TRANSFORM_CB rows shown as 'Codigo » Descricao'. Six fixed codes are left out, as are
    ''' rows whose TipoTR is NULL or equal to the given TipoTR value.
    ''' </summary>
    Private Function LoadWorksListData() As DataTable

        ' ## LOAD TABLE DATA ##
        Dim tempSqlParams As New Dictionary(Of SqlParameter, Object)
        Dim tempError As Boolean

        ' ## READ DATA FROM DATABASE ##
        Dim sql = "SELECT 0 AS ID, NULL AS Codigo " & _
                  "UNION ALL " & _
                      "SELECT ID, Codigo + ' » ' + Descricao AS Codigo " & _
                      "FROM NEW_TRANSFORM_CB " & _
                      "WHERE Codigo <> @Codigo1 AND Codigo <> @Codigo2 AND Codigo <> @Codigo3 AND Codigo <> @Codigo4 AND Codigo <> @Codigo5 AND Codigo <> @Codigo6 AND TipoTR IS NOT NULL AND TipoTR <> @TipoTR " & _
                      "ORDER BY Codigo"
        ' ORDER BY applies to the whole UNION ALL, and SQL Server sorts NULL first in ascending
        ' order, so the blank row stays at the top.
        tempSqlParams.Add(New SqlParameter("@Codigo1", SqlDbType.NVarChar, 50), "CORTE")
        tempSqlParams.Add(New SqlParameter("@Codigo2", SqlDbType.NVarChar, 50), "DOBRAGEM")
        tempSqlParams.Add(New SqlParameter("@Codigo3", SqlDbType.NVarChar, 50), "MONTAGEM")
        tempSqlParams.Add(New SqlParameter("@Codigo4", SqlDbType.NVarChar, 50), "BUTYL")
        tempSqlParams.Add(New SqlParameter("@Codigo5", SqlDbType.NVarChar, 50), "SILICA")
        tempSqlParams.Add(New SqlParameter("@Codigo6", SqlDbType.NVarChar, 50), "PRFD")
        tempSqlParams.Add(New SqlParameter("@TipoTR", SqlDbType.NVarChar, 50), "Rincão")
        ' The table is returned only when the flag passed to ExecuteReader is True after the call;
        ' otherwise Nothing comes back, which every caller treats as a read failure.
        Dim tempResult As DataTable = _modelContext.ExecuteReader(sql, tempSqlParams, tempError)

        If Not tempError Then

            Return Nothing

        End If

        ' ## RETURN DATA ##
        Return tempResult

    End Function

    ''' <summary>
    ''' Returns headers whose code or description contains the trimmed search text, sorted by code.
    ''' An empty box gives the pattern '%%', which matches every non-null value; a typed % or _ acts
    ''' as a LIKE wildcard.
    ''' </summary>
    Private Function LoadHeaderListData() As DataTable

        ' ## LOAD TABLE DATA ##
        Dim tempSqlParams As New Dictionary(Of SqlParameter, Object)
        Dim tempError As Boolean

        ' ## READ DATA FROM DATABASE ##
        Dim sql As String = "SELECT ID, Code, Description FROM CompositeWorkHeader WHERE Code LIKE @SearchText OR Description LIKE @SearchText ORDER BY Code"
        ' The search text is passed as a parameter, wrapped in % on both sides.
        tempSqlParams.Add(New SqlParameter("@SearchText", SqlDbType.NVarChar, 255), "%" & TxtCompositeWorkHeaderListFind.Text.Trim & "%")
        Dim tempResult As DataTable = _modelContext.ExecuteReader(sql, tempSqlParams, tempError)

        If Not tempError Then

            Return Nothing

        End If

        ' ## RETURN DATA ##
        Return tempResult

    End Function

    ''' <summary>
    ''' The LEFT OUTER JOIN keeps lines that have no matching work row, with a NULL description.
    ''' Quantity is cast to text with '---' for NULL; the grid shows that text and the body
    ''' selection handler parses it back.
    ''' </summary>
    Private Function LoadBodyListData(id As Long) As DataTable

        ' ## READ DATA FROM DATABASE ##
        Dim sql As New Dictionary(Of SqlParameter, Object)
        Dim tempError As Boolean

        ' ## READ DATA FROM DATABASE ##
        Dim tempSql As String = "SELECT cwb.ID, cwb.CompositeWorkHeaderID, cwb.WorkID, cwb.WorkCode, ntcb.Descricao AS WorkDescription, ISNULL(CAST(cwb.Quantity AS VARCHAR), '---') AS Quantity FROM CompositeWorkBody cwb LEFT OUTER JOIN NEW_TRANSFORM_CB ntcb ON cwb.WorkID = ntcb.ID WHERE CompositeWorkHeaderID = @CompositeWorkHeaderID ORDER BY WorkCode"
        ' The BigInt parameter matches the Long header ID passed in.
        sql.Add(New SqlParameter("@CompositeWorkHeaderID", SqlDbType.BigInt), id)
        Dim tempResult As DataTable = _modelContext.ExecuteReader(tempSql, sql, tempError)

        If Not tempError Then

            Return Nothing

        End If

        ' ## RETURN DATA ##
        Return tempResult

    End Function

    ''' <summary>
    ''' Stores the mode, sets the enabled or read-only state of each button, box and grid, then
    ''' moves focus. _headerID and _bodyID must be set before the call, because the
    ''' create-versus-edit choices inside read them.
    ''' </summary>
    Private Sub ChangeFormMode(formMode As FormModeEnum, Optional parameters As Dictionary(Of String, Object) = Nothing)

        ' ## SET PROPERTIES PROPERTIES ##
        _formMode = formMode

        ' ## CHANGE UI CONTROLS ##
        Select Case _formMode

            ' Browsing: the body grid stays enabled so lines can be viewed, but its buttons stay
            ' off.
            Case FormModeEnum.ParentListDetail

                ' ## HEADER LIST ##
                BtnCompositeWorkHeaderListCreate.Enabled = True
                BtnCompositeWorkHeaderListRemove.Enabled = True
                TxtCompositeWorkHeaderListFind.ReadOnly = False
                DgvCompositeWorkHeaderList.Enabled = True

                ' ## HEADER DETAIL ##
                BtnCompositeWorkHeaderDetailSave.Enabled = False
                BtnCompositeWorkHeaderDetailCancel.Enabled = False
                TxtCompositeWorkHeaderDetailCode.ReadOnly = True
                TxtCompositeWorkHeaderDetailDescription.ReadOnly = True

                ' ## BODY LIST ##
                BtnCompositeWorkBodyListCreate.Enabled = False
                BtnCompositeWorkBodyListRemove.Enabled = False
                DgvCompositeWorkBodyList.Enabled = True

                ' ## BODY DETAIL ##
                BtnCompositeWorkBodyDetailSave.Enabled = False
                BtnCompositeWorkBodyDetailCancel.Enabled = False
                CmbCompositeWorkBodyDetailWorkID.Enabled = False
                NudCompositeWorkBodyDetailQuantity.ReadOnly = True

                ' ## SET FOCUS ##
                TxtCompositeWorkHeaderListFind.Focus()

            ' Header editing: the header list is locked, so the selection cannot change while the
            ' header is edited.
            Case FormModeEnum.ParentCreateUpdate

                ' ## HEADER LIST ##
                BtnCompositeWorkHeaderListCreate.Enabled = False
                BtnCompositeWorkHeaderListRemove.Enabled = False
                TxtCompositeWorkHeaderListFind.ReadOnly = True
                DgvCompositeWorkHeaderList.Enabled = False

                ' ## HEADER DETAIL ##
                BtnCompositeWorkHeaderDetailSave.Enabled = True
                BtnCompositeWorkHeaderDetailCancel.Enabled = True
                ' The code can be typed only for a header not yet created.
                If _headerID = 0 Then

                    TxtCompositeWorkHeaderDetailCode.ReadOnly = False

                Else

                    TxtCompositeWorkHeaderDetailCode.ReadOnly = True

                End If
                TxtCompositeWorkHeaderDetailDescription.ReadOnly = False

                ' ## BODY LIST ##
                BtnCompositeWorkBodyListCreate.Enabled = True
                BtnCompositeWorkBodyListRemove.Enabled = True
                DgvCompositeWorkBodyList.Enabled = True

                ' ## BODY DETAIL ##
                BtnCompositeWorkBodyDetailSave.Enabled = False
                BtnCompositeWorkBodyDetailCancel.Enabled = False
                CmbCompositeWorkBodyDetailWorkID.Enabled = False
                NudCompositeWorkBodyDetailQuantity.ReadOnly = True

                ' ## SET FOCUS ##
                If _headerID = 0 Then

                    ' A new header focuses the code box; an existing one focuses the description.
                    TxtCompositeWorkHeaderDetailCode.Focus()

                Else

                    TxtCompositeWorkHeaderDetailDescription.Focus()

                End If

            ' Body line editing: everything outside the body detail panel is locked.
            Case FormModeEnum.ChildCreateUpdate

                ' ## HEADER LIST ##
                BtnCompositeWorkHeaderListCreate.Enabled = False
                BtnCompositeWorkHeaderListRemove.Enabled = False
                TxtCompositeWorkHeaderListFind.ReadOnly = True
                DgvCompositeWorkHeaderList.Enabled = False

                ' ## HEADER DETAIL ##
                BtnCompositeWorkHeaderDetailSave.Enabled = False
                BtnCompositeWorkHeaderDetailCancel.Enabled = False
                TxtCompositeWorkHeaderDetailCode.ReadOnly = True
                TxtCompositeWorkHeaderDetailDescription.ReadOnly = True

                ' ## BODY LIST ##
                BtnCompositeWorkBodyListCreate.Enabled = False
                BtnCompositeWorkBodyListRemove.Enabled = False
                DgvCompositeWorkBodyList.Enabled = False

                ' ## BODY DETAIL ##
                BtnCompositeWorkBodyDetailSave.Enabled = True
                BtnCompositeWorkBodyDetailCancel.Enabled = True
                ' A work can be chosen only for a new line; an existing line keeps its work.
                If _bodyID = 0 Then

                    CmbCompositeWorkBodyDetailWorkID.Enabled = True

                Else

                    CmbCompositeWorkBodyDetailWorkID.Enabled = False

                End If
                NudCompositeWorkBodyDetailQuantity.ReadOnly = False

                ' ## SET FOCUS ##
                If _bodyID = 0 Then

                    ' A new line focuses the combobox; an existing one focuses the quantity.
                    CmbCompositeWorkBodyDetailWorkID.Focus()

                Else

                    NudCompositeWorkBodyDetailQuantity.Focus()

                End If

        End Select

    End Sub

End Class
