' Raises or lowers by a percentage the double price (Preco_Duplo) of every line in the selected
' price table whose product belongs to the category held in _parentNodeText. The menu handler
' checks access, reads the table ID and description from the form, and gets a percentage between
' -100 and 100 after two confirmations. It then loads the matching lines and updates each one
' inside a single transaction through _modelContext. Any failure rolls back the whole batch. Audit
' lines are collected during the loop and written only after the commit succeeds.
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar
Imports Brirobex.Model

Partial Public Class Tabelas_Precos
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub AlterarPreçoDuploToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AlterarPreçoDuploToolStripMenuItem.Click
        ' Stops silently unless the security check passes, before any input is read.
        If Not SecurityAppAccess("FRM.TABELAS.TABELA_PRECOS", "C") Then Return
        If IDTextBox.Text.Trim.Length = 0 Or DescricaoTextBox.Text.Trim.Length = 0 Then Return
        If Not IsNumeric(IDTextBox.Text.Trim) Then Return

        Dim TableID As Long = IDTextBox.Text.Trim
        Dim TableDescription As String = DescricaoTextBox.Text.Trim

        ' _parentNodeText is the shared category name. It is used both in the prompts and as the
        ' @Categoria filter, so a blank value would match nothing useful.
        If _parentNodeText.Trim.Length = 0 Then Return

        If BrirobexComponents.MessageBox.Show("Pretende alterar o Preço Duplo (%) dos artigos da tabela " & TableDescription & " para a categoria " & vbCrLf & _parentNodeText & "?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Return

        Dim ResponseString As String = InputBox("Valor (-100 a 100)?", "Percentagem")

        If IsNothing(ResponseString) OrElse ResponseString.Trim.Length = 0 Then Return

        ' Both '.' and ',' become the UI culture's decimal separator, so "7.5" and "7,5" are read
        ' as the same value.
        ResponseString = ResponseString.Trim.Replace(".", Threading.Thread.CurrentThread.CurrentUICulture.NumberFormat.NumberDecimalSeparator).Replace(",", Threading.Thread.CurrentThread.CurrentUICulture.NumberFormat.NumberDecimalSeparator)

        If Not IsNumeric(ResponseString.Trim) Then Return

        Dim Valor = CType(ResponseString, Decimal)

        ' Zero means no change, so the run ends before any range check or database work.
        If Valor = 0 Then Return

        If Valor < -100 Or Valor > 100 Then BrirobexComponents.MessageBox.Show("Valor fora dos parâmetros?", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning) : Return
        ' Rounding to two decimals can turn a tiny input to zero, for example 0.004 becomes 0,
        ' hence the second zero check. For 5.555, the value becomes 5.56.
        Valor = Math.Round(Valor, 2, MidpointRounding.AwayFromZero)
        If Valor = 0 Then Return

        Dim Msg As String = "Confirma que Pretende " & If(Valor < 0, "REDUZIR", "AUMENTAR") & " o Preço Duplo dos artigos da tabela " & TableDescription & " para a categoria " & vbCrLf & _parentNodeText & " em " & Valor & "%?" & vbCrLf & "Este procedimento é irreversível!"
        If BrirobexComponents.MessageBox.Show(Msg, Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Return

        ' The server date comes back through If(), so a Nothing result falls back to
        ' Date.MinValue, which the next line treats as failure. This one timestamp later serves as
        ' the shared ID in every log line of the run.
        Dim CurrentDate As Date = If(_modelContext.GetDate, Date.MinValue)

        If CurrentDate = Date.MinValue Then BrirobexComponents.MessageBox.Show("Erro ao obter data do servidor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error) : Return

        Dim IsSuccess As Boolean

        Dim Parameters As Dictionary(Of SqlClient.SqlParameter, Object)
        Dim Table As DataTable = Nothing

        Dim SQL As String = String.Empty
        SQL &= "SELECT" & vbCrLf
        ' The product description is taken from the first matching Produtos row, with active
        ' products ordered first. It is used only for messages and the log.
        SQL &= "    tln.ID, tln.CodProduto, (SELECT TOP 1 Descricao FROM Produtos WHERE Codigo = tln.CodProduto ORDER BY Activo DESC) AS Descricao, tln.Preco, tln.Preco_Duplo, tln.Preco_Triplo, tln.Preco_Chapa" & vbCrLf
        SQL &= "FROM TbPrecos_Ln tln" & vbCrLf
        SQL &= "LEFT OUTER JOIN TbPrecos_Cb tcb ON tln.ID_CB = tcb.ID" & vbCrLf
        SQL &= "WHERE" & vbCrLf
        SQL &= "    tcb.ID = @TableID" & vbCrLf
        SQL &= "    AND tln.CodProduto IN (SELECT Codigo FROM Produtos WHERE Categoria = @Categoria)" & vbCrLf
        SQL &= "ORDER BY" & vbCrLf
        SQL &= "    tcb.ID, tln.CodProduto" & vbCrLf

        Parameters = New Dictionary(Of SqlClient.SqlParameter, Object)
        Parameters.Add(New SqlClient.SqlParameter("@TableID", SqlDbType.BigInt), TableID)
        Parameters.Add(New SqlClient.SqlParameter("@Categoria", SqlDbType.VarChar, 50), _parentNodeText)
        ' The call reports failure through IsSuccess. A Nothing table is treated the same way, and
        ' the stored exception is logged.
        Table = _modelContext.ExecuteReader(SQL, Parameters, IsSuccess)

        If Not IsSuccess Or IsNothing(Table) Then
            _modelContext.LogException(_modelContext.LastException)
            BrirobexComponents.MessageBox.Show("Erro ao ler Produtos de Categoria " & _parentNodeText & "!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        If Table.Rows.Count = 0 Then BrirobexComponents.MessageBox.Show("Mão existem Produtos na Categoria " & _parentNodeText & "!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning) : Return

        ' Everything from here on runs in one transaction. Every error exit below rolls it back
        ' before returning, so no partial price change is kept.
        If Not _modelContext.BeginTransaction() Then BrirobexComponents.MessageBox.Show("Erro ao iniciar Transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error) : Return

        Msg = String.Empty
        Dim logMsg As String = String.Empty
        Dim pendingLogs As New List(Of String)()

        For Each dr As DataRow In Table.Rows
            ' A missing or empty product code or description aborts the whole batch rather than
            ' skipping the row.
            If IsNothing(dr("CodProduto")) Then _modelContext.RollbackTransaction() : BrirobexComponents.MessageBox.Show("Erro ao obter Código de Produto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error) : Return
            If dr("CodProduto").ToString.Trim.Length = 0 Then _modelContext.RollbackTransaction() : BrirobexComponents.MessageBox.Show("Erro ao obter Código de Produto (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error) : Return

            If IsNothing(dr("Descricao")) Then _modelContext.RollbackTransaction() : BrirobexComponents.MessageBox.Show("Erro ao obter Descrição de Produto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error) : Return
            If dr("Descricao").ToString.Trim.Length = 0 Then _modelContext.RollbackTransaction() : BrirobexComponents.MessageBox.Show("Erro ao obter Descrição de Produto (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error) : Return

            ' Lines whose Preco_Duplo is not numeric, such as a database null, are skipped without
            ' an update, log line or message.
            If IsNumeric(dr("Preco_Duplo")) Then
                Dim CodigoProduto As String = CType(dr("CodProduto"), String)
                Dim descricaoProduto As String = CType(dr("Descricao"), String)
                Dim precoDuplo As Decimal = CType(dr("Preco_Duplo"), Decimal)
                Dim percentagemReducao As Decimal = 0.000
                Dim percentagemAumento As Decimal = 0.000
                Dim novoPreco As Decimal = 0.000

                ' An existing negative price is treated as corrupt data, and the entire batch is
                ' cancelled.
                If precoDuplo < 0.000 Then
                    _modelContext.RollbackTransaction()
                    BrirobexComponents.MessageBox.Show("Erro: o Preço Duplo do produto " & CodigoProduto & " - " & descricaoProduto & " é inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If

                ' A zero price is left untouched, since any percentage of zero is still zero, and
                ' it produces no log entry.
                If precoDuplo <> 0.000 Then
                    If Valor < 0 Then
                        percentagemReducao = Math.Abs(Valor)
                    ElseIf Valor > 0 Then
                        percentagemAumento = Math.Abs(Valor)
                    End If

                    ' Only one of the two percentages is non-zero because Valor is non-zero and
                    ' signed. With a price of 12.50 and Valor of -10, the result is 12.50 - 1.25 =
                    ' 11.25. With Valor of 10, it is 13.75.
                    If percentagemReducao > 0.000 Then
                        novoPreco = precoDuplo - ((precoDuplo * percentagemReducao) / 100)
                    ElseIf percentagemAumento > 0.000 Then
                        novoPreco = precoDuplo + ((precoDuplo * percentagemAumento) / 100)
                    End If

                    novoPreco = Math.Round(novoPreco, 2, MidpointRounding.AwayFromZero)

                    ' Because Valor is limited to -100 through 100, a reduction can reach at most
                    ' 0. This check is a final guard before writing.
                    If novoPreco < 0.000 Then
                        _modelContext.RollbackTransaction()
                        BrirobexComponents.MessageBox.Show("Erro: o Preço Duplo do produto " & CodigoProduto & " - " & descricaoProduto & " é inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return
                    End If

                    ' The update targets the row by table and product code, not by the line ID
                    ' that was read.
                    SQL = "UPDATE TbPrecos_Ln SET Preco_Duplo = @Preco_Duplo WHERE Id_CB = @TableID AND CodProduto = @productCode"
                    Parameters = New Dictionary(Of SqlClient.SqlParameter, Object)
                    Parameters.Add(New SqlClient.SqlParameter("@TableID", SqlDbType.BigInt), TableID)
                    Parameters.Add(New SqlClient.SqlParameter("@ProductCode", SqlDbType.VarChar, 50), CodigoProduto)
                    Parameters.Add(New SqlClient.SqlParameter("@Preco_Duplo", SqlDbType.Decimal), novoPreco)
                    ' The decimal parameter is given precision 18 and scale 3 so the value is sent
                    ' with a fixed type.
                    Parameters.Last.Key.Precision = 18
                    Parameters.Last.Key.Scale = 3
                    IsSuccess = False

                    Dim rowsAffected As Long = _modelContext.ExecuteNonQuery(SQL, Parameters, IsSuccess)

                    If Not IsSuccess Then
                        _modelContext.RollbackTransaction()
                        _modelContext.LogException(_modelContext.LastException)
                        BrirobexComponents.MessageBox.Show("Erro ao atualizar o Preço Duplo do produto " & CodigoProduto & " - " & descricaoProduto & "!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return
                    End If

                    ' Exactly one row must change. A product code that appears more than once in
                    ' the same table, or is no longer present, cancels the whole batch.
                    If rowsAffected <> 1 Then
                        _modelContext.RollbackTransaction()
                        BrirobexComponents.MessageBox.Show("Erro ao atualizar o preço do produto " & CodigoProduto & " - " & descricaoProduto & " (!=1)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return
                    End If

                    ' Each entry records the batch timestamp ID, the product, the old value, the
                    ' signed percentage, the new value and the user name shown on the main form.
                    logMsg = "Alteração de Preço Duplo: ID=" & CurrentDate.ToString("yyyyMMddHHmmss") & " => " & CodigoProduto & " - " & descricaoProduto & " => [" & dr("Preco_Duplo") & "] " & If(Valor < 0, "-", "+") & " [" & Math.Abs(Valor) & " %]" & " = " & "[" & novoPreco & "] por {" & Principal.lblUser.Text & "}"
                    ' Log lines are held back here so that nothing is logged for changes that a
                    ' later failure rolls back.
                    pendingLogs.Add(logMsg)

                    Msg &= logMsg & vbCrLf
                End If
            End If
        Next

        ' If the commit fails, a rollback is still attempted and no log lines are written.
        If Not _modelContext.CommitTransaction() Then
            _modelContext.RollbackTransaction()
            BrirobexComponents.MessageBox.Show("Erro ao submeter Transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        ' This loop is reached only after a successful commit, so every logged line matches a
        ' stored change.
        For Each logLine As String In pendingLogs
            Escreve_Log(logLine)
        Next

        ' The summary lists the changed products. If every line was skipped, the transaction still
        ' commits, and the message is empty.
        BrirobexComponents.MessageBox.Show(Msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Class
