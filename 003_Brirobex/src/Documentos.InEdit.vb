' Keeps a shared edit lock on a Documento_Cb row so that only one user and device edits a document
' at a time, and loads the form's lookup combo boxes. InEditCheck opens a transaction, clears a
' lock whose heartbeat is older than 35 seconds, reads the row under an update lock, and can claim
' the row for the user and device shown on Principal. After it commits, it starts TmrInEditLock.
' Each tick of that timer refreshes InEditDateTime while the row still names this user and device,
' and counts failures in _tmrInEditLockFailCount. InEditUnlock stops the timer and clears the row
' only when this user and device own it. All three read the document id from Codigo_AutoTextBox
' and run their queries through _modelContext's transaction calls.
Imports Brirobex.Model

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

#Region " In Edit Lock Code "

    ''' <summary>
    ''' Returns Nothing on any error, after showing a message. It returns String.Empty when the row
    ''' was unlocked when read, "_legacy" when it was locked with no user or timestamp, and
    ''' "user@device" otherwise. In VB, Nothing = "" is True, so callers must use IsNothing to tell
    ''' an error from a free document.
    ''' </summary>
    Private Function InEditCheck(Optional ByVal lock As Boolean = False) As String
        Dim documentoLnID As Long
        Try
            ' Empty or non-numeric text makes CLng throw, so the method returns before any
            ' transaction is opened.
            documentoLnID = CLng(Codigo_AutoTextBox.Text)
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao obter ID do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return Nothing
        End Try

        ' Every failure path from here on rolls back before it returns, so the stale-lock clearing
        ' and the claim commit together or not at all.
        If Not _modelContext.BeginTransaction() Then
            _modelContext.LogException(_modelContext.LastException)
            BrirobexComponents.MessageBox.Show("Erro ao iniciar transação (InEditCheck)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return Nothing
        End If

        Dim updateQuery As String = String.Empty
        Dim updateParameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        Dim success As Boolean = False

        ' Releases an abandoned lock: a heartbeat taken 40 seconds ago gives 40 > 35 and the row
        ' is cleared, but 30 seconds ago is kept. A null InEditDateTime becomes 0 through ISNULL,
        ' so legacy locks with no timestamp are never cleared here.
        updateQuery &= "UPDATE Documento_Cb" & Environment.NewLine
        updateQuery &= "SET" & Environment.NewLine
        updateQuery &= "    InEdit = 0," & Environment.NewLine
        updateQuery &= "    IneditUser = NULL," & Environment.NewLine
        updateQuery &= "    IneditDev = NULL," & Environment.NewLine
        updateQuery &= "    InEditDateTime = NULL" & Environment.NewLine
        updateQuery &= "WHERE" & Environment.NewLine
        updateQuery &= "    ISNULL(DATEDIFF(second, InEditDateTime, GETDATE()), 0) > 35 AND" & Environment.NewLine
        updateQuery &= "    Codigo_Auto = @Id"

        updateParameters = New Dictionary(Of SqlClient.SqlParameter, Object)
        updateParameters.Add(New SqlClient.SqlParameter("@Id", SqlDbType.BigInt), documentoLnID)
        ' ExecuteNonQuery reports its outcome through success, which is checked just below.
        _modelContext.ExecuteNonQuery(updateQuery, updateParameters, success)

        If Not success Then
            _modelContext.LogException(_modelContext.LastException)
            _modelContext.RollbackTransaction()
            BrirobexComponents.MessageBox.Show("Erro ao atualizar estado de edição do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return Nothing
        End If

        Dim selectQuery As String

        ' The UPDLOCK hint holds the row until commit, so two clients checking the same document
        ' at once run one after the other, and the second sees the first one's claim.
        selectQuery = "SELECT InEdit, InEditUser, InEditDev, InEditDateTime, ISNULL(DATEDIFF(second, InEditDateTime, GETDATE()), 0) AS inEditDateTimeDiff FROM Documento_Cb WITH (UPDLOCK, ROWLOCK) WHERE Codigo_Auto = @Id"
        Dim selectParameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        selectParameters.Add(New SqlClient.SqlParameter("@Id", SqlDbType.BigInt), documentoLnID)
        Dim selectTable As DataTable
        selectTable = _modelContext.ExecuteReader(selectQuery, selectParameters, success)

        If Not success Then
            _modelContext.LogException(_modelContext.LastException)
            _modelContext.RollbackTransaction()
            BrirobexComponents.MessageBox.Show("Erro ao verificar estado de edição do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return Nothing
        End If

        If IsNothing(selectTable) Then
            _modelContext.RollbackTransaction()
            BrirobexComponents.MessageBox.Show("Erro ao verificar estado de edição do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return Nothing
        End If

        ' Zero rows (unknown id) and duplicate rows are both refused, which also means the loop
        ' below runs exactly once.
        If selectTable.Rows.Count <> 1 Then
            _modelContext.RollbackTransaction()
            BrirobexComponents.MessageBox.Show("Erro ao verificar estado de edição do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return Nothing
        End If

        Dim inEdit As Object = Nothing
        Dim inEditUser As Object = Nothing
        Dim inEditDev As Object = Nothing
        Dim inEditDateTime As Object = Nothing
        Dim inEditDateTimeDiff As Long = 0

        For Each row As DataRow In selectTable.Rows
            inEdit = row("inEdit")
            inEditUser = row("inEditUser")
            inEditDev = row("inEditDev")
            inEditDateTime = row("inEditDateTime")
            inEditDateTimeDiff = CLng(row("inEditDateTimeDiff"))
        Next

        ' DBNull values are turned into defaults so the comparisons below do not fail. A null
        ' InEdit counts as unlocked.
        If IsNothing(inEdit) Or IsDBNull(inEdit) Then inEdit = False
        If IsNothing(inEditUser) Or IsDBNull(inEditUser) Then inEditUser = String.Empty
        If IsNothing(inEditDev) Or IsDBNull(inEditDev) Then inEditDev = String.Empty
        If IsNothing(inEditDateTime) Or IsDBNull(inEditDateTime) Then inEditDateTime = Nothing
        If IsNothing(inEditDateTimeDiff) Or IsDBNull(inEditDateTimeDiff) Then inEditDateTimeDiff = 0

        Dim lockExecuted As Boolean = False

        ' A claim is written only when the caller asked for it and the row is free after stale
        ' clearing. If another owner holds the row, only the stale-clear update is committed.
        If inEdit = False And [lock] = True Then
            selectQuery = "UPDATE Documento_Cb SET InEdit = @InEdit, IneditUser = @IneditUser, IneditDev = @IneditDev, InEditDateTime = GETDATE() WHERE Codigo_Auto = @Id"
            selectParameters = New Dictionary(Of SqlClient.SqlParameter, Object)
            selectParameters.Add(New SqlClient.SqlParameter("@InEdit", SqlDbType.Bit), True)
            ' The owner is stored trimmed, taken from Principal's labels. InEditUnlock and the
            ' timer tick compare the stored owner with these same labels to prove ownership.
            selectParameters.Add(New SqlClient.SqlParameter("@IneditUser", SqlDbType.VarChar, 32), Principal.lblUser.Text.Trim())
            selectParameters.Add(New SqlClient.SqlParameter("@IneditDev", SqlDbType.VarChar, 40), Principal.LblDeviceID.Text.Trim())
            selectParameters.Add(New SqlClient.SqlParameter("@Id", SqlDbType.BigInt), documentoLnID)
            _modelContext.ExecuteNonQuery(selectQuery, selectParameters, success)

            If Not success Then
                _modelContext.LogException(_modelContext.LastException)
                _modelContext.RollbackTransaction()
                BrirobexComponents.MessageBox.Show("Erro ao bloquear documento para edição!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return Nothing
            End If

            lockExecuted = True
        End If

        ' The commit also releases the UPDLOCK taken by the select.
        If Not _modelContext.CommitTransaction() Then
            _modelContext.LogException(_modelContext.LastException)
            _modelContext.RollbackTransaction()
            BrirobexComponents.MessageBox.Show("Erro ao submeter transação (InEditCheck)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return Nothing
        End If

        ' The heartbeat starts only after a successful commit of a new claim. A caller that finds
        ' the row already held never starts the timer.
        If lockExecuted Then TmrInEditLock.Enabled = True

        ' The decision uses inEdit as read before the claim, so a successful claim still returns
        ' String.Empty. For example, a row held by user U on device D returns "U@D", and U with an
        ' empty device returns "U@_unknown".
        If inEdit = False Then
            Return String.Empty
        Else
            ' Either a blank user or a missing timestamp marks a lock that no stale clearing can
            ' release.
            If inEditUser.ToString.Trim.Length = 0 Or IsNothing(inEditDateTime) Then
                Return "_legacy"
            Else
                Return inEditUser.ToString.Trim & If(inEditDev.ToString.Trim.Length = 0, "@_unknown", "@" & inEditDev.ToString.Trim)
            End If
        End If
    End Function

    ''' <summary>
    ''' Releases this client's lock with no message boxes. Failures are only logged and rolled back,
    ''' so a failed release is left to expire through the 35-second rule in InEditCheck.
    ''' </summary>
    Private Sub InEditUnlock()
        Dim documentoLnID As Long
        Try
            documentoLnID = CLng(Codigo_AutoTextBox.Text)
        Catch ex As Exception
            Exit Sub
        End Try

        ' The timer is stopped before any database work, so no heartbeat runs during or after the
        ' release, even when the release fails.
        TmrInEditLock.Enabled = False

        If Not _modelContext.BeginTransaction() Then
            _modelContext.LogException(_modelContext.LastException)
            Exit Sub
        End If

        Dim selectQuery As String

        ' Unlike InEditCheck, this read takes no UPDLOCK.
        selectQuery = "SELECT InEdit, InEditUser, InEditDev FROM Documento_Cb WHERE Codigo_Auto = @Id"
        Dim selectParameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        Dim success As Boolean = False
        selectParameters = New Dictionary(Of SqlClient.SqlParameter, Object)
        selectParameters.Add(New SqlClient.SqlParameter("@Id", SqlDbType.BigInt), documentoLnID)
        Dim selectTable As DataTable
        selectTable = _modelContext.ExecuteReader(selectQuery, selectParameters, success)

        If Not success Then
            _modelContext.LogException(_modelContext.LastException)
            _modelContext.RollbackTransaction()
            Exit Sub
        End If

        If IsNothing(selectTable) Then
            _modelContext.RollbackTransaction()
            Exit Sub
        End If

        If selectTable.Rows.Count <> 1 Then
            _modelContext.RollbackTransaction()
            Exit Sub
        End If

        Dim inEdit As Object = Nothing
        Dim inEditUser As Object = Nothing
        Dim inEditDev As Object = Nothing

        For Each row As DataRow In selectTable.Rows
            inEdit = row("inEdit")
            inEditUser = row("inEditUser")
            inEditDev = row("inEditDev")
        Next

        If IsNothing(inEdit) Or IsDBNull(inEdit) Then inEdit = False
        If IsNothing(inEditUser) Or IsDBNull(inEditUser) Then inEditUser = String.Empty
        If IsNothing(inEditDev) Or IsDBNull(inEditDev) Then inEditDev = String.Empty

        ' There is nothing to release when the row is free or its owner is incomplete, and this
        ' includes legacy locks.
        If inEdit = False Or inEditUser.ToString.Trim = String.Empty Or inEditDev.ToString.Trim = String.Empty Then
            _modelContext.RollbackTransaction()
            Exit Sub
        End If

        ' Only the exact user and device that claimed the row may clear it. A lock taken over by
        ' another client after expiry is left alone.
        If inEditUser.ToString.Trim <> Principal.lblUser.Text Or inEditDev.ToString.Trim <> Principal.LblDeviceID.Text Then
            _modelContext.RollbackTransaction()
            Exit Sub
        End If

        ' Clears all four lock columns, the same shape as the stale-lock clearing in InEditCheck.
        selectQuery = "UPDATE Documento_Cb" & Environment.NewLine
        selectQuery &= "SET" & Environment.NewLine
        selectQuery &= "    InEdit = 0," & Environment.NewLine
        selectQuery &= "    IneditUser = NULL," & Environment.NewLine
        selectQuery &= "    IneditDev = NULL," & Environment.NewLine
        selectQuery &= "    InEditDateTime = NULL" & Environment.NewLine
        selectQuery &= "WHERE" & Environment.NewLine
        selectQuery &= "    Codigo_Auto = @Id"

        selectParameters = New Dictionary(Of SqlClient.SqlParameter, Object)
        selectParameters.Add(New SqlClient.SqlParameter("@Id", SqlDbType.BigInt), documentoLnID)
        _modelContext.ExecuteNonQuery(selectQuery, selectParameters, success)

        If Not success Then
            _modelContext.LogException(_modelContext.LastException)
            _modelContext.RollbackTransaction()
            Exit Sub
        End If

        ' A failed commit is rolled back and logged, and the lock stays until it expires.
        If Not _modelContext.CommitTransaction() Then
            _modelContext.LogException(_modelContext.LastException)
            _modelContext.RollbackTransaction()
        End If
    End Sub

    ''' <summary>
    ''' Heartbeat that keeps this client's lock from being treated as stale. Each failed step adds
    ''' one to _tmrInEditLockFailCount, and a full success resets it. After three failing ticks the
    ''' count is 3, so the fourth tick stops the timer and closes the form.
    ''' </summary>
    Private Sub TmrInEditLock_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TmrInEditLock.Tick
        ' Resetting the count before Close means a reopened lock starts with a clean count.
        If _tmrInEditLockFailCount > 2 Then
            _tmrInEditLockFailCount = 0
            TmrInEditLock.Enabled = False
            BrirobexComponents.MessageBox.Show("Erro ao bloquear documento para edição. O documento vai ser encerrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
            Exit Sub
        End If

        Dim documentoLnID As Long
        Try
            ' Every failure below increments the counter rather than stopping the timer, so
            ' isolated errors are tolerated.
            documentoLnID = CLng(Codigo_AutoTextBox.Text)
        Catch ex As Exception
            _tmrInEditLockFailCount += 1
            Exit Sub
        End Try

        If Not _modelContext.BeginTransaction() Then
            _modelContext.LogException(_modelContext.LastException)
            _tmrInEditLockFailCount += 1
            Exit Sub
        End If

        Dim selectQuery As String

        selectQuery = "SELECT InEdit, InEditUser, InEditDev FROM Documento_Cb WHERE Codigo_Auto = @Id"
        Dim selectParameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        Dim success As Boolean = False
        selectParameters = New Dictionary(Of SqlClient.SqlParameter, Object)
        selectParameters.Add(New SqlClient.SqlParameter("@Id", SqlDbType.BigInt), documentoLnID)
        Dim selectTable As DataTable
        selectTable = _modelContext.ExecuteReader(selectQuery, selectParameters, success)

        If Not success Then
            _modelContext.LogException(_modelContext.LastException)
            _modelContext.RollbackTransaction()
            _tmrInEditLockFailCount += 1
            Exit Sub
        End If

        If IsNothing(selectTable) Then
            _modelContext.RollbackTransaction()
            _tmrInEditLockFailCount += 1
            Exit Sub
        End If

        If selectTable.Rows.Count <> 1 Then
            _modelContext.RollbackTransaction()
            _tmrInEditLockFailCount += 1
            Exit Sub
        End If

        Dim inEdit As Object = Nothing
        Dim inEditUser As Object = Nothing
        Dim inEditDev As Object = Nothing

        For Each row As DataRow In selectTable.Rows
            inEdit = row("inEdit")
            inEditUser = row("inEditUser")
            inEditDev = row("inEditDev")
        Next

        If IsNothing(inEdit) Or IsDBNull(inEdit) Then inEdit = False
        If IsNothing(inEditUser) Or IsDBNull(inEditUser) Then inEditUser = String.Empty
        If IsNothing(inEditDev) Or IsDBNull(inEditDev) Then inEditDev = String.Empty

        ' A lost lock counts as a failure rather than closing at once. For example, another client
        ' may have cleared the row after the heartbeat lapsed longer than 35 seconds.
        If inEdit = False Or inEditUser.ToString.Trim = String.Empty Or inEditDev.ToString.Trim = String.Empty Then
            _modelContext.RollbackTransaction()
            _tmrInEditLockFailCount += 1
            Exit Sub
        End If

        ' The stored owner is compared with the untrimmed label text, while InEditCheck stored the
        ' trimmed value.
        If inEditUser.ToString.Trim <> Principal.lblUser.Text Or inEditDev.ToString.Trim <> Principal.LblDeviceID.Text Then
            _modelContext.RollbackTransaction()
            _tmrInEditLockFailCount += 1
            Exit Sub
        End If

        ' Only the timestamp moves, which keeps the DATEDIFF that other clients' InEditCheck
        ' computes below 35. This holds only if the timer fires more often than every 35 seconds.
        selectQuery = "UPDATE Documento_Cb SET InEditDateTime = GETDATE() WHERE Codigo_Auto = @Id"
        selectParameters = New Dictionary(Of SqlClient.SqlParameter, Object)
        selectParameters.Add(New SqlClient.SqlParameter("@Id", SqlDbType.BigInt), documentoLnID)
        _modelContext.ExecuteNonQuery(selectQuery, selectParameters, success)

        If Not success Then
            _modelContext.LogException(_modelContext.LastException)
            _modelContext.RollbackTransaction()
            _tmrInEditLockFailCount += 1
            Exit Sub
        End If

        If Not _modelContext.CommitTransaction() Then
            _modelContext.LogException(_modelContext.LastException)
            _modelContext.RollbackTransaction()
            _tmrInEditLockFailCount += 1
            Exit Sub
        End If

        ' Reset on success, so only consecutive failures can close the form.
        _tmrInEditLockFailCount = 0
    End Sub

#End Region

    ''' <summary>
    ''' Binds six lookup combos. Each query adds a row of NULLs through UNION ALL to give a blank
    ''' choice, and SQL Server sorts NULL first in ascending order, so the blank row comes first.
    ''' The method returns False at the first lookup that fails, which leaves earlier combos bound
    ''' and later ones untouched.
    ''' </summary>
    Private Function LoadInitialCombos() As Boolean
        Dim connectionString As String = My.Settings.BrirobexConnectionString
        Dim sqlConnection As New SqlClient.SqlConnection(connectionString)
        Dim sqlQuery As String = String.Empty
        Dim sqlDataAdapter As SqlClient.SqlDataAdapter = Nothing
        Dim sqlDataSet As DataSet = Nothing

        ' ORDER BY applies to the whole union, and DISTINCT applies only to the second SELECT.
        sqlQuery = "SELECT " & _
                            "NULL AS ID, " & _
                            "NULL AS Tipo " & _
                    "UNION ALL " & _
                            "SELECT DISTINCT " & _
                                "ID AS ID, " & _
                                "Tipo AS Tipo " & _
                            "FROM Tipos_Despesas " & _
                            "ORDER BY ID ASC"

        ' Fill opens and closes the closed connection by itself, so the same connection object is
        ' reused for every query.
        sqlDataAdapter = New SqlClient.SqlDataAdapter(sqlQuery, sqlConnection)
        sqlDataSet = New DataSet()
        Try
            sqlDataAdapter.Fill(sqlDataSet, "TIPOS_DESPESAS")
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao carregar Tipos de Despesa!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End Try

        TipoDespesaComboBox.DataSource = sqlDataSet.Tables("TIPOS_DESPESAS")
        TipoDespesaComboBox.DisplayMember = "Tipo"
        ' The value member is the Tipo text, not ID, so the selected value is the type name.
        TipoDespesaComboBox.ValueMember = "Tipo"
        ' With SelectedIndex at -1 nothing is selected, not even the blank row.
        TipoDespesaComboBox.SelectedIndex = -1

        ' Only employees flagged Vendedor = 1 are listed. The combo shows Nome but yields
        ' CodContabilistico.
        sqlQuery = "SELECT " & _
                            "NULL AS CodContabilistico, " & _
                            "NULL AS Nome " & _
                    "UNION ALL " & _
                            "SELECT DISTINCT " & _
                                "CodContabilistico AS CodContabilistico, " & _
                                "Nome AS Nome " & _
                            "FROM Funcionarios " & _
                            "WHERE Vendedor = 1 " & _
                            "ORDER BY Nome ASC"
        sqlDataAdapter = New SqlClient.SqlDataAdapter(sqlQuery, sqlConnection)
        sqlDataSet = New DataSet
        Try
            sqlDataAdapter.Fill(sqlDataSet, "FUNCIONARIOS")
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao carregar Vendedores!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End Try

        VendedorComboBox.DataSource = sqlDataSet.Tables("FUNCIONARIOS")
        VendedorComboBox.DisplayMember = "Nome"
        VendedorComboBox.ValueMember = "CodContabilistico"
        VendedorComboBox.SelectedIndex = -1

        ' Zones show Descricao and yield Codigo.
        sqlQuery = "SELECT " & _
                            "NULL AS Codigo, " & _
                            "NULL AS Descricao " & _
                    "UNION ALL " & _
                            "SELECT DISTINCT " & _
                                "Codigo AS Codigo, " & _
                                "Descricao AS Descricao " & _
                            "FROM Zonas " & _
                            "ORDER BY Descricao ASC"
        sqlDataAdapter = New SqlClient.SqlDataAdapter(sqlQuery, sqlConnection)
        sqlDataSet = New DataSet
        Try
            sqlDataAdapter.Fill(sqlDataSet, "ZONAS")
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao carregar Zonas!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End Try

        cboZona.DataSource = sqlDataSet.Tables("ZONAS")
        cboZona.DisplayMember = "Descricao"
        cboZona.ValueMember = "Codigo"
        cboZona.SelectedIndex = -1

        ' Single-column lookups like this one and the two below use the same column for display
        ' and value.
        sqlQuery = "SELECT " & _
                            "NULL AS Estado " & _
                    "UNION ALL " & _
                            "SELECT DISTINCT " & _
                                "Estado AS Estado " & _
                            "FROM EstOrcamentos " & _
                            "ORDER BY Estado ASC"
        sqlDataAdapter = New SqlClient.SqlDataAdapter(sqlQuery, sqlConnection)
        sqlDataSet = New DataSet
        Try
            sqlDataAdapter.Fill(sqlDataSet, "ESTORCAMENTOS")
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao carregar Estados de Orçamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End Try

        cboEstOrcamento.DataSource = sqlDataSet.Tables("ESTORCAMENTOS")
        cboEstOrcamento.DisplayMember = "Estado"
        cboEstOrcamento.ValueMember = "Estado"
        cboEstOrcamento.SelectedIndex = -1

        sqlQuery = "SELECT " & _
                            "NULL AS Descricao " & _
                    "UNION ALL " & _
                            "SELECT DISTINCT " & _
                                "Descricao AS Descricao " & _
                            "FROM Cond_Pagamento " & _
                            "ORDER BY Descricao ASC"
        sqlDataAdapter = New SqlClient.SqlDataAdapter(sqlQuery, sqlConnection)
        sqlDataSet = New DataSet
        Try
            sqlDataAdapter.Fill(sqlDataSet, "COND_PAGAMENTO")
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao carregar Condições de Pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End Try

        cboCondPagamento.DataSource = sqlDataSet.Tables("COND_PAGAMENTO")
        cboCondPagamento.DisplayMember = "Descricao"
        cboCondPagamento.ValueMember = "Descricao"
        cboCondPagamento.SelectedIndex = -1

        sqlQuery = "SELECT " & _
                            "NULL AS Nome " & _
                    "UNION ALL " & _
                            "SELECT DISTINCT " & _
                                "Nome AS Nome " & _
                            "FROM Paises " & _
                            "ORDER BY Nome ASC"
        sqlDataAdapter = New SqlClient.SqlDataAdapter(sqlQuery, sqlConnection)
        sqlDataSet = New DataSet()
        Try
            sqlDataAdapter.Fill(sqlDataSet, "PAISES")
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao carregar Paises!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End Try

        PaisComboBox.DataSource = sqlDataSet.Tables("PAISES")
        PaisComboBox.DisplayMember = "Nome"
        PaisComboBox.ValueMember = "Nome"
        PaisComboBox.SelectedIndex = -1

        Return True
    End Function

    ''' <summary>
    ''' The RIsencao combo is enabled only when EmitirCheckBox is unchecked, the id parses, and
    ''' isDocumentIssued reports false. Every refusal is silent.
    ''' </summary>
    Private Sub BtnRIsencaoUnlock_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnRIsencaoUnlock.Click
        If EmitirCheckBox.Checked Then Return
        Dim documentoLnID As Long
        Try
            documentoLnID = CLng(Codigo_AutoTextBox.Text)
        Catch ex As Exception
            Exit Sub
        End Try
        If isDocumentIssued(documentoLnID) Then Exit Sub

        RIsencaoComboBox.Enabled = True
    End Sub

#Region " Ponto E Virgula "

    ''' <summary>
    ''' Returns -1 when the line cannot be refreshed, with ex set to LastException. It returns 0
    ''' when the line has no usable external code, and 1 otherwise.
    ''' </summary>
    Private Function IsExternalCode(ByVal documentoLnID As Long, Optional ByRef ex As Exception = Nothing, Optional ByRef codigosExternosClienteCb As CodigosExternosClienteCbTable = Nothing) As Short
        Dim doc As New DocumentoLnTable(_modelContext, documentoLnID, Nothing)
        If Not doc.Refresh Then
            ex = _modelContext.LastException
            Return -1
        End If

        ' When both the id and the code are absent, the line is not external.
        If IsNothing(doc.CodigoExternoClienteCbId) And IsNothing(doc.CodigoExternoClienteCbCode) Then
            Return 0
        End If

        ' Lifted comparison: an id of 0 or below gives True, a positive id gives False, and a null
        ' id gives Nothing.
        Dim possibleExternal As Nullable(Of Boolean) = doc.CodigoExternoClienteCbId <= 0

        ' Any non-blank code forces False, and a blank code keeps the id result. For example, id 0
        ' with no code gives True and returns 0, and id -1 with code "ABC" gives False and returns
        ' 1.
        possibleExternal = If(If(doc.CodigoExternoClienteCbCode, String.Empty).Trim().Length = 0, possibleExternal, False)

        ' A Nothing value counts as False here, so a null id with a whitespace-only code returns
        ' 1.
        If possibleExternal Then
            Return 0
        End If

        Return 1
    End Function

#End Region

End Class
