' Provides a reusable database-backed form that switches between a master grid of entities and a
' detail view of one entity. Buttons and grid events call the action procedures. These set the
' view and data modes, apply them to the panels and buttons, and call overridable data hooks.
' Derived forms fill those hooks to create, load, update, save, remove and print entities. Listing
' runs the supplied SQL through ModelContext with optional TOP and filter parameters. Nothing is
' listed until the form has been shown and the context opened, and closing the form releases the
' context and clears all state.
Imports Brirobex.Model

Namespace View
Public Partial Class FrmSimpleMasterDetail

#Region "Inner types"

    '
    ' ' Enumerated type for form view mode : indicates a master view or an object's detail view
    ' '
    Public Enum ViewModeEnum
        Master
        Detail
    End Enum

    '
    ' ' Enumerated type for form data mode
    ' '
    Public Enum DataModeEnum
        ''' <summary>
        ''' [List] has no initializer, so as the first member it takes 0; the explicit values make
        ''' Remove -1, Create 1, Update 2 and Detail 10.
        ''' </summary>
        [List]
        Create = 1
        Remove = -1
        Update = 2
        Detail = 10
    End Enum

    '
    ' ' Enumerated type for form operation mode
    ' '
    Public Enum FormModeEnum
        Management
        Pick
    End Enum

#End Region

#Region "Resource manager"
    ' '
    ' ' Resource manager for message translations (multiple language support)
    ' '
    Private _locRM As Resources.ResourceManager
#End Region

#Region "Private fields"

    ''' <summary>
    ''' Stays False until the Shown handler runs, so ListAction ignores the filter and row-count
    ''' events raised while the form is still loading.
    ''' </summary>
    Private _isFormLoaded As Boolean                        'Indicates the form loading is complete
    Private _viewMode As ViewModeEnum                       'The form's current view mode
    Private _dataMode As DataModeEnum                       'The form's current data mode
    Private _modelContext As ModelContext                   'The form's current model context (database access layer)
    Private _idFieldName As String                          'The name of the object's primary key field
    Private _filterFieldNames As String                     'A semi-colon separated list of object field names to filter
    Private _sql As String                                  'SQL to get a list of entities
    Private _sqlCount As String                             'SQL to get the count of entities
    Private _list As DataTable                              'The list of entities
    Private _entity As AbstractEntity                       'The entity to edit
    Private _formMode As FormModeEnum                       'The form's current operation mode
    Private _blockSave As Boolean                           'Indicates save is blocked

    ''' <summary>
    ''' Kept after closing when FormMode is Pick, so the caller can read PickResult once the form is
    ''' gone.
    ''' </summary>
    Protected _pickResult As Object                         'The resulting object if form used for a lookup (pick)

#End Region

