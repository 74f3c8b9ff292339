' Maintains the TIPOS_TRANSFORM table through a grid and a set of detail text boxes. The form
' moves between two modes by toggling toolbar buttons: browse mode, where the grid is visible, and
' edit mode, where the grid is hidden and the fields are editable. Rights come from the first
' character of Principal.User_Level.Text. Levels 1 and 2 may add and edit, while level 3 only
' views, and many handlers re-disable save, add and delete for level 3 on clicks and mouse events.
' Save, add and delete first pass through Verifica_Validade_Licensa. GrupoTextBox (code) and
' txtGrupo (description) are kept in step by two lookups on GRUPOS_TRABALHOS that translate
' between CODIGO_AUTO and DESCRICAO.
Imports MessageBox = BrirobexComponents.MessageBox

Imports System.Data.SqlClient

Public Class Tipos_Transformacoes

    ''' <summary>
    ''' Checks the licence, commits pending edits, sends the dataset changes to the database and,
    ''' only on success, returns the form to browse mode.
    ''' </summary>
    Private Sub TIPOS_TRANSFORMBindingNavigatorSaveItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TIPOS_TRANSFORMBindingNavigatorSaveItem.Click

        ' Any Val result of zero or more blocks the action. For example, "0" or "5" stops here and
        ' "-3" continues. A non-numeric string gives Val 0, so it also blocks.
        If Val(Verifica_Validade_Licensa()) >= 0 Then

            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub

        End If

        ' Validate pushes the focused control's value into its binding, and EndEdit commits the
        ' current row into the DataTable. Without both, the last typed value would be missing from
        ' the table passed to Update.
        Me.Validate()

        Me.TIPOS_TRANSFORMBindingSource.EndEdit()

        Try

            ' Update writes the inserted, modified and deleted rows of TIPOS_TRANSFORM. On an
            ' exception the handler exits before the reset below, so the form stays in edit mode
            ' and the user can correct the data and save again.
            Me.TIPOS_TRANSFORMTableAdapter.Update(Me.BrirobexDataSet.TIPOS_TRANSFORM)

        Catch ex As Exception

            MessageBox.Show("Erro ao gravar os dados!" & vbCrLf & ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub

        End Try

        ' Browse-mode state after a successful save: the grid returns, cancel and the category
        ' picker are disabled, and all three detail fields become read-only again.
        Me.TIPOS_TRANSFORMBindingNavigatorSaveItem.Enabled = False

        Me.BindingNavigatorAddNewItem.Enabled = True

        Me.BindingNavigatorDeleteItem.Enabled = True

        Me.ToolStripDropDownButton1.Enabled = True

        Me.ToolStripButton2.Enabled = True

        Me.ToolStripButton3.Enabled = False

        Me.TIPOS_TRANSFORMDataGridView.Visible = True

        Me.TIPOS_TRANSFORMDataGridView.Focus()

        Me.Button1.Enabled = False

        Me.CodigoTextBox.ReadOnly = True

        Me.DescricaoTextBox.ReadOnly = True

        Me.CategoriaTextBox.ReadOnly = True

    End Sub

    ''' <summary>
    ''' Logs the user label, the current date and time, and the form caption with the FECHAR marker,
    ''' then refreshes the main window.
    ''' </summary>
    Private Sub Tipos_Transformacoes_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' REGISTA EVENTO
        Escreve_Log(Principal.lblUser.Text & " : " & Now().ToShortDateString & " - " & Now().ToLongTimeString & " @ " & Me.Text & " - FECHAR")

        Principal.Refresh()

    End Sub

    ''' <summary>
    ''' BoundControls.Track receives the form before any data is loaded. All three tables are filled
    ''' into the same BrirobexDataSet the form's bindings read from.
    ''' </summary>
    Private Sub Tipos_Transformacoes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        BoundControls.Track(Me)

        Me.WindowState = FormWindowState.Normal

        Principal.Refresh()

        Me.GRUPOS_TRABALHOSTableAdapter.Fill(Me.BrirobexDataSet.GRUPOS_TRABALHOS)

        Me.CATEGORIASTableAdapter.Fill(Me.BrirobexDataSet.CATEGORIAS)

        Me.TIPOS_TRANSFORMTableAdapter.Fill(Me.BrirobexDataSet.TIPOS_TRANSFORM)

        ' The first character of the level label is compared with the number 3, so VB converts it
        ' to a number. A non-digit character makes the comparison throw, and an empty label makes
        ' Substring throw.
        If Principal.User_Level.Text.Substring(0, 1) = 3 Then

            Me.BindingNavigatorAddNewItem.Enabled = False

            Me.BindingNavigatorDeleteItem.Enabled = False

        End If

        Me.TIPOS_TRANSFORMDataGridView.Focus()

    End Sub

    ''' <summary>
    ''' F2 starts a new record for levels 1 and 2 through PerformClick, so the add handler's licence
    ''' check still applies. Level 3, or any other first character, ignores the key.
    ''' </summary>
    Private Sub Tipos_Transformacoes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Select Case Principal.User_Level.Text.Substring(0, 1)

            Case 1

                If e.KeyCode = Keys.F2 Then

                    Me.BindingNavigatorAddNewItem.PerformClick()

                End If


            Case 2

                If e.KeyCode = Keys.F2 Then

                    Me.BindingNavigatorAddNewItem.PerformClick()

                End If


            Case 3
        End Select

    End Sub

    ''' <summary>
    ''' Copies the selected category text into the detail field and closes the pick list. Button1
    ''' below is the only control shown here that opens it.
    ''' </summary>
    Private Sub ListBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.Click

        Me.CategoriaTextBox.Text = Me.ListBox1.Text

        Me.ListBox1.Visible = False

    End Sub

    ''' <summary>
    ''' Toggles the category pick list. Button1 is enabled only in edit mode, so the list can be
    ''' opened only while editing.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click

        If Me.ListBox1.Visible = False Then

            Me.ListBox1.Visible = True

        Else

            Me.ListBox1.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' Re-applies the level-3 restrictions on every cell click, since other handlers in this form
    ''' may have re-enabled those buttons.
    ''' </summary>
    Private Sub TIPOS_TRANSFORMDataGridView_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TIPOS_TRANSFORMDataGridView.CellClick

        If Principal.User_Level.Text.Substring(0, 1) = "3" Then

            Me.TIPOS_TRANSFORMBindingNavigatorSaveItem.Enabled = False

            Me.BindingNavigatorAddNewItem.Enabled = False

            Me.BindingNavigatorDeleteItem.Enabled = False

        End If


    End Sub

    ''' <summary>
    ''' Same level-3 restriction as CellClick, applied when the click lands on cell content.
    ''' </summary>
    Private Sub TIPOS_TRANSFORMDataGridView_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TIPOS_TRANSFORMDataGridView.CellContentClick

        If Principal.User_Level.Text.Substring(0, 1) = "3" Then

            Me.TIPOS_TRANSFORMBindingNavigatorSaveItem.Enabled = False

            Me.BindingNavigatorAddNewItem.Enabled = False

            Me.BindingNavigatorDeleteItem.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Opens the current row in the detail view. Levels 1 and 2 get edit mode with Codigo and
    ''' Descricao unlocked and both pickers enabled, but CategoriaTextBox stays in its previous
    ''' read-only state. Level 3 sees the detail fields with save off and only cancel
    ''' (ToolStripButton3) enabled. Any other level value leaves the form unchanged.
    ''' </summary>
    Private Sub TIPOS_TRANSFORMDataGridView_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TIPOS_TRANSFORMDataGridView.CellContentDoubleClick

        Select Case Principal.User_Level.Text.Substring(0, 1)

            Case 1

                TIPOS_TRANSFORMDataGridView.Visible = False
                CodigoTextBox.Focus()
                TIPOS_TRANSFORMBindingNavigatorSaveItem.Enabled = True
                BindingNavigatorAddNewItem.Enabled = False
                BindingNavigatorDeleteItem.Enabled = False
                ToolStripDropDownButton1.Enabled = False
                ToolStripButton2.Enabled = False
                ToolStripButton3.Enabled = True
                Me.Button1.Enabled = True
                Me.Button2.Enabled = True
                Me.CodigoTextBox.ReadOnly = False
                Me.DescricaoTextBox.ReadOnly = False

            Case 2
                TIPOS_TRANSFORMDataGridView.Visible = False
                CodigoTextBox.Focus()
                TIPOS_TRANSFORMBindingNavigatorSaveItem.Enabled = True
                BindingNavigatorAddNewItem.Enabled = False
                BindingNavigatorDeleteItem.Enabled = False
                ToolStripDropDownButton1.Enabled = False
                ToolStripButton2.Enabled = False
                ToolStripButton3.Enabled = True
                Me.Button1.Enabled = True
                Me.Button2.Enabled = True
                Me.CodigoTextBox.ReadOnly = False
                Me.DescricaoTextBox.ReadOnly = False

            Case 3

                TIPOS_TRANSFORMDataGridView.Visible = False
                TIPOS_TRANSFORMBindingNavigatorSaveItem.Enabled = False
                BindingNavigatorAddNewItem.Enabled = False
                BindingNavigatorDeleteItem.Enabled = False
                ToolStripDropDownButton1.Enabled = False
                ToolStripButton2.Enabled = False
                ToolStripButton3.Enabled = True
                DescricaoTextBox.ReadOnly = True
                Me.Focus()

        End Select

    End Sub

    ''' <summary>
    ''' Sets exactly the same state as CellContentDoubleClick. A double-click on cell content raises
    ''' both events, and because they set identical values the order does not matter.
    ''' </summary>
    Private Sub TIPOS_TRANSFORMDataGridView_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TIPOS_TRANSFORMDataGridView.CellDoubleClick

        Select Case Principal.User_Level.Text.Substring(0, 1)

            Case 1

                TIPOS_TRANSFORMDataGridView.Visible = False
                CodigoTextBox.Focus()
                TIPOS_TRANSFORMBindingNavigatorSaveItem.Enabled = True
                BindingNavigatorAddNewItem.Enabled = False
                BindingNavigatorDeleteItem.Enabled = False
                ToolStripDropDownButton1.Enabled = False
                ToolStripButton2.Enabled = False
                ToolStripButton3.Enabled = True
                Me.Button1.Enabled = True
                Me.Button2.Enabled = True
                Me.CodigoTextBox.ReadOnly = False
                Me.DescricaoTextBox.ReadOnly = False

            Case 2
                TIPOS_TRANSFORMDataGridView.Visible = False
                CodigoTextBox.Focus()
                TIPOS_TRANSFORMBindingNavigatorSaveItem.Enabled = True
                BindingNavigatorAddNewItem.Enabled = False
                BindingNavigatorDeleteItem.Enabled = False
                ToolStripDropDownButton1.Enabled = False
                ToolStripButton2.Enabled = False
                ToolStripButton3.Enabled = True
                Me.Button1.Enabled = True
                Me.Button2.Enabled = True
                Me.CodigoTextBox.ReadOnly = False
                Me.DescricaoTextBox.ReadOnly = False

            Case 3

                TIPOS_TRANSFORMDataGridView.Visible = False
                TIPOS_TRANSFORMBindingNavigatorSaveItem.Enabled = False
                BindingNavigatorAddNewItem.Enabled = False
                BindingNavigatorDeleteItem.Enabled = False
                ToolStripDropDownButton1.Enabled = False
                ToolStripButton2.Enabled = False
                ToolStripButton3.Enabled = True
                DescricaoTextBox.ReadOnly = True
                Me.Focus()

        End Select

    End Sub

    ''' <summary>
    ''' Enters edit mode for a new record. Unlike the double-click path, this also disables
    ''' ToolStripButton1 and unlocks CategoriaTextBox. It does not enable the work-group picker
    ''' (Button2).
    ''' </summary>
    Private Sub BindingNavigatorAddNewItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click

        If Val(Verifica_Validade_Licensa()) >= 0 Then

            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub

        End If

        ' Hiding the grid before focusing CodigoTextBox puts the cursor straight into the first
        ' detail field.
        TIPOS_TRANSFORMDataGridView.Visible = False
        CodigoTextBox.Focus()
        TIPOS_TRANSFORMBindingNavigatorSaveItem.Enabled = True
        BindingNavigatorAddNewItem.Enabled = False
        BindingNavigatorDeleteItem.Enabled = False
        ToolStripDropDownButton1.Enabled = False
        ToolStripButton1.Enabled = False
        ToolStripButton2.Enabled = False
        ToolStripButton3.Enabled = True
        Me.Button1.Enabled = True
        Me.CodigoTextBox.ReadOnly = False
        Me.DescricaoTextBox.ReadOnly = False
        Me.CategoriaTextBox.ReadOnly = False

    End Sub

    ''' <summary>
    ''' Cancel: CancelEdit discards the uncommitted edit of the current row, then the grid and
    ''' navigation buttons return. For level 3, add and delete stay disabled, so a viewer cannot get
    ''' them back through cancel.
    ''' </summary>
    Private Sub ToolStripButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click

        Select Case Principal.User_Level.Text.Substring(0, 1)

            Case 1

                ' CancelEdit only undoes changes not yet committed by EndEdit. A row already saved
                ' by the save handler is not affected.
                Me.TIPOS_TRANSFORMBindingSource.CancelEdit()
                TIPOS_TRANSFORMDataGridView.Visible = True
                TIPOS_TRANSFORMBindingNavigatorSaveItem.Enabled = False
                BindingNavigatorAddNewItem.Enabled = True
                BindingNavigatorDeleteItem.Enabled = True
                ToolStripDropDownButton1.Enabled = True
                ToolStripButton1.Enabled = True
                ToolStripButton2.Enabled = True
                ToolStripButton3.Enabled = False
                Me.TIPOS_TRANSFORMDataGridView.Focus()

            Case 2
                Me.TIPOS_TRANSFORMBindingSource.CancelEdit()
                TIPOS_TRANSFORMDataGridView.Visible = True
                TIPOS_TRANSFORMBindingNavigatorSaveItem.Enabled = False
                BindingNavigatorAddNewItem.Enabled = True
                BindingNavigatorDeleteItem.Enabled = True
                ToolStripDropDownButton1.Enabled = True
                ToolStripButton1.Enabled = True
                ToolStripButton2.Enabled = True
                ToolStripButton3.Enabled = False
                Me.TIPOS_TRANSFORMDataGridView.Focus()

            Case 3

                Me.TIPOS_TRANSFORMBindingSource.CancelEdit()
                TIPOS_TRANSFORMDataGridView.Visible = True
                TIPOS_TRANSFORMBindingNavigatorSaveItem.Enabled = False
                BindingNavigatorAddNewItem.Enabled = False
                BindingNavigatorDeleteItem.Enabled = False
                ToolStripDropDownButton1.Enabled = True
                ToolStripButton1.Enabled = True
                ToolStripButton2.Enabled = True
                ToolStripButton3.Enabled = False
                Me.TIPOS_TRANSFORMDataGridView.Focus()

        End Select

    End Sub

    ''' <summary>
    ''' Reloads TIPOS_TRANSFORM from the database and then re-applies the level-3 restrictions.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click

        Me.TIPOS_TRANSFORMTableAdapter.Fill(Me.BrirobexDataSet.TIPOS_TRANSFORM)

        If Principal.User_Level.Text.Substring(0, 1) = "3" Then

            Me.TIPOS_TRANSFORMBindingNavigatorSaveItem.Enabled = False

            Me.BindingNavigatorAddNewItem.Enabled = False

            Me.BindingNavigatorDeleteItem.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' F2 on the navigator behaves the same as on the form: add for levels 1 and 2, nothing for
    ''' level 3.
    ''' </summary>
    Private Sub TIPOS_TRANSFORMBindingNavigator_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TIPOS_TRANSFORMBindingNavigator.KeyDown

        Select Case Principal.User_Level.Text.Substring(0, 1)

            Case 1

                If e.KeyCode = Keys.F2 Then

                    Me.BindingNavigatorAddNewItem.PerformClick()

                End If


            Case 2

                If e.KeyCode = Keys.F2 Then

                    Me.BindingNavigatorAddNewItem.PerformClick()

                End If


            Case 3
        End Select


    End Sub

    ''' <summary>
    ''' F2 on the grid behaves the same as on the form, so the key works wherever focus sits in
    ''' browse mode.
    ''' </summary>
    Private Sub TIPOS_TRANSFORMDataGridView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TIPOS_TRANSFORMDataGridView.KeyDown

        Select Case Principal.User_Level.Text.Substring(0, 1)

            Case 1

                If e.KeyCode = Keys.F2 Then

                    Me.BindingNavigatorAddNewItem.PerformClick()

                End If

            Case 2

                If e.KeyCode = Keys.F2 Then

                    Me.BindingNavigatorAddNewItem.PerformClick()

                End If

            Case 3

        End Select

    End Sub

    ''' <summary>
    ''' Entering the navigator with the mouse re-disables save, add and delete for level 3 before
    ''' any of them can be clicked.
    ''' </summary>
    Private Sub TIPOS_TRANSFORMBindingNavigator_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TIPOS_TRANSFORMBindingNavigator.MouseEnter

        If Principal.User_Level.Text.Substring(0, 1) = "3" Then

            Me.TIPOS_TRANSFORMBindingNavigatorSaveItem.Enabled = False

            Me.BindingNavigatorAddNewItem.Enabled = False

            Me.BindingNavigatorDeleteItem.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Hover repeats the MouseEnter restriction for level 3 while the pointer rests on the
    ''' navigator.
    ''' </summary>
    Private Sub TIPOS_TRANSFORMBindingNavigator_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TIPOS_TRANSFORMBindingNavigator.MouseHover

        If Principal.User_Level.Text.Substring(0, 1) = "3" Then

            Me.TIPOS_TRANSFORMBindingNavigatorSaveItem.Enabled = False

            Me.BindingNavigatorAddNewItem.Enabled = False

            Me.BindingNavigatorDeleteItem.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' After the licence check this handler removes nothing itself. It only enables save, so the
    ''' change must still be written through the save handler.
    ''' </summary>
    Private Sub BindingNavigatorDeleteItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingNavigatorDeleteItem.Click

        If Val(Verifica_Validade_Licensa()) >= 0 Then

            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub

        End If

        Me.TIPOS_TRANSFORMBindingNavigatorSaveItem.Enabled = True

    End Sub

    ''' <summary>
    ''' Opens the work-group pick list with a fresh query each time it is shown, so groups added
    ''' elsewhere appear without reloading the form. A second click only hides the list.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click

        If Me.ListBox2.Visible = False Then

            Dim ConnString As String

            ConnString = My.Settings.BrirobexConnectionString

            Dim Conn As New SqlConnection(ConnString)

            ' Every DESCRICAO in GRUPOS_TRABALHOS is listed, with no ordering. The adapter opens
            ' and closes the connection itself during Fill.
            Dim DataAdapter As New SqlDataAdapter("SELECT DESCRICAO FROM  GRUPOS_TRABALHOS", Conn)

            Dim DataSet As New DataSet()

            ' The local table name PRODUTOS only needs to match the name used on the next line. It
            ' is not a database table.
            DataAdapter.Fill(DataSet, "PRODUTOS")

            Me.ListBox2.DataSource = DataSet.Tables("PRODUTOS")

            Me.ListBox2.DisplayMember = "Descricao"

            Me.ListBox2.ValueMember = "Descricao"

            Me.ListBox2.Visible = True

        Else

            Me.ListBox2.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' The selected description goes into txtGrupo, and its code goes into GrupoTextBox. That
    ''' change fires GrupoTextBox_TextChanged, which looks the description up again and writes it
    ''' back. For example, picking a group whose CODIGO_AUTO is 7 sets GrupoTextBox to "7", and the
    ''' reverse lookup of 7 then refills txtGrupo.
    ''' </summary>
    Private Sub ListBox2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox2.Click

        Me.txtGrupo.Text = ListBox2.Text

        Me.ListBox2.Visible = False

        Me.GrupoTextBox.Text = GetCodigoGrupoTrabalhos(ListBox2.Text)

    End Sub

    ''' <summary>
    ''' Returns the CODIGO_AUTO of the work group with the given description, or an empty string
    ''' after a failure. With no return type the result is an Object.
    ''' </summary>
    Private Function GetCodigoGrupoTrabalhos(ByVal Descricao As String)

        Dim Codigo As String = String.Empty

        Dim connTR As SqlConnection = Nothing

        Dim ConnString As String = My.Settings.BrirobexConnectionString

        Try

            connTR = New SqlConnection(ConnString)

            Dim command As New SqlCommand

            command.CommandType = CommandType.Text

            command.CommandText = "SELECT CODIGO_AUTO FROM GRUPOS_TRABALHOS WHERE DESCRICAO = @Descricao"

            ' A Nothing description is sent as an empty string, so the query runs and simply
            ' matches no row instead of failing on a null parameter.
            command.Parameters.AddWithValue("@Descricao", If(Descricao, String.Empty))

            command.Connection = connTR

            connTR.Open()

            ' ExecuteScalar returns the first column of the first row. If descriptions repeat, the
            ' first matching code is used. With no match it returns Nothing, so Codigo becomes
            ' Nothing rather than empty. A DBNull cannot convert to String, so it throws and ends
            ' in the warning below.
            Codigo = command.ExecuteScalar

        Catch ex As Exception

            ' The error is reported and swallowed, so the caller still receives the empty initial
            ' value.
            MessageBox.Show("Erro ao verificar código do grupo de trabalhos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

        Finally

            connTR.Close()

        End Try

        Return Codigo

    End Function

    ''' <summary>
    ''' Reverse of GetCodigoGrupoTrabalhos. It returns the DESCRICAO for a CODIGO_AUTO, or an empty
    ''' string after a failure, with the same ExecuteScalar rules for no match or DBNull.
    ''' </summary>
    Private Function GetDescricaoGrupoTrabalhos(ByVal Codigo As String)

        Dim Descricao As String = String.Empty

        Dim connTR As SqlConnection = Nothing

        Dim ConnString As String = My.Settings.BrirobexConnectionString

        Try

            connTR = New SqlConnection(ConnString)

            Dim command As New SqlCommand

            command.CommandType = CommandType.Text

            command.CommandText = "SELECT DESCRICAO FROM GRUPOS_TRABALHOS WHERE CODIGO_AUTO = @Codigo"

            ' A Nothing code is sent as an empty string, so the query runs instead of failing on a
            ' null parameter.
            command.Parameters.AddWithValue("@Codigo", If(Codigo, String.Empty))

            command.Connection = connTR

            connTR.Open()

            ' If codes repeat, the first matching description is used. With no match Descricao
            ' becomes Nothing, so txtGrupo is cleared.
            Descricao = command.ExecuteScalar

        Catch ex As Exception

            MessageBox.Show("Erro ao verificar descrição do grupo de trabalhos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

        Finally

            connTR.Close()

        End Try

        Return Descricao

    End Function

    ''' <summary>
    ''' Every change to the code, whether typed or set by ListBox2_Click, runs one database query to
    ''' refresh the shown description. Typing a multi-digit code therefore queries once per
    ''' keystroke.
    ''' </summary>
    Private Sub GrupoTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrupoTextBox.TextChanged

        Me.txtGrupo.Text = GetDescricaoGrupoTrabalhos(Me.GrupoTextBox.Text)

    End Sub

End Class
