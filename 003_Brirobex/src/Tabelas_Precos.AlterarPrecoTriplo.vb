' Applies a percentage change to the Preço Triplo column of every product line in the price table
' being edited whose product belongs to the selected category. The menu handler checks access and
' input, then asks for confirmation twice. It reads the matching lines with one query and then
' updates them one at a time inside a single transaction. Any bad row rolls back the whole batch.
' Log lines are held in memory and written only after the commit succeeds, so the log records only
' changes that were saved.
Imports FastReport
Imports FastReport.Utils

Imports System.Data.SqlTypes


Imports System.Data.SqlClient
Imports Brirobex.Model

Partial Public Class Tabelas_Precos
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Uses the form's ID and description boxes for the table and _parentNodeText as the category;
    ''' both must be filled before anything runs.
    ''' </summary>
    Private Sub AlterarPreçoTriploToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AlterarPreçoTriploToolStripMenuItem.Click

        ' The "C" right on the price-table form is required; without it the handler exits
        ' silently.
        If Not Funcoes_Partilhadas.SecurityAppAccess("FRM.TABELAS.TABELA_PRECOS", "C") Then
            Return
        End If

        ' A missing or non-numeric table ID ends the handler with no message.
        If IDTextBox.Text.Trim().Length = 0 Or DescricaoTextBox.Text.Trim().Length = 0 Then
            Return
        End If

        If Not IsNumeric(IDTextBox.Text.Trim()) Then
            Return
        End If

        Dim tableId As Long
        Dim tableName As String
        Dim percent As String
        Dim percentValue As Object
        Dim dumpMessage As String
        Dim processDate As Date

        Dim parameters As Dictionary(Of SqlParameter, Object)

        Dim dumpList As DataTable = Nothing

        Dim dumpString As String = String.Empty

        ' The trimmed text is converted implicitly to Long, which the numeric check above allows.
        tableId = IDTextBox.Text.Trim()
        tableName = DescricaoTextBox.Text.Trim()

        ' The first confirmation appears only when a category text is present; an empty category
        ' skips it and goes straight to the prompt.
        If _parentNodeText.Trim.Length <> 0 AndAlso _
            BrirobexComponents.MessageBox.Show( _
                "Pretende alterar o " & _
                    "Preço Triplo (%) dos artigos da tabela " & tableName & " para a categoria " & vbCrLf & _
                        _parentNodeText & "?", _
                            Application.ProductName, _
                                MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Return

        ' Cancelling the input box or leaving it blank returns an empty string, which the next
        ' check treats as a silent exit.
        percent = InputBox("Valor (-100 a 100)?", "Percentagem")

        If IsNothing(percent) OrElse percent.Trim.Length = 0 Then Return

        ' Both "." and "," become the UI culture's decimal separator, so "12.5" and "12,5" are
        ' read alike; a grouped entry such as "1.000,5" ends up with two separators and fails
        ' IsNumeric.
        percent = percent.Trim().Replace(".", _
                                            Threading.Thread.CurrentThread. _
                                            CurrentUICulture.NumberFormat.NumberDecimalSeparator). _
                                                Replace(",", _
                                                    Threading.Thread.CurrentThread. _
                                                        CurrentUICulture.NumberFormat.NumberDecimalSeparator)

        If Not IsNumeric(percent.Trim) Then Return

        ' percentValue is an Object holding a Decimal, so the comparisons and arithmetic below are
        ' late-bound.
        percentValue = CDec(percent)

        ' Zero is rejected again after rounding, because a value such as 0.004 passes here but
        ' rounds to 0.00.
        If percentValue = 0 Then Return

        ' Verificar intervalos

        If percentValue < -100 Or percentValue > 100 Then

            BrirobexComponents.MessageBox.Show("Valor fora dos parâmetros?", _
                                            Application.ProductName, _
                                            MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Return

        End If

        ' Two decimals, away from zero: 12.345 becomes 12.35 and -12.345 becomes -12.35.
        percentValue = Math.Round(percentValue, 2, MidpointRounding.AwayFromZero)
        If percentValue = 0 Then Return

        dumpMessage = "Confirma que Pretende " & If(percentValue < 0, "REDUZIR", "AUMENTAR") & _
                            " o Preço Triplo dos artigos da tabela " & tableName & " para a categoria " & vbCrLf & _
                                _parentNodeText & " em " & percentValue & "%?" & vbCrLf & _
                                    "Este procedimento é irreversível!"

        If BrirobexComponents.MessageBox.Show(dumpMessage, Application.ProductName, _
                                           MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then

            Return

        End If

        ' Server time read once; every log line of this run shares it as its ID, so one batch can
        ' be traced. A missing date becomes MinValue and stops the run.
        processDate = If(_modelContext.GetDate, Date.MinValue)

        If processDate = Date.MinValue Then

            BrirobexComponents.MessageBox.Show("Erro ao obter data do servidor!", Application.ProductName, _
                                            MessageBoxButtons.OK, MessageBoxIcon.Error)

            Return

        End If

        Dim bErr As Boolean = False

        parameters = Nothing

        dumpList = Nothing

        dumpString = String.Empty

        ' Lists each line of the chosen table whose product code is in the category, ordered by
        ' code; the description comes from the product row with the highest Activo value.
        dumpString += "SELECT" & vbNewLine
        dumpString += "    tln.ID, tln.CodProduto, (SELECT TOP 1 Descricao FROM Produtos WHERE Codigo = tln.CodProduto ORDER BY Activo DESC) AS Descricao, tln.Preco, tln.Preco_Duplo, tln.Preco_Triplo, tln.Preco_Chapa" & vbNewLine
        dumpString += "FROM TbPrecos_Ln tln" & vbNewLine
        dumpString += "LEFT OUTER JOIN TbPrecos_Cb tcb ON tln.ID_CB = tcb.ID" & vbNewLine
        dumpString += "WHERE" & vbNewLine
        dumpString += "    tcb.ID = @TableID" & vbNewLine
        dumpString += "    AND tln.CodProduto IN (SELECT Codigo FROM Produtos WHERE Categoria = @Categoria)" & vbNewLine
        dumpString += "ORDER BY" & vbNewLine
        dumpString += "    tcb.ID, tln.CodProduto" & vbNewLine

        parameters = New Dictionary(Of SqlParameter, Object)()

        parameters.Add(New SqlParameter("@TableID", SqlDbType.BigInt), tableId)
        parameters.Add(New SqlParameter("@Categoria", SqlDbType.VarChar, 50), _parentNodeText)

        ' bErr is read as a success flag: False, or a null table, counts as a read failure and is
        ' logged.
        dumpList = _modelContext.ExecuteReader(dumpString, parameters, bErr)

        If Not bErr Or IsNothing(dumpList) Then

            _modelContext.LogException(_modelContext.LastException)

            BrirobexComponents.MessageBox.Show("Erro ao ler Produtos de Categoria " & _parentNodeText & "!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

            Return

        End If

        ' An empty result ends the run before any transaction starts.
        If dumpList.Rows.Count = 0 Then

            BrirobexComponents.MessageBox.Show("Mão existem Produtos na Categoria " & _parentNodeText & "!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Return

        End If

        ' From here on, every exit path rolls back before returning, so a partial batch is never
        ' left uncommitted.
        If Not _modelContext.BeginTransaction Then

            BrirobexComponents.MessageBox.Show("Erro ao iniciar Transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

            Return

        End If

        dumpMessage = String.Empty

        Dim dumpMessage_2 As String = String.Empty

        ' Log lines are held until the commit so that a rollback leaves no log entries for unsaved
        ' prices.
        Dim pendingLogs As New List(Of String)()

        For Each row As DataRow In dumpList.Rows

            ' A missing or blank code or description aborts the whole batch instead of skipping
            ' the row.
            If IsNothing(row("CodProduto")) Then

                _modelContext.RollbackTransaction()

                BrirobexComponents.MessageBox.Show("Erro ao obter Código de Produto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

                Return

            End If

            If row("CodProduto").ToString.Trim.Length = 0 Then

                _modelContext.RollbackTransaction()

                BrirobexComponents.MessageBox.Show("Erro ao obter Código de Produto (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

                Return

            End If

            If IsNothing(row("Descricao")) Then

                _modelContext.RollbackTransaction()

                BrirobexComponents.MessageBox.Show("Erro ao obter Descrição de Produto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

                Return

            End If

            If row("Descricao").ToString.Trim.Length = 0 Then

                _modelContext.RollbackTransaction()

                BrirobexComponents.MessageBox.Show("Erro ao obter Descrição de Produto (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

                Return

            End If

            ' Rows whose triple price is null or non-numeric are skipped and keep their value.
            If Not IsNumeric(row("Preco_Triplo")) Then Continue For

            Dim productCode As String = row("CodProduto")
            Dim productDescription As String = row("Descricao")
            Dim productPrice As Decimal = row("Preco_Triplo")

            Dim diffReduce As Decimal = 0
            Dim diffIncrease As Decimal = 0
            Dim newPrice As Decimal = 0

            ' A negative stored price aborts the batch; a zero price is skipped, since any
            ' percentage of zero stays zero.
            If productPrice < 0 Then

                _modelContext.RollbackTransaction()

                BrirobexComponents.MessageBox.Show("Erro: o Preço Triplo do produto " & productCode & " - " & productDescription & " é inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

                Return

            ElseIf productPrice = 0 Then
                Continue For
            End If

            ' The sign decides the direction; only one of diffReduce or diffIncrease becomes
            ' non-zero.
            If percentValue < 0 Then
                diffReduce = Math.Abs(percentValue)
            ElseIf percentValue > 0 Then
                diffIncrease = Math.Abs(percentValue)
            End If

            If diffReduce > 0 Then

                ' Example: 10.00 with -12.5 gives 10.00 - 1.25 = 8.75; at -100 the price becomes
                ' 0.
                newPrice = productPrice - (productPrice * diffReduce) / 100

            ElseIf diffIncrease > 0 Then

                ' Example: 9.99 with +12.5 gives 9.99 + 1.24875 = 11.23875, rounded below to
                ' 11.24.
                newPrice = productPrice + (productPrice * diffIncrease) / 100

            End If

            newPrice = Math.Round(newPrice, 2, MidpointRounding.AwayFromZero)

            If newPrice < 0 Then

                _modelContext.RollbackTransaction()

                BrirobexComponents.MessageBox.Show("Erro: o Preço Triplo do produto " & productCode & " - " & productDescription & " é inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

                Return

            End If

            ' The row is matched by table and product code rather than by line ID, so the count
            ' check below catches duplicate codes within the table.
            dumpString = "UPDATE TbPrecos_Ln SET Preco_Triplo = @Preco_Triplo WHERE Id_CB = @TableID AND CodProduto = @productCode"

            parameters = New Dictionary(Of SqlParameter, Object)()

            parameters.Add(New SqlParameter("@TableID", SqlDbType.BigInt), tableId)
            parameters.Add(New SqlParameter("@ProductCode", SqlDbType.VarChar, 50), productCode)
            parameters.Add(New SqlParameter("@Preco_Triplo", SqlDbType.Decimal), newPrice)

            ' The decimal parameter is sent with precision 18 and scale 3, which holds the
            ' two-decimal result exactly.
            parameters.Last.Key.Precision = CByte(18)
            parameters.Last.Key.Scale = CByte(3)

            bErr = False

            ' bErr is reset before each call because it reports success only for this statement.
            Dim nUpdated As Long = _modelContext.ExecuteNonQuery(dumpString, parameters, bErr)

            If Not bErr Then

                _modelContext.RollbackTransaction()

                _modelContext.LogException(_modelContext.LastException)

                BrirobexComponents.MessageBox.Show("Erro ao atualizar o Preço Triplo do produto " & productCode & " - " & productDescription & "!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

                Return

            End If

            ' Zero rows or more than one row for the code rolls back the whole batch.
            If nUpdated <> 1 Then

                _modelContext.RollbackTransaction()

                BrirobexComponents.MessageBox.Show("Erro ao atualizar o preço do produto " & productCode & " - " & productDescription & " (!=1)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

                Return

            End If

            ' Records the old value, the sign and size of the change, the new value and the user
            ' from the main form, keyed by the run's server timestamp.
            dumpMessage_2 = "Alteração de Preço Triplo: ID=" & processDate.ToString("yyyyMMddHHmmss") & " => " & _
                                productCode & " - " & productDescription & " => [" & row("Preco_Triplo") & "] " & If(percentValue < 0, "-", "+") & " [" & Math.Abs(percentValue) & " %]" & " = " & "[" & newPrice & "]" & " por {" & Principal.lblUser.Text & "}"

            pendingLogs.Add(dumpMessage_2)

            dumpMessage += dumpMessage_2 & vbNewLine

        Next

        ' A failed commit is followed by an explicit rollback, and none of the pending log lines
        ' are written.
        If Not _modelContext.CommitTransaction Then

            _modelContext.RollbackTransaction()

            BrirobexComponents.MessageBox.Show("Erro ao submeter Transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Return
        End If

        ' Logs are written only after a successful commit, one entry per updated product.
        For Each logLine As String In pendingLogs
            Funcoes_Partilhadas.Escreve_Log(logLine)
        Next

        ' The summary lists the same lines that were logged; it is empty if every row was skipped.
        BrirobexComponents.MessageBox.Show(dumpMessage, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub
End Class
