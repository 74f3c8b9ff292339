' Queries suppliers and automatic supplier payments through the shared _modelContext, and cancels
' a selected payment. Each loader builds parameterised SQL, taking parameter types and sizes from
' the table classes' metadata. It runs the query with ExecuteReader and, on failure, logs
' LastException and returns Nothing. RemoveFormData relies on _pagamentoAutoFornCb and
' _pagamentoAutoFornLnList being loaded already. In one transaction it restores every paid
' document, then marks the payment with status "A", and commits only if every save succeeded.
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar
Imports Brirobex.Model

Partial Public Class Pagamentos_Automaticos_FornecedoresNew
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Context"
#End Region

#Region "RefreshPage"
    ''' <summary>
    ''' The same text is bound to both parameters, so a supplier matches when either Codigo_Manual
    ''' or Nome contains it. Rows come back ordered by Codigo. Callers must handle a Nothing result.
    ''' </summary>
    Private Function LoadFornecedores(ByVal text As String) As DataTable
        Dim fields As New Dictionary(Of SqlParameter, Object)
        Dim loaded As Boolean
        Dim fornecedoresTable As New FornecedoresTable(_modelContext, Nothing, Nothing)
        ' Init runs before TableName, GetDBType and TableFieldTextSizes are read below.
        fornecedoresTable.Init()
        Dim sql = "SELECT Codigo, Codigo_Manual, Nome FROM " & fornecedoresTable.TableName & " WHERE Codigo_Manual LIKE '%' + @Codigo_Manual + '%' OR Nome LIKE '%' + @Nome + '%' ORDER BY Codigo ASC"
        fields.Add(New SqlParameter("@Codigo_Manual", fornecedoresTable.GetDBType(fornecedoresTable.GetPropertyType("Codigo_Manual")), fornecedoresTable.TableFieldTextSizes("Codigo_Manual")), text)
        fields.Add(New SqlParameter("@Nome", fornecedoresTable.GetDBType(fornecedoresTable.GetPropertyType("Nome")), fornecedoresTable.TableFieldTextSizes("Nome")), text)
        ' ExecuteReader reports success through the ByRef loaded flag rather than by throwing.
        Dim result = _modelContext.ExecuteReader(sql, fields, loaded)
        If loaded Then
            Return result
        Else
            _modelContext.LogException(_modelContext.LastException)
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Returns the supplier only when Refresh finds it and both Codigo_Manual and Nome hold
    ''' non-blank text. For example, a Nome of "   " trims to length 0 and yields Nothing, the same
    ''' result as a missing row.
    ''' </summary>
    Private Function LoadFornecedor(ByVal id As Long) As FornecedoresTable
        Dim documentoCb As New FornecedoresTable(_modelContext, id, Nothing)
        If (documentoCb.Refresh() = False) Then
            Return Nothing
        End If
        ' The IsNothing checks must come before each Trim, since Trim on Nothing would raise a
        ' NullReferenceException.
        If IsNothing(documentoCb.Codigo_Manual) Then
            Return Nothing
        End If
        If documentoCb.Codigo_Manual.Trim().Length = 0 Then
            Return Nothing
        End If
        If IsNothing(documentoCb.Nome) Then
            Return Nothing
        End If
        If documentoCb.Nome.Trim().Length = 0 Then
            Return Nothing
        End If
        Return documentoCb
    End Function

    ''' <summary>
    ''' The year and month filters are optional. A month of Nothing or 0 leaves the month out of the
    ''' SQL. Results come newest first by Codigo_Auto.
    ''' </summary>
    Private Function LoadPagamentos(ByVal text As String, Optional ByVal year As Integer? = Nothing, Optional ByVal month As Integer? = Nothing) As DataTable
        Dim fields As New Dictionary(Of SqlParameter, Object)
        Dim loaded As Boolean
        Dim fornecedoresTable As New FornecedoresTable(_modelContext, Nothing, Nothing)
        Dim pagamentoAutoFornCbTable As New PagamentoAutoFornCbTable(_modelContext, Nothing, Nothing)
        fornecedoresTable.Init()
        pagamentoAutoFornCbTable.Init()
        ' The inner query casts Cod_Fornecedor to INT and derives a one-letter Tipo from the first
        ' flag set, in this order: Numerario N, Cheque C, Transferencia T, Letras L, Debito D,
        ' ENCCONTAS E, PgPConta P, Multibanco M, otherwise O. A row with both Cheque and
        ' Multibanco set gets 'C'. "WHERE 1 = 1" lets the month clause always begin with AND, so a
        ' month filter also works without a year.
        Dim sql = "SELECT p.Codigo," & _
                                    " p.Tipo," & _
                                    " p.Cod_Fornecedor AS Cod_Fornecedor," & _
                                    " p.Nome_Fornecedor," & _
                                    " p.Data_Emissao," & _
                                    " p.Desconto," & _
                                    " p.GrandTotal," & _
                                    " p.PaymentStatus," & _
                                    " p.Codigo_Auto" & _
                                " FROM (SELECT Codigo," & _
                                                " CAST(Cod_Fornecedor AS INT) AS Cod_Fornecedor," & _
                                                " Nome_Fornecedor," & _
                                                " Data_Emissao," & _
                                                " Desconto," & _
                                                " GrandTotal," & _
                                                " PaymentStatus," & _
                                                " Codigo_Auto," & _
                                               " CASE WHEN Numerario = 1 THEN 'N'" & _
                                                " Else" & _
                                                " Case When Cheque = 1" & _
                                                " Then 'C'" & _
                                                " ELSE" & _
                                                " CASE WHEN Transferencia = 1 THEN 'T'" & _
                                                " ELSE" & _
                                                " CASE WHEN Letras = 1 THEN 'L'" & _
                                                " ELSE" & _
                                                " CASE WHEN Debito = 1 THEN 'D'" & _
                                                " ELSE" & _
                                                " CASE WHEN ENCCONTAS = 1 THEN 'E'" & _
                                                " ELSE" & _
                                                " CASE WHEN PgPConta = 1 THEN 'P'" & _
                                                " ELSE" & _
                                                " CASE WHEN Multibanco = 1 THEN 'M'" & _
                                                " ELSE 'O'" & _
                                                " END" & _
                                                " END" & _
                                                " END" & _
                                                " END" & _
                                                " END" & _
                                                " END" & _
                                                " END" & _
                                                " END AS 'Tipo'" & _
                                        " FROM " & _
                                        pagamentoAutoFornCbTable.TableName & _
        If(year Is Nothing, " WHERE 1 = 1", " WHERE YEAR(Data_Emissao) = @Data_Emissao_Year") & _
        If(month Is Nothing OrElse month = 0, "", " AND MONTH(Data_Emissao) = @Data_Emissao_Month") & _
                                   ") p" & _
                                   " LEFT OUTER JOIN fornecedores c" & _
                                   " ON p.Cod_Fornecedor = c.Codigo_Manual" & _
                                   " WHERE (p.Codigo LIKE '%' + @Codigo + '%' OR p.Nome_Fornecedor LIKE '%' + @Nome_Fornecedor + '%')" & _
                                   " ORDER BY p.Codigo_Auto DESC"
        ' The search text matches either the payment Codigo or the supplier name held on the
        ' payment row.
        fields.Add(New SqlParameter("@Codigo", pagamentoAutoFornCbTable.GetDBType(pagamentoAutoFornCbTable.GetPropertyType("Codigo")), pagamentoAutoFornCbTable.TableFieldTextSizes("Codigo")), text)
        fields.Add(New SqlParameter("@Nome_Fornecedor", pagamentoAutoFornCbTable.GetDBType(pagamentoAutoFornCbTable.GetPropertyType("Nome_Fornecedor")), pagamentoAutoFornCbTable.TableFieldTextSizes("Nome_Fornecedor")), text)
        ' The year and month parameters are added only when a value is given, matching the
        ' conditional clauses built into the SQL above.
        If (Not IsNothing(year)) Then
            fields.Add(New SqlParameter("@Data_Emissao_Year", SqlDbType.Int), year)
        End If
        If (Not IsNothing(month)) Then
            fields.Add(New SqlParameter("@Data_Emissao_Month", SqlDbType.Int), month)
        End If
        Dim result = _modelContext.ExecuteReader(sql, fields, loaded)
        If loaded Then
            Return result
        Else
            _modelContext.LogException(_modelContext.LastException)
            Return Nothing
        End If
    End Function
#End Region

#Region "RemoveForm"
    ''' <summary>
    ''' Cancels the loaded payment. It first asks for confirmation and a security code through
    ''' OptionPWD, and any answer other than Yes or OK stops it with nothing changed.
    ''' </summary>
    Private Sub RemoveFormData()
        If (IsNothing(_pagamentoAutoFornCb)) Then
            BrirobexComponents.MessageBox.Show("Não existe pagamento para anular!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If
        Dim dialogAnullPagamento As DialogResult = BrirobexComponents.MessageBox.Show("Deseja anular o pagamento seleccionado?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If (dialogAnullPagamento <> Windows.Forms.DialogResult.Yes) Then
            Return
        End If
        Dim optPwdForm As New OptionPWD("DeleteDoc", "Digite o código de segurança :")
        Dim selectedOptionAnullPagamento As DialogResult = optPwdForm.ShowDialog()
        If (selectedOptionAnullPagamento <> Windows.Forms.DialogResult.OK) Then
            Return
        End If
        ' The toolbar stays disabled while the cancellation runs. The Finally block re-enables it
        ' on every exit, including the early Returns.
        Me.TstPagamentos.Enabled = False
        Try
        ' If no transaction can be started, the method leaves before any document is touched.
        Dim transactionStarted = BeginTransaction()
        If (transactionStarted = False) Then
            Return
        End If

        ' The payment code is captured up front for the success log entry.
        Dim anulledCodigo As String = _pagamentoAutoFornCb.EntityId2

        ' GET AND UPDATE PENDENTE
        For Each pagamentoAutoLn In _pagamentoAutoFornLnList.Values
            ' GET CB
            Dim documentoCb As New DocumentoCbTable(_modelContext, Nothing, pagamentoAutoLn.Cod_Recibo)
            ' Each line's Cod_Recibo identifies the paid document. A failed Refresh rolls back the
            ' whole transaction, which also undoes documents already updated earlier in this loop.
            Dim documentoCbFetched = documentoCb.Refresh()
            If (documentoCbFetched = False) Then
                RollbackTransaction()
                Escreve_Log( _
                            Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO" & " - " & "Erro ao ler documento pago!" _
                            )
                BrirobexComponents.MessageBox.Show("Erro ao ler documento pago!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If
            ' CLEAR CB PAID INFO
            documentoCb.CodPagamento = Nothing
            documentoCb.DataPago = Nothing
            documentoCb.PagoPor = Nothing
            ' The amount paid and the discount are both added back as absolute values, so sign
            ' conventions on the line don't matter. For example, VPendente 0 with VPago -100 and
            ' VDesconto 5 becomes 105.
            documentoCb.VPendente = documentoCb.VPendente + Math.Abs(CDec(pagamentoAutoLn.VPago)) + Math.Abs(CDec(pagamentoAutoLn.VDesconto))
            documentoCb.Liquidado = False
            ' UPDATE CB TABLE
            Dim updateCb = documentoCb.Save(New String() {"CodPagamento", "DataPago", "PagoPor", "VPendente", "Liquidado"})
            If (updateCb = False) Then
                RollbackTransaction()
                Escreve_Log( _
                            Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO" & " - " & "Erro ao atualizar documento pago!" _
                            )
                BrirobexComponents.MessageBox.Show("Erro ao atualizar documento pago!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If
        Next
        ' UPDATE PAGAMENTO CB TABLE
        _pagamentoAutoFornCb.PaymentStatus = "A"
        _pagamentoAutoFornCb.PaymentStatusDate = Me._pagamentoAutoFornCb.GetDate()
        _pagamentoAutoFornCb.PaymentStatusReason = Nothing
        _pagamentoAutoFornCb.PaymentStatusSourceID = Principal.lblUser.Text
        Dim updateFaturaCb = _pagamentoAutoFornCb.Save(New String() {"PaymentStatus", "PaymentStatusDate", "PaymentStatusReason", "PaymentStatusSourceID"})
        ' Only the on-screen message differs from the document failure above; the log text is the
        ' same.
        If (updateFaturaCb = False) Then
            RollbackTransaction()
            Escreve_Log( _
                        Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO" & " - " & "Erro ao atualizar documento pago!" _
                        )
            BrirobexComponents.MessageBox.Show("Erro ao atualizar estado do pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If
        ' The success log, the confirmation message and the return to Master mode happen only when
        ' the commit succeeds. A failed commit falls through silently to Finally.
        Dim commitTransacion = CommitTransaction()
        If (commitTransacion = True) Then
            Escreve_Log( _
                        Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ANULADO" & " - " & "Pagamento " & anulledCodigo & " Anulado!" _
                        )
            BrirobexComponents.MessageBox.Show("Pagamento Anulado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ChangeFormMode(FormModeEnum.Master, Nothing)
            Me.TstPagamentos.Enabled = True
        End If
        Finally
            ' Runs on every path out of the Try, so the toolbar is never left disabled.
            Me.TstPagamentos.Enabled = True
        End Try
    End Sub
#End Region

End Class
