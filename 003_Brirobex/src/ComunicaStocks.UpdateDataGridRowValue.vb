' Lets the user edit a product row's closing stock quantity or value in the grid by
' double-clicking, and keeps a per-row log of value edits. The double-click handler picks the mode
' from ChkAmount, checks the row's product fields, asks for a number with InputBox, normalizes and
' checks it, then either writes and colours the quantity cell itself or passes the value to
' UpdateDataGridRowValue. That function stamps the edit with the server date and the user label,
' marks the row, and may turn BtnLock back on. Every double-click turns BtnLock off, and in the
' code shown only a successful value update that passes the grid-wide check turns it on again.
Imports System.Threading

Partial Public Class ComunicaStocks
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub DataGridViewX1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewX1.CellDoubleClick
        ' BtnLock is turned off before any check, so it stays off even when the handler exits
        ' early. In quantity mode nothing below turns it back on.
        BtnLock.Enabled = False
        ' CARREGUE DUPLAMENTE OU FAÇA CONTROL + ENTER PARA PROCEDER À EDIÇÃO DA CÉLULA
        If (e.RowIndex < 0) OrElse (Not ChkAmount.Checked And e.ColumnIndex <> 8) Then
            ' Header clicks (RowIndex -1) are ignored. In quantity mode, only column 8 is
            ' editable.
            Exit Sub
        End If
        ' In value mode, only column 13 is editable. Together with the test above, each mode
        ' accepts exactly one column.
        If ChkAmount.Checked And e.ColumnIndex <> 13 Then
            Exit Sub
        End If
        ' The row must carry a ProductID between 1 and Integer.MaxValue and a non-blank
        ' ProductCode. Otherwise the edit is silently refused.
        If IsNumeric(DataGridViewX1.Rows.Item(e.RowIndex).Cells("ProductID").Value) = False Then Exit Sub
        If DataGridViewX1.Rows.Item(e.RowIndex).Cells("ProductID").Value <= 0 Or DataGridViewX1.Rows.Item(e.RowIndex).Cells("ProductID").Value > Integer.MaxValue Then Exit Sub
        If IsDBNull(DataGridViewX1.Rows.Item(e.RowIndex).Cells("ProductCode").Value) Then Exit Sub
        If DataGridViewX1.Rows.Item(e.RowIndex).Cells("ProductCode").Value.ToString.Trim.Length = 0 Then Exit Sub
        ' Height and width are range-checked only when they are numeric. Non-numeric cells pass
        ' this test.
        If (IsNumeric(DataGridViewX1.Rows.Item(e.RowIndex).Cells("ProductHeight").Value) = True) AndAlso (DataGridViewX1.Rows.Item(e.RowIndex).Cells("ProductHeight").Value < 0 Or DataGridViewX1.Rows.Item(e.RowIndex).Cells("ProductHeight").Value > Integer.MaxValue) Then Exit Sub
        If (IsNumeric(DataGridViewX1.Rows.Item(e.RowIndex).Cells("ProductWidth").Value) = True) AndAlso (DataGridViewX1.Rows.Item(e.RowIndex).Cells("ProductWidth").Value < 0 Or DataGridViewX1.Rows.Item(e.RowIndex).Cells("ProductWidth").Value > Integer.MaxValue) Then Exit Sub
        ' VALIDAR SE EXISTE UM PRODUTO
        Dim _newID As Long = CLng(DataGridViewX1.Rows.Item(e.RowIndex).Cells("ProductID").Value)
        Dim _newProductCode As String = DataGridViewX1.Rows.Item(e.RowIndex).Cells("ProductCode").Value.ToString.Trim
        ' Height and width stay Nothing when the cell is DBNull or Nothing, so the prompt below
        ' can leave the dimensions out.
        Dim _newProductHeight As Integer? = Nothing
        If Not IsDBNull(DataGridViewX1.Rows.Item(e.RowIndex).Cells("ProductHeight").Value) AndAlso Not IsNothing(DataGridViewX1.Rows.Item(e.RowIndex).Cells("ProductHeight").Value) Then
            _newProductHeight = CInt(DataGridViewX1.Rows.Item(e.RowIndex).Cells("ProductHeight").Value.ToString.Trim)
        End If
        Dim _newProductWidth As Integer? = Nothing
        If Not IsDBNull(DataGridViewX1.Rows.Item(e.RowIndex).Cells("ProductWidth").Value) AndAlso Not IsNothing(DataGridViewX1.Rows.Item(e.RowIndex).Cells("ProductWidth").Value) Then
            _newProductWidth = CInt(DataGridViewX1.Rows.Item(e.RowIndex).Cells("ProductWidth").Value.ToString.Trim)
        End If
        Dim dialogTitle As String = ""
        Dim currentValue As String = String.Empty
        ' The dialog is prefilled with the current quantity or value only when that cell is
        ' numeric. Otherwise the input box opens empty.
        If Not ChkAmount.Checked Then
            dialogTitle = "Alterar Quantidade de Stock"
            If IsNumeric(DataGridViewX1.Rows.Item(e.RowIndex).Cells("ClosingStockQuantity").Value) Then
                currentValue = DataGridViewX1.Rows.Item(e.RowIndex).Cells("ClosingStockQuantity").Value
            End If
        ElseIf ChkAmount.Checked Then
            dialogTitle = "Alterar Valor de Stock (€)"
            If IsNumeric(DataGridViewX1.Rows.Item(e.RowIndex).Cells("ClosingStockValue").Value) Then
                currentValue = DataGridViewX1.Rows.Item(e.RowIndex).Cells("ClosingStockValue").Value
            End If
        End If
        Dim dialogPrompt As String = String.Empty
        ' A Nothing dimension compares as Nothing rather than True, so the dimensions appear only
        ' when at least one is known and above zero. For example, ID 42, code ABC, 100 by 50 gives
        ' "Novo Valor para: [ 42# ABC @ 100x50 ] > ".
        If (_newProductHeight > 0) Or (_newProductWidth > 0) Then
            dialogPrompt = "Novo Valor para: [ " & CStr(_newID) & "# " & _newProductCode & " @ " & _newProductHeight & "x" & _newProductWidth & " ] > "
        Else
            dialogPrompt = "Novo Valor para: [ " & CStr(_newID) & "# " & _newProductCode & " ] > "
        End If
        ' InputBox returns an empty string when the user cancels, so cancelling and entering
        ' nothing both end up in the blank branch below.
        Dim NewValue_Str As String = InputBox(dialogPrompt, dialogTitle, currentValue)
        If NewValue_Str.Trim.Length = 0 Then
            If DataGridViewX1.Rows.Item(e.RowIndex).Cells("ClosingStockData").Value = "11" Then
                ' Activar para poder remover
            End If
            Exit Sub
        ElseIf NewValue_Str = "?" Then
            ' Typing "?" restores the row's default quantity or default value, depending on the
            ' mode. The default then goes through the same checks as typed input.
            If ChkAmount.Checked = False Then
                NewValue_Str = DataGridViewX1.Rows.Item(e.RowIndex).Cells("ClosingStockDefaultQuantity").Value
            ElseIf ChkAmount.Checked = True Then
                NewValue_Str = Convert.ToString(DataGridViewX1.Rows.Item(e.RowIndex).Cells("ClosingStockDefaultValue").Value)
            End If
        End If
        ' Validar que é um valor numérico enquanto String
        NewValue_Str = NewValue_Str.Replace(".", Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator).Replace(",", Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator)
        ' Both "." and "," become the current culture's decimal separator, so "1.5" and "1,5" are both
        ' accepted. A value that uses a thousands separator, such as "1.234,5", ends up with two
        ' separators and is refused.
        If Not IsNumeric(NewValue_Str) Then
            ' Each failed check shows its own message and leaves the grid untouched.
            BrirobexComponents.MessageBox.Show("O valor não é um número válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        ElseIf CType(NewValue_Str, Decimal) < 0 Then
            BrirobexComponents.MessageBox.Show("O valor não pode ser inferior a zero!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        ElseIf CType(NewValue_Str, Decimal) > Integer.MaxValue Then
            BrirobexComponents.MessageBox.Show("O valor é demasiado alto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        If ChkAmount.Checked = False Then
            ' The quantity is rounded to 3 decimals. The cell colour then compares it with the
            ' default: equal copies the default cell's colour, lower turns it PaleVioletRed,
            ' higher turns it LightGreen. With a default of 10, entering 7.25 colours it red.
            DataGridViewX1.Rows.Item(e.RowIndex).Cells("ClosingStockQuantity").Value = Math.Round(CType(NewValue_Str, Decimal), 3)
            If DataGridViewX1.Rows.Item(e.RowIndex).Cells("ClosingStockQuantity").Value = DataGridViewX1.Rows.Item(e.RowIndex).Cells("ClosingStockDefaultQuantity").Value Then
                DataGridViewX1.Rows.Item(e.RowIndex).Cells("ClosingStockQuantity").Style.BackColor = DataGridViewX1.Rows.Item(e.RowIndex).Cells("ClosingStockDefaultQuantity").Style.BackColor
            ElseIf DataGridViewX1.Rows.Item(e.RowIndex).Cells("ClosingStockQuantity").Value < DataGridViewX1.Rows.Item(e.RowIndex).Cells("ClosingStockDefaultQuantity").Value Then
                DataGridViewX1.Rows.Item(e.RowIndex).Cells("ClosingStockQuantity").Style.BackColor = Color.PaleVioletRed
            Else
                DataGridViewX1.Rows.Item(e.RowIndex).Cells("ClosingStockQuantity").Style.BackColor = Color.LightGreen
            End If
        End If
        ' Value edits also go through UpdateDataGridRowValue, which can refuse them when the
        ' server date is unavailable.
        If ChkAmount.Checked Then
            ' ATUALIZAR VALOR
            UpdateDataGridRowValue(e.RowIndex, Math.Round(CType(NewValue_Str, Decimal), 3))
        End If
    End Sub

    ''' <summary>
    ''' Returns False only when the server date cannot be read, and then the cell is not changed.
    ''' Otherwise it writes the value, logs it when it differs from the default, re-evaluates
    ''' BtnLock and returns True, even when nothing was logged.
    ''' </summary>
    Public Function UpdateDataGridRowValue(ByVal rowIndex As Integer, ByVal value As Decimal) As Boolean
        ' OBTER DATA DE SERVIDOR
        Dim serverDate As Date? = _modelContext.GetDate()
        If IsNothing(serverDate) Then
            BrirobexComponents.MessageBox.Show("Erro ao obter data de servidor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        DataGridViewX1.Rows.Item(rowIndex).Cells("ClosingStockValue").Value = value
        ' A value equal to the default changes only the cell. It leaves ClosingStockData and the
        ' operation log as they were.
        If DataGridViewX1.Rows.Item(rowIndex).Cells("ClosingStockValue").Value.Equals(DataGridViewX1.Rows.Item(rowIndex).Cells("ClosingStockDefaultValue").Value) = False Then
            ' ALTERAR VALOR E COMUNICAR ALTERAÇÃO
            DataGridViewX1.Rows.Item(rowIndex).Cells("ClosingStockData").Value = "11"
            ' The log keeps the newest entry first, with entries separated by " | ". When the text
            ' already holds an entry with "@" after position 0, that leading entry is removed
            ' before the new one is added.
            If DataGridViewX1.Rows.Item(rowIndex).Cells("ClosingStockDataOperation").Value.ToString.Length > 0 Then
                If DataGridViewX1.Rows.Item(rowIndex).Cells("ClosingStockDataOperation").Value.ToString.IndexOf("@") > 0 Then
                    ' With no "|", StartPos becomes 0, NewText equals the whole text, and the cell
                    ' is cleared. So a single entry is simply replaced.
                    Dim StartPos As Integer = (DataGridViewX1.Rows.Item(rowIndex).Cells("ClosingStockDataOperation").Value.ToString.IndexOf("|"))
                    If StartPos = -1 Then StartPos = 0
                    Dim endPos As Integer = (DataGridViewX1.Rows.Item(rowIndex).Cells("ClosingStockDataOperation").Value.ToString.Length - (StartPos))
                    Dim NewText As String = String.Empty
                    If StartPos = 0 Then
                        NewText = DataGridViewX1.Rows.Item(rowIndex).Cells("ClosingStockDataOperation").Value.ToString.Substring(StartPos, endPos)
                    Else
                        ' The +2 and -2 skip the "| " after the first entry. For "X@ana (2 x 5) |
                        ' Y@rui (3 x 4)", NewText becomes "Y@rui (3 x 4)".
                        NewText = DataGridViewX1.Rows.Item(rowIndex).Cells("ClosingStockDataOperation").Value.ToString.Substring((StartPos + 2), (endPos - 2))
                    End If
                    If (NewText = DataGridViewX1.Rows.Item(rowIndex).Cells("ClosingStockDataOperation").Value.ToString) Then
                        DataGridViewX1.Rows.Item(rowIndex).Cells("ClosingStockDataOperation").Value = String.Empty
                    Else
                        DataGridViewX1.Rows.Item(rowIndex).Cells("ClosingStockDataOperation").Value = NewText
                    End If
                End If
                ' Whatever log text remains after the trimming becomes the tail of the new entry.
                ' This includes text without "@", which is kept in full.
                If DataGridViewX1.Rows.Item(rowIndex).Cells("ClosingStockDataOperation").Value.ToString.Length > 0 Then
                    ' Each entry has the form server date (yyyyMMdd), "@", the user label, then
                    ' "(quantity x unit value)". The unit value is the total divided by the
                    ' quantity, rounded to 3 decimals. A total of 25 over a quantity of 4 gives
                    ' "(4 x 6.25)". A zero quantity shows the total itself.
                    DataGridViewX1.Rows.Item(rowIndex).Cells("ClosingStockDataOperation").Value = serverDate.Value.ToString("yyyyMMdd") & "@" & Principal.lblUser.Text & " (" & DataGridViewX1.Rows.Item(rowIndex).Cells("ClosingStockQuantity").Value.ToString & " x " & If(DataGridViewX1.Rows.Item(rowIndex).Cells("ClosingStockQuantity").Value = 0, value, Math.Round(value / DataGridViewX1.Rows.Item(rowIndex).Cells("ClosingStockQuantity").Value, 3)) & ")" & " | " & DataGridViewX1.Rows.Item(rowIndex).Cells("ClosingStockDataOperation").Value.ToString
                Else
                    DataGridViewX1.Rows.Item(rowIndex).Cells("ClosingStockDataOperation").Value = serverDate.Value.ToString("yyyyMMdd") & "@" & Principal.lblUser.Text & " (" & DataGridViewX1.Rows.Item(rowIndex).Cells("ClosingStockQuantity").Value.ToString & " x " & If(DataGridViewX1.Rows.Item(rowIndex).Cells("ClosingStockQuantity").Value = 0, value, Math.Round(value / DataGridViewX1.Rows.Item(rowIndex).Cells("ClosingStockQuantity").Value, 3)) & ")"
                End If
            Else
                ' An empty log gets the new entry on its own, in the same format as above.
                DataGridViewX1.Rows.Item(rowIndex).Cells("ClosingStockDataOperation").Value = serverDate.Value.ToString("yyyyMMdd") & "@" & Principal.lblUser.Text & " (" & DataGridViewX1.Rows.Item(rowIndex).Cells("ClosingStockQuantity").Value.ToString & " x " & If(DataGridViewX1.Rows.Item(rowIndex).Cells("ClosingStockQuantity").Value = 0, value, Math.Round(value / DataGridViewX1.Rows.Item(rowIndex).Cells("ClosingStockQuantity").Value, 3)) & ")"
            End If
        End If
        Dim allIsOk As Boolean = True
        For Each row1 As DataGridViewRow In DataGridViewX1.Rows
            ' A row blocks BtnLock when it has a non-zero quantity but either a non-numeric value
            ' or IsActive not True. Rows with a zero quantity never block it.
            If row1.Cells("ClosingStockQuantity").Value <> 0 And (Not IsNumeric(row1.Cells("ClosingStockValue").Value) Or row1.Cells("IsActive").Value <> True) Then
                allIsOk = False
                Exit For
            End If
        Next
        ' The check scans every row, not only the edited one, so one incomplete row anywhere keeps
        ' BtnLock off.
        If allIsOk Then
            BtnLock.Enabled = True
        End If
        Return True
    End Function

End Class
