' Checks, before a supplier payment is accepted, that the amounts typed into the documents grid
' agree with each other, row by row and in total. Each row's type, pending amount, amount to pay,
' discount and payment are read and range-checked, and the pending amount must equal the other
' three. Payments of rows that are not supplier credit notes are summed and compared with the
' form's assigned amount. What is left of credit plus unassigned documents plus payment is
' compared with the form's unassigned amount, and all discounts with the form's discount total.
' The first failure is logged, shown to the user and returns False.
Imports Brirobex.Model

Partial Public Class Pagamentos_Automaticos_FornecedoresNew
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Variables"

#End Region

#Region "Form Load"

#End Region

#Region "Controls Events"

#End Region

#Region "Form Class Functions"

    ''' <summary>
    ''' Validação - Controlo de dados dos documentos para pagamento
    ''' </summary>
    Private Function ValidateControlData(ByVal control As Object,
                                         Optional parameters As Dictionary(Of String, Object) = Nothing) As Boolean

        ' Running sum of the Pagamento column over every row except supplier credit notes,
        ' compared at the end with _pagamentoValorAtribuido.
        Dim _Soma As Decimal = 0
        ' Starts from everything available to distribute (supplier credit, unassigned document
        ' value and the payment amount), and each non-credit-note payment is subtracted, so what
        ' remains must equal _pagamentoValorNaoAtribuido; e.g. 50 + 0 + 500 with payments of 300
        ' and 200 leaves 50.
        Dim total As Decimal = _fornecedorCredito + _documentosValorNaoAtribuido + _pagamentoValor

        ' Running sum of the VDesconto column over all rows, credit notes included, compared at
        ' the end with _pagamentoDescontos.
        Dim descontos As Decimal = 0

        ' Only the documents grid is validated; for any other control the function goes straight
        ' to Return True.
        If control.Name = DgvPagamentoDocumentos.Name Then
            ' Rows are checked in grid order and the loop stops at the first invalid row, so later
            ' rows are not examined and the message does not say which row failed.
            For Each LinhaActual As DataGridViewRow In DgvPagamentoDocumentos.Rows

                Dim tipoDocumento As Integer = 0

                ' A cell whose value cannot be converted to Integer is reported as an unreadable
                ' document type.
                Try
                    tipoDocumento = CInt(LinhaActual.Cells("Tipo_Doc").Value)
                Catch ex As Exception
                    ' Every failure in this function writes the same log format: current user from
                    ' the main form, date, time, this form's caption, ERRO and the same text that
                    ' is then shown to the user.
                    Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString _
                                                   & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO" _
                                                   & " - " & "Erro ao obter tipo de documento da linha!")

                    ' The warning repeats the logged message so the user and the log describe the
                    ' failure in the same words.
                    BrirobexComponents.MessageBox.Show("Erro ao obter tipo de documento da linha!", Application.ProductName,
                                    MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Return False
                End Try

                Dim tipoDocumentoModelo As DocumentoCbTable.TipoDocumento

                Try
                    ' Any integer converts to the enum; a value with no named member is then
                    ' handled like any type other than a supplier credit note.
                    tipoDocumentoModelo = CType(tipoDocumento, DocumentoCbTable.TipoDocumento)
                Catch ex As Exception
                    Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString _
                                       & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO" _
                                       & " - " & "Erro ao obter tipo válido (#2) de documento da linha!")

                    BrirobexComponents.MessageBox.Show("Erro ao obter tipo válido (#2) de documento da linha!", Application.ProductName,
                                    MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Return False
                End Try

                '1 - Inicialização
                Dim ValorPendente As Decimal = 0
                Dim ValoraPagar As Decimal = 0
                Dim Desconto As Decimal = 0
                Dim Pagamento As Decimal = 0

                '2 - Verifica se Valor Pendente é Numerico
                Try
                    ' The four amount columns follow one pattern: convert with CDec, report and
                    ' stop if conversion fails, then apply a sign rule that depends on the
                    ' document type.
                    ValorPendente = CDec(LinhaActual.Cells("VPendente").Value)
                Catch ex As Exception
                    Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString _
                           & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO" _
                           & " - " & "Erro ao obter valor pendente de documento da linha!")

                    BrirobexComponents.MessageBox.Show("Erro ao obter valor pendente de documento da linha!", Application.ProductName,
                                    MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Return False
                End Try

                If Not IsNumeric(ValorPendente) Then
                    Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString _
                                    & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO" _
                                    & " - " & "Erro ao obter valor pendente de documento da linha!")

                    BrirobexComponents.MessageBox.Show("Erro ao obter valor pendente de documento da linha!", Application.ProductName,
                                    MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Return False
                Else
                    ' Only supplier credit notes may carry a negative pending amount; for every
                    ' other type a value below zero stops validation.
                    If ValorPendente < 0 And Not tipoDocumentoModelo = DocumentoCbTable.TipoDocumento.NotaCreditoFornecedor Then
                        Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString _
                                    & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO" _
                                    & " - " & "Erro ao obter valor pendente válido de documento da linha!")

                        BrirobexComponents.MessageBox.Show("Erro ao obter valor pendente válido de documento da linha!", Application.ProductName,
                                   MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Return False
                    End If
                End If

                '3 - Verifica se Valor a Pagar é Numerico
                Try
                    ValoraPagar = CDec(LinhaActual.Cells("VPagar").Value)
                Catch ex As Exception
                    Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString _
                                    & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO" _
                                    & " - " & "Erro ao obter valor a pagar de documento da linha!")

                    BrirobexComponents.MessageBox.Show("Erro ao obter valor a pagar de documento da linha!", Application.ProductName,
                                    MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Return False
                End Try

                If Not IsNumeric(ValoraPagar) Then
                    Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString _
                                    & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO" _
                                    & " - " & "Erro ao obter valor a pagar de documento da linha!")

                    BrirobexComponents.MessageBox.Show("Erro ao obter valor a pagar de documento da linha!", Application.ProductName,
                                    MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Return False
                Else
                    ' The amount to pay must be zero or more for every type, credit notes
                    ' included, because this check runs before the credit-note override below.
                    If ValoraPagar < 0 Then
                        Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString _
                                & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO" _
                                & " - " & "Erro ao obter valor a pagar válido de documento da linha!")

                        BrirobexComponents.MessageBox.Show("Erro ao obter valor a pagar válido de documento da linha!", Application.ProductName,
                                   MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Return False
                    End If
                End If

                ' For credit notes the amount to pay counts as zero in the row equation, so a
                ' credit note with VPendente -50, VPagar 20, VDesconto 0 and Pagamento -50 passes:
                ' -50 = 0 + 0 + -50.
                If tipoDocumentoModelo = DocumentoCbTable.TipoDocumento.NotaCreditoFornecedor Then
                    ValoraPagar = 0
                End If

                '4 - Verifica se Desconto é Numerico
                Try
                    Desconto = CDec(LinhaActual.Cells("VDesconto").Value)
                Catch ex As Exception
                    Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString _
                                    & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO" _
                                    & " - " & "Erro ao obter desconto de documento da linha!")

                    BrirobexComponents.MessageBox.Show("Erro ao obter desconto de documento da linha!", Application.ProductName,
                                    MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Return False
                End Try

                If Not IsNumeric(Desconto) Then
                    Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString _
                                    & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO" _
                                    & " - " & "Erro ao obter desconto de documento da linha!")

                    BrirobexComponents.MessageBox.Show("Erro ao obter desconto de documento da linha!", Application.ProductName,
                                    MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Return False
                Else
                    ' Discounts may not be negative for any type, so a credit note's negative
                    ' pending amount can only be balanced by its payment.
                    If Desconto < 0 Then
                        Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString _
                               & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO" _
                               & " - " & "Erro ao obter desconto válido de documento da linha!")

                        BrirobexComponents.MessageBox.Show("Erro ao obter desconto válido de documento da linha!", Application.ProductName,
                                   MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Return False
                    End If
                End If

                '5 - Verifica se Pagamento é Numerico
                Try
                    ' This value both balances the row and, for non-credit-note rows, feeds the
                    ' assigned sum and reduces the remaining total.
                    Pagamento = CDec(LinhaActual.Cells("Pagamento").Value)
                Catch ex As Exception
                    Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString _
                                    & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO" _
                                    & " - " & "Erro ao obter pagamento de documento da linha!")

                    BrirobexComponents.MessageBox.Show("Erro ao obter pagamento de documento da linha!", Application.ProductName,
                                    MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Return False
                End Try

                If Not IsNumeric(Pagamento) Then
                    Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString _
                                    & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO" _
                                    & " - " & "Erro ao obter pagamento de documento da linha!")

                    BrirobexComponents.MessageBox.Show("Erro ao obter pagamento de documento da linha!", Application.ProductName,
                                    MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Return False
                Else
                    ' Mirrors the pending-amount rule: a negative payment is accepted only on a
                    ' supplier credit note.
                    If Pagamento < 0 And Not tipoDocumentoModelo = DocumentoCbTable.TipoDocumento.NotaCreditoFornecedor Then
                        Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString _
                        & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO" _
                        & " - " & "Erro ao obter pagamento válido de documento da linha!")

                        BrirobexComponents.MessageBox.Show("Erro ao obter pagamento válido de documento da linha!", Application.ProductName,
                                        MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Return False
                    End If
                End If

                '6 - Validar que o valor pendente é igual à soma dos outros três valores da linha (a pagar, desconto, pagamento)
                If Not ValorPendente = ValoraPagar + Desconto + Pagamento Then
                    ' Reached when the row does not balance; e.g. an invoice with VPendente 100
                    ' needs VPagar, VDesconto and Pagamento adding to exactly 100, such as 30 + 10
                    ' + 60, and Decimal equality allows no rounding tolerance.
                    Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString _
                      & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO" _
                      & " - " & "Erro ao validar valores introduzidos nos documentos a pagamento!")

                    BrirobexComponents.MessageBox.Show("Erro ao validar valores introduzidos nos documentos a pagamento!", Application.ProductName,
                                    MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Return False
                End If

                ' Credit-note payments are left out of both the assigned sum and the remaining
                ' total, so only ordinary documents use up the amount available.
                _Soma += If(tipoDocumentoModelo = DocumentoCbTable.TipoDocumento.NotaCreditoFornecedor, 0, Pagamento)
                total -= If(tipoDocumentoModelo = DocumentoCbTable.TipoDocumento.NotaCreditoFornecedor, 0, Pagamento)
                ' Unlike payments, discounts of credit notes do count toward the discount total.
                descontos += Desconto

            Next

            ' The three totals are checked only after every row has passed, in this order:
            ' assigned payments, unassigned remainder, discounts; with an empty grid the sums stay
            ' at 0, the starting total and 0, and must still match the form's values.
            If Not _Soma = _pagamentoValorAtribuido Then

                Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString _
                      & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO" _
                      & " - " & "Erro ao validar valores introduzidos nos documentos a pagamento - Valor Atribuido!")

                BrirobexComponents.MessageBox.Show("Erro ao validar valores introduzidos nos documentos a pagamento - Valor Atribuido!", Application.ProductName,
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Return False
            End If

            ' With the earlier example, total 50 must equal _pagamentoValorNaoAtribuido; payments
            ' larger than the amount available make total negative and fail here unless the form's
            ' unassigned value is the same negative amount.
            If Not total = _pagamentoValorNaoAtribuido Then

                Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString _
                      & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO" _
                      & " - " & "Erro ao validar valores introduzidos nos documentos a pagamento - Valor Não Atribuido!")

                BrirobexComponents.MessageBox.Show("Erro ao validar valores introduzidos nos documentos a pagamento - Valor Não Atribuido!", Application.ProductName,
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Return False
            End If

            ' The summed discounts must match the form's discount total exactly, with no
            ' tolerance.
            If Not descontos = _pagamentoDescontos Then
                Funcoes_Partilhadas.Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString _
                      & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO" _
                      & " - " & "Erro ao validar valores introduzidos nos documentos a pagamento - Descontos!")

                BrirobexComponents.MessageBox.Show("Erro ao validar valores introduzidos nos documentos a pagamento - Descontos!", Application.ProductName,
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Return False

            End If
        End If

        ' Also returned for any control other than the documents grid, without any checks.
        Return True

    End Function

#End Region

#Region "Class Helpers Functions"

#End Region

End Class
