' Windows Forms screen that lists payment return documents in a tree, each with the settlement
' documents of its payment, and lets the user create a settlement for a return, cancel a
' settlement or cancel a return. On Shown the shared model context is opened, the year combo is
' filled from the database, and LoadData rebuilds the tree from a returns query plus one
' settlement query per return. Right-clicking a return or settlement node selects it and opens a
' context menu. The menu handlers parse the document ID from the node Name, validate, write
' through the document objects inside one transaction on the shared context, and reload the tree.
' Tag strings set in LoadData drive both which menu opens and the owner-drawn colours in DrawNode.
Imports System.IO
Imports BrirobexComponents
Imports Microsoft.Reporting.WinForms
Imports System.Data.SqlClient
Imports Brirobex.Model

Public Class FrmReturnPayments
    ''' <summary>
    ''' Single data context used by every query, document object and transaction on this form. It is
    ''' created in Load, opened in Shown, and closed and set to Nothing in FormClosed, so every
    ''' handler relies on the form still being open.
    ''' </summary>
    Dim _modelContext As ModelContext = Nothing
    ''' <summary>
    ''' Holds the node that was selected before a right-click moved the selection, so the selection
    ''' can be put back when the clicked node has no menu. It is Nothing outside MouseUp.
    ''' </summary>
    Dim _oldSelectNode As TreeNode

    ''' <summary>
    ''' Only builds the context from the connection string. No connection is opened here, so the
    ''' first database access waits until Shown, once the form is visible.
    ''' </summary>
    Private Sub FrmReturnPayments_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ToolStripTextBoxes.Widen(Me)
        'Criar contexto
        _modelContext = New ModelContext(My.Settings.BrirobexConnectionString)

        'Definir propriedades
        TrvReturnPayments.DrawMode = TreeViewDrawMode.OwnerDrawText
    End Sub

    ''' <summary>
    ''' Startup order matters: the connection must be open before any query runs, and LoadData reads
    ''' the year that LoadYears selects. Any failure logs, closes the form and stops. Closing here
    ''' still raises FormClosing and FormClosed, which log the close and release the context.
    ''' </summary>
    Private Sub FrmReturnPayments_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        'Abrir ligação
        If Not _modelContext.Open Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - INICIO - Erro ao aceder a base de dados!")
            MessageBox.Show("Erro ao aceder a base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
            Exit Sub
        End If

        'Carregar filtro com lista de anos
        If Not LoadYears() Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - INICIO - Erro ao carregar dados (anos)!")
            Me.Close()
            Exit Sub
        End If

        'Carregar dados
        If Not LoadData() Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - INICIO - Erro ao carregar dados!")
            Me.Close()
            Exit Sub
        End If

        ' Success is logged only after both loads pass. Every log line on this form uses the same
        ' layout: user text, short date, long time, the form title, then the message.
        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - INICIO")
    End Sub

    ''' <summary>
    ''' Runs for every way the form closes, including the Me.Close calls made after load failures,
    ''' so each opening log line gets a matching closing one.
    ''' </summary>
    Private Sub FrmReturnPayments_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - FECHO")
    End Sub

    ''' <summary>
    ''' Runs after FormClosing. The context is closed and dropped here so that its connection does
    ''' not outlive the form.
    ''' </summary>
    Private Sub FrmReturnPayments_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        'Terminar ligação
        _modelContext.Close()
        _modelContext = Nothing
    End Sub

    ''' <summary>
    ''' A right-click on a TreeView does not change SelectedNode by itself, so the clicked node is
    ''' selected here, because the menu item handlers only look at SelectedNode.
    ''' </summary>
    Private Sub TrvReturnPayments_MouseUp(sender As Object, e As MouseEventArgs) Handles TrvReturnPayments.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim p As New Point(e.X, e.Y)
            Dim node As TreeNode = TrvReturnPayments.GetNodeAt(p)

            ' No node under the pointer, for example a click on the empty area below the last
            ' node, leaves the selection and the menus untouched.
            If Not CObj(node) Is Nothing Then
                'Selecionar nó à esquerda
                _oldSelectNode = TrvReturnPayments.SelectedNode
                TrvReturnPayments.SelectedNode = node
                ' The Tag strings come from LoadData. The plain, _0 and _1 variants of each kind
                ' share one menu, so how much of a return is still pending never changes which
                ' actions are offered.
                Select Case node.Tag
                    Case "ReturnPayment", "ReturnPayment_0", "ReturnPayment_1"
                        CtxReturnPaymentsReturn.Show(TrvReturnPayments, p)
                        ' Clearing the saved node leaves the clicked node selected while the menu
                        ' is open, so the chosen menu item acts on it.
                        _oldSelectNode = Nothing
                        Exit Sub
                    Case "SettleReturnPayment", "SettleReturnPayment_0", "SettleReturnPayment_1"
                        CtxReturnPaymentsSettle.Show(TrvReturnPayments, p)
                        _oldSelectNode = Nothing
                        Exit Sub
                End Select

                'Desselecionar nó à esquerda
                TrvReturnPayments.SelectedNode = _oldSelectNode
                _oldSelectNode = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Creates a settlement document (Tipo_Doc 30) for the selected return. The handler parses the
    ''' ID from the node Name, loads and checks the return and its payment, and asks for
    ''' confirmation. It then collects date, amount and comments in FrmReturnPaymentSettle. Inside
    ''' one transaction it re-checks everything against the payment's other returns and settlements,
    ''' saves the new document, lowers the return's pending value and commits. Every refusal inside
    ''' the transaction rolls back before leaving.
    ''' </summary>
    Private Sub TsmiReturnPaymentsCreateSettle_Click(sender As Object, e As EventArgs) Handles TsmiReturnPaymentsCreateSettle.Click
        'Validar documento de devolução

        Dim returnID As Int64 = 0
        Dim returnDoc As DocumentoCbTable
        Dim returnDate As DateTime
        Dim returnClientCode As String
        Dim returnClientName As String
        Dim returnTotal As Decimal

        Dim returnCodeDoc As String

        Dim settleDate As DateTime
        ' Holds a date. It starts as the return's GetDate value, is replaced by the date chosen in
        ' the dialog, and is then written to Data_Entrega, Data_Conclusao and DataVencimento of
        ' the new document.
        Dim settleCode As DateTime
        Dim settleCodeDoc As String
        Dim settleTotal As Decimal

        Dim paymentDoc As PagamentoAutoCliCbTable
        Dim paymentCode As String
        Dim settleComments As String
        Dim node As TreeNode = TrvReturnPayments.SelectedNode

        ' Only nodes named ReturnID_ followed by a number qualify; for example ReturnID_1523 gives
        ' ID 1523. Settlement nodes (SettleID_) and the unnamed reason and observation nodes fall
        ' through, and the click does nothing.
        If Not IsNothing(node) AndAlso node.Name.IndexOf("ReturnID_") <> -1 AndAlso IsNumeric(node.Name.Replace("ReturnID_", String.Empty)) Then
            'Obter id de devolução a partir do nome do nó
            Try
                ' IsNumeric also accepts text that CLng cannot hold, such as a digit string beyond
                ' the Int64 range. The exception then sets -1, which the > 0 test below rejects.
                returnID = CLng(node.Name.Replace("ReturnID_", String.Empty))
            Catch ex As Exception
                returnID = -1
            End Try

            If returnID > 0 Then
                'Obter devolução
                returnDoc = New DocumentoCbTable(_modelContext, returnID, Nothing)
                ' This first read happens outside any transaction, so the user hears about a
                ' problem before the confirmation and the dialog. The same checks are repeated
                ' inside the transaction, because the document can change while the dialogs are
                ' open.
                If Not returnDoc.Refresh Then
                    MessageBox.Show("Erro ao Obter Devolução!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                Else
                    'Obter dados da devolução
                    returnDate = If(returnDoc.GetDate(), DateTime.MinValue)
                    If returnDate = DateTime.MinValue Then
                        MessageBox.Show("Erro ao obter data do servidor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    If returnDoc.Emitir = False Then
                        MessageBox.Show("Erro: A Devolução não está emitida!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    ' InvoiceStatus "A" marks a cancelled document throughout this form. The list
                    ' queries exclude it as well, and the cancel handlers set it.
                    If returnDoc.InvoiceStatus = "A" Then
                        MessageBox.Show("Erro: A Devolução já foi anulada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    If returnDoc.Liquidado = True Then
                        MessageBox.Show("Erro: A Devolução já foi liquidada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    ' The pending value must be strictly positive. A return with VPendente 0 has
                    ' nothing left to settle, even if Liquidado was not set.
                    If returnDoc.VPendente <= 0 Then
                        MessageBox.Show("Erro: Não existe valor pendente para a Devolução!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If

                    'Obter código de pagamento
                    paymentCode = Nothing
                    ' A CodPagamento that is Nothing, empty or only blanks leaves paymentCode
                    ' Nothing and is refused. Otherwise the trimmed code is used to find the
                    ' payment.
                    If Not IsNothing(returnDoc.CodPagamento) AndAlso returnDoc.CodPagamento.Trim.Length > 0 Then
                        paymentCode = returnDoc.CodPagamento.Trim
                    End If
                    If IsNothing(paymentCode) Then
                        MessageBox.Show("Erro ao Obter Código de Pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If

                    'Obter pagamento
                    paymentDoc = New PagamentoAutoCliCbTable(_modelContext, Nothing, paymentCode)
                    If Not paymentDoc.Refresh Then
                        MessageBox.Show("Erro ao Obter Pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    Else
                        ' A payment with PaymentStatus "A" (cancelled) cannot receive settlements
                        ' for its return.
                        If paymentDoc.PaymentStatus = "A" Then
                            MessageBox.Show("Erro: O pagamento foi anulado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If
                    End If

                    'Mensagem
                    If MessageBox.Show("Deseja criar um documento de liquidação para a devolução seleccionada?" & vbNewLine & returnDoc.EntityId2, Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then

                        ' The return's VPendente, not its GrandTotal, is what the dialog receives
                        ' as the return amount. The dialog also receives the receipt code from
                        ' CodRecibo and the return's Data_Conclusao.
                        returnCodeDoc = returnDoc.EntityId2
                        returnTotal = returnDoc.VPendente
                        returnClientCode = returnDoc.Cod_Cliente
                        returnClientName = returnDoc.Nome_Cliente
                        settleCodeDoc = returnDoc.CodRecibo
                        settleDate = returnDoc.Data_Conclusao
                        ' settleCode starts as the return date from GetDate and is the dialog's
                        ' last constructor argument.
                        settleCode = returnDate
                        settleTotal = 0
                        settleComments = Nothing

                        'Obter dados da liquidação
                        Dim frmSettle As FrmReturnPaymentSettle = Nothing
                        'Criar dialogo
                        frmSettle = New FrmReturnPaymentSettle(
                            returnCodeDoc, paymentCode, returnTotal,
                            returnClientCode, returnClientName,
                            settleCodeDoc, settleDate, settleCode
                        )

                        'Executar dialogo
                        Dim settleResult As System.Windows.Forms.DialogResult = frmSettle.ShowDialog
                        ' Any result other than OK disposes the dialog at once. The next If is
                        ' then skipped, so nothing is written and no transaction is started.
                        If settleResult <> Windows.Forms.DialogResult.OK Then
                            frmSettle.Dispose()
                        End If
                        If settleResult = Windows.Forms.DialogResult.OK Then
                            'Validar e carregar dados
                            settleCode = frmSettle.SettleDate
                            If IsNothing(settleCode) Then
                                settleCode = returnDate
                            End If
                            settleTotal = frmSettle.SettleValue
                            If IsNothing(settleTotal) Then
                                settleTotal = 0
                            End If
                            ' A zero or negative amount is refused before any transaction exists,
                            ' so no rollback is needed here. From this point settleTotal is always
                            ' greater than zero.
                            If settleTotal <= 0 Then
                                MessageBox.Show("Erro: O valor da liquidação tem que ser superior a zero!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                frmSettle.Dispose()
                                Exit Sub
                            End If
                            settleComments = frmSettle.Comments
                            If IsNothing(settleComments) Then
                                settleComments = String.Empty
                            End If

                            ' The modal dialog has already returned. It is closed, disposed and
                            ' its reference cleared, so nothing below touches it.
                            frmSettle.Close()
                            frmSettle.Dispose()
                            frmSettle = Nothing

                            'Log
                            Funcoes_Partilhadas.Escreve_Log(
                                Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Início de Liquidação de Devolução de Pagamento " & returnDoc.EntityId & " - " & returnDoc.EntityId2)

                            ' The transaction begins only after every dialog is closed, so it is
                            ' not held open while the user types. If it cannot begin,
                            ' BeginTransaction has already logged and shown the error.
                            If Not BeginTransaction() Then
                                Exit Sub
                            End If

                            'Obter devolução (Transação)
                            If Not returnDoc.Refresh Then
                                RollbackTransaction()
                                Funcoes_Partilhadas.Escreve_Log(
                                    Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao Obter Devolução!")

                                MessageBox.Show("Erro ao Obter Devolução!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Exit Sub
                            Else
                                'Validar dados da devolução
                                If returnDoc.Emitir = False Then
                                    RollbackTransaction()
                                    MessageBox.Show("Erro: A Devolução não está emitida!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit Sub
                                End If
                                If returnDoc.InvoiceStatus = "A" Then
                                    RollbackTransaction()
                                    MessageBox.Show("Erro: A Devolução já foi anulada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit Sub
                                End If
                                If returnDoc.Liquidado = True Then
                                    RollbackTransaction()
                                    MessageBox.Show("Erro: A Devolução já foi liquidada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit Sub
                                End If
                                If returnDoc.VPendente <= 0 Then
                                    RollbackTransaction()
                                    MessageBox.Show("Erro: Não existe valor pendente para a Devolução!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit Sub
                                End If

                                'Ler liquidações do pagamento (Transação)
                                Dim paymentSettleList As Dictionary(Of String, DocumentoCbTable) = paymentDoc.GetLiquidacaoDevolucoesList()
                                If IsNothing(paymentSettleList) Then
                                    'Anular transação
                                    RollbackTransaction()
                                    Funcoes_Partilhadas.Escreve_Log(
                                        Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter lista de liquidação de devoluções do pagamento!")

                                    MessageBox.Show("Erro ao obter lista de liquidação de devoluções do pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit Sub
                                End If

                                'Validar liquidações de devolução (Transação)
                                Dim paymentSettleActiveList As New Dictionary(Of String, DocumentoCbTable)
                                ' A document counts as active only when it is issued (Emitir True)
                                ' and not cancelled. The same rule is applied to returns below and
                                ' in both cancel handlers.
                                For Each paymentSettleItem As Collections.Generic.KeyValuePair(Of String, DocumentoCbTable) In paymentSettleList
                                    If paymentSettleItem.Value.Emitir = True AndAlso paymentSettleItem.Value.InvoiceStatus <> "A" Then
                                        paymentSettleActiveList.Add(paymentSettleItem.Key, paymentSettleItem.Value)
                                    End If
                                Next paymentSettleItem

                                'Ler devoluções do pagamento (Transação)
                                Dim paymentReturnList As Dictionary(Of String, DocumentoCbTable) = paymentDoc.GetDevolucoesList()
                                If IsNothing(paymentReturnList) Then
                                    'Anular transação
                                    RollbackTransaction()
                                    Funcoes_Partilhadas.Escreve_Log(
                                        Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter lista de devoluções do pagamento!")

                                    MessageBox.Show("Erro ao obter lista de devoluções do pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit Sub
                                End If

                                'Validar devoluções (Transação)
                                Dim paymentReturnActiveList As New Dictionary(Of String, DocumentoCbTable)
                                For Each paymentReturnItem As Collections.Generic.KeyValuePair(Of String, DocumentoCbTable) In paymentReturnList
                                    If paymentReturnItem.Value.Emitir = True AndAlso paymentReturnItem.Value.InvoiceStatus <> "A" Then
                                        paymentReturnActiveList.Add(paymentReturnItem.Key, paymentReturnItem.Value)
                                    End If
                                Next paymentReturnItem

                                'Não pode existir mais que uma devolução ativa!
                                If paymentReturnActiveList.Count > 1 Then
                                    'Anular transação
                                    RollbackTransaction()
                                    Funcoes_Partilhadas.Escreve_Log(
                                        Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Existe mais que uma devolução ativa para este pagamento!")

                                    MessageBox.Show("Erro: Existe mais que uma devolução ativa para este pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit Sub
                                End If
                                ' Second rule: active settlements must belong to a payment that
                                ' still has an active return. Both operands are plain comparisons,
                                ' so the non-short-circuit And gives the same result as AndAlso.
                                If paymentReturnActiveList.Count = 0 And paymentSettleActiveList.Count > 0 Then
                                    'Anular transação
                                    RollbackTransaction()
                                    Funcoes_Partilhadas.Escreve_Log(
                                        Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Existem liquidações ativas sem devolução ativa para este pagamento!")

                                    MessageBox.Show("Erro: Existem liquidações ativas sem devolução ativa para este pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit Sub
                                End If

                                'Calcular valor total do documento
                                Dim paymentReturnTotal As Decimal = 0
                                For Each paymentReturnItem As DocumentoCbTable In paymentReturnActiveList.Values
                                    paymentReturnTotal += If(IsNothing(returnDoc.GrandTotal), 0, returnDoc.GrandTotal)
                                Next paymentReturnItem
                                ' Sum of the amounts of all active settlements already on this
                                ' payment. A GrandTotal of Nothing counts as 0.
                                Dim paymentSettleTotal As Decimal = 0
                                For Each paymentSettleItem As DocumentoCbTable In paymentSettleActiveList.Values
                                    paymentSettleTotal += If(IsNothing(paymentSettleItem.GrandTotal), 0, paymentSettleItem.GrandTotal)
                                Next paymentSettleItem

                                'Não é permitida a devolução de um pagamento para um valor maior que o pagamento
                                If paymentReturnTotal > paymentDoc.GrandTotal Then
                                    'Anular transação
                                    RollbackTransaction()
                                    Funcoes_Partilhadas.Escreve_Log(
                                        Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - o valor da devolução é superior ao valor do pagamento!")

                                    MessageBox.Show("Erro: o valor da devolução é superior ao valor do pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit Sub
                                End If

                                'Não é permitido um valor de liquidação que seja superior ao sado das liquidações de devolução
                                If paymentSettleTotal + settleTotal > paymentReturnTotal Then
                                    'Anular transação
                                    RollbackTransaction()
                                    Funcoes_Partilhadas.Escreve_Log(
                                        Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O valor das liquidações de devolução é superior ao valor das devoluções do pagamento!")

                                    MessageBox.Show("Erro: O valor das liquidações de devolução é superior ao valor das devoluções do pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit Sub
                                End If

                                'Valor pendente
                                Dim returnBalance As Decimal = paymentReturnTotal - (paymentSettleTotal + settleTotal)
                                ' This check is skipped when there is no active return. That case
                                ' was already refused above, because any positive amount exceeds a
                                ' returned total of 0.
                                If paymentReturnActiveList.Count > 0 Then
                                    'Validar valores
                                    If CType(paymentReturnActiveList.First, KeyValuePair(Of String, DocumentoCbTable)).Value.VPendente - settleTotal <> returnBalance Then
                                        'Anular transação
                                        RollbackTransaction()
                                        Funcoes_Partilhadas.Escreve_Log(
                                            Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O saldo de devolução é diferente do valor pendente da devolução!")

                                        MessageBox.Show("O saldo de devolução é diferente do valor pendente da devolução!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                        Exit Sub
                                    End If
                                End If

                                'Não é permitido um valor de liquidação que seja superior ao valor em divida
                                If settleTotal > returnDoc.VPendente Then
                                    'Anular transação
                                    RollbackTransaction()
                                    Funcoes_Partilhadas.Escreve_Log(
                                        Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O valor de liquidação é superior ao valor pendente!")

                                    MessageBox.Show("Erro: O valor de liquidação é superior ao valor pendente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit Sub
                                End If

                                'Criar documento de liquidação de devolução
                                Dim settleReturnDoc As New DocumentoCbTable(_modelContext, Nothing, Nothing)

                                'Iteração de escrita de documento
                                Dim settleNumber As Integer = 0
                                settleReturnDoc.Init()

                                'Obter infomação da série do pagamento
                                Dim serial As SerialTable = GetSerialForLDP()

                                If IsNothing(serial) Then
                                    RollbackTransaction()
                                    Funcoes_Partilhadas.Escreve_Log(
                                        Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Série de documento não definida!!")

                                    MessageBox.Show("Série de documento não definida!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit Sub
                                End If
                                If IsNothing(serial.ID) Then
                                    RollbackTransaction()
                                    Funcoes_Partilhadas.Escreve_Log(
                                        Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Série de documento não definida!")

                                    MessageBox.Show("Série de documento não definida!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit Sub
                                End If
                                If String.IsNullOrWhiteSpace(serial.Code) Then
                                    RollbackTransaction()
                                    Funcoes_Partilhadas.Escreve_Log(
                                        Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Série de documento não definida!")

                                    MessageBox.Show("Série de documento não definida!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit Sub
                                End If

                                Dim settleSerialID As String = Nothing
                                With settleReturnDoc
                                    ' Tipo_Doc 30 is the type LoadData lists as settlements and
                                    ' GetSerialForLDP requires on the series lines. Serie is
                                    ' assigned before the next number is requested.
                                    .Tipo_Doc = 30
                                    .Serie = serial.Code

                                    'Obter próximo numero de Devolução de Cliente
                                    settleSerialID = settleReturnDoc.GetEmissaoNextCode2(True, settleNumber)

                                    .Codigo = settleSerialID
                                    .intNumero = CLng(settleNumber)
                                    ' Client, address, currency, order and seller fields are
                                    ' copied from the return. MoedaSec also takes the return's
                                    ' Moeda, and Cambio is fixed at 1.
                                    .Cod_Cliente = returnDoc.Cod_Cliente
                                    .Nome_Cliente = returnDoc.Nome_Cliente
                                    .Nome = returnDoc.Nome_Cliente
                                    .Morada = returnDoc.Morada
                                    .Localidade = returnDoc.Localidade
                                    .Cod_Postal = returnDoc.Cod_Postal
                                    .Cidade = returnDoc.Cidade
                                    .Pais = returnDoc.Pais
                                    .NIF = returnDoc.NIF
                                    .Moeda = returnDoc.Moeda
                                    .MoedaSec = returnDoc.Moeda
                                    .Cambio = 1
                                    .Zona_Cliente = returnDoc.Zona_Cliente
                                    ' Audit text in the form user : day/month/year - hour:minute,
                                    ' with only the minute padded to two digits, so 9 hours and 7
                                    ' minutes reads 9:07. Criado below uses the same layout.
                                    .Modificado = String.Concat(Principal.lblUser.Text, " : ", Date.Now.Date.Day.ToString, "/", Date.Now.Date.Month.ToString, "/", Date.Now.Date.Year.ToString, " - ", Date.Now.Hour.ToString, ":", Date.Now.Minute.ToString.PadLeft(2, "0"c))

                                    .Data_Entrega = settleCode
                                    .Observacoes = settleComments
                                    .Data_Conclusao = settleCode
                                    .OPrinted = False
                                    ' The settled amount is stored as GrandTotal, while VPendente
                                    ' is set to 0 below. Together with Emitir True and
                                    ' InvoiceStatus "N", this makes the new document count as an
                                    ' active settlement in this form's checks.
                                    .GrandTotal = settleTotal
                                    .DataEmissao = .GetDate
                                    .CodRecibo = returnDoc.CodRecibo
                                    .Requisicao = returnDoc.Requisicao
                                    .Local_Descarga = returnDoc.Local_Descarga
                                    .Criado = String.Concat(Principal.lblUser.Text, " : ", Date.Now.Date.Day.ToString, "/", Date.Now.Date.Month.ToString, "/", Date.Now.Date.Year.ToString, " - ", Date.Now.Hour.ToString, ":", Date.Now.Minute.ToString.PadLeft(2, "0"c))

                                    .Pronto = True
                                    .Executing = False
                                    .Liquidado = False
                                    .Emitir = True
                                    .InvoiceStatus = "N"
                                    .Contencioso = False
                                    .VPendente = 0
                                    .DataVencimento = settleCode
                                    .DataPago = Nothing
                                    .PagoPor = Nothing
                                    ' The same CodPagamento as the return ties the settlement to
                                    ' the payment. LoadData's settlement query selects by this
                                    ' code, which is how the new document shows up under the
                                    ' return.
                                    .CodPagamento = returnDoc.CodPagamento
                                    .EstOrcamento = Nothing
                                    .BLOQUEIA_EXPORTACOES = False
                                    .Vendedor = returnDoc.Vendedor
                                    ' Save(Nothing) is used for the new document. The updates of
                                    ' existing documents in this form pass a list of field names
                                    ' instead.
                                    If .Save(Nothing) = False Then
                                        'Anular transacção
                                        RollbackTransaction()
                                        Funcoes_Partilhadas.Escreve_Log(
                                            Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao criar liquidação de devolução de pagamento!")

                                        MessageBox.Show("Erro ao criar liquidação de devolução de pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                        Exit Sub
                                    End If
                                End With

                                'Atualizar devolução
                                returnDoc.VPendente -= settleTotal
                                returnDoc.Liquidado = If(returnDoc.VPendente = 0, True, False)

                                ' Only VPendente and Liquidado are named for this save of the
                                ' existing return.
                                If returnDoc.Save(New String() {
                                    "VPendente",
                                    "Liquidado"
                                }) = False Then
                                    'Anular transacção
                                    RollbackTransaction()
                                    Funcoes_Partilhadas.Escreve_Log(
                                        Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao atualizar devolução de pagamento!")

                                    MessageBox.Show("Erro ao atualizar devolução de pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit Sub
                                End If

                                'Final de escrita de documento
                                If Not CommitTransaction() Then
                                    Exit Sub
                                End If

                                'Log
                                Funcoes_Partilhadas.Escreve_Log(
                                    Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Fim de Criação de Liquidação de Devolução de Pagamento " & returnDoc.EntityId & " - " & returnDoc.EntityId2 & " | " & settleReturnDoc.Codigo_Auto & " - " & settleReturnDoc.Codigo)

                                'Feedback ao utilizador
                                MessageBox.Show("Liquidação de Devolução de Pagamento Criada!" & vbNewLine & settleReturnDoc.Codigo & "!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

                                'Recarregar dados
                                If Not LoadData() Then
                                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - INICIO - Erro ao carregar dados!")
                                    Me.Close()
                                End If

                                'Seleccionar devolução
                                For Each returnNode As TreeNode In TrvReturnPayments.Nodes
                                    If (returnNode.Tag = "ReturnPayment" Or returnNode.Tag = "ReturnPayment_0" Or returnNode.Tag = "ReturnPayment_1") AndAlso returnNode.Name = "ReturnID_" & returnDoc.EntityId Then
                                        'Selecionar nó
                                        returnNode.ExpandAll()
                                        Exit Sub
                                    End If
                                Next returnNode
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Cancels a settlement. The handler loads it from the SettleID_ node and asks for confirmation
    ''' and a security code. In one transaction it then re-reads and checks the settlement and its
    ''' payment, adds the amount back to the payment's single active return, and marks the
    ''' settlement "A". The document is not deleted; it keeps a cancelled status and leaves the tree
    ''' on reload.
    ''' </summary>
    Private Sub TsmiReturnPaymentsSettleRemove_Click(sender As Object, e As EventArgs) Handles TsmiReturnPaymentsSettleRemove.Click
        'Validar documento de devolução
        Dim returnID As Int64 = 0
        Dim node As TreeNode = TrvReturnPayments.SelectedNode
        ' Here returnID holds the settlement document's ID, parsed from a node named SettleID_
        ' followed by a number.
        If Not IsNothing(node) AndAlso node.Name.IndexOf("SettleID_") <> -1 AndAlso IsNumeric(node.Name.Replace("SettleID_", String.Empty)) Then
            'Obter id de devolução a partir do nome do nó
            Try
                returnID = CLng(node.Name.Replace("SettleID_", String.Empty))
            Catch ex As Exception
                returnID = -1
            End Try

            If returnID > 0 Then
                'Avisar do perigo de remover um documento
                Dim frmOption As Form = Nothing
                Dim settleDoc As DocumentoCbTable
                Dim paymentCode As String
                Dim paymentDoc As PagamentoAutoCliCbTable

                'Obter documento de devolusão
                settleDoc = New DocumentoCbTable(_modelContext, returnID, Nothing)
                If Not settleDoc.Refresh Then
                    'Anular transação
                    RollbackTransaction()
                    Funcoes_Partilhadas.Escreve_Log(
                        Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao Obter Liquidação de Devolução!")

                    MessageBox.Show("Erro ao Obter Liquidação de Devolução!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                Else
                    'Mensagem
                    If MessageBox.Show("Deseja eliminar o documento de liquidação de devolução de pagamento seleccionado?" & vbNewLine & settleDoc.EntityId2, Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                        'Pedir código de segurança
                        frmOption = New OptionPWD("DeleteDoc", "Digite o código de segurança :")
                        Dim optionResult As System.Windows.Forms.DialogResult = frmOption.ShowDialog()
                        frmOption.Dispose()
                        If optionResult = System.Windows.Forms.DialogResult.OK Then
                            If Not BeginTransaction() Then
                                Exit Sub
                            End If

                            'Obtem documento
                            If Not settleDoc.Refresh Then
                                'Anular transação
                                RollbackTransaction()
                                Funcoes_Partilhadas.Escreve_Log(
                                    Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao Obter Liquidação de Devolução!")

                                MessageBox.Show("Erro ao Obter Liquidação de Devolução!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Exit Sub
                            Else
                                'Log
                                Funcoes_Partilhadas.Escreve_Log(
                                    Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Início de Anulação de Liquidação de Devolução de Pagamento " & settleDoc.EntityId & " - " & settleDoc.EntityId2)

                                ' Only an issued, not yet cancelled settlement can be cancelled.
                                ' Both refusals roll back the transaction just begun.
                                If settleDoc.Emitir = False Then
                                    'Anular transação
                                    RollbackTransaction()
                                    Funcoes_Partilhadas.Escreve_Log(
                                        Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - A liquidação de devolução não está emitida!")

                                    MessageBox.Show("Erro: A liquidação de devolução não está emitida!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit Sub
                                ElseIf settleDoc.InvoiceStatus = "A" Then
                                    'Anular transação
                                    RollbackTransaction()
                                    Funcoes_Partilhadas.Escreve_Log(
                                        Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - A liquidação de devolução já foi anulada!")

                                    MessageBox.Show("Erro: A liquidação de devolução já foi anulada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit Sub
                                End If

                                'Obter código de pagamento
                                paymentCode = Nothing
                                ' The payment is found through the settlement's own CodPagamento,
                                ' the same code LoadData used to list it under the return.
                                If Not IsNothing(settleDoc.CodPagamento) AndAlso settleDoc.CodPagamento.Trim.Length > 0 Then
                                    paymentCode = settleDoc.CodPagamento.Trim
                                End If
                                If IsNothing(paymentCode) Then
                                    'Anular transação
                                    RollbackTransaction()
                                    Funcoes_Partilhadas.Escreve_Log(
                                        Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao Obter Código de Pagamento!")

                                    MessageBox.Show("Erro ao Obter Código de Pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit Sub
                                End If

                                'Obter pagamento
                                paymentDoc = New PagamentoAutoCliCbTable(_modelContext, Nothing, paymentCode)
                                If Not paymentDoc.Refresh Then
                                    'Anular transação
                                    RollbackTransaction()
                                    Funcoes_Partilhadas.Escreve_Log(
                                        Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao Obter Pagamento!")

                                    MessageBox.Show("Erro ao Obter Pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit Sub
                                Else
                                    If paymentDoc.PaymentStatus = "A" Then
                                        'Anular transação
                                        RollbackTransaction()
                                        Funcoes_Partilhadas.Escreve_Log(
                                            Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O pagamento foi anulado!")

                                        MessageBox.Show("Erro: O pagamento foi anulado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                        Exit Sub
                                    End If
                                End If

                                'Ler devoluções do pagamento (Transação)
                                Dim paymentReturnList As Dictionary(Of String, DocumentoCbTable) = paymentDoc.GetDevolucoesList()
                                If IsNothing(paymentReturnList) Then
                                    'Anular transação
                                    RollbackTransaction()
                                    Funcoes_Partilhadas.Escreve_Log(
                                        Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter lista de devoluções do pagamento!")

                                    MessageBox.Show("Erro ao obter lista de devoluções do pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit Sub
                                End If

                                'Validar devoluções (Transação)
                                Dim paymentReturnActiveList As New Dictionary(Of String, DocumentoCbTable)
                                ' Same active rule as in the create handler: issued and not
                                ' cancelled.
                                For Each paymentReturnItem As Collections.Generic.KeyValuePair(Of String, DocumentoCbTable) In paymentReturnList
                                    If paymentReturnItem.Value.Emitir = True AndAlso paymentReturnItem.Value.InvoiceStatus <> "A" Then
                                        paymentReturnActiveList.Add(paymentReturnItem.Key, paymentReturnItem.Value)
                                    End If
                                Next paymentReturnItem

                                'Não pode remover uma liquidação de devolução
                                'sem devolução associada
                                If paymentReturnActiveList.Count = 0 Then
                                    'Anular transação
                                    RollbackTransaction()
                                    Funcoes_Partilhadas.Escreve_Log(
                                        Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Não pode remover uma devolução com liquidações!")

                                    MessageBox.Show("Não pode remover uma liquidação de devolução sem devolução associada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit Sub
                                End If

                                'Não pode remover uma liquidação de devolução, existe 
                                'mais do que uma devolução
                                If paymentReturnActiveList.Count > 1 Then
                                    'Anular transação
                                    RollbackTransaction()
                                    Funcoes_Partilhadas.Escreve_Log(
                                        Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Não pode remover uma devolução com liquidações!")

                                    MessageBox.Show("Não pode remover uma liquidação de devolução com mais que uma devolução associada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit Sub
                                End If

                                'Atualizar devolução
                                Dim paymentReturnDoc As DocumentoCbTable = CType(paymentReturnActiveList.First, KeyValuePair(Of String, DocumentoCbTable)).Value
                                With paymentReturnDoc
                                    ' Example: a return pending 20 receiving back a settlement of
                                    ' 50 ends at 70, and Liquidado is False. Liquidado is True
                                    ' only when the result is exactly 0.
                                    .VPendente += settleDoc.GrandTotal
                                    .Liquidado = If(.VPendente = 0, True, False)
                                End With

                                ' The return is updated before the settlement is cancelled. Both
                                ' saves belong to the same transaction, which is committed only
                                ' after both succeed.
                                If paymentReturnDoc.Save(New String() {
                                    "VPendente",
                                    "Liquidado"
                                }) = False Then
                                    'Anular transação
                                    RollbackTransaction()
                                    Funcoes_Partilhadas.Escreve_Log(
                                        Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao atualizar devolução de pagamento!")

                                    MessageBox.Show("Erro ao atualizar devolução de pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit Sub
                                End If

                                'Anular liquidação
                                settleDoc.InvoiceStatus = "A"
                                settleDoc.Modificado = String.Concat(Principal.lblUser.Text, " : ", Date.Now.Date.Day.ToString, "/", Date.Now.Date.Month.ToString, "/", Date.Now.Date.Year.ToString, " - ", Date.Now.Hour.ToString, ":", Date.Now.Minute.ToString.PadLeft(2, "0"c))
                                If settleDoc.Save(New String() {
                                    "InvoiceStatus",
                                    "Modificado"
                                }) = False Then
                                    'Anular transacção
                                    RollbackTransaction()
                                    Funcoes_Partilhadas.Escreve_Log(
                                        Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao anular liquidação de devolução de pagamento!")

                                    MessageBox.Show("Erro ao anular liquidação de devolução de pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit Sub
                                End If

                                'Final de escrita de documento
                                If Not CommitTransaction() Then
                                    Exit Sub
                                End If

                                'Log
                                Funcoes_Partilhadas.Escreve_Log(
                                    Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Fim de Anulação de Liquidação de Devolução de Pagamento " & settleDoc.EntityId & " - " & settleDoc.EntityId2)

                                'Feedback ao utilizador
                                MessageBox.Show("Liquidação de Devolução de Pagamento Anulada!" & vbNewLine & settleDoc.EntityId2 & "!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

                                'Recarregar dados
                                If Not LoadData() Then
                                    Funcoes_Partilhadas.Escreve_Log(
                                        Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - INICIO - Erro ao carregar dados!")
                                    Me.Close()
                                End If

                                'Seleccionar devolução
                                For Each returnNode As TreeNode In TrvReturnPayments.Nodes
                                    If (returnNode.Tag = "ReturnPayment" Or returnNode.Tag = "ReturnPayment_0" Or returnNode.Tag = "ReturnPayment_1") AndAlso returnNode.Name = "ReturnID_" & paymentReturnDoc.EntityId Then
                                        'Selecionar nó
                                        returnNode.ExpandAll()
                                        Exit Sub
                                    End If
                                Next returnNode
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Cancels a return document. This is allowed only when its payment has no active settlement:
    ''' the tree is checked first, then the database inside the transaction. The return is marked
    ''' "A" rather than deleted.
    ''' </summary>
    Private Sub TsmiReturnPaymentsReturnRemove_Click(sender As Object, e As EventArgs) Handles TsmiReturnPaymentsReturnRemove.Click
        'Validar documento de devolução
        Dim returnID As Int64 = 0
        Dim node As TreeNode = TrvReturnPayments.SelectedNode
        If Not IsNothing(node) Then
            'Validar nó
            If node.GetNodeCount(True) > 1 Then
                MessageBox.Show("Não pode remover uma devolução com liquidações!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' Only ReturnID_ nodes go on. Settlement nodes, named SettleID_, stop here without a
            ' message.
            If node.Name.IndexOf("ReturnID_") <> -1 AndAlso IsNumeric(node.Name.Replace("ReturnID_", String.Empty)) Then
                'Obter id de devolução a partir do nome do nó
                Try
                    returnID = CLng(node.Name.Replace("ReturnID_", String.Empty))
                Catch ex As Exception
                    returnID = -1
                End Try

                If returnID > 0 Then
                    'Avisar do perigo de remover um documento
                    If MessageBox.Show("Deseja eliminar o documento de devolução para o pagamento seleccionado?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                        'Pedir código de segurança
                        Dim frmOption As New OptionPWD("DeleteDoc", "Digite o código de segurança :")
                        Dim optionResult As System.Windows.Forms.DialogResult = frmOption.ShowDialog()
                        frmOption.Dispose()
                        If optionResult = System.Windows.Forms.DialogResult.OK Then
                            ' Unlike in the create handler, the return is first read after the
                            ' transaction begins, so every check runs inside it.
                            If Not BeginTransaction() Then
                                Exit Sub
                            End If

                            'Obter documento
                            Dim returnDoc As New DocumentoCbTable(_modelContext, returnID, Nothing)
                            If Not returnDoc.Refresh Then
                                'Anular transação
                                RollbackTransaction()
                                Funcoes_Partilhadas.Escreve_Log(
                                    Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao Obter Devolução!")

                                MessageBox.Show("Erro ao Obter Devolução!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Exit Sub
                            Else
                                'Log
                                Funcoes_Partilhadas.Escreve_Log(
                                    Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Início de Anulação de Devolução de Pagamento " & returnDoc.EntityId & " - " & returnDoc.EntityId2)

                                'Validar código de devolução
                                If returnDoc.Emitir = False Then
                                    'Anular transação
                                    RollbackTransaction()
                                    Funcoes_Partilhadas.Escreve_Log(
                                        Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - A devolução não está emitida!")

                                    MessageBox.Show("Erro: A Devolução não está emitida!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit Sub
                                ElseIf returnDoc.InvoiceStatus = "A" Then
                                    'Anular transação
                                    RollbackTransaction()
                                    Funcoes_Partilhadas.Escreve_Log(
                                        Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - A devolução já foi anulada!")

                                    MessageBox.Show("Erro: A Devolução já foi anulada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit Sub
                                End If

                                'Obter código de pagamento
                                Dim paymentCode As String = Nothing
                                If Not IsNothing(returnDoc.CodPagamento) AndAlso returnDoc.CodPagamento.Trim.Length > 0 Then
                                    paymentCode = returnDoc.CodPagamento.Trim
                                End If
                                If IsNothing(paymentCode) Then
                                    'Anular transação
                                    RollbackTransaction()
                                    Funcoes_Partilhadas.Escreve_Log(
                                        Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao Obter Código de Pagamento!")

                                    MessageBox.Show("Erro ao Obter Código de Pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit Sub
                                End If

                                'Obter pagamento
                                Dim paymentDoc As New PagamentoAutoCliCbTable(_modelContext, Nothing, paymentCode)
                                If Not paymentDoc.Refresh Then
                                    'Anular transação
                                    RollbackTransaction()
                                    Funcoes_Partilhadas.Escreve_Log(
                                        Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao Obter Pagamento!")

                                    MessageBox.Show("Erro ao Obter Pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit Sub
                                Else
                                    If paymentDoc.PaymentStatus = "A" Then
                                        'Anular transação
                                        RollbackTransaction()
                                        Funcoes_Partilhadas.Escreve_Log(
                                            Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O pagamento foi anulado!")

                                        MessageBox.Show("Erro: O pagamento foi anulado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                        Exit Sub
                                    End If
                                End If

                                'Ler liquidações do pagamento (Transação)
                                Dim paymentSettleList As Dictionary(Of String, DocumentoCbTable) = paymentDoc.GetLiquidacaoDevolucoesList()
                                If IsNothing(paymentSettleList) Then
                                    'Anular transação
                                    RollbackTransaction()
                                    Funcoes_Partilhadas.Escreve_Log(
                                        Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter lista de liquidação de devoluções do pagamento!")

                                    MessageBox.Show("Erro ao obter lista de liquidação de devoluções do pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit Sub
                                End If

                                'Validar liquidações de devolução (Transação)
                                Dim paymentSettleActiveList As New Dictionary(Of String, DocumentoCbTable)
                                ' Same active rule as the other handlers: issued and not
                                ' cancelled.
                                For Each paymentSettleItem As Collections.Generic.KeyValuePair(Of String, DocumentoCbTable) In paymentSettleList
                                    If paymentSettleItem.Value.Emitir = True AndAlso paymentSettleItem.Value.InvoiceStatus <> "A" Then
                                        paymentSettleActiveList.Add(paymentSettleItem.Key, paymentSettleItem.Value)
                                    End If
                                Next paymentSettleItem

                                'Não pode remover uma devolução com
                                'liquidações de devolução ativas
                                If paymentSettleActiveList.Count > 0 Then
                                    'Anular transação
                                    RollbackTransaction()
                                    Funcoes_Partilhadas.Escreve_Log(
                                        Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Não pode remover uma devolução com liquidações!")

                                    MessageBox.Show("Não pode remover uma devolução com liquidações!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit Sub
                                End If

                                'Anular devolução
                                returnDoc.InvoiceStatus = "A"
                                returnDoc.Modificado = String.Concat(Principal.lblUser.Text, " : ", Date.Now.Date.Day.ToString, "/", Date.Now.Date.Month.ToString, "/", Date.Now.Date.Year.ToString, " - ", Date.Now.Hour.ToString, ":", Date.Now.Minute.ToString.PadLeft(2, "0"c))
                                If returnDoc.Save(New String() {
                                    "InvoiceStatus",
                                    "Modificado"
                                }) = False Then
                                    'Anular transação
                                    RollbackTransaction()
                                    Funcoes_Partilhadas.Escreve_Log(
                                        Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao anular devolução de pagamento!")

                                    MessageBox.Show("Erro ao anular devolução de pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit Sub
                                End If

                                'Final de escrita de documento
                                If Not CommitTransaction() Then
                                    Exit Sub
                                End If

                                'Log
                                Funcoes_Partilhadas.Escreve_Log(
                                    Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Fim de Anulação de Devolução de Pagamento " & returnDoc.EntityId & " - " & returnDoc.EntityId2)

                                'Feedback ao utilizador
                                MessageBox.Show("Devolução de Pagamento Anulada " & returnDoc.EntityId2 & "!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

                                'Recarregar dados
                                If Not LoadData() Then
                                    Funcoes_Partilhadas.Escreve_Log(
                                        Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - INICIO - Erro ao carregar dados!")
                                    Me.Close()
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Paints each node's text according to its Tag. Returns are red and bold, fully settled ones
    ''' pale pink and regular, partly settled ones orange and bold. Settlements are green, pale
    ''' green when nothing is pending, and reason and observation lines are gray or light gray. A
    ''' coloured background appears only on a selected node.
    ''' </summary>
    Private Sub TrvReturnPayments_DrawNode(sender As Object, e As DrawTreeNodeEventArgs) Handles TrvReturnPayments.DrawNode
        'Var inic
        Dim fontColor As Color = Color.Black
        ' The node's own font is used when LoadData set one (reason, settlement and observation
        ' nodes); return nodes have none and fall back to the tree's font.
        Dim nodeFont As Font = If(IsNothing(e.Node.NodeFont), TrvReturnPayments.Font, e.Node.NodeFont)
        Dim backBrush As Brush = Brushes.LightYellow

        'Cor e estilo do texto conforme o tipo de nó
        If e.Node.Tag = "ReturnPayment" Then
            fontColor = Color.FromArgb(255, 0, 0)
            ' Creates a bold copy that this method owns. It is disposed at the end of this paint.
            nodeFont = New Font(nodeFont, FontStyle.Bold)
        ElseIf e.Node.Tag = "ReturnPayment_0" Then
            fontColor = Color.FromArgb(224, 144, 192)
        ElseIf e.Node.Tag = "ReturnPayment_1" Then
            fontColor = Color.FromArgb(255, 96, 0)
            nodeFont = New Font(nodeFont, FontStyle.Bold)
        ElseIf e.Node.Tag = "SettleReturnPayment" Then
            fontColor = Color.Green
        ElseIf e.Node.Tag = "SettleReturnPayment_0" Then
            fontColor = Color.FromArgb(160, 196, 160)
        ElseIf e.Node.Tag = "SettleReturnPayment_1" Then
            fontColor = Color.Green
        ElseIf e.Node.Tag = "ReturnPaymentReason" Then
            fontColor = Color.Gray
        ElseIf e.Node.Tag = "ReturnPaymentReason_0" Then
            fontColor = Color.LightGray
        ElseIf e.Node.Tag = "ReturnPaymentReason_1" Then
            fontColor = Color.Gray
        ElseIf e.Node.Tag = "SettleObs" Then
            fontColor = Color.Gray
        ElseIf e.Node.Tag = "SettleObs_0" Then
            fontColor = Color.LightGray
        ElseIf e.Node.Tag = "SettleObs_1" Then
            fontColor = Color.Gray
        End If

        ' e.State is a set of flags. And with Selected is non-zero only for the selected node,
        ' which VB converts to True.
        If e.State And TreeNodeStates.Selected Then
            If e.Node.Tag = "ReturnPayment" Or e.Node.Tag = "ReturnPayment_0" Or e.Node.Tag = "ReturnPayment_1" Then
                backBrush = Brushes.Yellow
            ElseIf e.Node.Tag = "SettleReturnPayment" Or e.Node.Tag = "SettleReturnPayment_0" Or e.Node.Tag = "SettleReturnPayment_1" Then
                backBrush = Brushes.LightGreen
            End If
            ' The rectangle is filled first because DrawText gets Color.Empty as its back colour
            ' and paints no background of its own.
            e.Graphics.FillRectangle(backBrush, e.Bounds)
            ' Without TextFormatFlags.NoPrefix, TextRenderer treats & as a mnemonic marker. That
            ' is why LoadData doubles the & in client names.
            TextRenderer.DrawText(e.Graphics, e.Node.Text, nodeFont, e.Bounds, fontColor, Color.Empty, TextFormatFlags.VerticalCenter)
        Else
            ' Unselected nodes get the window colour. The LightYellow default only shows on a
            ' selected reason or observation node.
            e.Graphics.FillRectangle(SystemBrushes.Window, e.Bounds)
            TextRenderer.DrawText(e.Graphics, e.Node.Text, nodeFont, e.Bounds, fontColor, Color.Empty, TextFormatFlags.VerticalCenter)
        End If
        ' Disposes only the bold copies made above. The tree's font and a node's NodeFont belong
        ' to their owners and must stay usable for the next paint.
        If Not nodeFont Is TrvReturnPayments.Font AndAlso Not nodeFont Is e.Node.NodeFont Then
            nodeFont.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Runs for every year change, including the SelectedIndex set in LoadYears, and rebuilds the
    ''' tree. A failed load closes the form.
    ''' </summary>
    Private Sub CmbReturnPaymentsYearFilter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbReturnPaymentsYearFilter.SelectedIndexChanged
        'Carregar dados
        If Not LoadData() Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - INICIO - Erro ao carregar dados!")
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Runs on every keystroke, so each character typed reruns the returns query and one settlement
    ''' query per listed return.
    ''' </summary>
    Private Sub TxtReturnPaymentsFilter_TextChanged(sender As Object, e As EventArgs) Handles TxtReturnPaymentsFilter.TextChanged
        'Carregar dados
        If Not LoadData() Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - INICIO - Erro ao carregar dados!")
            Me.Close()
        End If
    End Sub

    Private Sub BtnToolbarRefresh_Click(sender As Object, e As EventArgs) Handles BtnToolbarRefresh.Click
        'Carregar dados
        If Not LoadData() Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - INICIO - Erro ao carregar dados!")
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Closing goes through FormClosing and FormClosed like any other close, so the close is logged
    ''' and the context released.
    ''' </summary>
    Private Sub BtnToolbarCancel_Click(sender As Object, e As EventArgs) Handles BtnToolbarCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills the year combo with the distinct years of issued, not cancelled documents of types 28
    ''' and 30, newest first, and selects the newest. Returns False only when the query fails.
    ''' </summary>
    Private Function LoadYears() As Boolean
        Dim years As String()           'Input: 2011 2012 2013
        Dim terminate As Boolean        'Leitura de dados com sucesso
        Dim yearsValue As Object        'Anos
        Dim yearsString As String

        'Limpar conteudo da ComboBox dos anos
        CmbReturnPaymentsYearFilter.Items.Clear()

        ' FOR XML PATH('') joins every row into a single string, so ExecuteScalar receives all
        ' years at once, each followed by a space. Example: rows 2014, 2013 and 2012 give "2014
        ' 2013 2012 ", which trims to "2014 2013 2012". Years here come from Data_Conclusao,
        ' falling back to DataEmissao.
        Dim stmtYearList As String = "" & _
            "SELECT DISTINCT CONVERT(VARCHAR(4), YEAR(ISNULL(Data_Conclusao, DataEmissao))) + ' ' " & _
            "FROM Documento_Cb " & _
            "WHERE Emitir = 1 AND InvoiceStatus <> 'A' AND (Tipo_Doc = " & 28 & " OR Tipo_Doc = " & 30 & ") " & _
            "ORDER BY CONVERT(VARCHAR(4), YEAR(ISNULL(Data_Conclusao, DataEmissao))) + ' ' DESC " & _
            "FOR XML PATH('')"

        'Return 2012 2013 2014
        yearsValue = _modelContext.ExecuteScalar(stmtYearList, Nothing, terminate)
        ' terminate is set by ExecuteScalar, and True means the read succeeded. On failure the
        ' context's last exception goes to its log, and the combo stays empty.
        If Not terminate Then
            _modelContext.LogException(_modelContext.LastException)
            'Erro ao ler dados!
            Return False
        Else
            'Input: 2011 2012 2013
            'Return 2013 2012 2011 
            'Retrieve
            yearsString = If(IsNothing(yearsValue), "", CStr(yearsValue).Trim)
            ' With no documents at all, the combo still gets the current year, so LoadData always
            ' finds a selected item to convert.
            If yearsString = "" Then
                'Primeiro ano com pagamentos!!!
                yearsString = DateTime.Now.Year.ToString
            End If

            'Input: 2011 2012 2013
            'Return 2013 2012 2011 
            'Split
            years = yearsString.Split(New Char() {" "c})

            'Adicionar elementos à ComboBox dos anos
            CmbReturnPaymentsYearFilter.Items.AddRange(years)
            ' Index 0 is the newest year. Setting it raises SelectedIndexChanged, which runs
            ' LoadData.
            CmbReturnPaymentsYearFilter.SelectedIndex = 0
            Return True
        End If
    End Function

    ''' <summary>
    ''' Rebuilds the whole tree for the selected year and the filter text. Each return becomes a
    ''' top-level node whose child 0 is its reason line, followed by one child per active settlement
    ''' sharing its payment code, each with an observation child. Returns False after a message on a
    ''' query failure or any NULL column; nodes added before that point stay in the tree.
    ''' </summary>
    Private Function LoadData() As Boolean
        Dim terminate As Boolean = False
        Dim returnRecordSet As DataTable = Nothing
        Dim returnSettleRecordSet As DataTable = Nothing
        Dim returnSelect As String = String.Empty
        Dim returnSettleSelect As String = String.Empty
        Dim sqlParams As Dictionary(Of SqlParameter, Object) = Nothing

        Dim returnDoc As DocumentoCbTable

        'Limpar conteudo da TreeView
        returnDoc = New DocumentoCbTable(_modelContext, Nothing, Nothing)
        ' Emptying the tree first is what lets the top-level index iteratorReturnPayment always
        ' point at the node just added for the current row.
        TrvReturnPayments.Nodes.Clear()

        'Construir instrução SQL: Devoluções
        returnSelect &= "SELECT" & vbNewLine
        returnSelect &= "    Codigo_Auto AS ReturnID" & vbNewLine
        returnSelect &= "    , Codigo AS ReturnCode" & vbNewLine
        returnSelect &= "    , ISNULL(Data_Conclusao, DataEmissao) AS ReturnDate" & vbNewLine
        returnSelect &= "    , CodPagamento AS PaymentCode" & vbNewLine
        returnSelect &= "    , ISNULL(CodRecibo, '') AS PaymentDocument" & vbNewLine
        returnSelect &= "    , Cod_Cliente AS ClientCode" & vbNewLine
        returnSelect &= "    , Nome_Cliente AS ClientName" & vbNewLine
        returnSelect &= "    , GrandTotal AS PaymentValue" & vbNewLine
        returnSelect &= "    , VPendente AS ReturnPending" & vbNewLine
        returnSelect &= "    , ISNULL(Observacoes, '') AS ReturnReason" & vbNewLine
        returnSelect &= "FROM Documento_Cb dcb" & vbNewLine
        returnSelect &= "WHERE" & vbNewLine
        ' Type 28 is what this form lists as returns. Only issued (Emitir = 1) and not cancelled
        ' rows are shown.
        returnSelect &= "    Tipo_Doc = " & 28 & " AND" & vbNewLine
        returnSelect &= "    Emitir = 1 AND" & vbNewLine
        returnSelect &= "    InvoiceStatus <> 'A' AND" & vbNewLine
        returnSelect &= "    (" & vbNewLine
        ' A return matches the year if either its Data_Entrega year or its Data_Conclusao year
        ' equals the filter, each falling back to DataEmissao, so one return can appear under two
        ' years. LoadYears builds its list from Data_Conclusao only.
        returnSelect &= "        YEAR(ISNULL(Data_Entrega, DataEmissao)) = @Filter_Year OR" & vbNewLine
        returnSelect &= "        YEAR(ISNULL(Data_Conclusao, DataEmissao)) = @Filter_Year" & vbNewLine
        returnSelect &= "    ) AND" & vbNewLine
        returnSelect &= "    (" & vbNewLine
        ' The text may occur anywhere in the return code, payment code, receipt code, client code
        ' or client name.
        returnSelect &= "        Codigo LIKE '%' + @Filter_Text + '%' OR" & vbNewLine
        returnSelect &= "        CodPagamento Like '%' + @Filter_Text + '%' OR" & vbNewLine
        returnSelect &= "        CodRecibo Like '%' + @Filter_Text + '%' OR" & vbNewLine
        returnSelect &= "        Cod_Cliente Like '%' + @Filter_Text + '%' OR" & vbNewLine
        returnSelect &= "        Nome_Cliente Like '%' + @Filter_Text + '%'" & vbNewLine
        returnSelect &= "    )" & vbNewLine
        returnSelect &= "ORDER BY ISNULL(Data_Conclusao, DataEmissao) DESC, Codigo_Auto DESC" & vbNewLine

        'Construir instrução SQL: Liquidações
        returnSettleSelect &= "SELECT" & vbNewLine
        returnSettleSelect &= "    Codigo_Auto AS SettleID" & vbNewLine
        returnSettleSelect &= "    , Codigo AS SettleCode" & vbNewLine
        returnSettleSelect &= "    , ISNULL(Data_Conclusao, DataEmissao) AS SettleDate" & vbNewLine
        returnSettleSelect &= "    , CodPagamento AS PaymentCode" & vbNewLine
        returnSettleSelect &= "    , Cod_Cliente AS ClientCode" & vbNewLine
        returnSettleSelect &= "    , Nome_Cliente AS ClientName" & vbNewLine
        returnSettleSelect &= "    , GrandTotal AS SettleValue" & vbNewLine
        ' Like ReturnReason, this column is wrapped in ISNULL. A settlement with NULL
        ' Observacoes is shown with empty observations. Settlements created on this form
        ' store String.Empty when the dialog returns no comments.
        returnSettleSelect &= "    , ISNULL(Observacoes, '') AS SettleObs" & vbNewLine
        returnSettleSelect &= "FROM Documento_Cb dcb" & vbNewLine
        returnSettleSelect &= "WHERE" & vbNewLine
        ' Settlements are not filtered by year or text. Every active type-30 document with the
        ' same CodPagamento is listed under each return of that payment.
        returnSettleSelect &= "    Tipo_Doc = " & 30 & " AND" & vbNewLine
        returnSettleSelect &= "    Emitir = 1 AND" & vbNewLine
        returnSettleSelect &= "    InvoiceStatus <> 'A' AND" & vbNewLine
        returnSettleSelect &= "    CodPagamento = @CodPagamento" & vbNewLine
        returnSettleSelect &= "ORDER BY ISNULL(Data_Conclusao, DataEmissao) DESC, Codigo_Auto DESC" & vbNewLine

        sqlParams = New Dictionary(Of SqlParameter, Object)
        ' The selected combo item is a year string such as "2014", converted with CInt.
        sqlParams.Add(New SqlParameter("@Filter_Year", SqlDbType.Int), CInt(CmbReturnPaymentsYearFilter.Items(CmbReturnPaymentsYearFilter.SelectedIndex)))
        ' The size is taken from the filter, so the whole trimmed text takes part in the match.
        ' An empty filter becomes '%%' and matches every row whose searched column is not NULL.
        sqlParams.Add(New SqlParameter("@Filter_Text", SqlDbType.VarChar), TxtReturnPaymentsFilter.Text.Trim())

        'Iterar documentos de adiantamento
        returnRecordSet = _modelContext.ExecuteReader(returnSelect, sqlParams, terminate)

        ' On failure a message is shown, the exception is logged and False is returned; every
        ' caller then closes the form.
        If Not terminate Then
            MessageBox.Show("Erro ao ler Devoluções de Pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            _modelContext.LogException(_modelContext.LastException)
            Return False
        Else
            'Iterar documentos de adiantamento e documentos de liquidação
            Dim iteratorReturnPayment As Integer = 0
            ' Rows arrive newest first by ReturnDate, then by highest ID, and each becomes one
            ' top-level node in that order.
            For Each returnDataRow As DataRow In returnRecordSet.Rows
                'Verificar
                If IsDBNull(returnDataRow.Item("ReturnID")) Then
                    MessageBox.Show("Erro ao ler linha de Devolução de Pagamento (ReturnID)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
                If IsDBNull(returnDataRow.Item("ReturnCode")) Then
                    MessageBox.Show("Erro ao ler linha de Devolução de Pagamento (ReturnCode)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
                If IsDBNull(returnDataRow.Item("ReturnDate")) Then
                    MessageBox.Show("Erro ao ler linha de Devolução de Pagamento (ReturnDate)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
                If IsDBNull(returnDataRow.Item("PaymentCode")) Then
                    MessageBox.Show("Erro ao ler linha de Devolução de Pagamento (PaymentCode)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
                If IsDBNull(returnDataRow.Item("PaymentDocument")) Then
                    MessageBox.Show("Erro ao ler linha de Devolução de Pagamento (PaymentDocument)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
                If IsDBNull(returnDataRow.Item("ClientCode")) Then
                    MessageBox.Show("Erro ao ler linha de Devolução de Pagamento (ClientCode)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
                If IsDBNull(returnDataRow.Item("ClientName")) Then
                    MessageBox.Show("Erro ao ler linha de Devolução de Pagamento (ClientName)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
                If IsDBNull(returnDataRow.Item("PaymentValue")) Then
                    MessageBox.Show("Erro ao ler linha de Devolução de Pagamento (PaymentValue)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
                If IsDBNull(returnDataRow.Item("ReturnPending")) Then
                    MessageBox.Show("Erro ao ler linha de Devolução de Pagamento (ReturnPending)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
                If IsDBNull(returnDataRow.Item("ReturnReason")) Then
                    MessageBox.Show("Erro ao ler linha de Devolução de Pagamento (ReturnReason)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

                'Ler liquidações do pagamento da devolução
                sqlParams = New Dictionary(Of SqlParameter, Object)
                ' One settlement query runs per return row, bound to that row's PaymentCode as
                ' VarChar(20).
                sqlParams.Add(New SqlParameter("@CodPagamento", SqlDbType.VarChar, 20), returnDataRow.Item("PaymentCode"))
                returnSettleRecordSet = _modelContext.ExecuteReader(
                    returnSettleSelect, sqlParams, terminate
                )

                If Not terminate Then
                    MessageBox.Show("Erro ao ler Liquidações de Devolução de Pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    _modelContext.LogException(_modelContext.LastException)
                    Return False
                End If

                Dim content As String = String.Empty
                Dim reason As String = String.Empty

                'ReturnID, ReturnCode, ReturnDate, PaymentCode, PaymentDocument, ClientCode, ClientName, PaymentValue, ReturnPending, ReturnReason
                'Adicionar nó de devolução
                content &= " " & returnDataRow.Item("ReturnCode").PadRight(12, " ").Substring(0, 12)
                content &= " " & returnDataRow.Item("PaymentCode").PadRight(12, " ").Substring(0, 12)
                content &= " " & returnDataRow.Item("ClientCode").PadRight(8, " ").Substring(0, 8)
                content &= " -"
                ' Ampersands in the name are doubled so DrawNode's TextRenderer shows them
                ' literally instead of as mnemonic markers. The other columns are not escaped.
                content &= " " & returnDataRow.Item("ClientName").PadRight(70, " ").Substring(0, 70).ToString.Replace("&", "&&")
                ' The date is the DateTime's culture-dependent text cut to 10 characters. Under a
                ' dd/MM/yyyy culture only the date part remains and the time is dropped.
                content &= " " & returnDataRow.Item("ReturnDate").ToString.PadRight(10, " "c).Substring(0, 10)
                ' Amounts are right-aligned. A value longer than 10 characters keeps its leftmost
                ' 10, so 1234567.8900 shows as 1234567.89.
                content &= " " & returnDataRow.Item("PaymentValue").ToString.PadLeft(10, " "c).Substring(0, 10)
                content &= " " & returnDataRow.Item("ReturnPending").ToString.PadLeft(10, " "c).Substring(0, 10)

                Dim treeNodeReturn As New TreeNode(content)
                ' The Tag follows the pending value. Pending 0 gives ReturnPayment_0, pending
                ' different from the value gives ReturnPayment_1, and otherwise the plain tag is
                ' kept. Example with a value of 100: pending 100 stays plain, 40 gives _1 and 0
                ' gives _0. The reason, settlement and observation nodes below use the same rule
                ' with this return's numbers.
                treeNodeReturn.Tag = "ReturnPayment"
                If returnDataRow.Item("ReturnPending") = 0 Then
                    treeNodeReturn.Tag = "ReturnPayment_0"
                ElseIf returnDataRow.Item("ReturnPending") <> returnDataRow.Item("PaymentValue") Then
                    treeNodeReturn.Tag = "ReturnPayment_1"
                End If
                ' The Name carries the document ID (for example ReturnID_1523). The menu handlers
                ' parse it, and the loops after saving match on it.
                treeNodeReturn.Name = "ReturnID_" & returnDataRow.Item("ReturnID")
                TrvReturnPayments.Nodes.Add(treeNodeReturn)

                'Causa
                If returnDataRow.Item("PaymentDocument").ToString.Trim.Length > 0 Then
                    ' Both layouts are 128 characters: " [" + 20 + "] " + 104 when there is a
                    ' receipt code, or " " + 127 without one.
                    reason &= " [" & returnDataRow.Item("PaymentDocument").PadRight(20, " ").Substring(0, 20) & "] " & returnDataRow.Item("ReturnReason").PadRight(104, " ").Substring(0, 104)
                Else
                    reason &= " " & returnDataRow.Item("ReturnReason").PadRight(127, " ").Substring(0, 127)
                End If
                Dim treeSubNodeReason As New TreeNode(reason)
                ' Giving the child its own regular font makes DrawNode use that font instead of
                ' the tree's.
                treeSubNodeReason.NodeFont = New Font(TrvReturnPayments.Font, FontStyle.Regular)
                treeSubNodeReason.Tag = "ReturnPaymentReason"
                If returnDataRow.Item("ReturnPending") = 0 Then
                    treeSubNodeReason.Tag = "ReturnPaymentReason_0"
                ElseIf returnDataRow.Item("ReturnPending") <> returnDataRow.Item("PaymentValue") Then
                    treeSubNodeReason.Tag = "ReturnPaymentReason_1"
                End If
                ' Index iteratorReturnPayment is the node added above, because the tree was
                ' cleared and exactly one top-level node is added per row. The reason therefore
                ' always sits at child index 0.
                TrvReturnPayments.Nodes.Item(iteratorReturnPayment).Nodes.Add(treeSubNodeReason)

                'Iterar documentos e adicionar nós
                If returnSettleRecordSet.Rows.Count > 0 Then
                    ' Counts the settlements added under this return, starting from 0 for each
                    ' return.
                    Dim iteratorSettleReturnPayment As Integer = 0
                    For Each settleDatarow As DataRow In returnSettleRecordSet.Rows
                        'Verificar
                        If IsDBNull(settleDatarow.Item("SettleID")) Then
                            MessageBox.Show("Erro ao ler linha de Liquidação de Devolução de Pagamento (SettleID)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return False
                        End If
                        If IsDBNull(settleDatarow.Item("SettleCode")) Then
                            MessageBox.Show("Erro ao ler linha de Liquidação de Devolução de Pagamento (SettleCode)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return False
                        End If
                        If IsDBNull(settleDatarow.Item("SettleDate")) Then
                            MessageBox.Show("Erro ao ler linha de Liquidação de Devolução de Pagamento (SettleDate)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return False
                        End If
                        If IsDBNull(settleDatarow.Item("PaymentCode")) Then
                            MessageBox.Show("Erro ao ler linha de Liquidação de Devolução de Pagamento (PaymentCode)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return False
                        End If
                        If IsDBNull(settleDatarow.Item("ClientCode")) Then
                            MessageBox.Show("Erro ao ler linha de Liquidação de Devolução de Pagamento (ClientCode)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return False
                        End If
                        If IsDBNull(settleDatarow.Item("ClientName")) Then
                            MessageBox.Show("Erro ao ler linha de Liquidação de Devolução de Pagamento (ClientName)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return False
                        End If
                        If IsDBNull(settleDatarow.Item("SettleValue")) Then
                            MessageBox.Show("Erro ao ler linha de Liquidação de Devolução de Pagamento (SettleValue)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return False
                        End If
                        If IsDBNull(settleDatarow.Item("SettleObs")) Then
                            MessageBox.Show("Erro ao ler linha de Liquidação de Devolução de Pagamento (SettleObs)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return False
                        End If

                        Dim contentSettle As String = String.Empty
                        ' The settlement line is 127 characters: 92 spaces, then code 12, date 10
                        ' and value 10, each after a leading space.
                        contentSettle &= StrDup(92, " ")
                        contentSettle &= " " & settleDatarow.Item("SettleCode").PadRight(12, " ").Substring(0, 12)
                        contentSettle &= " " & settleDatarow.Item("SettleDate").ToString.PadRight(10, " "c).Substring(0, 10)
                        contentSettle &= " " & settleDatarow.Item("SettleValue").ToString.PadLeft(10, " "c).Substring(0, 10)

                        Dim treeNodeSettle As New TreeNode(contentSettle)
                        treeNodeSettle.NodeFont = New Font(TrvReturnPayments.Font, FontStyle.Regular)
                        treeNodeSettle.Tag = "SettleReturnPayment"
                        ' Settlement nodes take their variant from the parent return's pending
                        ' state, not from their own amounts.
                        If returnDataRow.Item("ReturnPending") = 0 Then
                            treeNodeSettle.Tag = "SettleReturnPayment_0"
                        ElseIf returnDataRow.Item("ReturnPending") <> returnDataRow.Item("PaymentValue") Then
                            treeNodeSettle.Tag = "SettleReturnPayment_1"
                        End If
                        ' SettleID_ plus the document ID, which
                        ' TsmiReturnPaymentsSettleRemove_Click parses.
                        treeNodeSettle.Name = "SettleID_" & settleDatarow.Item("SettleID")
                        TrvReturnPayments.Nodes.Item(iteratorReturnPayment).Nodes.Add(treeNodeSettle)

                        Dim reasonSettle As String = String.Empty
                        reasonSettle &= StrDup(12, ".")
                        ' The observation line is 124 characters: 13 dots, then the text
                        ' right-aligned by left-padding with dots to 111. Longer text keeps its
                        ' leftmost 111 characters.
                        reasonSettle &= "." & settleDatarow.Item("SettleObs").Padleft(111, ".").Substring(0, 111)
                        Dim treeSubNodeSettle As New TreeNode(reasonSettle)
                        treeSubNodeSettle.NodeFont = New Font(TrvReturnPayments.Font, FontStyle.Regular)
                        treeSubNodeSettle.ForeColor = Color.LightGray
                        treeSubNodeSettle.Tag = "SettleObs"
                        If returnDataRow.Item("ReturnPending") = 0 Then
                            treeSubNodeSettle.Tag = "SettleObs_0"
                        ElseIf returnDataRow.Item("ReturnPending") <> returnDataRow.Item("PaymentValue") Then
                            treeSubNodeSettle.Tag = "SettleObs_1"
                        End If
                        ' Settlement i, counting from 0, sits at child index i + 1 because index 0
                        ' is the reason node. Its observation is added beneath it there.
                        TrvReturnPayments.Nodes.Item(iteratorReturnPayment).Nodes.Item(iteratorSettleReturnPayment + 1).Nodes.Add(treeSubNodeSettle)
                        iteratorSettleReturnPayment += 1
                    Next
                End If
                iteratorReturnPayment += 1
            Next

            ' Reaching here means every row and settlement was read; an empty result leaves an
            ' empty tree and still returns True.
            Return True
        End If
    End Function

    ''' <summary>
    ''' The three transaction helpers wrap the context's calls and add a log line and a message on
    ''' failure, returning the context's result. Callers exit after a failed begin or commit; they
    ''' do not look at the rollback result.
    ''' </summary>
    Private Function BeginTransaction() As Boolean
        If Not _modelContext.BeginTransaction Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao iniciar transação!")
            MessageBox.Show("Erro ao iniciar transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Called on every refusal after BeginTransaction in the handlers above.
    ''' </summary>
    Private Function RollbackTransaction() As Boolean
        If Not _modelContext.RollbackTransaction Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao anular transação!")
            MessageBox.Show("Erro ao anular transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Called once per handler, only after all of its writes succeeded.
    ''' </summary>
    Private Function CommitTransaction() As Boolean
        If Not _modelContext.CommitTransaction Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao submeter transação!")
            MessageBox.Show("Erro ao submeter transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        Return True
    End Function

    'Funções

    Private Function GetSerialForLDP() As SerialTable
        ' Picks the document series for new settlements. Candidates are active, not deleted series
        ' whose BeginDate to EndDate span includes the server date, that have an ATCode and an
        ' active, not deleted line for document type 30. The first candidate whose type-30 line is
        ' marked default wins; failing that, the first candidate that is itself marked default.
        ' Nothing is returned when there is no such series or when a list or the server date
        ' cannot be read.
        Dim serialContext As New EntityContext(Of SerialTable)(_modelContext, New SerialTable(_modelContext, Nothing, Nothing))
        Dim filterSerialDictionary As New Dictionary(Of String, Object)()
        filterSerialDictionary.Add("IsActive", True)
        filterSerialDictionary.Add("IsDeleted", False)

        Dim orderSerialDictionary As New Dictionary(Of String, String)()
        ' Asks the list for default series first, then higher IDs first.
        orderSerialDictionary.Add("IsDefault", "DESC")
        orderSerialDictionary.Add("ID", "DESC")

        'Read dictionary
        Dim serialDict As Dictionary(Of String, SerialTable) = serialContext.List(filterSerialDictionary, orderSerialDictionary, Nothing)

        ' A list that cannot be read and an empty list both end with Nothing, which the caller
        ' reports as an undefined series.
        If IsNothing(serialDict) Then
            Return Nothing
        End If

        If serialDict.Count = 0 Then
            Return Nothing
        End If

        ' Candidate series, keyed by ID, that passed the date, ATCode and type-30 line tests.
        Dim dict As New Dictionary(Of String, SerialTable)

        Dim serverDate As DateTime
        ' For each series, the server date is fetched and EndDate is moved to 23:59:59 of its own
        ' day. A series ending on a given day therefore stays valid until that day's last second.
        ' The change is made on the in-memory object only.
        For Each item As SerialTable In serialDict.Values
            serverDate = If(item.GetDate(), DateTime.MinValue)
            ' A missing server date for any series ends the whole search with Nothing rather than
            ' skipping that series.
            If serverDate = DateTime.MinValue Then
                Return Nothing
            End If

            'Acerto
            item.EndDate = New DateTime(item.EndDate.Year, item.EndDate.Month, item.EndDate.Day, 23, 59, 59)

            'Validar data e código de AT
            If item.BeginDate < serverDate And
               item.EndDate > serverDate And
                Not IsNothing(item.ATCode) Then

                'Linhas
                Dim serialDocTypeDict As Dictionary(Of String, SerialDocTypeTable) = item.GetLines()

                ' A series whose lines cannot be read also ends the search with Nothing.
                If IsNothing(serialDocTypeDict) Then
                    Return Nothing
                End If

                For Each serialDocTypeItem In serialDocTypeDict.Values
                    ' All operands are plain Booleans or comparisons, so And behaves like AndAlso
                    ' here. The first matching line adds the series once, and Exit For stops
                    ' further lines from adding it again.
                    If serialDocTypeItem.DocTypeID = 30 And serialDocTypeItem.IsActive And Not serialDocTypeItem.IsDeleted Then
                        dict.Add(item.ID, item)
                        Exit For
                    End If
                Next serialDocTypeItem
            End If

        Next item

        'Verificar se foram resgatadas séries
        For Each item As SerialTable In dict.Values
            ' Second pass: the lines are read again for each candidate, this time looking for a
            ' type-30 line that is itself marked default.
            Dim serialDocTypeDict As Dictionary(Of String, SerialDocTypeTable) = item.GetLines()
            If IsNothing(serialDocTypeDict) Then
                Return Nothing
            End If

            For Each serialDocTypeItem As SerialDocTypeTable In serialDocTypeDict.Values
                If serialDocTypeItem.DocTypeID = 30 AndAlso serialDocTypeItem.IsDefault AndAlso serialDocTypeItem.IsActive AndAlso Not serialDocTypeItem.IsDeleted Then
                    Return item
                End If
            Next serialDocTypeItem
        Next item

        'Returno coleção completa!
        For Each item As SerialTable In dict.Values
            ' Fallback: a candidate whose own series flag is default. The IsActive and IsDeleted
            ' tests repeat the filter used for the list.
            If item.IsDefault AndAlso item.IsActive AndAlso Not item.IsDeleted Then
                Return item
            End If
        Next item

        ' No candidate carries either default flag. The caller treats Nothing as an undefined
        ' series and rolls back.
        Return Nothing
    End Function


End Class
