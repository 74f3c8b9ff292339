Imports System.Data.SqlClient

' The remaining handlers of the document editor's controls and menus that no piece held: line
' deletion and duplication, document locks and flags, labels, date and address checks, and the
' keyboard and mouse shortcuts of the line inputs.
Partial Public Class Documentos

    ''' <summary>
    ''' True when the option has no security code, or the user types it (as the other protected
    ''' actions of the form do).
    ''' </summary>
    Private Function Pede_Codigo_Seguranca(ByVal opcao As String) As Boolean
        ' An option whose stored code equals SimpleCrypt of the "NADA" marker counts as having no
        ' code, so it passes without showing a dialog.
        If GetOptionPWD(opcao) = SimpleCrypt("NADA") Then Return True
        ' The Using block disposes the dialog when it closes. The result is True only when
        ' OptionPWD closes with OK, so Cancel or closing the window refuses the action.
        Using myPWD As New OptionPWD(opcao, "Digite o código de segurança :")
            Return myPWD.ShowDialog = Windows.Forms.DialogResult.OK
        End Using
    End Function

    ''' <summary>
    ''' The delete, duplicate and new B-item handlers call this first. It shows the error message
    ''' itself, so callers just exit when it returns False.
    ''' </summary>
    Private Function Licenca_Valida() As Boolean
        ' Val turns the returned text into a number. Zero and any positive number count as
        ' expired, and only a negative result lets the action go on. For example, Val("-30") = -30
        ' passes and Val("0") = 0 stops. Text that Val cannot read also becomes 0 and stops.
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        Return True
    End Function

#Region "Linhas"

    ''' <summary>
    ''' Deletes the current line after confirmation: its export link is undone first, then the
    ''' line, its records and its stock (Apaga_Linha_OP); the lines and totals are reloaded.
    ''' </summary>
    Private Sub btnDeleteLinha_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDeleteLinha.Click
        ' The checks run in this order: licence, then a current line on an unissued document, then
        ' the user's confirmation. Nothing in the database is touched until all three pass.
        If Not Licenca_Valida() Then Exit Sub
        ' Codigo_AutoTextBox2 holds the id of the current line and Codigo_AutoTextBox the id of
        ' the document. OrElse short-circuits, so isDocumentIssued is not queried when no line is
        ' selected.
        If Codigo_AutoTextBox2.Text.Trim = "" OrElse isDocumentIssued(CLng(Val(Codigo_AutoTextBox.Text))) Then Exit Sub
        If MessageBox.Show("Deseja eliminar a linha seleccionada?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub

        ' The line is read through the model so its export links can be undone before anything is
        ' deleted. Refresh returning False means the row could not be read, and the handler stops
        ' with nothing changed.
        Dim documentoLn As New Model.DocumentoLnTable(_modelContext, CLng(Codigo_AutoTextBox2.Text), Nothing)
        If Not documentoLn.Refresh() Then
            MessageBox.Show("Erro ao ler linha de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' The export links are undone before the line itself goes. If that step fails, the line,
        ' its records and its stock all stay as they were.
        If Not DocumentLineExportDelete(documentoLn) Then Exit Sub

        ' The log entry is written before Apaga_Linha_OP runs, so it records the attempt even when
        ' the delete then fails.
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Eliminar Linha " & Codigo_AutoTextBox2.Text & " - Documento " & CodigoTextBox2.Text)
        ' The lines are reloaded and the totals recomputed only when Apaga_Linha_OP reports
        ' success. On failure the tree keeps showing the line.
        If Apaga_Linha_OP(Codigo_AutoTextBox2.Text) Then
            Actualiza_Linhas()
            Calcula_Totais_Documento(Codigo_AutoTextBox.Text, Cod_ClienteTextBox.Text)
        End If
    End Sub

    Private Sub RemoverLinhaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemoverLinhaToolStripMenuItem.Click
        ' The context menu shares the button's handler, so the licence, issued and confirmation
        ' checks all apply here too.
        btnDeleteLinha_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Adds a copy of the current line (with its jobs) at the end of the document.
    ''' </summary>
    Private Sub DuplicarLinhaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DuplicarLinhaToolStripMenuItem.Click
        If Not Licenca_Valida() Then Exit Sub
        ' Duplication needs the same current line and unissued document as deletion, but asks for
        ' no confirmation.
        If Codigo_AutoTextBox2.Text.Trim = "" OrElse isDocumentIssued(CLng(Val(Codigo_AutoTextBox.Text))) Then Exit Sub

        ' One batch copies the ColunasLinhaCopia columns of the current line into a new row.
        ' SCOPE_IDENTITY then returns the new row's Codigo_Auto from the same scope, and
        ' Doc_Double and CLng turn it into a Long. A result of 0 means no id came back, and the
        ' handler stops before touching the job tables.
        Dim novo As Long = CLng(Doc_Double(Doc_Scalar("INSERT INTO DOCUMENTO_LN (" & ColunasLinhaCopia & ") SELECT " & ColunasLinhaCopia & " FROM DOCUMENTO_LN WHERE Codigo_Auto = @p0 SELECT SCOPE_IDENTITY()", CLng(Codigo_AutoTextBox2.Text))))
        If novo = 0 Then
            MessageBox.Show("Erro ao duplicar linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Doc_Execute("UPDATE DOCUMENTO_LN SET CBarras = '*L-' + CAST(Codigo_Auto AS VARCHAR) + '*', LineOrder = Codigo_Auto, " &
                    "Linha = (SELECT ISNULL(MAX(Linha), 0) + 1 FROM DOCUMENTO_LN WHERE Codigo = @p1) WHERE Codigo_Auto = @p0", novo, CLng(Val(Codigo_AutoTextBox.Text)))
        ' Jobs are kept in three parallel tables, and each one is copied with the same statement.
        For Each tabela As String In New String() {"DOCUMENTO_WORK_LN", "DOCUMENTO_WORK_LN_2", "DOCUMENTO_WORK_LN_3"}
            ' Each job of the source line (@p0) is inserted again under the new line (@p1), with
            ' its code, quantity, value and price. Pronto and Executing start at 0 on the copy
            ' whatever they were on the original.
            Doc_Execute("INSERT INTO " & tabela & " (CodigoCB, Codwork, Quantidade, CodLinhaDocumento, Valor, Pronto, Executing, Preco) " &
                        "SELECT CodigoCB, Codwork, Quantidade, @p1, Valor, 0, 0, Preco FROM " & tabela & " WHERE CodLinhaDocumento = @p0", CLng(Codigo_AutoTextBox2.Text), novo)
        Next
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Duplicar Linha " & Codigo_AutoTextBox2.Text & " - Documento " & CodigoTextBox2.Text)
        ' The lines are reloaded before the totals are recomputed, so the tree shows the copy with
        ' its new Linha number.
        Actualiza_Linhas()
        Calcula_Totais_Documento(Codigo_AutoTextBox.Text, Cod_ClienteTextBox.Text)
    End Sub

    ''' <summary>
    ''' Removes the job selected in the line tree (matched on the current line by its code or
    ''' description).
    ''' </summary>
    Private Sub RemoverTrabalhoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemoverTrabalhoToolStripMenuItem.Click
        ' Both a selected node in the job tree and a current line are needed. The issued check
        ' follows only once these pass.
        If AdvTree1.SelectedNode Is Nothing OrElse Codigo_AutoTextBox2.Text.Trim = "" Then Exit Sub
        If isDocumentIssued(CLng(Val(Codigo_AutoTextBox.Text))) Then Exit Sub
        ' The text comes from the node's second cell when it has more than one cell, otherwise
        ' from the node text. The SQL below matches this text both as a job code and as a job
        ' description.
        Dim texto As String = If(AdvTree1.SelectedNode.Cells.Count > 1, AdvTree1.SelectedNode.Cells(1).Text, AdvTree1.SelectedNode.Text).Trim
        If texto = "" Then Exit Sub
        If MessageBox.Show("Deseja remover o trabalho " & texto & "?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        For Each tabela As String In New String() {"DOCUMENTO_WORK_LN", "DOCUMENTO_WORK_LN_2", "DOCUMENTO_WORK_LN_3"}
            ' At most one row goes from each table: the newest one (highest CodAuto) on the
            ' current line whose Codwork equals the text, or whose code has that description in
            ' NEW_TRANSFORM_CB. If the same job appears twice, only the later one is removed. A
            ' table with no match is left unchanged.
            Doc_Execute("DELETE FROM " & tabela & " WHERE CodAuto = (SELECT TOP 1 CodAuto FROM " & tabela & " WHERE CodLinhaDocumento = @p0 AND (Codwork = @p1 OR Codwork IN (SELECT Codigo FROM NEW_TRANSFORM_CB WHERE Descricao = @p1)) ORDER BY CodAuto DESC)",
                        CLng(Codigo_AutoTextBox2.Text), texto)
        Next
        ' The price is recalculated after the jobs are removed, then the lines are reloaded and
        ' the document totals recomputed, in that order.
        CalcularPreco()
        Actualiza_Linhas()
        Calcula_Totais_Documento(Codigo_AutoTextBox.Text, Cod_ClienteTextBox.Text)
    End Sub

    ''' <summary>
    ''' Removes the surcharge selected in the surcharge grid from the current line.
    ''' </summary>
    Private Sub RemoverAgravamentoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemoverAgravamentoToolStripMenuItem.Click
        ' Both a current row in the surcharge grid and a current line are needed.
        If DGridAgravamentos.CurrentRow Is Nothing OrElse Codigo_AutoTextBox2.Text.Trim = "" Then Exit Sub
        If isDocumentIssued(CLng(Val(Codigo_AutoTextBox.Text))) Then Exit Sub
        ' The row leaves the grid before UPDATE_Agravamentos_Linha runs for the current line, and
        ' the price is recalculated only afterwards.
        DGridAgravamentos.Rows.Remove(DGridAgravamentos.CurrentRow)
        UPDATE_Agravamentos_Linha(Codigo_AutoTextBox2.Text)
        CalcularPreco()
    End Sub

    ''' <summary>
    ''' Lets the current line be optimised again (clears its optimisation flags).
    ''' </summary>
    Private Sub ReoptimizarLinhaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReoptimizarLinhaToolStripMenuItem.Click
        ' The only requirement is a current line. Its three optimisation flags are all set back to
        ' 0 and the lines are reloaded.
        If Codigo_AutoTextBox2.Text.Trim = "" Then Exit Sub
        Doc_Execute("UPDATE DOCUMENTO_LN SET Optimizado = 0, Optimizado2 = 0, Optimizado3 = 0 WHERE Codigo_Auto = @p0", CLng(Codigo_AutoTextBox2.Text))
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Reoptimizar Linha " & Codigo_AutoTextBox2.Text)
        Actualiza_Linhas()
    End Sub

    ''' <summary>
    ''' Changes the quantity of the grouped external code of the current line: every line of the
    ''' group is scaled to the new group quantity and the totals are recomputed.
    ''' </summary>
    Private Sub CExAAlterarQuantidadeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CExAAlterarQuantidadeToolStripMenuItem.Click
        If Codigo_AutoTextBox2.Text.Trim = "" OrElse isDocumentIssued(CLng(Val(Codigo_AutoTextBox.Text))) Then Exit Sub
        ' A row comes back only when the line belongs to a group, meaning
        ' GroupedExternalCodeHeaderId > 0. An empty table means a standalone line.
        Dim grupo As DataTable = Doc_Tabela("SELECT GroupedExternalCodeHeaderId, GroupedExternalCodeHeaderQuantity FROM DOCUMENTO_LN WHERE Codigo_Auto = @p0 AND GroupedExternalCodeHeaderId > 0", CLng(Codigo_AutoTextBox2.Text))
        If grupo.Rows.Count = 0 Then
            MessageBox.Show("A linha não pertence a um código externo agrupado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' The stored group quantity is both the input box's proposed answer and the divisor of the
        ' scale factor.
        Dim actual As Double = Doc_Double(grupo.Rows(0)("GroupedExternalCodeHeaderQuantity"))
        Dim resposta As String = InputBox("Nova quantidade:", Application.ProductName, actual.ToString)
        ' Commas become dots because Val reads only a dot as the decimal separator: "2,5" gives
        ' 2.5. Val stops at the first character it cannot read, so "abc" gives 0.
        Dim nova As Double = Val(resposta.Replace(",", "."))
        ' The handler stops on a new quantity of zero or less, on a stored quantity of zero or
        ' less (which keeps the division below valid), or when nothing changed.
        If nova <= 0 OrElse actual <= 0 OrElse nova = actual Then Exit Sub
        ' Each line of this document in the same group has its quantity, area, weight, total price
        ' and VAT multiplied by nova / actual, and stores the new group quantity. For example,
        ' changing a group from 4 to 6 gives a factor of 1.5, so a line of quantity 2 and total
        ' 100 becomes 3 and 150.
        Doc_Execute("UPDATE DOCUMENTO_LN SET Quantidade = Quantidade * @p2, Area = Area * @p2, Peso_TL = Peso_TL * @p2, Preco_Total = Preco_Total * @p2, Valor_Iva = Valor_Iva * @p2, " &
                    "GroupedExternalCodeHeaderQuantity = @p3 WHERE Codigo = @p0 AND GroupedExternalCodeHeaderId = @p1",
                    CLng(Val(Codigo_AutoTextBox.Text)), grupo.Rows(0)("GroupedExternalCodeHeaderId"), nova / actual, nova)
        Actualiza_Linhas()
        Calcula_Totais_Documento(Codigo_AutoTextBox.Text, Cod_ClienteTextBox.Text)
    End Sub

    Private Sub RastrearLinhaToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RastrearLinhaToolStripMenuItem1.Click
        RastrearV2ToolStripMenuItem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Delete removes the selected line, Enter opens it for editing.
    ''' </summary>
    Private Sub AdvTree1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles AdvTree1.KeyDown
        ' Delete goes through the button handler, so the licence, issued and confirmation checks
        ' apply. Enter opens the line.
        Select Case e.KeyCode
            Case Keys.Delete
                btnDeleteLinha_Click(sender, e)
            Case Keys.Enter
                ' The click handler first loads the selected line. Then the quantity double-click
                ' path runs with no sender or arguments, as it does for the reference and notes
                ' boxes.
                AdvTree1_Click(sender, e)
                QuantidadeTextBox_MouseDoubleClick(Nothing, Nothing)
        End Select
    End Sub

    ''' <summary>
    ''' Selects the first line of the tree once the lines are loaded, then stops.
    ''' </summary>
    Private Sub TmrAdvTree1SelectFirstLine_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TmrAdvTree1SelectFirstLine.Tick
        ' The timer is disabled before anything else, so each start of the timer yields a single
        ' tick, even when the tree is still empty.
        TmrAdvTree1SelectFirstLine.Enabled = False
        If AdvTree1.Nodes.Count > 0 Then
            AdvTree1.SelectedNode = AdvTree1.Nodes(0)
            ' Calling the click handler with Nothing loads the first line just as a user click
            ' would.
            AdvTree1_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub treeTrabalhos_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles treeTrabalhos.DoubleClick
        ' The double-clicked job is selected first, so the add handler works on that job.
        treeTrabalhos_Click(sender, e)
        AdicionarTrabalhoToolStripMenuItem_Click(sender, e)
    End Sub

#End Region

#Region "Entrada da linha"

    ''' <summary>
    ''' Only digits and control keys such as Backspace get through. Any other character is dropped
    ''' by setting Handled.
    ''' </summary>
    Private Sub Apenas_Numero(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then e.Handled = True
    End Sub

    ''' <summary>
    ''' The six optimisation size boxes accept whole numbers only, with no separator and no sign.
    ''' </summary>
    Private Sub LargOpti_1TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles LargOpti_1TextBox.KeyPress, LargOpti_2TextBox.KeyPress, LargOpti_3TextBox.KeyPress, AltOpti_1TextBox.KeyPress, AltOpti_2TextBox.KeyPress, AltOpti_3TextBox.KeyPress
        Apenas_Numero(e)
    End Sub

    ''' <summary>
    ''' Price per m²: digits and one decimal separator; Enter prices the line.
    ''' </summary>
    Private Sub Preco_M2TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preco_M2TextBox.KeyPress
        ' Enter is marked Handled so it does not reach the box, and it prices the line at once.
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            CalcularPreco()
            Exit Sub
        End If
        ' A '.' or ',' passes only while the text has neither. A second separator falls through to
        ' Apenas_Numero and is dropped like any other non-digit. For example, "12" accepts ',' to
        ' become "12,", and "12,5" then refuses '.'.
        If (e.KeyChar = "."c OrElse e.KeyChar = ","c) AndAlso Not Preco_M2TextBox.Text.Contains(",") AndAlso Not Preco_M2TextBox.Text.Contains(".") Then Exit Sub
        Apenas_Numero(e)
    End Sub

    ''' <summary>
    ''' While a line being edited is not offset, its panes are cut at the height typed (the second
    ''' and third only where the line has them, else 0), as a line added from an external code.
    ''' </summary>
    Private Sub AlturaTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AlturaTextBox.TextChanged
        ' Principal.Vidro_Altura takes the typed height on every change, before the editing check.
        ' FormaTextBox_MouseDoubleClick sets the same field before opening Pick_Molde.
        Principal.Vidro_Altura = AlturaTextBox.Text
        ' Outside editing, or when the offset box is checked and the panes are sized by hand, the
        ' optimisation boxes are left as they are.
        If Not EditReg OrElse DecaladoCheckBox.Checked Then Exit Sub
        AltOpti_1TextBox.Text = AlturaTextBox.Text
        ' For type VD, the second box follows the height and the third gets "0". For VT, both
        ' follow the height. Any other type gets "0" in both boxes.
        AltOpti_2TextBox.Text = If(TpProdTextBox.Text = "VD" OrElse TpProdTextBox.Text = "VT", AlturaTextBox.Text, "0")
        AltOpti_3TextBox.Text = If(TpProdTextBox.Text = "VT", AlturaTextBox.Text, "0")
    End Sub

    ''' <summary>The panes of a line not offset follow the width typed, as they follow the height.</summary>
    Private Sub LarguraTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LarguraTextBox.TextChanged
        Principal.Vidro_Largura = LarguraTextBox.Text
        ' The same rule as for the height holds here: no changes outside editing or with offset
        ' panes.
        If Not EditReg OrElse DecaladoCheckBox.Checked Then Exit Sub
        LargOpti_1TextBox.Text = LarguraTextBox.Text
        ' VD fills the second width box and VT fills the second and third. Other types get "0",
        ' matching the height boxes.
        LargOpti_2TextBox.Text = If(TpProdTextBox.Text = "VD" OrElse TpProdTextBox.Text = "VT", LarguraTextBox.Text, "0")
        LargOpti_3TextBox.Text = If(TpProdTextBox.Text = "VT", LarguraTextBox.Text, "0")
    End Sub

    ''' <summary>
    ''' The product type decides which glass and spacer boxes the line uses.
    ''' </summary>
    Private Sub TpProdTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TpProdTextBox.TextChanged
        Dim tipo As String = TpProdTextBox.Text.Trim
        ' VD and VT show the first spacer box and the second glass box, and only VT shows the
        ' second spacer and the third glass. Any other type hides all four.
        Cx1.Visible = (tipo = "VD" OrElse tipo = "VT")
        Vd2.Visible = (tipo = "VD" OrElse tipo = "VT")
        Cx2.Visible = (tipo = "VT")
        Vd3.Visible = (tipo = "VT")
    End Sub

    ''' <summary>
    ''' Enter in a glass or spacer box takes the typed code in upper case, as the line save does.
    ''' </summary>
    Private Sub Vd1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Vd1.KeyDown, Vd2.KeyDown, Vd3.KeyDown, Cx1.KeyDown, Cx2.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        Dim combo As ComboBox = CType(sender, ComboBox)
        ' The typed code is upper-cased even when no item matches. In that case the text stays
        ' typed and the selected item is unchanged.
        combo.Text = combo.Text.ToUpper
        If combo.FindStringExact(combo.Text) >= 0 Then combo.SelectedIndex = combo.FindStringExact(combo.Text)
    End Sub

    ''' <summary>
    ''' Choosing the first glass shows its description and prices the line.
    ''' </summary>
    Private Sub Vd1_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Vd1.SelectedValueChanged
        ' Changes outside editing, or with no selected value, are ignored.
        If Not EditReg OrElse Vd1.SelectedValue Is Nothing Then Exit Sub
        ' The description is filled only when the box is blank, so a description already typed is
        ' kept.
        If DescricaoTextBox1.Text.Trim = "" Then DescricaoTextBox1.Text = Get_Descricao_Produto(Vd1.SelectedValue)
    End Sub

    Private Sub InstalacaoComboBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles InstalacaoComboBox.KeyPress
        ' The combo shares the installation text box's key handling.
        InstalacaoTextBox_KeyPress(sender, e)
    End Sub

    ''' <summary>
    ''' Offset panes (decalado) take their own sizes per pane.
    ''' </summary>
    Private Sub DecaladoCheckBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DecaladoCheckBox.Click
        For Each caixa As TextBox In New TextBox() {LargOpti_1TextBox, LargOpti_2TextBox, LargOpti_3TextBox, AltOpti_1TextBox, AltOpti_2TextBox, AltOpti_3TextBox}
            ' When the box is checked, all six size boxes can be typed in. When it is unchecked,
            ' they are read-only and the width and height handlers fill them.
            caixa.ReadOnly = Not DecaladoCheckBox.Checked
        Next
    End Sub

    Private Sub PrecoManualCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrecoManualCheckBox.CheckedChanged
        ' The price per m² can be typed only while manual price is checked.
        Preco_M2TextBox.ReadOnly = Not PrecoManualCheckBox.Checked
    End Sub

    ''' <summary>
    ''' A double click on the price asks for the manual-price code and then lets it be typed.
    ''' </summary>
    Private Sub Preco_M2TextBox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Preco_M2TextBox.MouseDoubleClick
        ' Both editing mode and the PrecoManual security code are required.
        If Not EditReg OrElse Not Pede_Codigo_Seguranca("PrecoManual") Then Exit Sub
        ' Checking the box runs its CheckedChanged handler, which unlocks the price. ReadOnly is
        ' also set here before focus moves to the box.
        PrecoManualCheckBox.Checked = True
        Preco_M2TextBox.ReadOnly = False
        Preco_M2TextBox.Focus()
    End Sub

    Private Sub Desconto_1TextBox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Desconto_1TextBox.MouseDoubleClick, Desconto_2TextBox.MouseDoubleClick, Desconto_3TextBox.MouseDoubleClick
        If Not EditReg Then Exit Sub
        ' Only the discount box that was double-clicked is unlocked, found through sender. Its
        ' text is selected so typing replaces it.
        CType(sender, TextBox).ReadOnly = False
        CType(sender, TextBox).SelectAll()
    End Sub

    Private Sub ReferenciaTextBox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ReferenciaTextBox.MouseDoubleClick, NotasTextBox.MouseDoubleClick
        ' A double click on the reference or notes box takes the same path as a double click on
        ' the quantity box.
        QuantidadeTextBox_MouseDoubleClick(sender, e)
    End Sub

    ''' <summary>
    ''' A double click on the shape field opens the customer moulds (Pick_Molde); the chosen
    ''' mould comes back through Principal.CodMolde when the form is activated again.
    ''' </summary>
    Private Sub FormaTextBox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FormaTextBox.MouseDoubleClick
        If Not EditReg Then Exit Sub
        ' The typed sizes go to Principal before the dialog opens.
        Principal.Vidro_Altura = AlturaTextBox.Text
        Principal.Vidro_Largura = LarguraTextBox.Text
        ' The dialog is reused between double clicks and recreated only when none exists or it was
        ' disposed. It opens modally with this form as its owner.
        If ChildPick_Molde Is Nothing OrElse ChildPick_Molde.IsDisposed Then ChildPick_Molde = New Pick_Molde
        ChildPick_Molde.ShowDialog(Me)
    End Sub

#End Region

#Region "Documento"

    Private Sub ApagarDocumentoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ApagarDocumentoToolStripMenuItem.Click
        ' The menu item shares the delete button's handler and its checks.
        btnDeleteFactura_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Blocks (or unblocks) exporting the document to other documents.
    ''' </summary>
    Private Sub Marca_Bloqueio_Exportacoes(ByVal bloquear As Boolean)
        ' Without an open document nothing is written or logged.
        If Codigo_AutoTextBox.Text.Trim = "" Then Exit Sub
        ' Both menu items share this method. The value passed is stored as it is, and the log
        ' entry picks "Bloquear" or "Desbloquear" to match.
        Doc_Execute("UPDATE DOCUMENTO_CB SET BLOQUEIA_EXPORTACOES = @p1 WHERE Codigo_Auto = @p0", CLng(Val(Codigo_AutoTextBox.Text)), bloquear)
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & If(bloquear, "Bloquear", "Desbloquear") & " Exportações " & CodigoTextBox2.Text)
    End Sub

    Private Sub BloquearExportaçõesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BloquearExportaçõesToolStripMenuItem.Click
        Marca_Bloqueio_Exportacoes(True)
    End Sub

    Private Sub DesbloquaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DesbloquaToolStripMenuItem.Click
        Marca_Bloqueio_Exportacoes(False)
    End Sub

    ''' <summary>
    ''' Reopens a closed production order (types 3 to 6) for changes, with the security code.
    ''' </summary>
    Private Sub DesbloquearDocumentoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DesbloquearDocumentoToolStripMenuItem.Click
        ' lblTipoDoc holds the document type code as text. Only "3" to "6" may be unlocked.
        If Not {"3", "4", "5", "6"}.Contains(lblTipoDoc.Text) Then
            MessageBox.Show("Só as ordens de produção podem ser desbloqueadas!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' The DesbloqueiaDocAberto option guards this action; an option without a code passes
        ' straight through.
        If Codigo_AutoTextBox.Text.Trim = "" OrElse Not Pede_Codigo_Seguranca("DesbloqueiaDocAberto") Then Exit Sub
        ' Only the header's Emitir flag is cleared, and the list is then refreshed through
        ' ToolStripButton2_Click.
        Doc_Execute("UPDATE DOCUMENTO_CB SET Emitir = 0 WHERE Codigo_Auto = @p0", CLng(Val(Codigo_AutoTextBox.Text)))
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Desbloquear Documento " & CodigoTextBox2.Text)
        ToolStripButton2_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Lets the document's lines be exported again (clears their export flags).
    ''' </summary>
    Private Sub PermitirReexportarToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PermitirReexportarToolStripMenuItem.Click
        ' This uses the DeleteDoc code, the same one Remover2ªVia asks for.
        If Codigo_AutoTextBox.Text.Trim = "" OrElse Not Pede_Codigo_Seguranca("DeleteDoc") Then Exit Sub
        Dim flags As New List(Of String)
        ' One assignment is built per entry of ExportFlags: entries "X" and "Y" give "EXPORT_X =
        ' 0, EXPORT_Y = 0".
        For Each flag As String In ExportFlags
            flags.Add("EXPORT_" & flag & " = 0")
        Next
        ' The same assignments go to the document's lines (matched on Codigo) and to its header
        ' (matched on Codigo_Auto). Both tables therefore need every EXPORT_ column the list
        ' names.
        Doc_Execute("UPDATE DOCUMENTO_LN SET " & String.Join(", ", flags.ToArray) & " WHERE Codigo = @p0", CLng(Val(Codigo_AutoTextBox.Text)))
        Doc_Execute("UPDATE DOCUMENTO_CB SET " & String.Join(", ", flags.ToArray) & " WHERE Codigo_Auto = @p0", CLng(Val(Codigo_AutoTextBox.Text)))
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Permitir Reexportar " & CodigoTextBox2.Text)
        ToolStripButton2_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Lets the document's lines be optimised again.
    ''' </summary>
    Private Sub PermitirOptimizarToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PermitirOptimizarToolStripMenuItem.Click
        If Codigo_AutoTextBox.Text.Trim = "" Then Exit Sub
        ' The lines have three optimisation flags and the header has one, and all are reset. No
        ' security code is asked for.
        Doc_Execute("UPDATE DOCUMENTO_LN SET Optimizado = 0, Optimizado2 = 0, Optimizado3 = 0 WHERE Codigo = @p0", CLng(Val(Codigo_AutoTextBox.Text)))
        Doc_Execute("UPDATE DOCUMENTO_CB SET Optimizado = 0 WHERE Codigo_Auto = @p0", CLng(Val(Codigo_AutoTextBox.Text)))
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Permitir Optimizar " & CodigoTextBox2.Text)
    End Sub

    ''' <summary>
    ''' Clears the printed mark, so the next print is an original again.
    ''' </summary>
    Private Sub Remover2ªViaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Remover2ªViaToolStripMenuItem.Click
        If CodigoTextBox2.Text.Trim = "" OrElse Not Pede_Codigo_Seguranca("DeleteDoc") Then Exit Sub
        ' The header is matched on the document number in CodigoTextBox2, not on its internal id.
        ' The check box is cleared locally without a reload.
        Doc_Execute("UPDATE DOCUMENTO_CB SET OPrinted = 0 WHERE Codigo = @p0", CodigoTextBox2.Text)
        OPrintedCheckBox.Checked = False
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Remover 2ª Via " & CodigoTextBox2.Text)
    End Sub

    ''' <summary>
    ''' Compares the header totals with the sum of the lines and offers to recompute them.
    ''' </summary>
    Private Sub VerificarIntegridadeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VerificarIntegridadeToolStripMenuItem.Click
        ' Val giving 0 means no document is loaded.
        If Val(Codigo_AutoTextBox.Text) = 0 Then Exit Sub
        ' ISNULL makes the sum 0 for a document without lines.
        Dim linhas As Double = Doc_Double(Doc_Scalar("SELECT ISNULL(SUM(Preco_Total), 0) FROM DOCUMENTO_LN WHERE Codigo = @p0", CLng(Val(Codigo_AutoTextBox.Text))))
        Dim cabecalho As Double = Doc_Double(Doc_Scalar("SELECT ISNULL(Valor_Base, 0) FROM DOCUMENTO_CB WHERE Codigo_Auto = @p0", CLng(Val(Codigo_AutoTextBox.Text))))
        ' Both values are rounded to two decimals and count as equal when they differ by less than
        ' a cent. For example, 120.004 and 119.996 both round to 120.00 and pass, while 120.00
        ' against 120.02 offers a recalculation.
        If Math.Abs(Math.Round(linhas, 2) - Math.Round(cabecalho, 2)) < 0.01 Then
            MessageBox.Show("Documento íntegro.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf MessageBox.Show("Os totais do documento (" & cabecalho & ") não correspondem às linhas (" & linhas & "). Deseja recalcular?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Calcula_Totais_Documento(Codigo_AutoTextBox.Text, Cod_ClienteTextBox.Text)
        End If
    End Sub

    ''' <summary>
    ''' The delivery date cannot come before the order date.
    ''' </summary>
    Private Sub Data_EntregaDateTimePicker_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Data_EntregaDateTimePicker.Validating, Data_PedidoDateTimePicker.Validating
        ' The handler runs when either picker is validated, so changing either date triggers the
        ' check. Only the date parts are compared, so two times on the same day pass. On failure
        ' the delivery date becomes the order date and e.Cancel stays False, so focus moves on.
        If Data_EntregaDateTimePicker.Value.Date < Data_PedidoDateTimePicker.Value.Date Then
            MessageBox.Show("A data de entrega não pode ser anterior à data do pedido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Data_EntregaDateTimePicker.Value = Data_PedidoDateTimePicker.Value
        End If
    End Sub

    Private Sub Desconto_PPCheckBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Desconto_PPCheckBox.Click
        ' Toggling the box recomputes the document totals straight away.
        Calcula_Totais_Documento(Codigo_AutoTextBox.Text, Cod_ClienteTextBox.Text)
    End Sub

    ''' <summary>
    ''' "Same destination": the delivery address is the customer's own and is locked; otherwise it
    ''' can be typed.
    ''' </summary>
    Private Sub Mesmo_DestinoCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mesmo_DestinoCheckBox.CheckedChanged
        For Each caixa As TextBox In New TextBox() {NomeTextBox, MoradaTextBox, Cod_PostalTextBox, LocalidadeTextBox, CidadeTextBox}
            ' When the box is checked, the five address boxes are read-only. When it is unchecked,
            ' they can be typed in.
            caixa.ReadOnly = Mesmo_DestinoCheckBox.Checked
        Next
    End Sub

    Private Sub Mesmo_DestinoCheckBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mesmo_DestinoCheckBox.Click
        ' Click runs only on a user click, after Checked has changed. The address is copied only
        ' when the box becomes checked and a customer code is present.
        If Not Mesmo_DestinoCheckBox.Checked OrElse Cod_ClienteTextBox.Text.Trim = "" Then Exit Sub
        ' The customer is found by Codigo_Manual. When no row is found, the boxes keep their old
        ' text but stay locked.
        Dim cliente As DataTable = Doc_Tabela("SELECT Nome_Cliente, Morada, Cod_Postal, Localidade, Cidade FROM CLIENTES WHERE Codigo_Manual = @p0", Cod_ClienteTextBox.Text)
        If cliente.Rows.Count = 0 Then Exit Sub
        NomeTextBox.Text = Doc_String(cliente.Rows(0)("Nome_Cliente"))
        MoradaTextBox.Text = Doc_String(cliente.Rows(0)("Morada"))
        Cod_PostalTextBox.Text = Doc_String(cliente.Rows(0)("Cod_Postal"))
        LocalidadeTextBox.Text = Doc_String(cliente.Rows(0)("Localidade"))
        CidadeTextBox.Text = Doc_String(cliente.Rows(0)("Cidade"))
    End Sub

#End Region

#Region "Lista de documentos"

    Private Sub DOCUMENTO_CBDataGridView_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DOCUMENTO_CBDataGridView.DataError
        ' Setting ThrowException to False stops the grid from raising the data error as an
        ' exception.
        e.ThrowException = False
    End Sub

    ''' <summary>
    ''' Enter opens the selected document, as a double click does.
    ''' </summary>
    Private Sub DOCUMENTO_CBDataGridView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DOCUMENTO_CBDataGridView.KeyDown
        If e.KeyCode = Keys.Enter AndAlso DOCUMENTO_CBDataGridView.CurrentRow IsNot Nothing Then
            ' Handled stops the grid's own Enter from moving to the next row. Column 0 is passed
            ' along with the current row's index.
            e.Handled = True
            DOCUMENTO_CBDataGridView_CellDoubleClick(sender, New DataGridViewCellEventArgs(0, DOCUMENTO_CBDataGridView.CurrentRow.Index))
        End If
    End Sub

    ''' <summary>
    ''' A right click selects the row under the mouse first.
    ''' </summary>
    Private Sub DOCUMENTO_CBDataGridView_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DOCUMENTO_CBDataGridView.MouseDown
        If e.Button <> MouseButtons.Right Then Exit Sub
        Dim hit As DataGridView.HitTestInfo = DOCUMENTO_CBDataGridView.HitTest(e.X, e.Y)
        ' Math.Max moves a click on the row header, where ColumnIndex is -1, to the first cell. A
        ' click outside any row changes nothing.
        If hit.RowIndex >= 0 Then DOCUMENTO_CBDataGridView.CurrentCell = DOCUMENTO_CBDataGridView.Rows(hit.RowIndex).Cells(Math.Max(hit.ColumnIndex, 0))
    End Sub

    Private Sub DOCUMENTO_CBDataGridView_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DOCUMENTO_CBDataGridView.MouseUp
        If e.Button = MouseButtons.Right AndAlso DOCUMENTO_CBDataGridView.CurrentRow IsNot Nothing Then
            ' The context menu opens at the mouse position only while there is a current row.
            ctxmnuDocs.Show(DOCUMENTO_CBDataGridView, e.Location)
        End If
    End Sub

    ''' <summary>
    ''' F5 refreshes the list; Ctrl+Tab changes page.
    ''' </summary>
    Private Sub TabControl1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TabControl1.KeyDown
        ' Only F5 is handled here.
        If e.KeyCode = Keys.F5 Then ToolStripButton2_Click(sender, e)
    End Sub

    Private Sub TabPage2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage2.Click
        ' Focus moves to the line tree, so its Delete and Enter keys work as soon as the page is
        ' clicked.
        AdvTree1.Focus()
    End Sub

#End Region

#Region "Impressões"

    ''' <summary>
    ''' Prints a label layout for the lines selected in the tree (all lines when none is).
    ''' </summary>
    Private Sub Imprime_Etiqueta(ByVal layout As String, ByVal descricao As String)
        Dim ids As New List(Of String)
        For i As Integer = 0 To AdvTree1.Nodes.Count - 1
            ' The line id is read from the twelfth cell (index 11). Nodes with fewer cells, or
            ' with an id Long.TryParse rejects, are skipped.
            If AdvTree1.Nodes(i).IsSelected AndAlso AdvTree1.Nodes(i).Cells.Count > 11 Then
                Dim id As Long
                If Long.TryParse(AdvTree1.Nodes(i).Cells(11).Text, id) Then ids.Add(id.ToString)
            End If
        Next
        ' With no usable selected node, the query takes every line of the document.
        Dim sql As String = "SELECT * FROM DOCUMENTO_LN WHERE CODIGO = " & CLng(Val(Codigo_AutoTextBox.Text))
        If ids.Count > 0 Then sql = "SELECT * FROM DOCUMENTO_LN WHERE CODIGO_AUTO IN (" & String.Join(",", ids.ToArray) & ")"

        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Imprimir " & descricao & " " & CodigoTextBox2.Text)
        Dim etiqueta As New FastReport.Report
        Try
            ' The layout file comes from the Reports folder setting. Every connection in it is
            ' pointed at the application's connection string.
            etiqueta.Load(My.Settings.Reports.ToString & "\" & layout & ".frx")
            For k As Integer = 0 To etiqueta.Dictionary.Connections.Count - 1
                etiqueta.Dictionary.Connections(k).ConnectionString = My.Settings.BrirobexConnectionString
            Next
        Catch
            BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            etiqueta.Dispose()
            Exit Sub
        End Try
        ' The query of the ADOQuery1 data source is replaced, so each label layout must contain
        ' that source as a table source.
        CType(etiqueta.GetDataSource("ADOQuery1"), FastReport.Data.TableDataSource).SelectCommand = sql
        ' The preview buttons are a global FastReport setting, so they also apply to later
        ' previews.
        FastReport.Utils.Config.PreviewSettings.Buttons = FastReport.PreviewButtons.All
        etiqueta.Show()
    End Sub

    Private Sub EtiquetaAToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetaAToolStripMenuItem.Click
        Imprime_Etiqueta("Etiqueta_A", "Etiqueta A")
    End Sub

    Private Sub EtiquetaBToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetaBToolStripMenuItem.Click
        Imprime_Etiqueta("Etiqueta_B", "Etiqueta B")
    End Sub

    Private Sub EtiquetaPequenaBToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetaPequenaBToolStripMenuItem.Click
        Imprime_Etiqueta("Etiqueta_Pequena_B", "Etiqueta Pequena B")
    End Sub

    Private Sub EtiquetaGrandeNãoCertificadaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetaGrandeNãoCertificadaToolStripMenuItem.Click
        Imprime_Etiqueta("Etiqueta_Grande_NC", "Etiqueta Grande Não Certificada")
    End Sub

    Private Sub EtiquetaPorArtigoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetaPorArtigoToolStripMenuItem.Click
        Imprime_Etiqueta("Etiqueta_Artigo", "Etiqueta por Artigo")
    End Sub

    Private Sub EtiquetaPorLinhaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetaPorLinhaToolStripMenuItem.Click
        Imprime_Etiqueta("Etiqueta_Linha", "Etiqueta por Linha")
    End Sub

    Private Sub ComLogotipoToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComLogotipoToolStripMenuItem1.Click
        ComLogotipoToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub SemLogotipoToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SemLogotipoToolStripMenuItem1.Click
        SemLogotipoToolStripMenuItem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The cutting guide of the document (the document layout titled "GUIA DE CORTE").
    ''' </summary>
    Private Sub ComLogotipoToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComLogotipoToolStripMenuItem2.Click
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Imprimir Guia de Corte Com Logotipo " & CodigoTextBox2.Text)
        ' "CL" and "SL" choose the printout with or without the logo, matching the log text.
        Print_Documento(lblTipoDoc.Text, "CL", Nothing, True)
    End Sub

    Private Sub SemLogotipoToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SemLogotipoToolStripMenuItem2.Click
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Imprimir Guia de Corte Sem Logotipo " & CodigoTextBox2.Text)
        Print_Documento(lblTipoDoc.Text, "SL", Nothing, True)
    End Sub

#End Region

#Region "Botões"

    ''' <summary>
    ''' Prints the line labels of the selected lines (the label button of the line toolbar).
    ''' </summary>
    Private Sub ToolStripButton6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        EtiquetaPorLinhaToolStripMenuItem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Opens the profile drawing of an offset (decalado) pane for the current line and keeps the
    ''' profile chosen, as the profile job of Documentos.CodigosExternos does.
    ''' </summary>
    Private Sub btnPerfilDec_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPerfilDec.Click
        ' Editing mode and a positive width and height are needed.
        If Not EditReg OrElse Val(LarguraTextBox.Text) <= 0 OrElse Val(AlturaTextBox.Text) <= 0 Then Exit Sub
        ' The profile table is refilled before the drawing opens.
        PERFIL_VD_DOCUMENTOTableAdapter.Fill(BrirobexDataSet.PERFIL_VD_DOCUMENTO)
        ' CInt rounds to the nearest whole number and sends ties to the even one: 1200.5 becomes
        ' 1200. A pane count of 0 or less is sent as 1.
        Dim perfil As New Draw_Perfil(CInt(Val(LarguraTextBox.Text)), CInt(Val(AlturaTextBox.Text)), 0, 0, If(NVidro > 0, NVidro, 1), Cod_ClienteTextBox.Text, Tipo_DocTextBox.Text, CodigoTextBox2.Text, Codigo_AutoTextBox3.Text, QuantidadeTextBox.Text, Cod_PerfilTextbox.Text, 1, EmitirCheckBox.Checked, False)
        If perfil.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The profile counts, the profile code and the two angle flags are copied back only
            ' when the dialog returns OK. The price is then recalculated.
            NPerfilAlt.Text = perfil.NPerfilAlt.Value.ToString
            NPerfilLarg.Text = perfil.NPerfilLarg.Value.ToString
            Cod_PerfilTextbox.Text = perfil.Cod_PerfilComboBox.SelectedValue.ToString
            chkInclinado.Checked = perfil.chkInclinado.Checked
            chkRecto.Checked = perfil.chkRecto.Checked
            CalcularPreco()
        End If
    End Sub

    ''' <summary>
    ''' Starts a new item of the quote's B list (DOCUMENTO_B) for the document: quantity 1, sizes
    ''' 0, installation "A", fields unlocked for btnGravaOrc_B.
    ''' </summary>
    Private Sub btnNovoOrc_B_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNovoOrc_B.Click
        If Not Licenca_Valida() Then Exit Sub
        ' A new B item needs an open document that is not issued.
        If Codigo_AutoTextBox.Text.Trim = "" OrElse isDocumentIssued(CLng(Val(Codigo_AutoTextBox.Text))) Then Exit Sub
        ' AddNew starts a pending row in DOCUMENTO_BBindingSource. The defaults below are typed
        ' into its bound boxes, and the row is linked to the document through CodigoTextBox3.
        DOCUMENTO_BBindingSource.AddNew()
        CodigoTextBox3.Text = Codigo_AutoTextBox.Text
        QuantidadeTextBox1.Text = "1"
        LarguraTextBox1.Text = "0"
        AlturaTextBox1.Text = "0"
        InstalacaoComboBox1.Text = "A"
        DescricaoTextBox2.ReadOnly = False
        QuantidadeTextBox1.ReadOnly = False
        LarguraTextBox1.ReadOnly = False
        AlturaTextBox1.ReadOnly = False
        InstalacaoComboBox1.Enabled = True
        ' The fields are unlocked and the save button is enabled, so the new item can be typed and
        ' then saved with btnGravaOrc_B.
        btnGravaOrc_B.Enabled = True
        DescricaoTextBox2.Focus()
    End Sub

#End Region

End Class
