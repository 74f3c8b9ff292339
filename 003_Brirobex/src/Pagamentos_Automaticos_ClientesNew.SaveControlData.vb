' Records the lines of a customer automatic payment from the rows of the payment document grid,
' all inside one database transaction held by _modelContext. SaveControlData reads and checks each
' row's values against the in-memory dictionary _documentoCbPorLiquidarList. For each row that has
' a discount or a non-zero payment, it writes a payment line and updates the matching document. It
' then reads that document back to confirm the stored balance. Every failure rolls back through
' RollbackTransaction, writes a log entry, shows a message and returns False. The caller is
' therefore expected to call BeginTransaction first and CommitTransaction only after a True
' result.
Imports System.Data.SqlClient
Imports BrirobexComponents
Partial Public Class Pagamentos_Automaticos_ClientesNew
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Atributos"

#End Region

#Region "Save Control Data"

    ''' <summary>
    ''' Returns True when every relevant row was saved and verified, and returns False right after
    ''' rolling back. A False result means the rollback has already been attempted, so the caller
    ''' should not treat the transaction as still usable. The parameters argument is not read here.
    ''' </summary>
    Private Function SaveControlData(ByVal control As Object, Optional ByVal parameters As Dictionary(Of String, Object) = Nothing) As Boolean

        ' Only the payment document grid is handled. Any other control falls through and returns
        ' True without touching the database.
        If control.Name = DgvPagamentoDocumentos.Name Then

            Dim TipoDoc As Model.DocumentoCbTable.TipoDocumento
            Dim TipoDocInt As Integer
            Dim Codigo As Long
            Dim VPendente, VPagar, VDesconto, VPago As Decimal

            ' Resets the comma-separated list of paid document codes so repeated calls do not
            ' accumulate codes from an earlier attempt.
            _documentoCbCodigos = ""

            ' Rows are processed in grid order and the first bad row stops everything. Rows saved
            ' before it are undone only by the rollback, not by this loop.
            For Each row As DataGridViewRow In DgvPagamentoDocumentos.Rows
                TipoDocInt = 0
                Codigo = Nothing
                Dim downPaymentHeaderID As Integer = Nothing
                VPendente = Nothing
                VPagar = Nothing
                VDesconto = Nothing
                VPago = Nothing
                Dim dataPagamento As DateTime? = Nothing

                Try
                    ' The row key is read as Long and later looked up in the dictionary as a
                    ' string, so the grid value and the dictionary keys must print the same way.
                    Codigo = row.Cells("Codigo_Auto").Value
                Catch ex As Exception
                    RollbackTransaction()
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter id de documento da linha!")
                    MessageBox.Show("Erro ao obter id de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End Try

                ' A row must map to a document loaded into _documentoCbPorLiquidarList. Otherwise
                ' there is nothing to update and the whole save is aborted.
                If Not _documentoCbPorLiquidarList.Keys.Contains(Codigo.ToString) Then
                    RollbackTransaction()
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter documento da linha!")
                    MessageBox.Show("Erro ao obter documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

                Try
                    ' An empty cell (Nothing) counts as no down payment. A DBNull value is not
                    ' Nothing, so its conversion to Integer throws and is caught below.
                    downPaymentHeaderID = If(IsNothing(row.Cells("DownPaymentHeaderID").Value), 0, row.Cells("DownPaymentHeaderID").Value)

                    ' Only positive ids are kept. When several rows carry one, the last such row
                    ' in grid order is what _downPaymentHeaderID holds afterwards.
                    If downPaymentHeaderID > 0 Then
                        _downPaymentHeaderID = downPaymentHeaderID
                    End If
                Catch ex As Exception
                    RollbackTransaction()
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter id de adiantamento de documento da linha!")
                    MessageBox.Show("Erro ao obter id de adiantamento de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End Try

                Try
                    ' The cell value is converted implicitly to Integer, and a non-numeric value
                    ' throws into the catch.
                    TipoDocInt = row.Cells("Tipo_Doc").Value
                Catch ex As Exception
                    RollbackTransaction()
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter tipo de documento da linha!")
                    MessageBox.Show("Erro ao obter tipo de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End Try

                Try
                    TipoDoc = CType(TipoDocInt, Model.DocumentoCbTable.TipoDocumento)
                Catch ex As Exception
                    RollbackTransaction()
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter tipo válido (#2) de documento da linha!")
                    MessageBox.Show("Erro ao obter tipo válido (#2) de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End Try

                Try
                    VPendente = row.Cells("VPendente").Value
                Catch ex As Exception
                    RollbackTransaction()
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter valor pendente de documento da linha!")
                    MessageBox.Show("Erro ao obter valor pendente de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End Try

                If Not IsNumeric(VPendente) Then
                    RollbackTransaction()
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter valor pendente de documento da linha!")
                    MessageBox.Show("Erro ao obter valor pendente de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

                ' Only a customer credit note may carry a negative pending value. For example, a
                ' pending value of -50 on an invoice aborts the save, while -50 on a credit note
                ' is accepted.
                If VPendente < 0 And (Not TipoDoc = Model.DocumentoCbTable.TipoDocumento.NotaCreditoCliente) Then
                    RollbackTransaction()
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter valor pendente válido de documento da linha!")
                    MessageBox.Show("Erro ao obter valor pendente válido de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

                Try
                    ' The amount left to pay is taken as an absolute value, so the sign typed in
                    ' the grid is ignored here. The sign is then set only by the document type
                    ' just below.
                    VPagar = Math.Abs(row.Cells("VPagar").Value)
                Catch ex As Exception
                    RollbackTransaction()
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter valor a pagar de documento da linha!")
                    MessageBox.Show("Erro ao obter valor a pagar de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End Try

                If Not IsNumeric(VPagar) Then
                    RollbackTransaction()
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter valor a pagar de documento da linha!")
                    MessageBox.Show("Erro ao obter valor a pagar de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

                If VPagar < 0 Then
                    RollbackTransaction()
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter valor a pagar válido de documento da linha!")
                    MessageBox.Show("Erro ao obter valor a pagar válido de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

                ' Credit notes keep their remaining amount negative so the line totals below come
                ' out with the credit note's sign. For example, a cell value of 30 or -30 on a
                ' credit note becomes -30.
                If TipoDoc = Model.DocumentoCbTable.TipoDocumento.NotaCreditoCliente Then
                    VPagar = -1 * VPagar
                End If

                Try
                    VDesconto = row.Cells("VDesconto").Value
                Catch ex As Exception
                    RollbackTransaction()
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter documento da linha!")
                    MessageBox.Show("Erro ao obter desconto de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End Try

                If Not IsNumeric(VDesconto) Then
                    RollbackTransaction()
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter desconto de documento da linha!")
                    MessageBox.Show("Erro ao obter desconto de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

                ' A discount must be zero or positive for every document type, credit notes
                ' included.
                If VDesconto < 0 Then
                    RollbackTransaction()
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter desconto válido de documento da linha!")
                    MessageBox.Show("Erro ao obter desconto válido de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

                Try
                    ' The amount paid now comes from the "Pagamento" column. As with the pending
                    ' value, it may be negative only for a credit note.
                    VPago = row.Cells("Pagamento").Value
                Catch ex As Exception
                    RollbackTransaction()
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter desconto de documento da linha!")
                    MessageBox.Show("Erro ao obter desconto de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End Try

                If Not IsNumeric(VPago) Then
                    RollbackTransaction()
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter desconto de documento da linha!")
                    MessageBox.Show("Erro ao obter desconto de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

                If VPago < 0 And (Not TipoDoc = Model.DocumentoCbTable.TipoDocumento.NotaCreditoCliente) Then
                    RollbackTransaction()
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter desconto válido de documento da linha!")
                    MessageBox.Show("Erro ao obter desconto válido de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

                ' The payment date is fetched again for every row, even rows that are skipped
                ' later. A missing date aborts the save, since it is needed for DataPago and the
                ' log.
                dataPagamento = _pagamentoAutoCliCb.GetDate()
                If IsNothing(dataPagamento) Then
                    RollbackTransaction()
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter data do servidor!")
                    MessageBox.Show("Erro ao obter data do servidor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

                ' Rows with no discount and a zero payment are left alone: no line is written and
                ' the document is not updated. A discount of 0 with a payment of -20 on a credit
                ' note still counts.
                If VDesconto > 0 Or (VPago <> 0) Then

                    'CARREGAR DADOS

                    _documentoCbCodigos &= _documentoCbPorLiquidarList(Codigo.ToString).Codigo & ", "
                    ' Builds the payment line that links this document to the payment header. Its
                    ' code is also appended to _documentoCbCodigos with a trailing ", " separator.
                    Dim pagamentoAutoCliLnTable As New Model.PagamentoAutoCliLnTable(_modelContext, Nothing, Nothing)
                    pagamentoAutoCliLnTable.Init()

                    ' EntityId of the header is used as the line's key. The document update below
                    ' uses the header's Codigo instead.
                    pagamentoAutoCliLnTable.Codigo = _pagamentoAutoCliCb.EntityId
                    pagamentoAutoCliLnTable.Cod_Recibo = _documentoCbPorLiquidarList(Codigo.ToString).Codigo
                    ' The line's payment date field is filled with the document's issue date, not
                    ' with the server date fetched above.
                    pagamentoAutoCliLnTable.Data_Pagamento = _documentoCbPorLiquidarList(Codigo.ToString).DataEmissao
                    pagamentoAutoCliLnTable.Valor_Recibo = _documentoCbPorLiquidarList(Codigo.ToString).GrandTotal
                    ' Rebuilds the balance before this payment as remaining plus paid plus
                    ' discount. For example, 30 left, 60 paid and 10 discount give 100 pending and
                    ' 30 remaining. For a credit note with -30 left and -60 paid, the result is
                    ' -90.
                    pagamentoAutoCliLnTable.VPendente = VPagar + VPago + VDesconto
                    pagamentoAutoCliLnTable.VDesconto = VDesconto
                    pagamentoAutoCliLnTable.VPago = VPago
                    pagamentoAutoCliLnTable.VRemanescente = VPagar

                    ' Save(Nothing) is checked for False. Any exception it raises is not caught
                    ' here and leaves the loop without a rollback from this method.
                    If pagamentoAutoCliLnTable.Save(Nothing) = False Then
                        RollbackTransaction()
                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao criar linha de pagamento!")
                        MessageBox.Show("Erro ao criar linha de pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return False
                    End If


                    ' The "A" log entry records the values about to be written. The "B" entry
                    ' below records what was read back, so the two can be compared in the log.
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - INFO - " & "A||CodPagamento:" & _pagamentoAutoCliCb.Codigo.ToString() & "|DataPago:" & dataPagamento.ToString() & "|PagoPor:" & Principal.lblUser.Text & "|VPendente:" & VPagar.ToString())
                    'ATUALIZAR DADOS DA TABELA NA MEMORIA
                    Try
                        ' These fields change the shared dictionary entry itself. After a
                        ' rollback, the in-memory document keeps these values even though the
                        ' database does not.
                        _documentoCbPorLiquidarList(Codigo.ToString).CodPagamento = _pagamentoAutoCliCb.Codigo
                        _documentoCbPorLiquidarList(Codigo.ToString).DataPago = dataPagamento
                        _documentoCbPorLiquidarList(Codigo.ToString).PagoPor = Principal.lblUser.Text
                        ' The stored pending value is always non-negative, even for credit notes,
                        ' whose VPagar is negative at this point.
                        _documentoCbPorLiquidarList(Codigo.ToString).VPendente = Math.Abs(VPagar)

                        ' A document is marked settled only when nothing remains. A non-zero
                        ' remainder does not clear an existing Liquidado flag.
                        If VPagar = 0 Then
                            _documentoCbPorLiquidarList(Codigo.ToString).Liquidado = True
                        End If

                        ' Only the listed columns are written, so other document fields edited in
                        ' memory are not saved by this call.
                        If _documentoCbPorLiquidarList(Codigo.ToString).Save({"CodPagamento", "DataPago", "PagoPor", "VPendente", "Liquidado"}) = False Then
                            RollbackTransaction()
                            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao atualizar documento!")
                            MessageBox.Show("Erro ao atualizar documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return False
                        End If

                    Catch ex As Exception
                        RollbackTransaction()
                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao atualizar valor pendente de documento a pagamento! - " & ex.Message)
                        MessageBox.Show("Erro ao atualizar valor pendente de documento a pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return False
                    End Try

                    ' Opens a separate record object for the same document key through the same
                    ' context, so the check below reads the saved state rather than the dictionary
                    ' copy.
                    Dim docCbTable = New Model.DocumentoCbTable(_modelContext, Codigo, Nothing)
                    If Not docCbTable.Refresh Then
                        RollbackTransaction()
                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler documento a pagamento!")
                        MessageBox.Show("Erro ao ler documento a pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return False
                    End If

                    ' Confirms the database now holds the pending value just written. For example,
                    ' if 30 was saved but 40 is read back, the save is aborted and rolled back.
                    If docCbTable.VPendente <> Math.Abs(VPagar) Then
                        RollbackTransaction()
                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - valor pendente de documento a pagamento diferente de valor pendente calculado!")
                        MessageBox.Show("Erro: valor pendente de documento a pagamento diferente de valor pendente calculado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return False
                    End If

                    ' The "B" entry logs the values read back from the database.
                    ' docCbTable.PagoPor.ToString() assumes the field is filled, which the save
                    ' above sets.
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - INFO - " & "B||CodPagamento:" & docCbTable.CodPagamento.ToString() & "|DataPago:" & docCbTable.DataPago.ToString() & "|PagoPor:" & docCbTable.PagoPor.ToString() & "|VPendente:" & docCbTable.VPendente.ToString())

                End If

            Next

        End If

        ' Reached when the control is not the grid, when the grid has no rows, or when every row
        ' passed its checks.
        Return True

    End Function

#End Region

#Region "Transação"

    ''' <summary>
    ''' Wraps _modelContext.BeginTransaction and reports a failure to the log and the user. A False
    ''' result means no transaction was started and SaveControlData should not run.
    ''' </summary>
    Private Function BeginTransaction() As Boolean
        If Not _modelContext.BeginTransaction() Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao iniciar transação!")
            MessageBox.Show("Erro ao iniciar transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Called on every failure path of SaveControlData. A False result only produces a second log
    ''' entry and message, because callers there ignore it and return False anyway.
    ''' </summary>
    Private Function RollbackTransaction() As Boolean
        If Not _modelContext.RollbackTransaction() Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao anular transação!")
            MessageBox.Show("Erro ao anular transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Should be called only after SaveControlData returns True. A False result is reported like
    ''' the other helpers and leaves the outcome of the pending changes to _modelContext.
    ''' </summary>
    Private Function CommitTransaction() As Boolean
        If Not _modelContext.CommitTransaction() Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao submeter transação!")
            MessageBox.Show("Erro ao submeter transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        Return True
    End Function

#End Region

End Class
