' Saves the automatic supplier payment grid row by row and wraps the data context's transaction
' calls. SaveControlData reads each grid row, checks its values, and matches it against the
' in-memory dictionary of documents awaiting settlement. For rows with a discount or payment, it
' writes a payment line, updates the document's pending value and settled flag, then reads the
' document back to confirm the stored value. Every failure calls RollbackTransaction, writes an
' error log entry, shows a warning and returns False. Nothing here begins or commits a
' transaction, so a transaction must already be open on _modelContext and be committed by the
' caller.
Imports MessageBox = BrirobexComponents.MessageBox

Partial Public Class Pagamentos_Automaticos_FornecedoresNew
    Inherits DevComponents.DotNetBar.Office2007Form



    ''' <summary>
    ''' Returns True without doing anything when the control is not DgvPagamentoDocumentos.
    ''' Otherwise it returns True only after every row passes. The first bad row rolls back the
    ''' transaction and stops the loop, so rows already written in this call are undone as well. The
    ''' parameters argument is not read.
    ''' </summary>
    Private Function SaveControlData(ByVal control As Object,
                                     Optional ByVal parameters As Dictionary(Of String, Object) = Nothing) As Boolean
        If control.Name = DgvPagamentoDocumentos.Name Then
            ' Rebuilt on every call. Each saved row adds its document code followed by ", ", so
            ' two saved documents leave something like "A, B, " with a trailing separator.
            _documentoCbCodigos = ""
            For Each row As DataGridViewRow In DgvPagamentoDocumentos.Rows
                Dim Tipo_doc As Integer = 0
                Dim tipoSel As Model.DocumentoCbTable.TipoDocumento
                Dim cod_doc As Long = 0
                Dim pendente As Decimal = 0
                Dim pagar As Decimal = 0
                Dim desconto As Decimal = 0
                Dim pagamento As Decimal = 0
                Dim data_pagamento As Date? = Nothing
                ' Codigo_Auto holds the document id. Its string form is the key into
                ' _documentoCbPorLiquidarList, used for every lookup below.
                Try : cod_doc = CLng(row.Cells("Codigo_Auto").Value) : Catch ex As Exception
                    RollbackTransaction()
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter id de documento da linha!")
                    MessageBox.Show("Erro ao obter id de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End Try
                ' A row whose id is not in the dictionary aborts the whole save rather than being
                ' skipped.
                If Not _documentoCbPorLiquidarList.Keys.Contains(cod_doc.ToString) Then
                    RollbackTransaction()
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter documento da linha!")
                    MessageBox.Show("Erro ao obter documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
                Try : Tipo_doc = CInt(row.Cells("Tipo_Doc").Value) : Catch ex As Exception
                    RollbackTransaction()
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter tipo de documento da linha!")
                    MessageBox.Show("Erro ao obter tipo de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End Try
                ' Converts the numeric type code into the document type enum used by the
                ' credit-note checks and overrides below.
                Try : tipoSel = CType(Tipo_doc, Model.DocumentoCbTable.TipoDocumento) : Catch ex As Exception
                    RollbackTransaction()
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter tipo válido (#2) de documento da linha!")
                    MessageBox.Show("Erro ao obter tipo válido (#2) de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End Try
                Try : pendente = CDec(row.Cells("VPendente").Value) : Catch ex As Exception
                    RollbackTransaction()
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter valor pendente de documento da linha!")
                    MessageBox.Show("Erro ao obter valor pendente de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End Try
                If Not IsNumeric(pendente) Then 'Aqui caso não seja número
                    RollbackTransaction()
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter valor pendente de documento da linha!")
                    MessageBox.Show("Erro ao obter valor pendente de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
                ' A negative pending value is accepted only for supplier credit notes. Every other
                ' document type must have zero or more outstanding.
                If pendente < 0 And tipoSel <> Model.DocumentoCbTable.TipoDocumento.NotaCreditoFornecedor Then
                    RollbackTransaction()
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter valor pendente válido de documento da linha!")
                    MessageBox.Show("Erro ao obter valor pendente válido de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If

                ' VPagar is treated as the amount still outstanding after this payment. It becomes
                ' the document's new pending value and the line's remaining value.
                Try : pagar = CDec(row.Cells("VPagar").Value) : Catch ex As Exception
                    RollbackTransaction()
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter valor a pagar de documento da linha!")
                    MessageBox.Show("Erro ao obter valor a pagar de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End Try
                If Not IsNumeric(pagar) Then 'Aqui caso não seja número
                    RollbackTransaction()
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter valor a pagar de documento da linha!")
                    MessageBox.Show("Erro ao obter valor a pagar de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
                ' The remaining amount may not be negative for any document type, including credit
                ' notes.
                If pagar < 0 Then
                    RollbackTransaction()
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter valor a pagar válido de documento da linha!")
                    MessageBox.Show("Erro ao obter valor a pagar válido de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
                ' For credit notes the remaining amount is forced to zero whatever the cell held.
                ' The document is then always marked settled further down.
                If tipoSel = Model.DocumentoCbTable.TipoDocumento.NotaCreditoFornecedor Then
                    pagar = 0
                End If

                ' The log text here differs from the warning shown to the user, although both
                ' concern the discount cell.
                Try : desconto = CDec(row.Cells("VDesconto").Value) : Catch ex As Exception
                    RollbackTransaction()
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter documento da linha!")
                    MessageBox.Show("Erro ao obter desconto de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End Try
                If Not IsNumeric(desconto) Then 'Aqui caso não seja número
                    RollbackTransaction()
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter desconto de documento da linha!")
                    MessageBox.Show("Erro ao obter desconto de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
                If desconto < 0 Then
                    RollbackTransaction()
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter desconto válido de documento da linha!")
                    MessageBox.Show("Erro ao obter desconto válido de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If

                ' The Pagamento cell is the amount paid now. Its error messages reuse the discount
                ' wording.
                Try : pagamento = CDec(row.Cells("Pagamento").Value) : Catch ex As Exception
                    RollbackTransaction()
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter desconto de documento da linha!")
                    MessageBox.Show("Erro ao obter desconto de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End Try
                If Not IsNumeric(pagamento) Then 'Aqui caso não seja número
                    RollbackTransaction()
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter desconto de documento da linha!")
                    MessageBox.Show("Erro ao obter desconto de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
                ' As with the pending value, a negative payment is allowed only for supplier
                ' credit notes.
                If pagamento < 0 And tipoSel <> Model.DocumentoCbTable.TipoDocumento.NotaCreditoFornecedor Then
                    RollbackTransaction()
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter desconto válido de documento da linha!")
                    MessageBox.Show("Erro ao obter desconto válido de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If

                ' The date is fetched again for each row. A Nothing result means the date could
                ' not be obtained and aborts the save.
                data_pagamento = _pagamentoAutoFornCb.GetDate()

                If IsNothing(data_pagamento) Then
                    RollbackTransaction()
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter data do servidor!")
                    MessageBox.Show("Erro ao obter data do servidor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If

                ' Rows with zero discount and zero payment are skipped, so their document keeps
                ' its current pending value and settled flag.
                If desconto > 0 Or pagamento <> 0 Then 'Se quiser guardar....
                    _documentoCbCodigos &= _documentoCbPorLiquidarList(cod_doc.ToString).Codigo & ", "

                    ' ANTES DE TUDO ....DEVO INSERIR NA TABELA LINHAS ... 

                    Dim linha As New Model.PagamentoAutoFornLnTable(Me._modelContext, Nothing, Nothing)
                    ' The new line entity is initialised before any field is assigned, and it is
                    ' bound to the same model context as the rest of the save.
                    linha.Init()

                    ' Links the line to the payment header through the header's entity id. The
                    ' line's payment date comes from the document's issue date, not from
                    ' data_pagamento.
                    linha.Codigo = CLng(_pagamentoAutoFornCb.EntityId)
                    linha.Cod_Recibo = _documentoCbPorLiquidarList(cod_doc.ToString).Codigo
                    linha.Data_Pagamento = _documentoCbPorLiquidarList(cod_doc.ToString).DataEmissao
                    linha.Valor_Recibo = _documentoCbPorLiquidarList(cod_doc.ToString).GrandTotal
                    ' Rebuilds the amount that was pending before this payment from its three
                    ' parts. For example, remaining 40, payment 50 and discount 10 give VPendente
                    ' 100, VPago 50 and VRemanescente 40. For a credit note with payment -30 and
                    ' no discount, it gives VPendente -30 and remaining 0.
                    linha.VPendente = pagar + pagamento + desconto
                    linha.VDesconto = desconto
                    linha.VPago = pagamento
                    linha.VRemanescente = pagar
                    linha.CodDocFor = _documentoCbPorLiquidarList(cod_doc.ToString).CodDocFor
                    linha.DataDocFor = _documentoCbPorLiquidarList(cod_doc.ToString).DataDocFor

                    ' A failed line insert aborts before the document is touched, so the document
                    ' never changes without a matching line.
                    If linha.Save(Nothing) = False Then
                        RollbackTransaction()
                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao criar linha de pagamento!")
                        MessageBox.Show("Erro ao criar linha de pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return False
                    End If


                    ' The "A" entry records the values about to be written. It pairs with the "B"
                    ' entry written after the re-read, so the log shows both the intended and the
                    ' stored state of each document.
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - INFO - A||CodPagamento:" & _pagamentoAutoFornCb.Codigo.ToString() & "|DataPago:" & data_pagamento.ToString() & "|PagoPor:" & Principal.lblUser.Text & "|VPendente:" & pagar.ToString())
                    Try
                        ' Updates the cached document entity in place. The same object stays in
                        ' the dictionary for later calls.
                        _documentoCbPorLiquidarList(cod_doc.ToString).CodPagamento = _pagamentoAutoFornCb.Codigo
                        _documentoCbPorLiquidarList(cod_doc.ToString).DataPago = data_pagamento

                        _documentoCbPorLiquidarList(cod_doc.ToString).PagoPor = Principal.lblUser.Text

                        _documentoCbPorLiquidarList(cod_doc.ToString).VPendente = pagar
                        ' The flag is only ever set to True here. A document that keeps a
                        ' remaining balance keeps whatever flag value it already had.
                        If pagar = 0 Then _documentoCbPorLiquidarList(cod_doc.ToString).Liquidado = True


                        ' Passes the names of exactly the five fields assigned above.
                        If _documentoCbPorLiquidarList(cod_doc.ToString).Save(New String() {"CodPagamento", "DataPago", "PagoPor", "VPendente", "Liquidado"}) = False Then
                            RollbackTransaction()
                            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao atualizar documento!")
                            MessageBox.Show("Erro ao atualizar documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Return False
                        End If
                    Catch ex As Exception
                        ' Any exception raised while assigning or saving the document lands here.
                        ' The message of that exception is added to the log entry.
                        RollbackTransaction()
                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao atualizar valor pendente de documento a pagamento! - " & ex.Message)
                        MessageBox.Show("Erro ao atualizar valor pendente de documento a pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return False
                    End Try


                    ' Builds a fresh entity for the same id on the shared context and re-reads it.
                    ' The check below therefore compares the stored value, not the cached object
                    ' just saved.
                    Dim doc As New Model.DocumentoCbTable(_modelContext, cod_doc, Nothing)
                    If doc.Refresh() = False Then
                        RollbackTransaction()
                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler documento a pagamento!")
                        MessageBox.Show("Erro ao ler documento a pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return False
                    End If

                    ' Stops the save when the stored pending value differs from the remaining
                    ' amount computed for this row.
                    If (doc.VPendente <> pagar) Then
                        RollbackTransaction()
                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - valor pendente de documento a pagamento diferente de valor pendente calculado!")
                        MessageBox.Show("Erro: valor pendente de documento a pagamento diferente de valor pendente calculado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return False
                    End If

                    ' The "B" entry logs the re-read values, to be compared with the "A" entry
                    ' above.
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - INFO - B||CodPagamento:" & doc.CodPagamento.ToString() & "|DataPago:" & doc.DataPago.ToString() & "|PagoPor:" & doc.PagoPor.ToString() & "|VPendente:" & doc.VPendente.ToString())


                End If

            Next
        End If


        ' Reached when every row passed, or when the control was not the payment grid.
        Return True
    End Function


    ''' <summary>
    ''' Opens a transaction on _modelContext. On failure it logs and warns the user itself, so a
    ''' caller only needs to check the returned value.
    ''' </summary>
    Private Function BeginTransaction() As Boolean
        If _modelContext.BeginTransaction() = False Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao iniciar transação!")
            MessageBox.Show("Erro ao iniciar transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' SaveControlData ignores this result. A failed rollback therefore shows its own warning, and
    ''' the caller then shows a second warning for the original error.
    ''' </summary>
    Private Function RollbackTransaction() As Boolean
        If _modelContext.RollbackTransaction() = False Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao anular transação!")
            MessageBox.Show("Erro ao anular transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Commits the work on _modelContext, using the same log-and-warn pattern as the other two
    ''' helpers. It is not called from SaveControlData, so committing after a True result is up to
    ''' the caller.
    ''' </summary>
    Private Function CommitTransaction() As Boolean
        If _modelContext.CommitTransaction() = False Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao submeter transação!")
            MessageBox.Show("Erro ao submeter transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        Else
            Return True
        End If
    End Function

End Class