#Region "Public properties"

    Public ReadOnly Property ViewMode As ViewModeEnum
        Get
            Return _viewMode
        End Get
    End Property

    Public ReadOnly Property DataMode As DataModeEnum
        Get
            Return _dataMode
        End Get
    End Property

    Public ReadOnly Property ModelContext As ModelContext
        Get
            Return _modelContext
        End Get
    End Property

    Public ReadOnly Property IdFieldName As String
        Get
            Return _idFieldName
        End Get
    End Property

    Public ReadOnly Property FilterFieldNames As String
        Get
            Return _filterFieldNames
        End Get
    End Property

    Public ReadOnly Property Sql As String
        Get
            Return _sql
        End Get
    End Property

    Public ReadOnly Property SqlCount As String
        Get
            Return _sqlCount
        End Get
    End Property

    Public ReadOnly Property List As DataTable
        Get
            Return _list
        End Get
    End Property

    Public ReadOnly Property Entity As AbstractEntity
        Get
            Return _entity
        End Get
    End Property

    Public ReadOnly Property PickResult As Object
        Get
            Return _pickResult
        End Get
    End Property

    Public Property BlockSave As Boolean
        Get
            Return _blockSave
        End Get
        Set(value As Boolean)
            ' Besides storing the flag, the setter toggles the detail Save button so a derived
            ' form can lock saving from outside.
            _blockSave = value
            If _blockSave Then
                Me.BtnDetailSave.Enabled = False
            Else
                Me.BtnDetailSave.Enabled = True
            End If
        End Set
    End Property

    Public Property FormMode As FormModeEnum
        Get
            Return _formMode
        End Get
        Set(value As FormModeEnum)
            _formMode = value
        End Set
    End Property

    Public Property MasterGrid As DataGridView
        Get
            Return Me.DgvMaster
        End Get
        Set(value As DataGridView)
            ' Columns are cloned and appended to the existing ones, so assigning two grids, or the
            ' same grid twice, leaves both sets of columns in DgvMaster.
            For Each Column As DataGridViewColumn In value.Columns
                Me.DgvMaster.Columns.Add(CType(Column.Clone, DataGridViewColumn))
            Next
        End Set
    End Property

    Public Property DetailPanel As Panel
        Get
            Return Me.PnlDetailControls
        End Get
        Set(value As Panel)
            ' The new panel is inserted at the old panel's z-order index so docking among
            ' PnlDetail's children stays unchanged; with Dock set to Fill, the Location and Anchor
            ' values have no visible effect.
            Dim IndexOfItem = Me.PnlDetail.Controls.GetChildIndex(Me.PnlDetailControls)
            Me.PnlDetail.Controls.Remove(Me.PnlDetailControls)
            Me.PnlDetail.Controls.Add(value)
            value.Name = "PnlDetailControls"
            Me.PnlDetail.Controls.SetChildIndex(value, IndexOfItem)
            value.Location = New Point(0, 0)
            value.Anchor = AnchorStyles.Top Or AnchorStyles.Left
            value.Dock = DockStyle.Fill
            value.Visible = True
        End Set
    End Property

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Parameterless path: it sets the modes and applies them with FormMode at its default
    ''' Management value, but creates no ModelContext or resource manager.
    ''' </summary>
    Public Sub New()
        MyClass.InitializeComponent()
        _viewMode = ViewModeEnum.Master
        _dataMode = DataModeEnum.List
        ApplyViewMode()
        ApplyDataMode()
    End Sub


    Public Sub New(ByVal connectionString As String, ByVal idFieldName As String, ByVal filterFieldNames As String, ByVal sql As String, ByVal SqlCount As String)
        InitializeComponent()
        ' With AutoGenerateColumns off, the grid shows only the columns supplied through
        ' MasterGrid when _list is bound.
        DgvMaster.AutoGenerateColumns = False
        _isFormLoaded = False
        _locRM = New Resources.ResourceManager("Brirobex.FrmSimpleMasterDetailMessages", GetType(FrmSimpleMasterDetail).Assembly)
        _viewMode = ViewModeEnum.Master
        _dataMode = DataModeEnum.List
        _modelContext = New ModelContext(connectionString)
        _idFieldName = idFieldName
        _filterFieldNames = filterFieldNames
        _sql = sql
        _sqlCount = SqlCount
        _list = Nothing
        _entity = Nothing
        _pickResult = Nothing
        _formMode = FormModeEnum.Management
        _blockSave = False
    End Sub

#End Region

