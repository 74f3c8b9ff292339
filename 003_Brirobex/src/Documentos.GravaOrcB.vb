' Validates the fields for a DOCUMENTO_B row and saves it. A click first checks the licence, then
' each input field in turn. Only when every check passes does it commit the bound edits and write
' the DOCUMENTO_B table through its table adapter. Each failing check shows a message, moves focus
' to the offending control and leaves without saving, so one click reports at most one problem.
' After a successful save the inputs are locked, so these controls can no longer change the saved
' row.
Imports BrirobexComponents

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

    Private Sub btnGravaOrc_B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGravaOrc_B.Click
        ' The licence result is converted to a string and read with Val, and any value of zero or
        ' more stops the handler before any field is read. For example, a result of 0 or 3 blocks
        ' the save, while -1 lets it continue.
        If Val(CStr(Funcoes_Partilhadas.Verifica_Validade_Licensa())) >= 0 Then
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        'verifica se o campo descrição está preenchido
        '---------------------------------------------------------------------------------------------------------
        If DescricaoTextBox2.Text.Trim.Length = 0 Then
            MessageBox.Show("Tem que preencher a descrição!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            DescricaoTextBox2.Focus()
            Exit Sub
        End If
        ' The 250-character limit applies to the trimmed text, so leading and trailing spaces
        ' don't count toward it.
        If DescricaoTextBox2.Text.Trim.Length > 250 Then
            MessageBox.Show("A descrição é demasiado extensa!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            DescricaoTextBox2.Focus()
            Exit Sub
        End If
        '---------------------------------------------------------------------------------------------------------
        'verifica se o campo quantidade está preenchido
        '---------------------------------------------------------------------------------------------------------
        If QuantidadeTextBox1.Text.Trim.Length = 0 Or QuantidadeTextBox1.Text.Trim.Length > 9 Then
            ' Quantity, width and height each go through the same four checks in the same order:
            ' length from 1 to 9, no decimal separator, numeric, then at least 1.
            MessageBox.Show("Tem que preencher a quantidade com um valor válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            QuantidadeTextBox1.Focus()
            Exit Sub
        End If
        ' Both dot and comma are refused before IsNumeric runs. Depending on the culture,
        ' IsNumeric could accept 2,5 or 2.5, and CInt would then round it, so this keeps the
        ' quantity a whole number.
        If QuantidadeTextBox1.Text.Trim.IndexOf(".") <> -1 Or QuantidadeTextBox1.Text.Trim.IndexOf(",") <> -1 Then
            MessageBox.Show("Tem que preencher a quantidade com um valor inteiro válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            QuantidadeTextBox1.Focus()
            Exit Sub
        End If
        If IsNumeric(QuantidadeTextBox1.Text.Trim) = False Then
            MessageBox.Show("Tem que preencher a quantidade com um valor numérico válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            QuantidadeTextBox1.Focus()
            Exit Sub
        End If
        ' The nine-character limit keeps the value within Integer range, so CInt cannot overflow
        ' here; the largest accepted input, 999999999, fits. Zero and negative values such as -3
        ' pass IsNumeric and are caught only by this check.
        If CInt(QuantidadeTextBox1.Text.Trim) < 1 Then
            MessageBox.Show("A quantidade não pode ser inferior a 1!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            QuantidadeTextBox1.Focus()
            Exit Sub
        End If
        '---------------------------------------------------------------------------------------------------------
        'verifica se o campo largura está preenchido
        '---------------------------------------------------------------------------------------------------------
        If LarguraTextBox1.Text.Trim.Length = 0 Or LarguraTextBox1.Text.Trim.Length > 9 Then
            MessageBox.Show("Tem que preencher a largura com um valor válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            LarguraTextBox1.Focus()
            Exit Sub
        End If
        If LarguraTextBox1.Text.Trim.IndexOf(".") <> -1 Or LarguraTextBox1.Text.Trim.IndexOf(",") <> -1 Then
            MessageBox.Show("Tem que preencher a largura com um valor inteiro válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            LarguraTextBox1.Focus()
            Exit Sub
        End If
        If IsNumeric(LarguraTextBox1.Text.Trim) = False Then
            MessageBox.Show("Tem que preencher a largura com um valor numérico válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            LarguraTextBox1.Focus()
            Exit Sub
        End If
        If CInt(LarguraTextBox1.Text.Trim) < 1 Then
            MessageBox.Show("A largura não pode ser inferior a 1!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            LarguraTextBox1.Focus()
            Exit Sub
        End If
        '---------------------------------------------------------------------------------------------------------
        'verifica se o campo altura está preenchido
        '---------------------------------------------------------------------------------------------------------
        If AlturaTextBox1.Text.Trim.Length = 0 Or AlturaTextBox1.Text.Trim.Length > 9 Then
            MessageBox.Show("Tem que preencher a altura com um valor válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            AlturaTextBox1.Focus()
            Exit Sub
        End If
        If AlturaTextBox1.Text.Trim.IndexOf(".") <> -1 Or AlturaTextBox1.Text.Trim.IndexOf(",") <> -1 Then
            MessageBox.Show("Tem que preencher a altura com um valor inteiro válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            AlturaTextBox1.Focus()
            Exit Sub
        End If
        If IsNumeric(AlturaTextBox1.Text.Trim) = False Then
            MessageBox.Show("Tem que preencher a altura com um valor numérico válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            AlturaTextBox1.Focus()
            Exit Sub
        End If
        If CInt(AlturaTextBox1.Text.Trim) < 1 Then
            MessageBox.Show("A altura não pode ser inferior a 1!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            AlturaTextBox1.Focus()
            Exit Sub
        End If
        '---------------------------------------------------------------------------------------------------------
        'verifica se o campo instalção está preenchido
        '---------------------------------------------------------------------------------------------------------
        If InstalacaoComboBox1.Text.Trim.Length = 0 Or InstalacaoComboBox1.Text.Trim.Length > 1 Then
            ' The installation text must be exactly one character after trimming, so an entry such
            ' as 12 is refused even if the list offers it.
            MessageBox.Show("Tem que preencher a instalação com um valor válido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            InstalacaoComboBox1.Focus()
            Exit Sub
        End If
        '---------------------------------------------------------------------------------------------------------

        Me.Validate()
        ' Form validation and EndEdit push any pending value from the bound controls into the
        ' current DOCUMENTO_B row. Without them, the last typed change could be missing when
        ' Update runs.
        DOCUMENTO_BBindingSource.EndEdit()
        ' Update sends the inserted, changed or deleted rows of the DOCUMENTO_B table to the
        ' database. An exception here is not caught, so the locking lines below are skipped and
        ' the fields stay editable.
        DOCUMENTO_BTableAdapter.Update(BrirobexDataSet.DOCUMENTO_B)
        DescricaoTextBox2.ReadOnly = True
        QuantidadeTextBox1.ReadOnly = True
        LarguraTextBox1.ReadOnly = True
        AlturaTextBox1.ReadOnly = True
        ' The combo box is disabled rather than made read-only because a WinForms ComboBox has no
        ' ReadOnly property.
        InstalacaoComboBox1.Enabled = False
    End Sub

End Class
