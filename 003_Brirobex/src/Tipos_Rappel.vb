' Lets users browse and edit the TIPO_RAPPEL table through one dataset, table adapter and binding
' source shared by every handler, with a grid for browsing and bound text boxes for code, limits
' and discount. Adding a row or double-clicking one hides the grid and enables save and cancel;
' saving or cancelling shows the grid again and restores the browse buttons. The first character
' of Principal.User_Level sets the rights: levels 1 and 2 may add, edit and delete, and level 3
' can only view. Save, add and delete first run the licence check, and searches replace the grid's
' rows with a filtered fill.
Imports System.Windows.Forms.ToolStrip
Imports System.Windows.Forms.ToolStripManager
Imports System.Runtime.InteropServices
Imports System.Windows.Forms.MessageBox

Public Class Tipos_Rappel

    ' SALVA O REGISTO
    Private Sub TIPO_RAPPELBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TIPO_RAPPELBindingNavigatorSaveItem.Click

        ' Val reads only the leading number of the returned string, so text that does not start
        ' with a number counts as 0 and also blocks the save; only a negative result lets the save
        ' go on.
        Dim Estado As String = Verifica_Validade_Licensa()

        If Val(Estado) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Validate pushes the focused text box's value into its binding, and EndEdit then commits
        ' the current row's pending edit to the DataTable; without both steps, in this order, the
        ' last value typed would not be among the rows that Update sends.
        Me.Validate()
        Me.TIPO_RAPPELBindingSource.EndEdit()
        Try
            ' Update sends every added, changed or deleted row pending in the TIPO_RAPPEL table,
            ' not just the current one.
            Me.TIPO_RAPPELTableAdapter.Update(Me.BrirobexDataSet.TIPO_RAPPEL)
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao gravar os dados!" & vbCrLf & ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' On failure the method returns before the browse buttons are restored, so the form
            ' stays in edit mode with the user's values kept for another attempt.
            Exit Sub
        End Try

        ' Back to browse mode after a successful write; levels 1 and 2 get identical button
        ' states.
        Me.TIPO_RAPPELDataGridView.Visible = True
        ' Select Case compares this one-character string with integer cases, so "1" matches Case 1
        ' through numeric conversion; an empty User_Level text makes Substring throw, and a first
        ' character that is not a digit makes the comparison throw.
        Select Case Principal.User_Level.Text.Substring(0, 1)
            Case 1
                BindingNavigatorAddNewItem.Enabled = True
                BindingNavigatorDeleteItem.Enabled = True
                ToolStripButton1.Enabled = True
                ToolStripButton2.Enabled = False
                ToolStripDropDownButton1.Enabled = True

                ' Save is turned off again after a successful write, so it is enabled only while a
                ' row is being edited.
                TIPO_RAPPELBindingNavigatorSaveItem.Enabled = False
                TIPO_RAPPELDataGridView.Focus()

            Case 2
                BindingNavigatorAddNewItem.Enabled = True
                BindingNavigatorDeleteItem.Enabled = True
                ToolStripButton1.Enabled = True
                ToolStripButton2.Enabled = False
                ToolStripDropDownButton1.Enabled = True

                TIPO_RAPPELBindingNavigatorSaveItem.Enabled = False
                TIPO_RAPPELDataGridView.Focus()

            ' Level 3 only gets the lock on save, add and delete; the grid, cancel, refresh and
            ' search buttons keep their current state.
            Case 3
                TIPO_RAPPELBindingNavigatorSaveItem.Enabled = False
                BindingNavigatorAddNewItem.Enabled = False
                BindingNavigatorDeleteItem.Enabled = False

        End Select

    End Sub

    ' LOG FECHO DE ECRA
    Private Sub Tipos_Rappel_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Writes one log line made of user name, short date, long time, window title and FECHAR,
        ' so each close of this screen records who closed it and when.
        Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - " + "FECHAR")

        ' Repaints the main form as this child form closes.
        Principal.Refresh()
    End Sub

    ''' <summary>
    ''' F2 starts a new record for levels 1 and 2 by clicking the add button in code, which runs the
    ''' same licence check and switch to edit mode as a mouse click.
    ''' </summary>
    Private Sub Tipos_Rappel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Select Case Principal.User_Level.Text.Substring(0, 1)
            Case 1
                If e.KeyCode = Keys.F2 Then
                    BindingNavigatorAddNewItem.PerformClick()
                End If
            Case 2
                If e.KeyCode = Keys.F2 Then
                    BindingNavigatorAddNewItem.PerformClick()
                End If


            ' Level 3 has an empty branch, so F2 does nothing for viewers.
            Case 3

        End Select

    End Sub

    Private Sub Tipos_Rappel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BoundControls.Track(Me)

        Me.WindowState = FormWindowState.Normal
        Principal.Refresh()
        ' Loads every TIPO_RAPPEL row into the shared dataset, which the grid and the text boxes
        ' both show through the binding source.
        Me.TIPO_RAPPELTableAdapter.Fill(Me.BrirobexDataSet.TIPO_RAPPEL)


        ' Only level 3 is changed on load; levels 1 and 2 keep the buttons in their initial state.
        Select Case Principal.User_Level.Text.Substring(0, 1)
            Case 3
                TIPO_RAPPELBindingNavigatorSaveItem.Enabled = False
                BindingNavigatorAddNewItem.Enabled = False

                BindingNavigatorDeleteItem.Enabled = False

        End Select


    End Sub

    ' ESTADO PARA INSERIR NOVO RAPPEL
    Private Sub BindingNavigatorAddNewItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click


        ' Same licence rule as saving: a result whose Val is zero or more stops the add before the
        ' form leaves browse mode.
        Dim Estado As String = Verifica_Validade_Licensa()

        If Val(Estado) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If


        ' Enters edit mode: the grid is hidden, and add, delete, refresh and search are disabled
        ' so that no fill or search can replace the rows during the edit; only save and cancel
        ' remain.
        TIPO_RAPPELDataGridView.Visible = False
        BindingNavigatorAddNewItem.Enabled = False

        BindingNavigatorDeleteItem.Enabled = False
        TIPO_RAPPELBindingNavigatorSaveItem.Enabled = True

        ToolStripButton1.Enabled = False
        ToolStripButton2.Enabled = True
        ToolStripDropDownButton1.Enabled = False

        ' Puts the cursor in the code box so that typing starts there.
        CodigoTextBox.Focus()

    End Sub

    ' CLICK NA GRELHA PARA DESACTIVAR BOTÕES A UTILIZADORES COM PERMISSÃO 3
    Private Sub TIPO_RAPPELDataGridView_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TIPO_RAPPELDataGridView.CellClick


        ' A grid click can move the current row, and the binding navigator recalculates the
        ' enabled state of its add and delete items when the position or list changes, so the
        ' level 3 lock is set again.
        Select Case Principal.User_Level.Text.Substring(0, 1)
            Case 3
                TIPO_RAPPELBindingNavigatorSaveItem.Enabled = False
                BindingNavigatorAddNewItem.Enabled = False
                BindingNavigatorDeleteItem.Enabled = False

        End Select

    End Sub

    ' DOUBLE CLICK PARA EDITAR RAPPEL
    Private Sub TIPO_RAPPELDataGridView_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TIPO_RAPPELDataGridView.CellDoubleClick

        ' Levels 1 and 2 get the same edit mode as adding, but no licence check is made here; the
        ' check only stops the change at save.
        Select Case Principal.User_Level.Text.Substring(0, 1)
            Case 1
                TIPO_RAPPELDataGridView.Visible = False
                CodigoTextBox.Focus()
                BindingNavigatorAddNewItem.Enabled = False
                BindingNavigatorDeleteItem.Enabled = False
                TIPO_RAPPELBindingNavigatorSaveItem.Enabled = True
                ToolStripButton1.Enabled = False
                ToolStripButton2.Enabled = True
                ToolStripDropDownButton1.Enabled = False

            Case 2
                TIPO_RAPPELDataGridView.Visible = False
                CodigoTextBox.Focus()
                BindingNavigatorAddNewItem.Enabled = False
                BindingNavigatorDeleteItem.Enabled = False
                TIPO_RAPPELBindingNavigatorSaveItem.Enabled = True
                ToolStripButton1.Enabled = False
                ToolStripButton2.Enabled = True
                ToolStripDropDownButton1.Enabled = False

            ' Level 3 sees the row's details: save, add and delete stay off, cancel is enabled as
            ' the way back to the grid, and the four fields are made read-only.
            Case 3
                TIPO_RAPPELBindingNavigatorSaveItem.Enabled = False
                BindingNavigatorAddNewItem.Enabled = False
                BindingNavigatorDeleteItem.Enabled = False
                TIPO_RAPPELDataGridView.Visible = False
                ToolStripButton1.Enabled = False
                ToolStripButton2.Enabled = True
                ToolStripDropDownButton1.Enabled = False


                CodigoTextBox.ReadOnly = True
                Limite_InfTextBox.ReadOnly = True
                Limite_SupTextBox.ReadOnly = True

                DescontoTextBox.ReadOnly = True

                ' Focus moves to the form rather than to a read-only text box.
                Me.Focus()

        End Select
    End Sub

    ' ESTADO PARA CANCELAR ALTERAÇÕES E SAIR DO MODO DE EDIÇÃO
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click

        ' Sair do modo de edição
        Select Case Principal.User_Level.Text.Substring(0, 1)
            Case 1
                ' CancelEdit reverts the current row's uncommitted edit through the binding
                ' source; rows already committed by an earlier EndEdit but not yet saved are not
                ' undone here.
                TIPO_RAPPELBindingSource.CancelEdit()
                TIPO_RAPPELDataGridView.Visible = True
                BindingNavigatorAddNewItem.Enabled = True
                BindingNavigatorDeleteItem.Enabled = True
                ToolStripButton1.Enabled = True
                ToolStripButton2.Enabled = False
                ToolStripDropDownButton1.Enabled = True
                TIPO_RAPPELBindingNavigatorSaveItem.Enabled = False
                TIPO_RAPPELDataGridView.Focus()

            Case 2
                TIPO_RAPPELBindingSource.CancelEdit()
                TIPO_RAPPELDataGridView.Visible = True
                BindingNavigatorAddNewItem.Enabled = True
                BindingNavigatorDeleteItem.Enabled = True
                ToolStripButton1.Enabled = True
                ToolStripButton2.Enabled = False
                ToolStripDropDownButton1.Enabled = True
                TIPO_RAPPELBindingNavigatorSaveItem.Enabled = False
                TIPO_RAPPELDataGridView.Focus()

            ' Level 3 returns to the grid with refresh and search enabled again, while save, add
            ' and delete stay locked.
            Case 3
                TIPO_RAPPELBindingSource.CancelEdit()
                TIPO_RAPPELDataGridView.Visible = True
                TIPO_RAPPELBindingNavigatorSaveItem.Enabled = False
                BindingNavigatorAddNewItem.Enabled = False
                BindingNavigatorDeleteItem.Enabled = False
                ToolStripButton1.Enabled = True
                ToolStripButton2.Enabled = False
                ToolStripDropDownButton1.Enabled = True
                TIPO_RAPPELDataGridView.Focus()

        End Select


    End Sub

    ' BOTÃO PARA PESQUISA POR CODIGO
    Private Sub CódigoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CódigoToolStripMenuItem.Click

        ' Codigo stays an empty string when idioma matches none of the four cases, and InputBox
        ' also returns an empty string when cancelled; the filtered fill then runs with that
        ' value.
        Dim Codigo As String = ""
        Select Case My.Settings.idioma

            Case "it-IT"
                Codigo = InputBox("Introduza o código do rappel a localizar : ", "Brirobex")
            Case "fr-FR"
                Codigo = InputBox("Introduire le code de rappel a chercher : ", "Brirobex")
            Case "en-EN"
                Codigo = InputBox("Please enter the rappel code : ", "Brirobex")
            Case "pt-PT"
                Codigo = InputBox("Introduza o código do rappel a localizar : ", "Brirobex")
        End Select

        Dim num_rows As Integer
        Try
            ' FillByCodigo replaces the table's rows with the query result for the typed code, and
            ' the grid's RowCount read right after it serves as the match count.
            Me.TIPO_RAPPELTableAdapter.FillByCodigo(Me.BrirobexDataSet.TIPO_RAPPEL, Codigo)
            num_rows = Me.TIPO_RAPPELDataGridView.RowCount

            ' With no match the user is told, the full table is loaded again so the grid is not
            ' left empty, the level 3 lock is reapplied after that fill, and the method ends.
            If num_rows < 1 Then
                Select Case My.Settings.idioma

                    Case "it-IT"
                        BrirobexComponents.MessageBox.Show("O rappel com o código " + Codigo + " nao existe na base de dados.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Case "fr-FR"
                        BrirobexComponents.MessageBox.Show("Le rappel avec le code " + Codigo + " n'existe pas dans la base de données.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Case "en-EN"
                        BrirobexComponents.MessageBox.Show("The rappel with the code " + Codigo + " doesn't exist in the database.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Case "pt-PT"
                        BrirobexComponents.MessageBox.Show("O rappel com o código " + Codigo + " nao existe na base de dados.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Select

                Me.TIPO_RAPPELTableAdapter.Fill(BrirobexDataSet.TIPO_RAPPEL)
                Select Case Principal.User_Level.Text.Substring(0, 1)
                    Case 3
                        TIPO_RAPPELBindingNavigatorSaveItem.Enabled = False
                        BindingNavigatorAddNewItem.Enabled = False
                        BindingNavigatorDeleteItem.Enabled = False

                End Select


                ' Exit Sub skips the lock block after the Try, which this branch has already
                ' applied.
                Exit Sub
            End If

        Catch ex As Exception
            ' Errors from the filtered fill are only reported, and the table keeps whatever rows
            ' it had.
            BrirobexComponents.MessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' Reached after a match, or after an error with num_rows still 0. Only a match re-applies
        ' the level 3 lock after the fill.
        If num_rows >= 1 Then
            Select Case Principal.User_Level.Text.Substring(0, 1)
                Case 3
                    TIPO_RAPPELBindingNavigatorSaveItem.Enabled = False
                    BindingNavigatorAddNewItem.Enabled = False
                    BindingNavigatorDeleteItem.Enabled = False

            End Select
        End If


    End Sub

    ' BOTÃO PARA PESQUISA POR VALOR DESCONTO EXACTO
    Private Sub DescontoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DescontoToolStripMenuItem1.Click

        ' The reply is converted to Double on assignment, inside the Try below. If idioma is none
        ' of the four cases, Desconto stays 0.
        Dim Desconto As Double
        Dim num_rows As Integer
        Try
        Select Case My.Settings.idioma

            Case "it-IT"
                ' Assigning InputBox's string to the Double converts it in the current culture; a
                ' cancelled or non-numeric reply throws InvalidCastException, which the Catch
                ' below reports, and the table is left unchanged.
                Desconto = InputBox("Introduza o valor exacto da taxa de desconto a localizar : ", "Brirobex")
            Case "fr-FR"
                Desconto = InputBox("Introduire le valeur exacte du taux de réduction a chercher : ", "Brirobex")
            Case "en-EN"
                Desconto = InputBox("Please enter the exact value of the discount tax : ", "Brirobex")
            Case "pt-PT"
                Desconto = InputBox("Introduza o valor exacto da taxa de desconto a localizar : ", "Brirobex")
        End Select

            Me.TIPO_RAPPELTableAdapter.FillByDescIgual(Me.BrirobexDataSet.TIPO_RAPPEL, Desconto)
            ' The grid's row count right after the fill decides between the not-found path and
            ' keeping the filtered rows on screen.
            num_rows = Me.TIPO_RAPPELDataGridView.RowCount
            If num_rows < 1 Then
                Select Case My.Settings.idioma

                    Case "it-IT"
                        ' Desconto is joined with &, so it appears in the current culture's
                        ' format; under pt-PT a reply of 2,5 is shown as 2,5%.
                        BrirobexComponents.MessageBox.Show("O rappel com o desconto de " & Desconto & "% nao existe na base de dados.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Case "fr-FR"
                        BrirobexComponents.MessageBox.Show("Le rappel avec la réduction de " & Desconto & "% n'existe pas dans la base de données.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Case "en-EN"
                        BrirobexComponents.MessageBox.Show("The rappel with discount of " & Desconto & "% doesn't exist in the database.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Case "pt-PT"
                        BrirobexComponents.MessageBox.Show("O rappel com o desconto de " & Desconto & "% nao existe na base de dados.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Select

                Me.TIPO_RAPPELTableAdapter.Fill(BrirobexDataSet.TIPO_RAPPEL)
                Select Case Principal.User_Level.Text.Substring(0, 1)
                    Case 3
                        TIPO_RAPPELBindingNavigatorSaveItem.Enabled = False
                        BindingNavigatorAddNewItem.Enabled = False
                        BindingNavigatorDeleteItem.Enabled = False

                End Select
                ' Leaving here skips the lock block below, which this branch has already applied.
                Exit Sub
            End If
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' Reached after a match, or after an error with num_rows still 0 and the earlier rows
        ' kept.
        If num_rows >= 1 Then
            Select Case Principal.User_Level.Text.Substring(0, 1)
                Case 3
                    TIPO_RAPPELBindingNavigatorSaveItem.Enabled = False
                    BindingNavigatorAddNewItem.Enabled = False
                    BindingNavigatorDeleteItem.Enabled = False

            End Select
        End If

    End Sub

    ' BOTÃO PARA PESQUISA POR VALOR DESCONTO MENOR
    Private Sub DescontoToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DescontoToolStripMenuItem2.Click

        Dim num_rows As Integer
        Dim DescontoLimite As String = ""
        Select Case My.Settings.idioma

            Case "it-IT"
                ' Unlike the exact search, the reply is kept as text and converted only inside the
                ' Try, so the not-found message repeats exactly what was typed.
                DescontoLimite = InputBox("Localizar rappel com taxa de desconto inferior a : ", "Brirobex")
            Case "fr-FR"
                DescontoLimite = InputBox("Localiser le rappel avec le taux inférieure à : ", "Brirobex")
            Case "en-EN"
                DescontoLimite = InputBox("Search rappel with a discount tax lower than : ", "Brirobex")
            Case "pt-PT"
                DescontoLimite = InputBox("Localizar rappel com taxa de desconto inferior a : ", "Brirobex")
        End Select

        Try
            ' CDbl follows the current culture, so under pt-PT "2,5" reads as 2.5. A reply that is
            ' empty or not a number throws inside the Try. The table then keeps its previous rows
            ' and an error message is shown.
            Me.TIPO_RAPPELTableAdapter.FillByDescMenor(Me.BrirobexDataSet.TIPO_RAPPEL, CDbl(DescontoLimite))
            num_rows = Me.TIPO_RAPPELDataGridView.RowCount
            If num_rows < 1 Then
                Select Case My.Settings.idioma

                    Case "it-IT"
                        ' The message uses the raw reply; typing 10 gives a message ending in
                        ' "inferior a 10% nao existe na base de dados."
                        BrirobexComponents.MessageBox.Show("O rappel com a taxa de desconto inferior a " + DescontoLimite + "% nao existe na base de dados.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Case "fr-FR"
                        BrirobexComponents.MessageBox.Show("Le rappel avec le taux inférieure à " + DescontoLimite + "% n'existe pas dans la base de données.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Case "en-EN"
                        BrirobexComponents.MessageBox.Show("The rappel with a discount tax lower than " + DescontoLimite + "% doesn't exist in the database.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Case "pt-PT"
                        BrirobexComponents.MessageBox.Show("O rappel com a taxa de desconto inferior a " + DescontoLimite + "% nao existe na base de dados.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Select

                ' The full reload brings the grid back to all rows, and the lock after it covers
                ' level 3.
                Me.TIPO_RAPPELTableAdapter.Fill(BrirobexDataSet.TIPO_RAPPEL)
                Select Case Principal.User_Level.Text.Substring(0, 1)
                    Case 3
                        TIPO_RAPPELBindingNavigatorSaveItem.Enabled = False
                        BindingNavigatorAddNewItem.Enabled = False
                        BindingNavigatorDeleteItem.Enabled = False

                End Select

                Exit Sub
            End If
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        If num_rows >= 1 Then
            Select Case Principal.User_Level.Text.Substring(0, 1)
                Case 3
                    TIPO_RAPPELBindingNavigatorSaveItem.Enabled = False
                    BindingNavigatorAddNewItem.Enabled = False
                    BindingNavigatorDeleteItem.Enabled = False

            End Select
        End If

    End Sub

    ' BOTÃO PARA PESQUISA POR VALOR DESCONTO MAIOR
    Private Sub DescontoToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DescontoToolStripMenuItem3.Click
        ' Follows the same flow as the search for lower discounts; only the prompt, the
        ' FillByDescMaior query and the messages differ.
        Dim num_rows As Integer
        Dim DescontoLimite As String = ""
        Select Case My.Settings.idioma

            Case "it-IT"
                DescontoLimite = InputBox("Localizar rappel com taxa de desconto superior a : ", "Brirobex")
            Case "fr-FR"
                DescontoLimite = InputBox("Localiser le rappel avec le taux supérieur à : ", "Brirobex")
            Case "en-EN"
                DescontoLimite = InputBox("Search rappel with a discount tax upper than : ", "Brirobex")
            Case "pt-PT"
                DescontoLimite = InputBox("Localizar rappel com taxa de desconto superior a : ", "Brirobex")
        End Select

        Try
            ' Same rules as the search for lower discounts: the reply is converted with CDbl in
            ' the current culture, and a failed conversion shows an error message.
            Me.TIPO_RAPPELTableAdapter.FillByDescMaior(Me.BrirobexDataSet.TIPO_RAPPEL, CDbl(DescontoLimite))
            num_rows = Me.TIPO_RAPPELDataGridView.RowCount

            If num_rows < 1 Then
                Select Case My.Settings.idioma

                    Case "it-IT"
                        BrirobexComponents.MessageBox.Show("O rappel com a taxa de desconto superior a " + DescontoLimite + "% nao existe na base de dados.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Case "fr-FR"
                        BrirobexComponents.MessageBox.Show("Le rappel avec le taux supérieur à " + DescontoLimite + "% n'existe pas dans la base de données.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Case "en-EN"
                        BrirobexComponents.MessageBox.Show("The rappel with a discount tax upper than " + DescontoLimite + "% doesn't exist in the database.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Case "pt-PT"
                        BrirobexComponents.MessageBox.Show("O rappel com a taxa de desconto superior a " + DescontoLimite + "% nao existe na base de dados.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Select

                ' On no match, all rows are loaded again so the grid does not stay empty.
                Me.TIPO_RAPPELTableAdapter.Fill(BrirobexDataSet.TIPO_RAPPEL)
                Select Case Principal.User_Level.Text.Substring(0, 1)
                    Case 3
                        TIPO_RAPPELBindingNavigatorSaveItem.Enabled = False
                        BindingNavigatorAddNewItem.Enabled = False
                        BindingNavigatorDeleteItem.Enabled = False

                End Select
                Exit Sub
            End If
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        If num_rows >= 1 Then
            Select Case Principal.User_Level.Text.Substring(0, 1)
                Case 3
                    TIPO_RAPPELBindingNavigatorSaveItem.Enabled = False
                    BindingNavigatorAddNewItem.Enabled = False
                    BindingNavigatorDeleteItem.Enabled = False

            End Select
        End If

    End Sub

    ' BOTÃO PARA ACTUALIZAÇÃO DA DATAGRIDVIEW
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' Reloads the whole table and drops any search filter; refresh is disabled in edit mode,
        ' so this only runs while browsing.
        Me.TIPO_RAPPELTableAdapter.Fill(BrirobexDataSet.TIPO_RAPPEL)
        ' Refilling the table can lead the navigator to re-enable its items, so level 3 gets the
        ' lock again.
        Select Case Principal.User_Level.Text.Substring(0, 1)
            Case 3
                TIPO_RAPPELBindingNavigatorSaveItem.Enabled = False
                BindingNavigatorAddNewItem.Enabled = False
                BindingNavigatorDeleteItem.Enabled = False

        End Select
    End Sub

    ' F2 PARA INSERÇÃO DE NOVO RAPPEL
    Private Sub TIPO_RAPPELBindingNavigator_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TIPO_RAPPELBindingNavigator.KeyDown
        ' Same F2 shortcut as the form's KeyDown, handled here when the navigator has the focus.
        Select Case Principal.User_Level.Text.Substring(0, 1)
            Case 1
                If e.KeyCode = Keys.F2 Then

                    BindingNavigatorAddNewItem.PerformClick()
                End If
            Case 2
                If e.KeyCode = Keys.F2 Then

                    BindingNavigatorAddNewItem.PerformClick()
                End If


            Case 3

        End Select

    End Sub

    ' F2 PARA INSERÇÃO DE NOVO RAPPEL
    Private Sub TIPO_RAPPELDataGridView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TIPO_RAPPELDataGridView.KeyDown
        ' Same F2 shortcut again, handled here when the grid has the focus.
        Select Case Principal.User_Level.Text.Substring(0, 1)
            Case 1
                If e.KeyCode = Keys.F2 Then

                    BindingNavigatorAddNewItem.PerformClick()
                End If
            Case 2
                If e.KeyCode = Keys.F2 Then

                    BindingNavigatorAddNewItem.PerformClick()
                End If


            Case 3

        End Select
    End Sub

    ' BOTÃO PARA ABRIR A LISTAGEM DE RAPPEL
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click


        ' Opens the rappel list form as a child of the main form; no licence or level check is
        ' made first.
        Principal.AddChildForm(Of Lista_Tipos_Rappel)(sender, True, Nothing)

    End Sub

    ' MouseHover TIPO_RAPPELBindingNavigator PARA DESACTIVAR EVENTUAIS BOTÕES PARA UTILIZADORES COM PERMISSÃO 3
    Private Sub TIPO_RAPPELBindingNavigator_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TIPO_RAPPELBindingNavigator.MouseHover
        ' Hovering over the navigator reapplies the level 3 lock, which covers any item the
        ' navigator enabled since the last event.
        Select Case Principal.User_Level.Text.Substring(0, 1)
            Case 3
                TIPO_RAPPELBindingNavigatorSaveItem.Enabled = False
                BindingNavigatorAddNewItem.Enabled = False
                BindingNavigatorDeleteItem.Enabled = False

        End Select

    End Sub

    ' ESTADO PARA APAGAR UM RAPPEL


    Private Sub BindingNavigatorDeleteItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorDeleteItem.Click
        ' Only the licence check is made here: a blocking result shows the message, and otherwise
        ' the handler does nothing more; it neither removes nor saves a row, and the database
        ' changes only when save calls Update.
        Dim Estado As String = Verifica_Validade_Licensa()

        If Val(Estado) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

    End Sub
End Class