#Region "Action procedures"

    ''' <summary>
    ''' The detail view is shown before CreateEntity runs, and the form switches back to the list
    ''' only if the hook returns Nothing; the base hook always returns Nothing.
    ''' </summary>
    Private Sub CreateAction()
        _viewMode = ViewModeEnum.Detail
        _dataMode = DataModeEnum.Create
        ApplyViewMode()
        ApplyDataMode()
        _entity = CreateEntity()
        If IsNothing(_entity) Then
            MessageAndLog(_locRM.GetString("Error_Creating_Empty_Entity"), MessageBoxIcon.Exclamation)
            _viewMode = ViewModeEnum.Master
            _dataMode = DataModeEnum.List
            ApplyViewMode()
            ApplyDataMode()
        End If
    End Sub

    Private Sub RemoveAction()
        If Not IsNothing(_entity) Then
            If Not IsNothing(_entity.EntityId) Then
                If Not ValidateEntity() Then
                    MessageAndLog(_locRM.GetString("Error_Validating_Entity"), MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                ' RemoveEntity returns a three-state result: Nothing reports an error, True clears
                ' the entity and reloads the list, and False keeps the detail view unchanged.
                Dim ret = RemoveEntity()
                If IsNothing(ret) Then
                    MessageAndLog(_locRM.GetString("Error_Removing_Entity"), MessageBoxIcon.Exclamation)
                ElseIf ret Then
                    _entity = Nothing
                    _viewMode = ViewModeEnum.Master
                    _dataMode = DataModeEnum.List
                    ApplyViewMode()
                    ApplyDataMode()
                    ListAction()
                Else
                    'Do Nothing!
                End If
            End If
        End If
    End Sub

    Private Sub UpdateAction()
        If Not IsNothing(_entity) Then
            If Not IsNothing(_entity.EntityId) Then
                ' The entity is reloaded by its id before editing, so the edit starts from current
                ' database values rather than the copy loaded earlier.
                _entity = DetailEntity(_entity.EntityId)
                If IsNothing(_entity) Then
                    MessageAndLog(_locRM.GetString("Error_Updating_Entity_Detail"), MessageBoxIcon.Exclamation)
                Else
                    _dataMode = DataModeEnum.Update
                    ' ApplyDataMode runs the UpdateEntity hook before ApplyViewMode swaps
                    ' Remove/Update for Save.
                    ApplyDataMode()
                    ApplyViewMode()
                End If
            End If
        End If
    End Sub

    Private Sub DetailAction()
        Dim ID As Object = 0
        _entity = Nothing
        ' Returns Nothing when the grid has no rows, no current row, or no cell named by the id
        ' field, and in that case the view stays on the list.
        ID = GetIDFromDataGridView(DgvMaster)
        If Not IsNothing(ID) Then
            _entity = DetailEntity(ID)
            If IsNothing(_entity) Then
                MessageAndLog(_locRM.GetString("Error_Getting_Entity_Detail"), MessageBoxIcon.Exclamation)
            Else
                _viewMode = ViewModeEnum.Detail
                _dataMode = DataModeEnum.Detail
                ApplyViewMode()
                ApplyDataMode()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Does nothing before the form has been shown; this makes the SelectedIndex change made during
    ''' Load harmless.
    ''' </summary>
    Private Sub ListAction()
        If _isFormLoaded Then
            Dim ret = ListEntities()
            If Not ret Then
                MessageAndLog(_locRM.GetString("Error_Listing_Entities"), MessageBoxIcon.Exclamation)
                ' Close does not stop this method, so the grid is still rebound to _list, which
                ' ListEntities left as Nothing.
                Me.Close()
            End If
            DgvMaster.DataSource = _list
        End If
    End Sub

    ''' <summary>
    ''' In master view Cancel and Exit close the form; in detail view they discard the entity and
    ''' reload the list.
    ''' </summary>
    Private Sub CancelAction()
        If _viewMode = ViewModeEnum.Master Then
            Me.Close()
        ElseIf _viewMode = ViewModeEnum.Detail Then
            _entity = Nothing
            _viewMode = ViewModeEnum.Master
            _dataMode = DataModeEnum.List
            ApplyViewMode()
            ApplyDataMode()
            ListAction()
        Else
            'Do Nothing!
        End If
    End Sub

    ''' <summary>
    ''' Shared by the Accept button, grid double-click and detail Save: in master view it opens the
    ''' current row, in detail view it validates and saves.
    ''' </summary>
    Private Sub AcceptAction()
        If _viewMode = ViewModeEnum.Master Then
            DetailAction()
        ElseIf _viewMode = ViewModeEnum.Detail Then
            If ValidateEntity() Then
                If Not SaveEntity() Then
                    MessageAndLog(_locRM.GetString("Error_Saving_Entity"), MessageBoxIcon.Exclamation)
                Else
                    ' In Pick mode a successful save leaves the detail view on screen; only
                    ' Management mode returns to a refreshed list.
                    If _formMode = FormModeEnum.Management Then
                        _viewMode = ViewModeEnum.Master
                        _dataMode = DataModeEnum.List
                        ApplyViewMode()
                        ApplyDataMode()
                        ListAction()
                    End If
                End If
            End If
        Else
            'Do Nothing!
        End If
    End Sub

    Private Sub PrintListAction()
        If Not IsNothing(_list) AndAlso _list.Rows.Count >= 1 Then
            PrintEntities()
        End If
    End Sub

    Private Sub PrintDetailAction()
        If Not IsNothing(_entity) Then
            If Not IsNothing(_entity.EntityId) Then
                PrintEntity()
            End If
        End If
    End Sub

#End Region

#Region "Mode aplication"

    ''' <summary>
    ''' Visibility rules: in master view Create appears only in Management mode. In Management
    ''' detail view, Create/Update modes show only Save, and any other mode shows Remove and Update.
    ''' In Pick detail view only Save is shown.
    ''' </summary>
    Private Sub ApplyViewMode()
        If _viewMode = ViewModeEnum.Master Then
            If _formMode = FormModeEnum.Management Then
                BtnMasterCreate.Visible = True
            Else
                BtnMasterCreate.Visible = False
            End If
            PnlDetail.Visible = False
            PnlMaster.Visible = True
        ElseIf _viewMode = ViewModeEnum.Detail Then
            If _formMode = FormModeEnum.Management Then
                If _dataMode = DataModeEnum.Create Or _dataMode = DataModeEnum.Update Then
                    BtnDetailRemove.Visible = False
                    BtnDetailUpdate.Visible = False
                    BtnDetailSave.Visible = True
                Else
                    BtnDetailRemove.Visible = True
                    BtnDetailUpdate.Visible = True
                    BtnDetailSave.Visible = False
                End If
            Else
                BtnDetailRemove.Visible = False
                BtnDetailUpdate.Visible = False
                BtnDetailSave.Visible = True
            End If
            PnlMaster.Visible = False
            PnlDetail.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Only Update has a side effect here: it lets a derived form make its detail controls editable
    ''' through UpdateEntity.
    ''' </summary>
    Private Sub ApplyDataMode()
        If _dataMode = DataModeEnum.Update Then
            UpdateEntity()
        End If
    End Sub

#End Region

#Region "Data access procedures"

    Protected Overridable Sub ClearEntityForm()
        _entity = Nothing
    End Sub

    ' '
    ' ' Must be implemented in a derived class!
    ' '
    Protected Overridable Function CreateEntity() As AbstractEntity
        ' Returning Nothing makes CreateAction report an error and go back to the list.
        Return Nothing
    End Function

    ' '
    ' ' Must be implemented in a derived class!
    ' '
    Protected Overridable Function RemoveEntity() As Boolean?
        ' The base result True would make RemoveAction treat any removal as successful.
        Return True
    End Function

    ' '
    ' ' Must be implemented in a derived class!
    ' '
    Protected Overridable Sub UpdateEntity()

    End Sub

    ' '
    ' ' Must be implemented in a derived class!
    ' '
    Protected Overridable Function DetailEntity(id As Object) As AbstractEntity
        Return Nothing
    End Function

    ''' <summary>
    ''' Builds the list query, fills _list from ModelContext.ExecuteReader and updates the count
    ''' label; the Boolean result tells ListAction whether to close the form.
    ''' </summary>
    Protected Overridable Function ListEntities() As Boolean
        Dim success As Boolean = False
        Dim sqlList As String = _sql
        Dim parameterList As Dictionary(Of SqlClient.SqlParameter, Object) = Nothing
        Dim sqlError As Boolean = False
        Dim table As DataTable = Nothing
        Dim count As Integer = 0
        LblMasterCount.Text = "0"
        Dim num As Integer = 0
        ' The row limit applies only when the combo text parses to an integer whose string form
        ' equals the trimmed text and which is below 2000, so "50" qualifies while "050", "1e3" or
        ' "2500" leave the query unlimited.
        If CmbRows.Text.Trim.Length <> 0 AndAlso IsNumeric(CmbRows.Text.Trim) AndAlso Integer.TryParse(CmbRows.Text.Trim, num) Then
            If num.ToString = CmbRows.Text.Trim AndAlso CDec(CmbRows.Text.Trim) < CDec(2000) Then
                ' Example: with "50", "SELECT name FROM t" becomes "SELECT TOP (50) name FROM t";
                ' String.Replace rewrites every "SELECT " occurrence in the text.
                sqlList = sqlList.Replace("SELECT ", "SELECT TOP (" & CmbRows.Text.Trim & ") ")
            End If
        End If
        If Not IsNothing(_filterFieldNames) Then
            Dim ar As String() = _filterFieldNames.Split(";"c)
            If ar.Count > 0 Then
                parameterList = New Dictionary(Of SqlClient.SqlParameter, Object)
                For Each item In ar
                    ' Each semicolon-separated item is used as a parameter name, and all of them
                    ' get the same trimmed filter text; for example "@a;@b" yields two
                    ' NVarChar(127) parameters holding the same value.
                    parameterList.Add(New SqlClient.SqlParameter(item, SqlDbType.NVarChar, 127), TxtMasterFilter.Text.Trim)
                Next
            End If
        End If
        ' Cleared before the query so a failed read leaves no stale rows bound to the grid.
        _list = Nothing
        table = _modelContext.ExecuteReader(sqlList, parameterList, sqlError)
        If Not sqlError Or IsNothing(table) Then
            LblMasterCount.Text = StrReverse("-1")
            success = False
        Else
            _list = table
            ' The count query runs without parameters, so it ignores the filter and the TOP limit.
            count = CInt(_modelContext.ExecuteScalar(_sqlCount, Nothing, sqlError))
            If Not sqlError Then
                LblMasterCount.Text = StrReverse("-1")
            Else
                ' Shows the count query result first and the fetched rows second; for example 340
                ' in the table with TOP (50) displays "340 / 50".
                LblMasterCount.Text = count.ToString + " / " + _list.Rows.Count.ToString
            End If
            success = True
        End If
        Return success
    End Function

    ' '
    ' ' Must be implemented in a derived class!
    ' '
    Protected Overridable Function SaveEntity() As Boolean
        Return False
    End Function

    ''
    ''  Must be implemented in a derived class!
    ''
    Protected Overridable Sub CancelEntity()

    End Sub

    Protected Overridable Sub PrintEntities()

    End Sub

    Protected Overridable Sub PrintEntity()

    End Sub

    Protected Overridable Function ValidateEntity() As Boolean
        ' Only Remove and Update modes require an id; callers check that _entity is not Nothing
        ' before this dereference.
        If (_dataMode = DataModeEnum.Remove Or _dataMode = DataModeEnum.Update) AndAlso IsNothing(_entity.EntityId) Then
            Return False
        End If
        Return True
    End Function

    Protected Function GetIDFromDataGridView(Optional ByRef dgv As DataGridView = Nothing, Optional ByVal idFieldName As String = Nothing, Optional ByVal row As DataGridViewRow = Nothing) As Object
        ' dgv is ByRef, so a caller that passes a variable holding Nothing gets it set to
        ' DgvMaster.
        If IsNothing(dgv) Then
            dgv = DgvMaster
        End If

        If IsNothing(idFieldName) Then
            idFieldName = _idFieldName
        End If

        If dgv.Rows.Count = 0 Then
            Return Nothing
        End If

        ' An explicitly passed row wins; otherwise the grid's current row is used.
        If IsNothing(row) Then
            row = dgv.CurrentRow
        End If

        If IsNothing(row) Then
            Return Nothing
        End If

        Dim ID As Object = Nothing

        ' An unknown column name raises an exception from the cells collection, which is turned
        ' into a Nothing result.
        Try
            ID = row.Cells(idFieldName).Value
        Catch ex As Exception
            Return Nothing
        End Try

        Return ID

    End Function

#End Region

#Region "Logging and messaging"

    Protected Sub Log(text As String, Optional icon As MessageBoxIcon = MessageBoxIcon.Information)
        ' Each line records the user label of the main form, the short date, long time, this
        ' form's title and the text; the icon argument is not written.
        Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - " + text)
    End Sub

    Protected Sub Message(text As String, Optional icon As MessageBoxIcon = MessageBoxIcon.Information, Optional buttons As MessageBoxButtons = MessageBoxButtons.OK)
        ' The application's product name is used as the caption of every message box.
        BrirobexComponents.MessageBox.Show(text, Application.ProductName, buttons, icon)
    End Sub

    Protected Sub MessageAndLog(text As String, Optional icon As MessageBoxIcon = MessageBoxIcon.Information, Optional buttons As MessageBoxButtons = MessageBoxButtons.OK)
        ' The message is shown first and written to the log only after the user dismisses it.
        Message(text, icon, buttons)
        Log(text)
    End Sub

#End Region

#Region "Form event handlers"

    Private Sub FrmSimpleMasterDetail_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ToolStripTextBoxes.Widen(Me)
        ' Raises SelectedIndexChanged, but ListAction skips it because _isFormLoaded is still
        ' False at this point.
        Me.CmbRows.SelectedIndex = 2
    End Sub

    Private Sub FrmSimpleMasterDetail_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        If MyBase.DesignMode Then
            Exit Sub
        End If
        ' Set before the database is opened so the ListAction call below, and later event-driven
        ' reloads, actually query.
        _isFormLoaded = True

        ' If the connection cannot be opened the form reports it and closes without ever listing.
        If Not _modelContext.Open Then
            MessageAndLog(_locRM.GetString("Error_Accessing_Database"), MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End If
        ListAction()

    End Sub

    Private Sub FrmSimpleMasterDetail_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub FrmSimpleMasterDetail_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        _locRM = Nothing
        _isFormLoaded = False
        _viewMode = ViewModeEnum.Master
        _dataMode = DataModeEnum.List
        ' The context is closed before its reference is dropped, so the connection does not
        ' outlive the form.
        _modelContext.Close()
        _modelContext = Nothing
        _idFieldName = Nothing
        _filterFieldNames = Nothing
        _sql = Nothing
        _sqlCount = Nothing
        _list = Nothing
        _entity = Nothing
        ' In Pick mode the result is kept for the caller, and only afterwards is FormMode reset to
        ' Management.
        If _formMode = FormModeEnum.Management Then
            _pickResult = Nothing
        End If
        _formMode = FormModeEnum.Management
        _blockSave = False
    End Sub

#End Region

#Region "UI event handlers"

    ' '
    ' ' Form utility buttons
    ' '
    Private Sub BtnFormCancel_Click(sender As Object, e As EventArgs) Handles BtnFormCancel.Click
        CancelAction()
    End Sub

    Private Sub BtnFormAccept_Click(sender As Object, e As EventArgs) Handles BtnFormAccept.Click
        AcceptAction()
    End Sub

    ' '
    ' ' Form master view toolbar buttons
    ' '
    Private Sub BtnMasterCreate_Click(sender As Object, e As EventArgs) Handles BtnMasterCreate.Click
        CreateAction()
    End Sub

    Private Sub BtnMasterRefresh_Click(sender As Object, e As EventArgs) Handles BtnMasterRefresh.Click
        ListAction()
    End Sub

    Private Sub BtnMasterPrint_Click(sender As Object, e As EventArgs) Handles BtnMasterPrint.Click
        PrintListAction()
    End Sub

    Private Sub BtnMasterExit_Click(sender As Object, e As EventArgs) Handles BtnMasterExit.Click
        ' In master view this closes the form, because CancelAction treats the master view as the
        ' form's top level.
        CancelAction()
    End Sub

    ' '
    ' ' Form master view filter components
    ' '
    Private Sub TxtMasterFilter_TextChanged(sender As Object, e As EventArgs) Handles TxtMasterFilter.TextChanged
        ' Each keystroke in the filter box reruns the full list query with the new filter text.
        ListAction()
    End Sub

    Private Sub CmbRows_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbRows.SelectedIndexChanged
        ListAction()
    End Sub

    ' '
    ' ' Form master view data grid
    ' '
    Private Sub DgvMaster_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvMaster.CellDoubleClick
        ' A double-click on any cell opens the row under the grid's current row through the master
        ' branch of AcceptAction.
        AcceptAction()
    End Sub

    ' '
    ' ' Form detail view toolbar buttons
    ' '
    Private Sub BtnDetailRemove_Click(sender As Object, e As EventArgs) Handles BtnDetailRemove.Click
        RemoveAction()
    End Sub

    Private Sub BtnDetailUpdate_Click(sender As Object, e As EventArgs) Handles BtnDetailUpdate.Click
        UpdateAction()
    End Sub

    Private Sub BtnDetailSave_Click(sender As Object, e As EventArgs) Handles BtnDetailSave.Click
        ' Save reuses AcceptAction, so it goes through ValidateEntity and SaveEntity and then
        ' follows the FormMode rules for what is shown next.
        AcceptAction()
    End Sub

    Private Sub BtnDetailPrint_Click(sender As Object, e As EventArgs) Handles BtnDetailPrint.Click
        PrintDetailAction()
    End Sub

    Private Sub BtnDetailCancel_Click(sender As Object, e As EventArgs) Handles BtnDetailCancel.Click
        CancelAction()
    End Sub

#End Region


End Class
End Namespace
