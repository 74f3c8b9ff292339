''' <summary>
''' Maintains the AGFORMAS table through a grid, a binding navigator and detail text boxes,
''' switching between a list mode with the grid visible and an edit mode with the grid hidden. Load
''' fills the dataset table. The add button, F2 or a grid double-click enter edit mode, and save or
''' ToolStripButton3 return to list mode. Save pushes the pending dataset changes to the database
''' through the table adapter. Every handler branches on the first character of
''' Principal.User_Level.Text, and level 3 is kept read-only by repeatedly disabling save, add and
''' delete, while save, add and delete first pass a license-validity check.
''' </summary>
Public Class AgrFormas

    ''' <summary>
    ''' Saves only when Val of the license check result is negative, e.g. "-3" gives -3 and
    ''' proceeds. A result such as "0" or "12" gives 0 or 12 and shows the expiry message instead,
    ''' so nothing is written. Val reads only a leading number and ignores any text after the
    ''' digits.
    ''' </summary>
    Private Sub AGFORMASBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AGFORMASBindingNavigatorSaveItem.Click
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' Validate pushes the value still held by the focused control into its binding, and
            ' EndEdit then commits the current row into BrirobexDataSet.AGFORMAS. Only after both
            ' does Update see the edit; reversing the order would send the table without the row
            ' being typed.
            Me.Validate()
            Me.AGFORMASBindingSource.EndEdit()
            ' Update sends every pending insert, change and removal in the table, including rows
            ' removed through the navigator since the last save, not just the current row.
            Me.AGFORMASTableAdapter.Update(Me.BrirobexDataSet.AGFORMAS)
            ' Returns to list mode: the grid is shown again, the navigator and toolbar buttons are
            ' enabled, save is disabled and ToolStripButton2 is left off.
            Me.AGFORMASDataGridView.Visible = True
            ToolStripButton1.Enabled = True
            ToolStripButton2.Enabled = False
            BindingNavigatorAddNewItem.Enabled = True
            BindingNavigatorDeleteItem.Enabled = True
            ToolStripDropDownButton1.Enabled = True
            AGFORMASBindingNavigatorSaveItem.Enabled = False
        End If
    End Sub

    Private Sub AgrFormas_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Writes one audit line made of the user name, short date, long time, form caption and the
        ' word FECHAR, laid out as user : date - time @ caption - FECHAR, then refreshes the main
        ' form.
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "FECHAR")
        Principal.Refresh()
    End Sub

    Private Sub AgrFormas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Substring(0, 1) needs User_Level text of at least one character, and that character is
        ' converted to a number to match Case 1, 2 or 3; a leading digit other than 1 to 3 matches
        ' no case. F2 starts a new record for levels 1 and 2 and does nothing for level 3.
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

    Private Sub AgrFormas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BoundControls.Track(Me)

        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Principal.Refresh()
        ' The table is filled before the level check, so a level-3 user still sees every row but
        ' starts with save, add and delete disabled. Levels 1 and 2 keep the button states set in
        ' the designer.
        Me.AGFORMASTableAdapter.Fill(Me.BrirobexDataSet.AGFORMAS)
        Select Case Principal.User_Level.Text.Substring(0, 1)
            Case 1
            Case 2
            Case 3
                AGFORMASBindingNavigatorSaveItem.Enabled = False
                BindingNavigatorAddNewItem.Enabled = False
                BindingNavigatorDeleteItem.Enabled = False
        End Select
    End Sub


    ''' <summary>
    ''' The navigator's own AddNewItem handling adds the new row through the binding source. This
    ''' handler only rechecks the license and switches to edit mode, hiding the grid so the detail
    ''' boxes bound to that row are what the user sees, and arming save and ToolStripButton3 as the
    ''' exits from edit mode.
    ''' </summary>
    Private Sub BindingNavigatorAddNewItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            AGFORMASDataGridView.Visible = False
            ToolStripButton2.Enabled = False
            AGFORMASBindingNavigatorSaveItem.Enabled = True
            BindingNavigatorAddNewItem.Enabled = False
            BindingNavigatorDeleteItem.Enabled = False
            ToolStripDropDownButton1.Enabled = False
            ToolStripButton1.Enabled = False
            ToolStripButton3.Enabled = True
            ' Focus goes to the description box so typing starts straight in the new row.
            DesccricaoTextBox.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Like the other grid and navigator click, mouse and focus handlers below, this acts only for
    ''' level 3. A BindingNavigator recomputes the Enabled state of its add and delete items
    ''' whenever the binding source's list or position changes, so the lockout set at load is
    ''' reapplied on each interaction. Levels 1 and 2 fall through empty cases.
    ''' </summary>
    Private Sub AGFORMASDataGridView_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles AGFORMASDataGridView.CellClick
        Select Case Principal.User_Level.Text.Substring(0, 1)
            Case 1
            Case 2
            Case 3
                AGFORMASBindingNavigatorSaveItem.Enabled = False
                BindingNavigatorAddNewItem.Enabled = False
                BindingNavigatorDeleteItem.Enabled = False
        End Select
    End Sub

    Private Sub AGFORMASDataGridView_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles AGFORMASDataGridView.CellContentClick
        Select Case Principal.User_Level.Text.Substring(0, 1)
            Case 1
            Case 2
            Case 3
                AGFORMASBindingNavigatorSaveItem.Enabled = False
                BindingNavigatorAddNewItem.Enabled = False
                BindingNavigatorDeleteItem.Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' Double-clicking a row opens the current record in the detail boxes instead of adding one.
    ''' Levels 1 and 2 get the same edit mode as the add button but without the license check, while
    ''' level 3 gets a view-only version.
    ''' </summary>
    Private Sub AGFORMASDataGridView_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles AGFORMASDataGridView.CellDoubleClick
        Select Case Principal.User_Level.Text.Substring(0, 1)
            Case 1
                BindingNavigatorAddNewItem.Enabled = False
                BindingNavigatorDeleteItem.Enabled = False
                AGFORMASBindingNavigatorSaveItem.Enabled = True
                ToolStripDropDownButton1.Enabled = False
                ToolStripButton1.Enabled = False
                ToolStripButton2.Enabled = False
                ToolStripButton3.Enabled = True
                AGFORMASDataGridView.Visible = False
                DesccricaoTextBox.Focus()
            Case 2
                BindingNavigatorAddNewItem.Enabled = False
                BindingNavigatorDeleteItem.Enabled = False
                AGFORMASBindingNavigatorSaveItem.Enabled = True
                ToolStripDropDownButton1.Enabled = False
                ToolStripButton1.Enabled = False
                ToolStripButton2.Enabled = False
                ToolStripButton3.Enabled = True
                AGFORMASDataGridView.Visible = False
                DesccricaoTextBox.Focus()

            ' Level 3 sees the record with save still off. VAgravTextBox and VMinTextBox are made
            ' read-only and focus goes to the form rather than an input box, and no handler in
            ' this class sets ReadOnly back.
            Case 3
                BindingNavigatorAddNewItem.Enabled = False
                BindingNavigatorDeleteItem.Enabled = False
                AGFORMASBindingNavigatorSaveItem.Enabled = False
                ToolStripDropDownButton1.Enabled = False
                ToolStripButton1.Enabled = False
                ToolStripButton2.Enabled = False
                ToolStripButton3.Enabled = True
                AGFORMASDataGridView.Visible = False
                VAgravTextBox.ReadOnly = True
                VMinTextBox.ReadOnly = True
                Me.Focus()

        End Select

    End Sub


    ''' <summary>
    ''' Cancels edit mode. CancelEdit throws away uncommitted changes to the current row, and for a
    ''' row just added through the navigator it discards that row, so a later Update does not send
    ''' it.
    ''' </summary>
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Select Case Principal.User_Level.Text.Substring(0, 1)
            Case 1
                Me.AGFORMASBindingSource.CancelEdit()
                BindingNavigatorAddNewItem.Enabled = True
                BindingNavigatorDeleteItem.Enabled = True
                AGFORMASBindingNavigatorSaveItem.Enabled = False
                ToolStripDropDownButton1.Enabled = True
                ToolStripButton1.Enabled = True
                ToolStripButton2.Enabled = True
                ToolStripButton3.Enabled = False
                AGFORMASDataGridView.Visible = True
                AGFORMASDataGridView.Focus()
            Case 2
                Me.AGFORMASBindingSource.CancelEdit()
                BindingNavigatorAddNewItem.Enabled = True
                BindingNavigatorDeleteItem.Enabled = True
                AGFORMASBindingNavigatorSaveItem.Enabled = False
                ToolStripDropDownButton1.Enabled = True
                ToolStripButton1.Enabled = True
                ToolStripButton2.Enabled = True
                ToolStripButton3.Enabled = False
                AGFORMASDataGridView.Visible = True
                AGFORMASDataGridView.Focus()

            ' Level 3 returns to list mode with add, delete and save still off, matching the
            ' lockout from load.
            Case 3
                Me.AGFORMASBindingSource.CancelEdit()
                BindingNavigatorAddNewItem.Enabled = False
                BindingNavigatorDeleteItem.Enabled = False
                AGFORMASBindingNavigatorSaveItem.Enabled = False
                ToolStripDropDownButton1.Enabled = True
                ToolStripButton1.Enabled = True
                ToolStripButton2.Enabled = True
                ToolStripButton3.Enabled = False
                AGFORMASDataGridView.Visible = True
                AGFORMASDataGridView.Focus()


        End Select

    End Sub

    ''' <summary>
    ''' Only level 3 has a branch, which reapplies the lockout when this button is clicked.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Select Case Principal.User_Level.Text.Substring(0, 1)
            Case 3
                AGFORMASBindingNavigatorSaveItem.Enabled = False
                BindingNavigatorAddNewItem.Enabled = False
                BindingNavigatorDeleteItem.Enabled = False
        End Select

    End Sub

    Private Sub AGFORMASDataGridView_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles AGFORMASDataGridView.CellMouseClick
        Select Case Principal.User_Level.Text.Substring(0, 1)
            Case 1
            Case 2
            Case 3
                AGFORMASBindingNavigatorSaveItem.Enabled = False
                BindingNavigatorAddNewItem.Enabled = False
                BindingNavigatorDeleteItem.Enabled = False
        End Select
    End Sub

    Private Sub AGFORMASDataGridView_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles AGFORMASDataGridView.CellMouseDown
        Select Case Principal.User_Level.Text.Substring(0, 1)
            Case 1
            Case 2
            Case 3
                AGFORMASBindingNavigatorSaveItem.Enabled = False
                BindingNavigatorAddNewItem.Enabled = False
                BindingNavigatorDeleteItem.Enabled = False
        End Select
    End Sub

    Private Sub AGFORMASDataGridView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AGFORMASDataGridView.Click
        Select Case Principal.User_Level.Text.Substring(0, 1)
            Case 1
            Case 2
            Case 3
                AGFORMASBindingNavigatorSaveItem.Enabled = False
                BindingNavigatorAddNewItem.Enabled = False
                BindingNavigatorDeleteItem.Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' Covers the grid being reached by keyboard, where no mouse event would reapply the level-3
    ''' lockout.
    ''' </summary>
    Private Sub AGFORMASDataGridView_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles AGFORMASDataGridView.GotFocus
        Select Case Principal.User_Level.Text.Substring(0, 1)
            Case 1
            Case 2
            Case 3
                AGFORMASBindingNavigatorSaveItem.Enabled = False
                BindingNavigatorAddNewItem.Enabled = False
                BindingNavigatorDeleteItem.Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' F2 in the grid runs the same add path as the form-level KeyDown. It goes through
    ''' PerformClick, so the license check and the edit-mode switch in the add handler are reused
    ''' rather than repeated.
    ''' </summary>
    Private Sub AGFORMASDataGridView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles AGFORMASDataGridView.KeyDown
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

    ''' <summary>
    ''' Gives the same F2 mapping when the navigator has focus; level 3 ignores the key.
    ''' </summary>
    Private Sub AGFORMASBindingNavigator_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles AGFORMASBindingNavigator.KeyDown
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

    Private Sub AGFORMASDataGridView_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AGFORMASDataGridView.MouseClick
        Select Case Principal.User_Level.Text.Substring(0, 1)
            Case 1
            Case 2
            Case 3
                AGFORMASBindingNavigatorSaveItem.Enabled = False
                BindingNavigatorAddNewItem.Enabled = False
                BindingNavigatorDeleteItem.Enabled = False
        End Select
    End Sub

    Private Sub AGFORMASDataGridView_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AGFORMASDataGridView.MouseDown
        Select Case Principal.User_Level.Text.Substring(0, 1)
            Case 1
            Case 2
            Case 3
                AGFORMASBindingNavigatorSaveItem.Enabled = False
                BindingNavigatorAddNewItem.Enabled = False
                BindingNavigatorDeleteItem.Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' Entering or hovering over the navigator reapplies the lockout just before a level-3 user can
    ''' reach its buttons.
    ''' </summary>
    Private Sub AGFORMASBindingNavigator_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AGFORMASBindingNavigator.MouseEnter
        Select Case Principal.User_Level.Text.Substring(0, 1)
            Case 1
            Case 2
            Case 3
                AGFORMASBindingNavigatorSaveItem.Enabled = False
                BindingNavigatorAddNewItem.Enabled = False
                BindingNavigatorDeleteItem.Enabled = False
        End Select
    End Sub

    Private Sub AGFORMASBindingNavigator_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AGFORMASBindingNavigator.MouseHover
        Select Case Principal.User_Level.Text.Substring(0, 1)
            Case 1
            Case 2
            Case 3
                AGFORMASBindingNavigatorSaveItem.Enabled = False
                BindingNavigatorAddNewItem.Enabled = False
                BindingNavigatorDeleteItem.Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' Repeats the license rule of save and add, showing the expiry message when Val of the result
    ''' is zero or positive. The valid branch adds nothing, and any removed row stays pending in the
    ''' dataset until Update runs in the save handler.
    ''' </summary>
    Private Sub BindingNavigatorDeleteItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorDeleteItem.Click
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else


        End If

    End Sub

End Class
