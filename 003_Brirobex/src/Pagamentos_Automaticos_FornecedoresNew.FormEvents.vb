' Event handlers for a supplier automatic-payments form: setup, opening and closing the database
' context, and the toolbar actions. Load builds the form structure and reads the email
' notification settings. Shown opens the model context and either closes the form or loads the
' master list in Master mode. Most toolbar clicks log the click to the activity log, pass a
' licence check, and then hand off to helpers in other parts of the class. The handlers move the
' form between Master, Transition and Detail modes through ChangeFormMode, and share
' _modelContext, _formMode, _pagamentoAutoFornCb and _documentoCbPorLiquidarList.
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports Brirobex.Model
Imports System.Net.Mail

Partial Public Class Pagamentos_Automaticos_FornecedoresNew
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub Pagamentos_Automaticos_FornecedoresNew_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Dim t As New ToolTip

        t.SetToolTip(BtnPagamentoValorUnlock, "Existe valor não atribuído. Desbloquear e acrescentar valor a pagamento?")

        ' The structure is built and cleared before any data exists; the real data load waits for
        ' Shown, after the database context has been opened.
        LoadFormStruct(True)

        ClearFormData(True)

        ' The payments grid and its menu stay hidden until Shown loads data successfully, so an
        ' empty or half-built grid is never shown.
        DgvPagamentos.Visible = False
        MnuPagamentos.Visible = False

        _modelContext = New Brirobex.Model.ModelContext(My.Settings.BrirobexConnectionString)

        'Email Notification settings
        _emailNotifySmtp = _Get_Notify_SMTP()
        _emailNotifyPort = _Get_Notify_PORT()
        _emailNotifySsl = _Get_Notify_SSL()
        _emailNotifyFrom = _Get_Notify_FROMEMAIL()
        _emailNotifyBcc = _Get_Notify_BccEMAIL()
        _emailNotifyUsername = _Get_Notify_USERNAME()
        _emailNotifyPassword = _Get_Notify_USERPASS()

    End Sub

    Private Sub Pagamentos_Automaticos_FornecedoresNew_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' If the context cannot be opened, the form logs the error, warns the user and closes
        ' itself without loading data.
        If _modelContext.Open() = False Then

            Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - " & "INICIO" & " - " & "Erro ao aceder a base de dados!")

            BrirobexComponents.MessageBox.Show("Erro ao aceder a base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Me.Close()

        Else

            'Load form master data
            LoadFormData(True)

            'Change form mode
            ChangeFormMode(Pagamentos_Automaticos_FornecedoresNew.FormModeEnum.Master, Nothing)

            DgvPagamentos.Visible = True
            MnuPagamentos.Visible = True

        End If

        ' This runs on both branches, so a failed open logs the error line and then this start
        ' line.
        Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - " & "INICIO")

    End Sub

    Private Sub Pagamentos_Automaticos_FornecedoresNew_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - " & "FECHO")

    End Sub

    Private Sub Pagamentos_Automaticos_FornecedoresNew_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed

        ' The context is released only after the form has closed, so FormClosing can still log
        ' before the connection goes away.
        _modelContext.Close()
        _modelContext = Nothing

        ClearFormData(True)

    End Sub

    Private Sub BtnToolbarCreateNew_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles BtnToolbarCreate.Click

        Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - " & "Click: " & BtnToolbarCreate.Name)

        ' A licence result of zero or more blocks the action. For example, 0 or 5 stops here and
        ' -3 lets the action continue. Val gives 0 for text that does not start with a number, so
        ' such a result also blocks.
        If Val(Verifica_Validade_Licensa()) >= 0 Then

            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Stop)

            Exit Sub

        End If

        ' Transition mode is the starting point for a new payment.
        ChangeFormMode(Pagamentos_Automaticos_FornecedoresNew.FormModeEnum.Transition, Nothing)

    End Sub

    Private Sub BtnToolbarSave_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles BtnToolbarSave.Click

        Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - " & "Click: " & BtnToolbarSave.Name)

        If Val(Verifica_Validade_Licensa()) >= 0 Then

            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Stop)

            Exit Sub

        End If

        SaveFormData()

    End Sub

    Private Sub BtnToolbarRemove_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles BtnToolbarRemove.Click

        Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - " & "Click: " & BtnToolbarRemove.Name)

        If Val(Verifica_Validade_Licensa()) >= 0 Then

            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Stop)

            Exit Sub

        End If

        RemoveFormData()

    End Sub

    Private Sub BtnToolbarCompute_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles BtnToolbarCompute.Click

        Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - " & "Click: " & BtnToolbarCompute.Name)

        If Val(Verifica_Validade_Licensa()) >= 0 Then

            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Stop)

            Exit Sub

        End If

        'Refresh Pagamentos

        Dim id As Long = 0

        Try

            ' If no supplier row is current, or the cell cannot be converted to Long, the
            ' exception is caught, and the compute step stops before any state is changed.
            id = DgvFornecedores.CurrentRow.Cells("Codigo").Value

        Catch ex As Exception

            Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - " & "ERRO - Erro ao ler id de fornecedor!")

            BrirobexComponents.MessageBox.Show("Erro ao ler id de fornecedor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub

        End Try

        ' The supplier id is stored so that later steps know which supplier the computed payment
        ' belongs to.
        _lastFornecedorId = id

        'if some rows were manually selected then we should consider
        'the non-selected rows as ommitted. So, whe have to remove them
        'from the documents to pay list (_documentoCbPorLiquidarList).
        If DgvFornecedorDocumentos.SelectedRows.Count <> 0 Then

            For Each l_row As DataGridViewRow In DgvFornecedorDocumentos.Rows

                If l_row.Selected = False Then

                    Dim p_id As Long = 0

                    Try

                        p_id = l_row.Cells("Codigo_Auto").Value

                    Catch ex As Exception

                        Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - " & "ERRO - Erro ao obter id de documento a pagar!")

                        BrirobexComponents.MessageBox.Show("Erro ao obter id de documento a pagar!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        ' If a row fails here, the removals already made for earlier rows stay in
                        ' effect.
                        Exit Sub

                    End Try

                    ' Keys are the document ids as strings, so the Long is converted before the
                    ' lookup. The check skips ids that are already absent.
                    If _documentoCbPorLiquidarList.Keys.Contains(p_id.ToString) Then

                        _documentoCbPorLiquidarList.Remove(p_id.ToString)

                    End If

                End If

            Next

        End If


        ' Clearing the current payment makes Detail mode start from a freshly computed payment
        ' instead of one shown earlier.
        _pagamentoAutoFornCb = Nothing

        ChangeFormMode(Pagamentos_Automaticos_FornecedoresNew.FormModeEnum.Detail, Nothing)

    End Sub

    Private Sub BtnToolbarPrintLogo1_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles BtnToolbarPrintLogo1.Click

        Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - " & "Click: " & BtnToolbarPrintLogo1.Name)

        ' The two print buttons differ only in the flag passed: True for the logo variant, False
        ' for the one without.
        PrintFormDetailData(True)

    End Sub

    Private Sub BtnToolbarPrintLogo0_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles BtnToolbarPrintLogo0.Click

        Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - " & "Click: " & BtnToolbarPrintLogo0.Name)

        PrintFormDetailData(False)

    End Sub

    Private Sub BtnToolbarEmail_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles BtnToolbarEmail.Click

        If Val(Verifica_Validade_Licensa()) >= 0 Then

            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Stop)

            Exit Sub

        End If

        'Send Pagamento Email
        _Envia_Pagamento_Email()

    End Sub

    Private Sub BtnToolbarPrintList_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles BtnToolbarPrintList.Click

        Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - " & "Click: " & BtnToolbarPrintList.Name)

        PrintFormMasterData()

    End Sub

    Private Sub BtnToolbarReport_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles BtnToolbarReport.Click

        Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - " & "Click: " & BtnToolbarReport.Name)

        ' The payments report opens as a child of the main form, with "Fornecedores" as its only
        ' argument.
        My.Forms.Principal.AddChildFormArgs(GetType(MapaPagamentos), sender, New Object() {"Fornecedores"}, True, Nothing)

    End Sub

    Private Sub BtnToolbarCancel_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles BtnToolbarCancel.Click

        Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - " & "Click: " & BtnToolbarCancel.Name)

        ' Cancelling from Detail mode while no payment is loaded goes back one step to Transition.
        ' Every other case returns to the master list. The current payment is cleared on both
        ' paths, so cancel always discards it.
        If _formMode = FormModeEnum.Detail And IsNothing(_pagamentoAutoFornCb) Then

            _pagamentoAutoFornCb = Nothing

            ChangeFormMode(FormModeEnum.Transition, Nothing)

        Else

            _pagamentoAutoFornCb = Nothing

            ChangeFormMode(FormModeEnum.Master, Nothing)

        End If

    End Sub

End Class
