' Handles the start-up, shutdown and toolbar events of a form for automatic customer payments.
' Load builds the tooltip and form layout, creates a model context from the connection string and
' caches the notification e-mail settings. Shown then opens that context and either loads the data
' or closes the form. Each toolbar click logs the button name, most clicks check the licence, and
' the click then passes control to the form's save, remove, return, compute or print routines. The
' model context is shared state: it is created in Load, opened in Shown and released in Closed, so
' those events must run in that order.
Imports Microsoft
Imports System.Drawing.Printing
Imports DevComponents.Editors.DateTimeAdv
Imports Brirobex.AutoCAD
Imports Brirobex.Model
Imports Brirobex.Relatorios
Imports System.Data.OleDb
Partial Public Class Pagamentos_Automaticos_ClientesNew
    Inherits DevComponents.DotNetBar.Office2007Form

    ' Carrega dados iniciais no Load Do formulário
    Private Sub Pagamentos_Automaticos_ClientesNew_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The tooltip tells the user that an unassigned amount exists and that the unlock button
        ' adds it to the payment.
        Dim p_oToolTip As ToolTip = New ToolTip()
        p_oToolTip.SetToolTip(BtnPagamentoValorUnlock, "Existe valor não atribuído. Desbloquear e acrescentar valor a pagamento?")
        ' The form structure is loaded and its data cleared before the context exists. The
        ' payments grid and its menu stay hidden so they are not shown before Shown has loaded
        ' data.
        LoadFormStruct(True)
        ClearFormData(True)
        DgvPagamentos.Visible = False
        MnuPagamentos.Visible = False
        ' The context is only constructed here and the connection is opened in Shown, so any work
        ' that needs the database must wait for that event.
        _modelContext = New ModelContext(My.Settings.BrirobexConnectionString)
        ' The notification SMTP settings are read once for each form instance and kept in fields.
        _emailNotifySmtp = _Get_Notify_SMTP()
        _emailNotifyPort = _Get_Notify_PORT()
        _emailNotifySsl = _Get_Notify_SSL()
        _emailNotifyFrom = _Get_Notify_FROMEMAIL()
        _emailNotifyBcc = _Get_Notify_BccEMAIL()
        _emailNotifyUsername = _Get_Notify_USERNAME()
        _emailNotifyPassword = _Get_Notify_USERPASS()
    End Sub

    ' Carrega dados iniciais no Shown Do formulário
    Private Sub Pagamentos_Automaticos_ClientesNew_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' If Open fails, the failure is logged and the form closes, and Closed still runs and
        ' closes the context.
        If Not _modelContext.Open Then
            Escreve_Log(Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString & " - " & DateTime.Now.ToLongTimeString & " @ " & Me.Text & " - INICIO - " & "Erro ao aceder a base de dados!")
            BrirobexComponents.MessageBox.Show("Erro ao aceder a base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Close()
        Else
            ' Data is loaded and Master mode is set before the grid and menu become visible.
            LoadFormData(True)
            ChangeFormMode(FormModeEnum.Master, Nothing)
            DgvPagamentos.Visible = True
            MnuPagamentos.Visible = True
        End If
        ' The start entry is written in both branches, so a failed open logs the error first and
        ' then the INICIO line.
        Escreve_Log(Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString & " - " & DateTime.Now.ToLongTimeString & " @ " & Me.Text & " - INICIO")
    End Sub

    ' Ao fechar o formulário
    Private Sub Pagamentos_Automaticos_ClientesNew_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Escreve_Log(Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString & " - " & DateTime.Now.ToLongTimeString & " @ " & Me.Text & " - FECHO")
    End Sub

    ' Ao fechar o formulário
    Private Sub Pagamentos_Automaticos_ClientesNew_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' The context is closed and the field is set to Nothing before ClearFormData runs, so that
        ' call sees no context.
        _modelContext.Close()
        _modelContext = Nothing
        ClearFormData(True)
    End Sub

    ' Botões da barra de ferramentas

    Private Sub BtnToolbarCreateNew_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub BtnToolbarCreateDevolucao_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub BtnToolbarCreate_Click(sender As Object, e As EventArgs) Handles BtnToolbarCreate.Click
        Escreve_Log(Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString & " - " & DateTime.Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & BtnToolbarCreate.Name)
        ' The action goes ahead only when the licence check converts to a negative number. Val
        ' turns text that does not start with a number into 0, which also blocks the action. The
        ' same guard comes before save, remove, return and compute.
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Creating a record only switches the form to Transition mode; nothing is saved here.
        ChangeFormMode(FormModeEnum.Transition, Nothing)
    End Sub

    Private Sub BtnToolbarSave_Click(sender As Object, e As EventArgs) Handles BtnToolbarSave.Click
        Escreve_Log(Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString & " - " & DateTime.Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & BtnToolbarSave.Name)
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        SaveFormData()
    End Sub

    Private Sub BtnToolbarRemove_Click(sender As Object, e As EventArgs) Handles BtnToolbarRemove.Click
        Escreve_Log(Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString & " - " & DateTime.Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & BtnToolbarRemove.Name)
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        RemoveFormData()
    End Sub

    Private Sub BtnToolbarReturn_Click(sender As Object, e As EventArgs) Handles BtnToolbarReturn.Click
        Escreve_Log(Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString & " - " & DateTime.Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & BtnToolbarReturn.Name)
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ReturnFormData()
    End Sub


    Private Sub BtnToolbarReturns_Click(sender As Object, e As EventArgs) Handles BtnToolbarReturns.Click
        Escreve_Log(Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString & " - " & DateTime.Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & BtnToolbarReturns.Name)
        ' This button has no licence guard. It opens FrmReturnPayments as a child form of the main
        ' window.
        Principal.AddChildForm(Of FrmReturnPayments)(sender, True, Nothing)
    End Sub

    Private Sub BtnToolbarCompute_Click(sender As Object, e As EventArgs) Handles BtnToolbarCompute.Click
        Escreve_Log(Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString & " - " & DateTime.Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & BtnToolbarCompute.Name)
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim pLinhaId As Long = 0
        ' Reading the code fails, for example, when there is no current customer row or the value
        ' cannot convert to Long. The error is then logged and the click stops before any state
        ' changes.
        Try
            pLinhaId = DgvClientes.CurrentRow.Cells("Codigo").Value
        Catch ex As Exception
            Escreve_Log(Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString & " - " & DateTime.Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao ler id de cliente!")
            BrirobexComponents.MessageBox.Show("Erro ao ler id de cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
        ' The customer id is stored before the documents are filtered.
        _lastClienteId = pLinhaId
        ' When some document rows are selected, the id of every unselected row is removed from the
        ' pending list, which is keyed by the id as a string. For example, with rows 10, 11 and 12
        ' and only 11 selected, keys "10" and "12" are removed. With no selection the list is left
        ' as it is.
        If DgvClienteDocumentos.SelectedRows.Count <> 0 Then
            For Each _row As DataGridViewRow In DgvClienteDocumentos.Rows
                If Not _row.Selected Then
                    Dim p_rowDocumentoId As Long = 0
                    Try
                        p_rowDocumentoId = _row.Cells("Codigo_Auto").Value
                    Catch ex As Exception
                        Escreve_Log(Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString & " - " & DateTime.Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO - " & "Erro ao obter id de documento a pagar!")
                        BrirobexComponents.MessageBox.Show("Erro ao obter id de documento a pagar!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        ' Exiting here keeps the removals already made and leaves the form mode
                        ' unchanged.
                        Exit Sub
                    End Try
                    If _documentoCbPorLiquidarList.Keys.Contains(p_rowDocumentoId.ToString) Then
                        _documentoCbPorLiquidarList.Remove(p_rowDocumentoId.ToString)
                    End If
                End If
            Next
        End If
        ' The current payment object is reset so that Detail mode starts without one.
        _pagamentoAutoCliCb = Nothing
        ChangeFormMode(FormModeEnum.Detail, Nothing)
    End Sub


    Private Sub BtnToolbarPrintLogo1_Click(sender As Object, e As EventArgs) Handles BtnToolbarPrintLogo1.Click
        Escreve_Log(Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString & " - " & DateTime.Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & BtnToolbarPrintLogo1.Name)
        ' This handler differs from the one below only in the True flag passed to
        ' PrintFormDetailData.
        PrintFormDetailData(True)
    End Sub


    Private Sub BtnToolbarPrintLogo0_Click(sender As Object, e As EventArgs) Handles BtnToolbarPrintLogo0.Click
        Escreve_Log(Principal.lblUser.Text & " : " & DateTime.Now.ToShortDateString & " - " & DateTime.Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & BtnToolbarPrintLogo0.Name)
        ' This handler passes False and, like the one above, has no licence guard.
        PrintFormDetailData(False)
    End Sub

End Class
