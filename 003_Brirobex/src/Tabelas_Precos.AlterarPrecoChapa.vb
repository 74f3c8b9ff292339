' Lets a user raise or lower the Preço Chapa of every product in the current price table that
' belongs to the selected category, by a percentage between -100 and 100. The handler checks
' permission and input, asks for confirmation twice, reads the affected lines through
' _modelContext and then updates them one by one inside a single transaction. Any bad row or
' failed update rolls the whole batch back. Log lines are kept in memory and written only after a
' successful commit, then shown as a summary. The other handlers close the shared context when the
' form closes and run a licence check on two toolbar buttons.
Partial Public Class Tabelas_Precos
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub AlterarPreçoChapaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AlterarPreçoChapaToolStripMenuItem.Click

        ' If the permission check fails, the handler stops without showing any message.
        If Not SecurityAppAccess("FRM.TABELAS.TABELA_PRECOS", "C") Then Exit Sub

        If Me.IDTextBox.Text.Trim.Length = 0 Or Me.DescricaoTextBox.Text.Trim.Length = 0 Then Exit Sub
        If Not IsNumeric(Me.IDTextBox.Text.Trim) Then Exit Sub

        ' This implicit string-to-Int64 conversion is only reached after the IsNumeric check
        ' above.
        Dim tableID As Int64 = Me.IDTextBox.Text.Trim
        Dim tableName As String = Me.DescricaoTextBox.Text.Trim

        ' _parentNodeText is the category name. It is used both in the prompts and as the
        ' @Categoria filter, so an empty value stops the handler.
        If _parentNodeText.Trim.Length = 0 Then Exit Sub

        ' Confirma
        If BrirobexComponents.MessageBox.Show("Pretende alterar o Preço Chapa (%) dos artigos da tabela " & tableName & " para a categoria " & vbCrLf & _parentNodeText & "?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
        Dim strValPrTo As String = InputBox("Valor (-100 a 100)?", "Percentagem")
        If IsNothing(strValPrTo) Then Exit Sub
        If strValPrTo.Trim.Length = 0 Then Exit Sub

        ' Formata
        strValPrTo = strValPrTo.Trim.Replace(".", System.Threading.Thread.CurrentThread.CurrentUICulture.NumberFormat.NumberDecimalSeparator).Replace(",", System.Threading.Thread.CurrentThread.CurrentUICulture.NumberFormat.NumberDecimalSeparator)
        If Not IsNumeric(strValPrTo.Trim) Then Exit Sub
        Dim valPrTo As Object = CDec(strValPrTo)
        ' A zero percentage would change nothing, so the handler stops silently.
        If valPrTo = 0 Then Exit Sub

        ' Valida Intervalo
        If valPrTo < -100 Or valPrTo > 100 Then
            BrirobexComponents.MessageBox.Show("Valor fora dos parâmetros?", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Duas casas decimais
        valPrTo = Math.Round(valPrTo, 2, MidpointRounding.AwayFromZero)
        If valPrTo = 0 Then Exit Sub

        ' Confirma
        Dim strQuestion As String = "Confirma que Pretende " & If(valPrTo < 0, "REDUZIR", "AUMENTAR") & " o Preço Chapa dos artigos da tabela " & tableName & " para a categoria " & vbCrLf & _parentNodeText & " em " & valPrTo & "%?" & vbCrLf & "Este procedimento é irreversível!"
        If BrirobexComponents.MessageBox.Show(strQuestion, Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub

        ' Obter Data de Alteracao
        Dim updateDate As Date = If(_modelContext.GetDate, Date.MinValue)
        If updateDate = Date.MinValue Then
            BrirobexComponents.MessageBox.Show("Erro ao obter data do servidor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Obtem Produtos da Tabela

        Dim success As Boolean = False

        Dim parameterValueList As Dictionary(Of System.Data.SqlClient.SqlParameter, Object) = Nothing
        Dim dtPrecos As DataTable = Nothing

        Dim sqlText As String = String.Empty
        sqlText &= "SELECT" & vbCrLf
        ' The subquery picks one description when several Produtos rows share a code, preferring
        ' the highest Activo. Because the WHERE filters on tcb.ID, the LEFT JOIN behaves like an
        ' inner join.
        sqlText &= "    tln.ID, tln.CodProduto, (SELECT TOP 1 Descricao FROM Produtos WHERE Codigo = tln.CodProduto ORDER BY Activo DESC) AS Descricao, tln.Preco, tln.Preco_Duplo, tln.Preco_Triplo, tln.Preco_Chapa" & vbCrLf
        sqlText &= "FROM TbPrecos_Ln tln" & vbCrLf
        sqlText &= "LEFT OUTER JOIN TbPrecos_Cb tcb ON tln.ID_CB = tcb.ID" & vbCrLf
        sqlText &= "WHERE" & vbCrLf
        sqlText &= "    tcb.ID = @TableID" & vbCrLf
        sqlText &= "    AND tln.CodProduto IN (SELECT Codigo FROM Produtos WHERE Categoria = @Categoria)" & vbCrLf
        sqlText &= "ORDER BY" & vbCrLf
        sqlText &= "    tcb.ID, tln.CodProduto" & vbCrLf

        parameterValueList = New Dictionary(Of SqlClient.SqlParameter, Object)
        parameterValueList.Add(New SqlClient.SqlParameter("@TableID", SqlDbType.BigInt), tableID)
        parameterValueList.Add(New SqlClient.SqlParameter("@Categoria", SqlDbType.VarChar, 50), _parentNodeText)
        ' ExecuteReader reports failure through the ByRef success flag as well as through a
        ' Nothing table, so both are checked.
        dtPrecos = _modelContext.ExecuteReader(sqlText, parameterValueList, success)
        If Not success Or IsNothing(dtPrecos) Then
            _modelContext.LogException(_modelContext.LastException)
            BrirobexComponents.MessageBox.Show("Erro ao ler Produtos de Categoria " & _parentNodeText & "!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If dtPrecos.Rows.Count = 0 Then
            BrirobexComponents.MessageBox.Show("Mão existem Produtos na Categoria " & _parentNodeText & "!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Inicia Transação

        If Not _modelContext.BeginTransaction Then
            BrirobexComponents.MessageBox.Show("Erro ao iniciar Transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Atualiza Produto em Tabela

        strQuestion = String.Empty
        Dim strLog As String = String.Empty
        Dim pendingLogs As New List(Of String)()

        ' The loop stops and rolls back on a missing code or description, a negative price or a
        ' failed update. Rows whose Preco_Chapa is not numeric, such as NULL, and rows with a
        ' price of zero are skipped, and skipped rows produce no log line.
        For Each dr As DataRow In dtPrecos.Rows

            If IsNothing(dr("CodProduto")) Then
                _modelContext.RollbackTransaction()
                BrirobexComponents.MessageBox.Show("Erro ao obter Código de Produto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If dr("CodProduto").ToString.Trim.Length = 0 Then
                _modelContext.RollbackTransaction()
                BrirobexComponents.MessageBox.Show("Erro ao obter Código de Produto (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If IsNothing(dr("Descricao")) Then
                _modelContext.RollbackTransaction()
                BrirobexComponents.MessageBox.Show("Erro ao obter Descrição de Produto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If dr("Descricao").ToString.Trim.Length = 0 Then
                _modelContext.RollbackTransaction()
                BrirobexComponents.MessageBox.Show("Erro ao obter Descrição de Produto (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' The two checks below order the cases: a negative stored price aborts the run, a zero
            ' price is left unchanged, and only a positive price is recalculated.
            If IsNumeric(dr("Preco_Chapa")) Then

                Dim productCode As String = dr("CodProduto")
                Dim productDesc As String = dr("Descricao")
                Dim productChapaPrice As Decimal = dr("Preco_Chapa")

                Dim valPrToReduz As Decimal = 0
                Dim valPrToIncre As Decimal = 0

                Dim newPrice As Decimal = 0

                If productChapaPrice < 0 Then

                    _modelContext.RollbackTransaction()
                    BrirobexComponents.MessageBox.Show("Erro: o Preço Chapa do produto " & productCode & " - " & productDesc & " é inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub

                ElseIf productChapaPrice <> 0 Then


                    If valPrTo < 0 Then
                        valPrToReduz = Math.Abs(valPrTo)
                    ElseIf valPrTo > 0 Then
                        valPrToIncre = Math.Abs(valPrTo)
                    End If

                    If valPrToReduz > 0 Then

                        ' For example, a price of 10.00 with -12.5 gives 10 - 1.25 = 8.75. The
                        ' increase branch with +12.5 gives 11.25.
                        newPrice = productChapaPrice - ((productChapaPrice * valPrToReduz) / 100)

                    ElseIf valPrToIncre > 0 Then

                        newPrice = productChapaPrice + ((productChapaPrice * valPrToIncre) / 100)

                    End If

                    ' Duas casas decimais

                    newPrice = Math.Round(newPrice, 2, MidpointRounding.AwayFromZero)

                    If newPrice < 0 Then
                        _modelContext.RollbackTransaction()
                        BrirobexComponents.MessageBox.Show("Erro: o Preço Chapa do produto " & productCode & " - " & productDesc & " é inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If


                    ' Update

                    sqlText = "UPDATE TbPrecos_Ln SET Preco_Chapa = @Preco_Chapa WHERE Id_CB = @TableID AND CodProduto = @productCode"

                    ' A new dictionary is built for each row so that parameters from the SELECT or
                    ' from the previous row are not reused.
                    parameterValueList = New Dictionary(Of SqlClient.SqlParameter, Object)
                    parameterValueList.Add(New SqlClient.SqlParameter("@TableID", SqlDbType.BigInt), tableID)
                    parameterValueList.Add(New SqlClient.SqlParameter("@ProductCode", SqlDbType.VarChar, 50), productCode)
                    parameterValueList.Add(New SqlClient.SqlParameter("@Preco_Chapa", SqlDbType.Decimal), newPrice)
                    ' Precision and scale are set on the @Preco_Chapa parameter, the last one
                    ' added, so the decimal is sent as decimal(18,3).
                    parameterValueList.Last.Key.Precision = 18
                    parameterValueList.Last.Key.Scale = 3

                    success = False
                    Dim affectedRows As Long = _modelContext.ExecuteNonQuery(sqlText, parameterValueList, success)

                    If Not success Then
                        _modelContext.RollbackTransaction()
                        _modelContext.LogException(_modelContext.LastException)
                        BrirobexComponents.MessageBox.Show("Erro ao atualizar o Preço Chapa do produto " & productCode & " - " & productDesc & "!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    ' Exactly one line per table and product code must match. Zero matches, or
                    ' duplicate lines for the same product, roll back the whole run.
                    If affectedRows <> 1 Then
                        _modelContext.RollbackTransaction()
                        BrirobexComponents.MessageBox.Show("Erro ao atualizar o preço do produto " & productCode & " - " & productDesc & " (!=1)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                    ' Log
                    strLog = "Alteração de Preço Chapa: " & _
                        "ID=" & updateDate.ToString("yyyyMMddHHmmss") & " => " & _
                        productCode & " - " & productDesc & " => " & _
                        "[" & dr("Preco_Chapa") & "] " & _
                        If(valPrTo < 0, "-", "+") & " [" & Math.Abs(valPrTo) & " %]" & " = " & "[" & newPrice & "]" & _
                        " por {" & Principal.lblUser.Text & "}"
                    ' Log lines are buffered rather than written now, so a later rollback leaves
                    ' no entries for prices that were never saved.
                    pendingLogs.Add(strLog)

                    ' strQuestion is reused to hold the summary shown at the end. If no row was
                    ' updated, the commit still runs and the summary is empty.
                    strQuestion &= strLog & vbCrLf

                End If

            End If

        Next


        ' Commit

        If Not _modelContext.CommitTransaction Then
            ' A rollback is attempted even when the commit itself fails.
            _modelContext.RollbackTransaction()
            BrirobexComponents.MessageBox.Show("Erro ao submeter Transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' Grava LOG
        For Each logLine As String In pendingLogs
            ' This runs only after a successful commit, in the same order as the rows were
            ' processed.
            Funcoes_Partilhadas.Escreve_Log(logLine)
        Next

        ' Confirma
        BrirobexComponents.MessageBox.Show(strQuestion, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)


    End Sub

    Private Sub Tabelas_Precos_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        ' The context is closed and cleared when the form closes, so no handler can use
        ' _modelContext after this point.
        _modelContext.Close()
        _modelContext = Nothing

    End Sub

    Private Sub BindingNavigatorAddNewItem_Click(sender As Object, e As EventArgs) Handles BindingNavigatorAddNewItem.Click

        ' A value of zero or more from Verifica_Validade_Licensa is treated as an expired licence
        ' and only a message is shown. Otherwise this handler does nothing further.
        If Val(Verifica_Validade_Licensa) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

    End Sub

    Private Sub ToolStripDropDownButton2_Click(sender As Object, e As EventArgs) Handles ToolStripDropDownButton2.Click

        ' This is the same licence check as in BindingNavigatorAddNewItem_Click, with the same
        ' message and no further action.
        If Val(Verifica_Validade_Licensa) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

    End Sub


End Class
