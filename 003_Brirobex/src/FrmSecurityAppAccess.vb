' Lets an operator view and edit per-department permission flags (C, R, U, D, L, A) for each
' application section stored in SecurityAppAccess. Load opens the shared ModelContext that every
' later query uses. Shown then fills the category combo and the department grid, inserts any
' missing department/section rows with all flags set, and shows the selected department's rows.
' Changing the department selection or the category reloads the permissions grid. Edit unlocks
' that grid and locks both selectors, so the rows stay tied to one department until Save writes
' them in one transaction or Cancel reloads them.
Imports Brirobex.Model

Imports BrirobexComponents

Public Class FrmSecurityAppAccess

    ''' <summary>
    ''' Opened in Load and used by every query in the form; it also carries the transaction that
    ''' UpdateUserSecurityAppAccess begins and ends.
    ''' </summary>
    Dim _modelContext As ModelContext

    Private Sub FrmSecurityAppAccess_Load( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles Me.Load

        ' Editar makes the permissions grid editable: see ReadOnlyGridColumns.
        Editable(DgvAccess)
        ' carregar configurações
        _modelContext = New Model.ModelContext(My.Settings.BrirobexConnectionString)
        ' Without an open connection every later query would fail, so the form is closed instead.
        If _modelContext.Open() <> True Then
            MessageBox.Show("Erro ao aceder a base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
        End If

    End Sub

    Private Sub FrmSecurityAppAccess_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        ' Order matters: the selectors are filled before RefreshData reads them, and missing
        ' permission rows are inserted first so the chosen department shows every section.
        Call LoadCategories()
        Call LoadGroups()
        Call InsertUserSecurityAppAccess()
        Call RefreshData()

    End Sub

    Private Sub LoadCategories()

        Dim queryStatement As String
        Dim queryResult As DataTable
        Dim queryError As Boolean
        Dim queryParameters As Dictionary(Of SqlClient.SqlParameter, Object)

        queryParameters = Nothing
        ' The leading empty row gives the combo a blank entry meaning no category filter;
        ' ascending order sorts it ahead of every real category, so it is the first item.
        queryStatement = "SELECT '' AS Category UNION ALL SELECT DISTINCT Category FROM SecurityAppSection ORDER BY Category ASC"
        queryResult = _modelContext.ExecuteReader(queryStatement, queryParameters, queryError)

        ' The form reads the queryError flag from ModelContext with False meaning the call failed,
        ' and it does so for every call.
        If queryError = False Then
            MessageBox.Show("Erro ao obter Categorias!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Call _modelContext.LogException(_modelContext.LastException)
            Me.Close()
        End If

        If IsNothing(queryResult) = True Then
            MessageBox.Show("Erro ao obter Categorias!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
            Exit Sub
        End If

        If queryResult.Rows.Count < 1 Then
            MessageBox.Show("Erro ao obter Categorias!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
        End If

        ' Binding can raise SelectedValueChanged, which calls RefreshData;
        ' LoadUserSecurityAppAccess returns at once while no department row is selected.
        CmbAccessCategory.DataSource = queryResult
        CmbAccessCategory.ValueMember = "Category"
        CmbAccessCategory.DisplayMember = "Category"

    End Sub
    Private Sub LoadGroups()

        Dim queryTable As EntityContext(Of FuncionariosTable)
        Dim queryParameters As Dictionary(Of String, Object)
        Dim queryOrderBy As Dictionary(Of String, String)
        Dim queryResult As Dictionary(Of String, FuncionariosTable)
        Dim queryResultDistinct As Dictionary(Of String, FuncionariosTable)
        Dim queryUnique As Boolean

        ' Columns come from the grid's own definitions, and clearing the source drops old rows
        ' before rebinding.
        DgvGroups.AutoGenerateColumns = False
        DgvGroups.DataSource = Nothing

        queryTable = New EntityContext(Of FuncionariosTable)(_modelContext, New FuncionariosTable(_modelContext, Nothing, Nothing))
        queryParameters = New Dictionary(Of String, Object)
        ' Only active employees are read, ordered by department.
        queryParameters.Add("Activo", True)
        queryOrderBy = New Dictionary(Of String, String)
        queryOrderBy.Add("Departamento", "ASC")
        queryResult = queryTable.List(queryParameters, queryOrderBy, Nothing)

        ' Reduces employees to one per department: an employee with a non-blank department is kept
        ' only if no kept entity has the same department, so the first one seen wins. For
        ' departments A, A, B the result holds two entries, keyed by the EntityId of the first A
        ' and of the B. The inner scan makes this cost grow with employees times departments.
        queryResultDistinct = New Dictionary(Of String, FuncionariosTable)
        For Each queryEntity As FuncionariosTable In queryResult.Values
            If String.IsNullOrWhiteSpace(queryEntity.Departamento) = False Then
                queryUnique = True
                For Each queryEntityDistinct As FuncionariosTable In queryResultDistinct.Values
                    If queryEntity.Departamento = queryEntityDistinct.Departamento Then
                        queryUnique = False
                        Exit For
                    End If
                Next
                If queryUnique = True Then
                    queryResultDistinct.Add(queryEntity.EntityId, queryEntity)
                End If
            End If
        Next

        If IsNothing(queryResultDistinct) = True Then
            MessageBox.Show("Erro ao obter Departamentos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
        End If

        If queryResultDistinct.Count = 0 Then
            MessageBox.Show("Erro ao obter Departamentos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
        End If

        ' Binds the distinct departments with Departamento as both key and display field.
        DgvGroups.DataSource = EntityContext(Of FuncionariosTable).KeyValueDataSource(queryResultDistinct, "Departamento", "Departamento", True)

    End Sub

    Private Sub InsertUserSecurityAppAccess()

        Dim queryStatement As String
        Dim queryError As Boolean

        ' Seeds missing permissions: every SecurityAppSection row is paired with every department
        ' code that has at least one employee, and the anti-join on SecurityAppAccess keeps only
        ' pairs with no row yet, each inserted with all six flags set to 1. Existing rows are
        ' never changed, so running this on every Shown adds nothing twice. With 3 departments, 10
        ' sections and 25 rows already present, 5 rows are inserted. Unlike LoadGroups, inactive
        ' employees count here too.
        queryStatement = "INSERT INTO SecurityAppAccess" & vbNewLine
        queryStatement &= "SELECT" & vbNewLine
        queryStatement &= "    r.RoleID AS RoleID" & vbNewLine
        queryStatement &= "    , s.ID AS SectionID" & vbNewLine
        queryStatement &= "    , 1 AS C" & vbNewLine
        queryStatement &= "    , 1 AS R" & vbNewLine
        queryStatement &= "    , 1 AS U" & vbNewLine
        queryStatement &= "    , 1 AS D" & vbNewLine
        queryStatement &= "    , 1 AS L" & vbNewLine
        queryStatement &= "    , 1 AS A" & vbNewLine
        queryStatement &= "FROM SecurityAppSection s" & vbNewLine
        queryStatement &= "CROSS JOIN" & vbNewLine
        queryStatement &= "(" & vbNewLine
        queryStatement &= "	SELECT DISTINCT" & vbNewLine
        queryStatement &= "		d.Codigo AS RoleID" & vbNewLine
        queryStatement &= "	FROM Departamentos d" & vbNewLine
        queryStatement &= "	INNER JOIN Funcionarios f ON d.Codigo = f.Departamento" & vbNewLine
        queryStatement &= ") r" & vbNewLine
        queryStatement &= "LEFT OUTER JOIN SecurityAppAccess a ON r.RoleID = a.RoleID AND s.ID = a.SectionID" & vbNewLine
        queryStatement &= "WHERE" & vbNewLine
        queryStatement &= "    a.RoleID IS NULL" & vbNewLine
        queryStatement &= "	AND" & vbNewLine
        queryStatement &= "	a.SectionID IS NULL" & vbNewLine
        queryStatement &= "ORDER BY" & vbNewLine
        queryStatement &= "    r.RoleID," & vbNewLine
        queryStatement &= "    s.Category" & vbNewLine
        queryStatement &= "    , s.ID"

        Call _modelContext.ExecuteNonQuery(queryStatement, Nothing, queryError)

        If queryError = False Then
            Call MessageBox.Show("Erro ao Atualizar Tabela de Permissões!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Call _modelContext.LogException(_modelContext.LastException)
            Me.Close()
        End If

    End Sub
    Private Sub UpdateUserSecurityAppAccess()

        Dim queryStatement As String
        Dim queryError As Boolean
        Dim queryParameters As Dictionary(Of SqlClient.SqlParameter, Object)

        ' open transaction
        If _modelContext.BeginTransaction() <> True Then
            Call _modelContext.LogException(_modelContext.LastException)
            MessageBox.Show("Erro ao iniciar transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End If

        ' modify permissions
        queryStatement = "UPDATE SecurityAppAccess" & vbNewLine
        ' The statement text is built once and run once per grid row with fresh parameters.
        queryStatement &= "SET" & vbNewLine
        queryStatement &= "    C = @C" & vbNewLine
        queryStatement &= "    , R = @R" & vbNewLine
        queryStatement &= "    , U = @U" & vbNewLine
        queryStatement &= "    , D = @D" & vbNewLine
        queryStatement &= "    , L = @L" & vbNewLine
        queryStatement &= "    , A = @A" & vbNewLine
        queryStatement &= "WHERE" & vbNewLine
        queryStatement &= "    RoleID = @RoleID" & vbNewLine
        queryStatement &= "	AND" & vbNewLine
        queryStatement &= "	SectionID = @SectionID" & vbNewLine

        ' Every row in the grid is written back, changed or not, which covers only the rows loaded
        ' for the selected department and category. RoleID as char(3) and SectionID as varchar(64)
        ' pick the row to update.
        For Each queryRow As DataGridViewRow In DgvAccess.Rows

            queryParameters = New Dictionary(Of SqlClient.SqlParameter, Object)
            queryParameters.Add(New SqlClient.SqlParameter("@C", SqlDbType.Bit), queryRow.Cells("DgcAccessC").Value)
            queryParameters.Add(New SqlClient.SqlParameter("@R", SqlDbType.Bit), queryRow.Cells("DgcAccessR").Value)
            queryParameters.Add(New SqlClient.SqlParameter("@U", SqlDbType.Bit), queryRow.Cells("DgcAccessU").Value)
            queryParameters.Add(New SqlClient.SqlParameter("@D", SqlDbType.Bit), queryRow.Cells("DgcAccessD").Value)
            queryParameters.Add(New SqlClient.SqlParameter("@L", SqlDbType.Bit), queryRow.Cells("DgcAccessL").Value)
            queryParameters.Add(New SqlClient.SqlParameter("@A", SqlDbType.Bit), queryRow.Cells("DgcAccessA").Value)
            queryParameters.Add(New SqlClient.SqlParameter("@RoleID", SqlDbType.Char, 3), queryRow.Cells("DgcAccessRoleID").Value)
            queryParameters.Add(New SqlClient.SqlParameter("@SectionID", SqlDbType.VarChar, 64), queryRow.Cells("DgcAccessSectionID").Value)

            Call _modelContext.ExecuteNonQuery(queryStatement, queryParameters, queryError)

            ' The first failed update rolls back all earlier updates of this save, leaving the
            ' table as it was before.
            If queryError = False Then
                Call _modelContext.RollbackTransaction()
                Call _modelContext.LogException(_modelContext.LastException)
                Call MessageBox.Show("Erro ao Modificar Tabela de Permissões!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.Close()
                Exit Sub
            End If

        Next

        ' submit transaction
        If _modelContext.CommitTransaction() <> True Then
            ' A failed commit is followed by a rollback attempt before the error is logged.
            Call _modelContext.RollbackTransaction()
            Call _modelContext.LogException(_modelContext.LastException)
            MessageBox.Show("Erro ao submeter transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End If

        MessageBox.Show("Tabela de Permissões Modificada com Sucesso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub
    Private Sub LoadUserSecurityAppAccess()

        Dim queryGroupID As String
        Dim queryCategory As String
        Dim queryTable As DataTable
        Dim queryError As Boolean
        Dim queryStatement As String
        Dim queryParameters As Dictionary(Of SqlClient.SqlParameter, Object)

        DgvAccess.AutoGenerateColumns = False
        DgvAccess.DataSource = Nothing

        queryGroupID = String.Empty
        If DgvGroups.Rows.Count <> 0 Then
            ' When several rows are selected, the last one visited with a non-blank DgcGroupID
            ' wins; blank rows are skipped.
            For Each queryGroupRow As DataGridViewRow In DgvGroups.SelectedRows
                If String.IsNullOrWhiteSpace(queryGroupRow.Cells("DgcGroupID").Value) = False Then
                    queryGroupID = queryGroupRow.Cells("DgcGroupID").Value.ToString().Trim()
                End If
            Next
        End If

        ' With no department selected, the grid stays empty and no query runs.
        If queryGroupID = "" Then Exit Sub

        queryCategory = String.Empty
        ' The blank combo entry from LoadCategories stands for all categories, so the filter is
        ' added only for a non-blank value.
        If "" <> CmbAccessCategory.SelectedValue.ToString Then
            queryCategory = CmbAccessCategory.SelectedValue.ToString
        End If

        queryParameters = New Dictionary(Of SqlClient.SqlParameter, Object)
        queryParameters.Add(New SqlClient.SqlParameter("@RoleID", SqlDbType.Char, 3), queryGroupID)
        queryStatement = "SELECT "
        queryStatement &= "a.RoleID, a.SectionID, s.Name, a.C, a.R, a.U, a.D, a.L, a.A "
        queryStatement &= "FROM SecurityAppAccess a "
        ' The left join keeps access rows whose section is missing, with Name empty. The category
        ' filter drops such rows, because their Category is null.
        queryStatement &= "LEFT OUTER JOIN SecurityAppSection s "
        queryStatement &= "ON a.SectionID = s.ID "
        queryStatement &= "WHERE a.RoleID = @RoleID "

        If "" <> queryCategory Then
            queryParameters.Add(New SqlClient.SqlParameter("@Category", SqlDbType.VarChar, 64), queryCategory)
            queryStatement &= "AND s.Category = @Category "
        End If

        queryStatement &= "ORDER BY s.Category ASC, s.Name ASC"
        queryTable = _modelContext.ExecuteReader(queryStatement, queryParameters, queryError)

        If queryError = False Then
            MessageBox.Show("Erro ao obter Permissões!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Call _modelContext.LogException(_modelContext.LastException)
            Me.Close()
        End If

        If IsNothing(queryTable) = True Then
            MessageBox.Show("Erro ao obter Permissões!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
            Exit Sub
        End If

        ' An empty result, such as a category with no sections for this department, is handled
        ' like a failed query.
        If queryTable.Rows.Count < 1 Then
            MessageBox.Show("Erro ao obter Permissões!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
        End If

        DgvAccess.DataSource = queryTable

    End Sub

    ''' <summary>
    ''' Every change of department selection reloads the permissions grid.
    ''' </summary>
    Private Sub DgvGroups_SelectionChanged(sender As Object, e As EventArgs) Handles DgvGroups.SelectionChanged

        Call LoadUserSecurityAppAccess()

    End Sub
    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click

        ' Edit stays hidden while the reload runs.
        Me.BtnEdit.Visible = False
        Call RefreshData()
        Me.BtnEdit.Visible = True

    End Sub
    ''' <summary>
    ''' Shared entry point used by Shown, the buttons and the combo to reload the permissions grid.
    ''' </summary>
    Private Sub RefreshData()

        Call LoadUserSecurityAppAccess()

    End Sub

    ''' <summary>
    ''' Enters edit mode. Locking the department grid and the category combo stops their change
    ''' handlers from reloading DgvAccess and discarding unsaved edits.
    ''' </summary>
    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click

        BtnEdit.Visible = False
        BtnRefresh.Visible = False
        CmbAccessCategory.Enabled = False
        DgvGroups.Enabled = False
        BtnCancel.Visible = True
        BtnSave.Visible = True
        DgvAccess.ReadOnly = False

    End Sub
    ''' <summary>
    ''' Leaves edit mode and reloads from the database, which discards any unsaved cell edits.
    ''' </summary>
    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click

        DgvAccess.ReadOnly = True
        BtnSave.Visible = False
        BtnCancel.Visible = False
        DgvGroups.Enabled = True
        CmbAccessCategory.Enabled = True
        BtnRefresh.Visible = True
        BtnEdit.Visible = True
        Call RefreshData()

    End Sub
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click

        Call UpdateUserSecurityAppAccess()
        ' UpdateUserSecurityAppAccess closes the form on any failure, so its controls must not be
        ' touched after that.
        If Me.IsDisposed Then Exit Sub
        DgvAccess.ReadOnly = True
        BtnSave.Visible = False
        BtnCancel.Visible = False
        DgvGroups.Enabled = True
        CmbAccessCategory.Enabled = True
        BtnRefresh.Visible = True
        BtnEdit.Visible = True
        Call RefreshData()

    End Sub

    ''' <summary>
    ''' Filters the grid to the chosen category; the blank entry shows all categories.
    ''' </summary>
    Private Sub CmbAccessCategory_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbAccessCategory.SelectedValueChanged

        Call RefreshData()

    End Sub

End Class
