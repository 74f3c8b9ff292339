' Applies a percentage increase or reduction to the base price of each line of the selected price
' table whose product belongs to the selected category. The menu handler checks access and the
' form fields, asks twice for confirmation and reads a percentage, then loads the matching lines
' and updates their Preco inside one transaction through _modelContext. The first invalid row or
' failed update rolls everything back and ends the run. Log lines are buffered and written with
' Escreve_Log only after the commit succeeds, and all changes are then shown in one summary box.
Imports Brirobex.Model
Imports System.Data.SqlClient

Partial Public Class Tabelas_Precos
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub AlterarPreçoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AlterarPreçoToolStripMenuItem.Click

        ' Access for this form and right "C" is checked before anything else, so a user without it
        ' gets no prompts at all.
        If Not SecurityAppAccess("FRM.TABELAS.TABELA_PRECOS", "C") Then
            Return
        End If

        If IDTextBox.Text.Trim.Length = 0 Or DescricaoTextBox.Text.Trim.Length = 0 Then
            Return
        End If

        ' The numeric check must come first because the next line converts the text to Long
        ' implicitly, which would throw on non-numeric input.
        If Not IsNumeric(IDTextBox.Text.Trim) Then
            Return
        End If

        Dim TableID As Long = IDTextBox.Text.Trim
        Dim TableDescription As String = DescricaoTextBox.Text.Trim

        ' The category name in _parentNodeText is the filter matched against Produtos.Categoria,
        ' so without it there is nothing to update.
        If _parentNodeText.Trim.Length = 0 Then
            Return
        End If

        If BrirobexComponents.MessageBox.Show("Pretende alterar o Preço (%) dos artigos da tabela " & TableDescription & " para a categoria " & vbNewLine & _parentNodeText & "?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
            Return
        End If

        ' InputBox returns an empty string when cancelled, so cancelling ends the run through the
        ' blank check below.
        Dim rpPercent As String = InputBox("Valor (-100 a 100)?", "Percentagem", "")
        If IsNothing(rpPercent) Then
            Return
        End If

        If rpPercent.Trim.Length = 0 Then
            Return
        End If

        ' Both dot and comma become the UI culture's decimal separator, so "12.5" and "12,5" are
        ' each read as 12.5.
        rpPercent = rpPercent.Trim.Replace(".", System.Threading.Thread.CurrentThread.CurrentUICulture.NumberFormat.NumberDecimalSeparator).Replace(",", System.Threading.Thread.CurrentThread.CurrentUICulture.NumberFormat.NumberDecimalSeparator)
        If Not IsNumeric(rpPercent.Trim) Then
            Return
        End If

        Dim newPriceDifferencePercent As Object = CDec(rpPercent)

        If newPriceDifferencePercent = 0 Then
            Return
        End If

        ' The range check runs before rounding, so 100.004 is rejected even though it would round
        ' to 100.
        If newPriceDifferencePercent < -100 Or newPriceDifferencePercent > 100 Then
            BrirobexComponents.MessageBox.Show("Valor fora dos parâmetros?", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        ' Rounding to two decimals can yield zero, e.g. 0.004 becomes 0.00, and the run then stops
        ' without changes.
        newPriceDifferencePercent = Math.Round(newPriceDifferencePercent, 2, MidpointRounding.AwayFromZero)
        If newPriceDifferencePercent = 0 Then Return

        Dim msg As String = "Confirma que Pretende " & If(newPriceDifferencePercent < 0, "REDUZIR", "AUMENTAR") & " o Preço dos artigos da tabela " & TableDescription & " para a categoria " & vbNewLine & _parentNodeText & " em " & newPriceDifferencePercent & "%?" & vbNewLine & "Este procedimento é irreversível!"

        If BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
            Return
        End If

        ' The server date is taken once and used as the ID of every log entry of this run;
        ' Date.MinValue stands for failure, including a Nothing result.
        Dim TimeStamp As Date = If(_modelContext.GetDate, Date.MinValue)

        If TimeStamp = Date.MinValue Then
            BrirobexComponents.MessageBox.Show("Erro ao obter data do servidor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        Dim isError As Boolean = Nothing
        Dim parameters As Dictionary(Of SqlParameter, Object) = Nothing
        Dim rsTablePricesWholeLns As DataTable = Nothing

        Dim sqlQuery As String = String.Empty
        ' Selects the lines of table @TableID whose product code is in category @Categoria, with
        ' the description from the Produtos row ordered first by Activo DESC, ordered by product
        ' code.
        sqlQuery &= "SELECT" & vbNewLine
        sqlQuery &= "    tln.ID, tln.CodProduto, (SELECT TOP 1 Descricao FROM Produtos WHERE Codigo = tln.CodProduto ORDER BY Activo DESC) AS Descricao, tln.Preco, tln.Preco_Duplo, tln.Preco_Triplo, tln.Preco_Chapa" & vbNewLine
        sqlQuery &= "FROM TbPrecos_Ln tln" & vbNewLine
        sqlQuery &= "LEFT OUTER JOIN TbPrecos_Cb tcb ON tln.ID_CB = tcb.ID" & vbNewLine
        sqlQuery &= "WHERE" & vbNewLine
        sqlQuery &= "    tcb.ID = @TableID" & vbNewLine
        sqlQuery &= "    AND tln.CodProduto IN (SELECT Codigo FROM Produtos WHERE Categoria = @Categoria)" & vbNewLine
        sqlQuery &= "ORDER BY" & vbNewLine
        sqlQuery &= "    tcb.ID, tln.CodProduto" & vbNewLine

        parameters = New Dictionary(Of SqlParameter, Object)
        parameters.Add(New SqlParameter("@TableID", SqlDbType.BigInt), TableID)
        parameters.Add(New SqlParameter("@Categoria", SqlDbType.VarChar, 50), _parentNodeText)

        rsTablePricesWholeLns = _modelContext.ExecuteReader(sqlQuery, parameters, isError)

        ' The read is treated as failed when isError comes back False or no table is returned; the
        ' last exception is logged before the message.
        If Not isError Or IsNothing(rsTablePricesWholeLns) Then
            _modelContext.LogException(_modelContext.LastException)
            BrirobexComponents.MessageBox.Show("Erro ao ler Produtos de Categoria " & _parentNodeText & "!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        If rsTablePricesWholeLns.Rows.Count = 0 Then
            BrirobexComponents.MessageBox.Show("Mão existem Produtos na Categoria " & _parentNodeText & "!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        ' The transaction starts only after the read, so the earlier exits need no rollback.
        If Not _modelContext.BeginTransaction() Then
            BrirobexComponents.MessageBox.Show("Erro ao iniciar Transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        msg = String.Empty
        Dim LogEntry As String = String.Empty
        Dim pendingLogs As New List(Of String)()

        ' Every exit inside this loop rolls back first, so a run either updates all qualifying
        ' lines or none.
        For Each rowProducts As DataRow In rsTablePricesWholeLns.Rows

            If IsNothing(rowProducts.Item("CodProduto")) Then
                _modelContext.RollbackTransaction()
                BrirobexComponents.MessageBox.Show("Erro ao obter Código de Produto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            If rowProducts.Item("CodProduto").ToString.Trim.Length = 0 Then
                _modelContext.RollbackTransaction()
                BrirobexComponents.MessageBox.Show("Erro ao obter Código de Produto (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            If IsNothing(rowProducts.Item("Descricao")) Then
                _modelContext.RollbackTransaction()
                BrirobexComponents.MessageBox.Show("Erro ao obter Descrição de Produto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            If rowProducts.Item("Descricao").ToString.Trim.Length = 0 Then
                _modelContext.RollbackTransaction()
                BrirobexComponents.MessageBox.Show("Erro ao obter Descrição de Produto (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            ' A line whose Preco is not numeric, such as a DBNull value, is skipped silently and
            ' is neither updated nor logged.
            If IsNumeric(rowProducts.Item("Preco")) Then
                Dim productCode As String = rowProducts.Item("CodProduto")
                Dim productDescription As String = rowProducts.Item("Descricao")
                Dim currentPrice As Decimal = rowProducts.Item("Preco")
                Dim priceDifferencePercent As Decimal = 0
                Dim pricePercnetUp As Decimal = 0
                Dim adjustedPrice As Decimal = 0

                If currentPrice < 0 Then
                    _modelContext.RollbackTransaction()
                    BrirobexComponents.MessageBox.Show("Erro: o Preço do produto " & productCode & " - " & productDescription & " é inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If

                ' A zero price is left as it is and produces no log entry, since a percentage of
                ' zero changes nothing.
                If currentPrice = 0 Then
                    'NextRecord
                Else

                    ' The sign of the percentage picks the branch, and the magnitude is used.
                    ' Example: -10 on 19.99 gives 19.99 - 1.999 = 17.991, rounded to 17.99; +12.5
                    ' on 40 gives 45.00.
                    If newPriceDifferencePercent < 0 Then
                        priceDifferencePercent = Math.Abs(newPriceDifferencePercent)
                    ElseIf newPriceDifferencePercent > 0 Then
                        pricePercnetUp = Math.Abs(newPriceDifferencePercent)
                    End If

                    If priceDifferencePercent > 0 Then
                        adjustedPrice = currentPrice - (currentPrice * priceDifferencePercent) / 100
                    ElseIf pricePercnetUp > 0 Then
                        adjustedPrice = currentPrice + (currentPrice * pricePercnetUp) / 100
                    End If

                    ' Rounding away from zero to cents: 17.995 becomes 18.00.
                    adjustedPrice = Math.Round(adjustedPrice, 2, MidpointRounding.AwayFromZero)

                    ' With the percentage capped at 100 in magnitude, a -100 reduction reaches
                    ' exactly 0, which passes this check.
                    If adjustedPrice < 0 Then
                        _modelContext.RollbackTransaction()
                        BrirobexComponents.MessageBox.Show("Erro: o Preço do produto " & productCode & " - " & productDescription & " é inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return
                    End If

                    sqlQuery = "UPDATE TbPrecos_Ln SET Preco = @Preco WHERE Id_CB = @TableID AND CodProduto = @productCode"

                    parameters = New Dictionary(Of SqlParameter, Object)
                    parameters.Add(New SqlParameter("@TableID", SqlDbType.BigInt), TableID)
                    parameters.Add(New SqlParameter("@ProductCode", SqlDbType.VarChar, 50), productCode)
                    parameters.Add(New SqlParameter("@Preco", SqlDbType.Decimal), adjustedPrice)
                    ' Precision and scale are set on the @Preco parameter just added; the value
                    ' itself already has only two decimals.
                    parameters.Last.Key.Precision = 18
                    parameters.Last.Key.Scale = 3

                    isError = Nothing
                    Dim nRowsAffected As Long = _modelContext.ExecuteNonQuery(sqlQuery, parameters, isError)

                    If Not isError Then
                        _modelContext.RollbackTransaction()
                        _modelContext.LogException(_modelContext.LastException)
                        BrirobexComponents.MessageBox.Show("Erro ao atualizar o Preço do produto " & productCode & " - " & productDescription & "!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return
                    End If
                    ' Table ID plus product code must match exactly one line; zero matches or
                    ' duplicates roll back the whole run.
                    If Not (nRowsAffected = 1) Then
                        _modelContext.RollbackTransaction()
                        BrirobexComponents.MessageBox.Show("Erro ao atualizar o Preço do produto " & productCode & " - " & productDescription & " (!=1)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return
                    End If

                    ' The entry records the timestamp ID, product, old price as read, signed
                    ' percentage, new price and the user shown in Principal.lblUser.
                    LogEntry = "Alteração de Preço: ID=" & TimeStamp.ToString("yyyyMMddHHmmss") & " => " & productCode & " - " & productDescription & " => [" & rowProducts.Item("Preco") & "] " & If(newPriceDifferencePercent < 0, "-", "+") & " [" & Math.Abs(newPriceDifferencePercent) & " %]" & " = " & "[" & adjustedPrice & "] por {" & Principal.lblUser.Text & "}"
                    pendingLogs.Add(LogEntry)

                    msg &= LogEntry & vbNewLine

                End If

            End If

        Next

        ' A failed commit is followed by an explicit rollback and no log lines are written.
        If Not _modelContext.CommitTransaction() Then
            _modelContext.RollbackTransaction()
            BrirobexComponents.MessageBox.Show("Erro ao submeter Transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        ' Logs are written only here, after the commit, so rolled-back changes never appear in the
        ' log.
        For Each logLine As String In pendingLogs
            Escreve_Log(logLine)
        Next

        ' The summary lists one line per updated product; it is empty if every line was skipped
        ' for a zero or non-numeric price.
        BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

End Class
