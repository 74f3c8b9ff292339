' Checks the payment-allocation grid DgvPagamentoDocumentos before its figures are accepted. When
' the control passed in is that grid, each row's document type and amount cells are read and
' range-checked. The code then checks that the row's pending amount splits exactly into amount to
' pay, discount and payment, and adds the row to three running totals. After the last row, those
' totals must equal the form's _pagamentoValorAtribuido, _pagamentoValorNaoAtribuido and
' _pagamentoDescontos fields. The first failed check writes a log line, shows a warning box and
' returns False; any other control passes at once.
Imports Microsoft.VisualBasic.Compatibility
Imports ADODB
Imports Brirobex.Model
Imports BrirobexComponents
Imports Brirobex.DAL


Partial Public Class Pagamentos_Automaticos_ClientesNew
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Reads control.Name late-bound, so control must be an object with a Name property. The result
    ''' is True only when every grid row and all three final totals pass.
    ''' </summary>
    Private Function ValidateControlData(ByVal control As Object, Optional ByVal parameters As Dictionary(Of String, Object) = Nothing) As Boolean
        Dim resultado As Boolean


        Dim totalValorDocumentosAtribuidos As Decimal = 0D
        Dim totalValorDocumentosNaoAtribuido As Decimal
        Dim totalValorDocumentosDesconto As Decimal


        ' Sets the starting pool of unassigned money from the customer credit, the documents'
        ' unassigned value and the payment value, all held in form fields. For example, 50 + 20 +
        ' 100 gives 170, and each row then takes its share from this pool.
        totalValorDocumentosNaoAtribuido = _clienteCredito + _documentosValorNaoAtribuido + _pagamentoValor


        totalValorDocumentosDesconto = 0
        ' The comparison is by control name, so any control other than the grid skips validation
        ' and falls through to Return True.
        If control.Name = Me.DgvPagamentoDocumentos.Name Then


            For Each row As DataGridViewRow In Me.DgvPagamentoDocumentos.Rows
                ' Resets to 0 for each row, so a failed read cannot carry over the previous row's
                ' type.
                Dim rowTipoDocumento As Integer = 0

                Try
                    ' A DBNull or non-numeric cell value makes CType throw, and the catch reports
                    ' it. A cell holding Nothing converts to 0 without an error.
                    rowTipoDocumento = CType(row.Cells("Tipo_Doc").Value, Integer)
                Catch ex As Exception
                    ' Every failure path below follows this pattern: it logs the user, date, time
                    ' and form title with an ERRO tag and the message, then shows the same message
                    ' and returns at once. Later rows are not checked.
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao obter tipo de documento da linha!")
                    BrirobexComponents.MessageBox.Show("Erro ao obter tipo de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End Try

                ' must be the same variable type, otherwise Compare does not work right
                Dim rowTipoDocumentoType As DocumentoCbTable.TipoDocumento

                Try
                    ' Converting an integer to an enum accepts values with no named member. Such a
                    ' type is later handled like any document that is not a customer credit note.
                    rowTipoDocumentoType = CType(rowTipoDocumento, DocumentoCbTable.TipoDocumento)
                Catch ex As Exception
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao obter tipo válido (#2) de documento da linha!")
                    BrirobexComponents.MessageBox.Show("Erro ao obter tipo válido (#2) de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End Try

                ' These amounts are declared inside the loop, so each row starts from zero.
                Dim rowGrandTotal As Decimal = 0
                Dim rowValorPendete As Decimal = 0
                Dim rowValorPagar As Decimal = 0
                Dim rowValorDesconto As Decimal = 0
                Dim rowTotaDocumentosPagamento As Decimal = 0

                Try
                    ' GrandTotal is the document's full value and is the upper limit for the
                    ' pending amount checked below.
                    rowGrandTotal = CType(row.Cells("GrandTotal").Value, Decimal)
                Catch ex As Exception
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao obter valor de documento da linha!")
                    BrirobexComponents.MessageBox.Show("Erro ao obter valor de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End Try

                If Not IsNumeric(rowGrandTotal) Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao obter valor de documento da linha!")
                    BrirobexComponents.MessageBox.Show("Erro ao obter valor de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If


                Try
                    rowValorPendete = CType(row.Cells("VPendente").Value, Decimal)

                Catch ex As Exception
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao obter valor pendente de documento da linha!")
                    BrirobexComponents.MessageBox.Show("Erro ao obter valor pendente de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End Try

                If Not IsNumeric(rowValorPendete) Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao obter valor pendente de documento da linha!")
                    BrirobexComponents.MessageBox.Show("Erro ao obter valor pendente de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

                ' A negative pending amount is allowed only for customer credit notes. Every other
                ' document type must owe zero or more.
                If (rowValorPendete < 0) And (rowTipoDocumentoType <> DocumentoCbTable.TipoDocumento.NotaCreditoCliente) Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao obter valor pendente válido de documento da linha!")
                    BrirobexComponents.MessageBox.Show("Erro ao obter valor pendente válido de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If


                ' Except for credit notes, the pending amount cannot exceed the document total.
                ' For example, GrandTotal 100 with VPendente 120 is rejected, while VPendente 100
                ' passes.
                If ((rowTipoDocumentoType <> DocumentoCbTable.TipoDocumento.NotaCreditoCliente) AndAlso (rowValorPendete > rowGrandTotal)) Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Valor pendente superior a valor de documento da linha!")
                    BrirobexComponents.MessageBox.Show("Erro: Valor pendente superior a valor de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If


                Try
                    ' VPagar holds the part of the pending amount that still remains to be paid
                    ' after this allocation.
                    rowValorPagar = CType(row.Cells("VPagar").Value, Decimal)
                Catch ex As Exception
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao obter valor a pagar de documento da linha!")
                    BrirobexComponents.MessageBox.Show("Erro ao obter valor a pagar de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End Try

                If Not IsNumeric(rowValorPagar) Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao obter valor a pagar de documento da linha!")
                    BrirobexComponents.MessageBox.Show("Erro ao obter valor a pagar de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If


                ' Like the pending amount, the amount to pay may be negative only on a credit note
                ' row.
                If (rowValorPagar < 0) And (rowTipoDocumentoType <> DocumentoCbTable.TipoDocumento.NotaCreditoCliente) Then

                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao obter valor a pagar válido de documento da linha!")
                    BrirobexComponents.MessageBox.Show("Erro ao obter valor a pagar válido de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

                Try
                    rowValorDesconto = CType(row.Cells("VDesconto").Value, Decimal)
                Catch ex As Exception
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao obter desconto de documento da linha!")
                    BrirobexComponents.MessageBox.Show("Erro ao obter desconto de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End Try

                If Not IsNumeric(rowValorDesconto) Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao obter desconto de documento da linha!")
                    BrirobexComponents.MessageBox.Show("Erro ao obter desconto de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If


                ' Discounts must be zero or more for every document type, credit notes included.
                If (rowValorDesconto < 0) Then

                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao obter desconto válido de documento da linha!")
                    BrirobexComponents.MessageBox.Show("Erro ao obter desconto válido de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

                Try
                    ' The Pagamento cell holds the part of this payment allocated to the row.
                    rowTotaDocumentosPagamento = CType(row.Cells("Pagamento").Value, Decimal)
                Catch ex As Exception
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao obter pagamento de documento da linha!")
                    BrirobexComponents.MessageBox.Show("Erro ao obter pagamento de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End Try

                If Not IsNumeric(rowTotaDocumentosPagamento) Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao obter pagamento de documento da linha!")
                    BrirobexComponents.MessageBox.Show("Erro ao obter pagamento de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

                ' A negative allocation is accepted only on credit note rows, where it uses up the
                ' credit.
                If (rowTotaDocumentosPagamento < 0) And (rowTipoDocumentoType <> DocumentoCbTable.TipoDocumento.NotaCreditoCliente) Then

                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao obter pagamento válido de documento da linha!")
                    BrirobexComponents.MessageBox.Show("Erro ao obter pagamento válido de documento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

                ' Each row's pending amount must split exactly into amount to pay plus discount
                ' plus payment, using exact Decimal equality. For example, VPendente 100 passes
                ' with 60 + 10 + 30 but fails with 60 + 10 + 25.
                If (rowValorPendete <> (rowValorPagar + rowValorDesconto + rowTotaDocumentosPagamento)) Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao validar valores introduzidos nos documentos a pagamento!")
                    BrirobexComponents.MessageBox.Show("Erro ao validar valores introduzidos nos documentos a pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

                ' Credit notes add nothing to the assigned total. Only other documents add their
                ' Pagamento value.
                totalValorDocumentosAtribuidos = totalValorDocumentosAtribuidos + If(rowTipoDocumentoType = DocumentoCbTable.TipoDocumento.NotaCreditoCliente, 0D, rowTotaDocumentosPagamento)
                ' Takes each row's share from the unassigned pool. An ordinary document subtracts
                ' its payment, so pool 170 with Pagamento 30 leaves 140. For a credit note,
                ' subtracting -1 * (pending - payment) amounts to adding pending - payment. With
                ' VPendente -40 and Pagamento -10, the pool goes from 140 to 140 + (-30) = 110.
                totalValorDocumentosNaoAtribuido = totalValorDocumentosNaoAtribuido - If(rowTipoDocumentoType = DocumentoCbTable.TipoDocumento.NotaCreditoCliente, (-1 * (rowValorPendete - rowTotaDocumentosPagamento)), rowTotaDocumentosPagamento)
                ' Discounts are summed for all rows whatever the type, to be compared with the
                ' form's discount total.
                totalValorDocumentosDesconto = totalValorDocumentosDesconto + rowValorDesconto
            Next

            ' These totals are checked only after every row has passed its own checks. Each must
            ' match its form field exactly.
            If (totalValorDocumentosAtribuidos <> _pagamentoValorAtribuido) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao validar valores introduzidos nos documentos a pagamento - Valor Atribuido!")
                BrirobexComponents.MessageBox.Show("Erro ao validar valores introduzidos nos documentos a pagamento - Valor Atribuido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            If (totalValorDocumentosNaoAtribuido <> _pagamentoValorNaoAtribuido) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao validar valores introduzidos nos documentos a pagamento - Valor Não Atribuido!")
                BrirobexComponents.MessageBox.Show("Erro ao validar valores introduzidos nos documentos a pagamento - Valor Não Atribuido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            ' The summed row discounts must equal the form's discount total.
            If (totalValorDocumentosDesconto <> _pagamentoDescontos) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao validar valores introduzidos nos documentos a pagamento - Descontos!")
                BrirobexComponents.MessageBox.Show("Erro ao validar valores introduzidos nos documentos a pagamento - Descontos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
        End If


        ' Also reached for an empty grid, but only if the three form fields already match the
        ' untouched totals: 0 assigned, 0 discount and the starting pool.
        Return True

    End Function


End Class
