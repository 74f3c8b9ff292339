' Lists, filters, adds, edits and deletes rows of the CONTACTOS table through a typed dataset,
' scoped to either all contacts or one client or supplier. The scope string CodInicial picks which
' fill query every load, refresh and search uses. Adding or editing hides Panel1, sets NewContact
' and flips a fixed set of toolbar buttons; saving or cancelling puts them back. Save validates
' the fields, checks the code with Verifica_Codigo, may swap in Ultimo_Codigo's suggestion, and
' then writes the dataset through TableAdapterManager. In "Pick" mode, double-clicking a row
' closes the form with DialogResult.OK instead of entering edit mode.
Imports System.Data.SqlClient

Public Class Contactos
    ''' <summary>
    ''' Opening mode. The value "Pick" turns a grid double-click into a selection that closes the
    ''' form; any other value makes it start editing the current row.
    ''' </summary>
    Private Abertura As String
    ''' <summary>
    ''' True only between the add button and a save or cancel. Save runs the duplicate-code prompt
    ''' only while this is True, so edits of existing rows never see it.
    ''' </summary>
    Private NewContact As Boolean = False
    Private CodInicial As String

    ''' <summary>
    ''' Both fields are set before the controls are built because Load reads CodInicial to decide
    ''' what to fill.
    ''' </summary>
    Public Sub New(ByVal Cod_Inicial As String, ByVal TAbertura As String)
        CodInicial = Cod_Inicial
        Abertura = TAbertura
        InitializeComponent()
        BoundControls.Track(Me)
    End Sub

    ''' <summary>
    ''' Required fields are checked in a fixed order and the first blank one stops the save; text
    ''' made only of spaces counts as blank.
    ''' </summary>
    Private Sub CONTACTOSBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CONTACTOSBindingNavigatorSaveItem.Click

        If CodigoTextBox.Text.Trim.Length = 0 Then
            BrirobexComponents.MessageBox.Show("O Código é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If NomeTextBox.Text.Trim.Length = 0 Then
            BrirobexComponents.MessageBox.Show("O Nome é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If MoradaTextBox.Text.Trim.Length = 0 Then
            BrirobexComponents.MessageBox.Show("A Morada é obrigatória!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If Cod_PostalTextBox.Text.Trim.Length = 0 Then
            BrirobexComponents.MessageBox.Show("O Código Postal é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If CidadeTextBox.Text.Trim.Length = 0 Then
            BrirobexComponents.MessageBox.Show("A Cidade é obrigatória!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' A blank country is filled in rather than rejected, so it is saved as "Portugal".
        If PaisTextBox.Text.Trim.Length = 0 Then
            PaisTextBox.Text = "Portugal"
        End If

        ' Because this is And rather than AndAlso, Verifica_Codigo queries the database even when
        ' NewContact is False. If that query fails it returns 0, so the save goes ahead as if the
        ' code were unique.
        If Verifica_Codigo() > 0 And NewContact Then
            ' Yes replaces the typed code with the suggestion and saves. No saves the duplicate
            ' code as typed. Cancel returns at once and leaves the form in edit state, without
            ' reaching the toolbar reset below.
            Select Case (BrirobexComponents.MessageBox.Show("Código já existente!" & vbLf & vbCr & "Deseja usar código sugerido automaticamente?", Application.ProductName, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question))
                Case Windows.Forms.DialogResult.Cancel
                    Exit Sub
                Case Windows.Forms.DialogResult.Yes
                    CodigoTextBox.Text = Ultimo_Codigo()
                    ' Validate commits the value still being typed in the focused control, EndEdit
                    ' pushes the bound values into the row, and UpdateAll then writes every
                    ' pending change in the dataset. Skipping either of the first two would lose
                    ' the last edits.
                    Me.Validate()
                    Me.CONTACTOSBindingSource.EndEdit()
                    Me.TableAdapterManager.UpdateAll(Me.BrirobexDataset)
                    Panel1.Visible = True
                    NewContact = False
                Case Windows.Forms.DialogResult.No
                    Me.Validate()
                    Me.CONTACTOSBindingSource.EndEdit()
                    Me.TableAdapterManager.UpdateAll(Me.BrirobexDataset)
                    Panel1.Visible = True
                    NewContact = False
            End Select
        Else
            Me.Validate()
            Me.CONTACTOSBindingSource.EndEdit()
            Me.TableAdapterManager.UpdateAll(Me.BrirobexDataset)
            Panel1.Visible = True
            NewContact = False
        End If

        ' Returns to browse state, the same button pattern the cancel handler sets.
        ToolStripButton1.Enabled = True
        ToolStripButton3.Enabled = True
        ToolStripButton2.Enabled = True
        ToolStripButton4.Enabled = False
        CONTACTOSBindingNavigatorSaveItem.Enabled = False
    End Sub

    ''' <summary>
    ''' The fill choice here matches the one in ToolStripButton3_Click, so a refresh reloads the
    ''' same scope the form opened with.
    ''' </summary>
    Private Sub Contactos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ToolStripTextBoxes.Widen(Me)
        Me.WindowState = FormWindowState.Normal
        Principal.Refresh()

        Select Case CodInicial
            Case Is = "Todos"
                'TODOS OS CONTACTOS
                Me.CONTACTOSTableAdapter.Fill(Me.BrirobexDataset.CONTACTOS)
            Case Else
                ' Substring(1, Length - 1) drops the one-character prefix and keeps the rest as
                ' the id passed to the adapter.
                If CodInicial.Substring(0, 1) = "C" Then
                    Me.CONTACTOSTableAdapter.FillByCodCli(Me.BrirobexDataset.CONTACTOS, CodInicial.Substring(1, CodInicial.Length - 1))
                Else
                    Me.CONTACTOSTableAdapter.FillByCodFor(Me.BrirobexDataset.CONTACTOS, CodInicial.Substring(1, CodInicial.Length - 1))
                End If
        End Select

        ' Save and cancel start disabled and are only enabled by the add button or by a grid
        ' double-click in non-Pick mode.
        CONTACTOSBindingNavigatorSaveItem.Enabled = False
        ToolStripButton4.Enabled = False
    End Sub

    ''' <summary>
    ''' Reloads the current scope without the search text. The delete handler also triggers it to
    ''' bring the grid back in line with the database.
    ''' </summary>
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Select Case CodInicial
            Case Is = "Todos"
                'TODOS OS CONTACTOS
                Me.CONTACTOSTableAdapter.Fill(Me.BrirobexDataset.CONTACTOS)
            Case Else
                If CodInicial.Substring(0, 1) = "C" Then
                    Me.CONTACTOSTableAdapter.FillByCodCli(Me.BrirobexDataset.CONTACTOS, CodInicial.Substring(1, CodInicial.Length - 1))
                Else
                    Me.CONTACTOSTableAdapter.FillByCodFor(Me.BrirobexDataset.CONTACTOS, CodInicial.Substring(1, CodInicial.Length - 1))
                End If
        End Select
    End Sub

    ''' <summary>
    ''' AddNew appends a blank row and makes it current, so the text boxes now edit that row. Hiding
    ''' Panel1 and disabling add, refresh and delete keep the user on this row until save or cancel.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        CONTACTOSBindingSource.AddNew()
        Panel1.Visible = False
        NewContact = True
        ToolStripButton1.Enabled = False
        ToolStripButton3.Enabled = False
        ToolStripButton2.Enabled = False
        ToolStripButton4.Enabled = True
        CONTACTOSBindingNavigatorSaveItem.Enabled = True

        Select Case CodInicial
            Case Is = "Todos"

            Case Else
                If CodInicial.Substring(0, 1) = "C" Then
                    Id_CliTextBox.Text = CodInicial.Substring(1, CodInicial.Length - 1)
                Else
                    Id_ForTextBox.Text = CodInicial.Substring(1, CodInicial.Length - 1)
                End If
        End Select

        ' Proposes a code and selects it, so typing over it replaces the suggestion instead of
        ' adding to it.
        CodigoTextBox.Text = Ultimo_Codigo()
        CodigoTextBox.SelectAll()
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        ' CancelEdit drops the row that AddNew created, or undoes uncommitted changes to the
        ' current row, before browse state is restored.
        CONTACTOSBindingSource.CancelEdit()
        Panel1.Visible = True
        NewContact = False
        ToolStripButton1.Enabled = True
        ToolStripButton3.Enabled = True
        ToolStripButton2.Enabled = True
        ToolStripButton4.Enabled = False
        CONTACTOSBindingNavigatorSaveItem.Enabled = False
    End Sub

    ''' <summary>
    ''' Counts the rows whose CODIGO equals the typed code. When the form is scoped, only rows of
    ''' the same client (ID_CLI) or supplier (ID_FOR) are counted. It returns that count, or 0 after
    ''' showing an error message if the query fails.
    ''' </summary>
    Private Function Verifica_Codigo()
        'Verifica se já existe contacto com o mesmo código para o mesmo cliente/fornecedor
        Dim cmd As SqlCommand
        Dim cnn As SqlConnection = Nothing
        Dim strConnString As String = My.Settings.BrirobexConnectionString
        Dim Codigo As Integer = 0

        Try
            cnn = New SqlConnection(strConnString)
            cmd = New SqlCommand

            Select Case CodInicial
                Case Is = "Todos"
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = "SELECT COUNT(*) FROM CONTACTOS WHERE CODIGO = @Codigo"
                    cmd.Parameters.AddWithValue("@Codigo", CodigoTextBox.Text)
                    cmd.Connection = cnn
                Case Else
                    If CodInicial.Substring(0, 1) = "C" Then
                        With cmd
                            .CommandType = CommandType.Text
                            .CommandText = "SELECT COUNT(*) FROM CONTACTOS WHERE CODIGO = @Codigo AND ID_CLI = @IdCli"
                            .Parameters.AddWithValue("@Codigo", CodigoTextBox.Text)
                            .Parameters.AddWithValue("@IdCli", Id_CliTextBox.Text)
                            .Connection = cnn
                        End With
                    Else
                        With cmd
                            .CommandType = CommandType.Text
                            .CommandText = "SELECT COUNT(*) FROM CONTACTOS WHERE CODIGO = @Codigo AND ID_FOR = @IdFor"
                            .Parameters.AddWithValue("@Codigo", CodigoTextBox.Text)
                            .Parameters.AddWithValue("@IdFor", Id_ForTextBox.Text)
                            .Connection = cnn
                        End With
                    End If
            End Select

            cnn.Open()
            ' ExecuteScalar returns the COUNT as an Object, which is converted implicitly to
            ' Integer here.
            Codigo = cmd.ExecuteScalar

        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao verificar código de contactos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Codigo = 0
        Finally
            cnn.Close()
        End Try

        Return Codigo
    End Function

    ''' <summary>
    ''' Suggests the next code from the table-wide row count and IDENT_CURRENT, which is the last
    ''' identity value generated for CONTACTOS. With 0 rows it returns 1, with 1 row it returns 2,
    ''' and otherwise it returns the identity plus one: 5 rows with the identity at 12 gives 13.
    ''' Unlike Verifica_Codigo, it does not look at the client or supplier, and it returns 0 on
    ''' error.
    ''' </summary>
    Private Function Ultimo_Codigo()
        Dim cmd As SqlCommand
        Dim cnn As SqlConnection = Nothing
        Dim strConnString As String = My.Settings.BrirobexConnectionString
        Dim Codigos As Integer = 0
        Dim CodigoAutoNum As Integer = 0
        Dim CodigoReturn As Integer = 0

        Try
            cnn = New SqlConnection(strConnString)

            cmd = New SqlCommand
            With cmd
                .CommandType = CommandType.Text
                .CommandText = "SELECT count(*) from CONTACTOS"
                .Connection = cnn
                ' The connection is opened once and shared by both queries. The same command
                ' object is reused by replacing its text.
                cnn.Open()
                Codigos = .ExecuteScalar

                .CommandType = CommandType.Text
                .CommandText = "SELECT IDENT_CURRENT('CONTACTOS')"
                .Connection = cnn
                CodigoAutoNum = .ExecuteScalar

                If Codigos = 0 Then
                    CodigoReturn = 1
                ElseIf Codigos = 1 Then
                    CodigoReturn = 2
                Else
                    CodigoReturn = CodigoAutoNum + 1
                End If
            End With

        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao verificar ultimo código de contactos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            CodigoReturn = 0
        Finally
            cnn.Close()
        End Try

        Return CodigoReturn
    End Function

    ''' <summary>
    ''' In Pick mode the form closes with OK, with the chosen contact still current in the binding
    ''' source. Otherwise the current row goes into edit with NewContact False, so saving skips the
    ''' duplicate-code prompt.
    ''' </summary>
    Private Sub CONTACTOSDataGridView_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles CONTACTOSDataGridView.CellContentDoubleClick
        If Abertura = "Pick" Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            Panel1.Visible = False
            NewContact = False
            ToolStripButton1.Enabled = False
            ToolStripButton3.Enabled = False
            ToolStripButton2.Enabled = False
            ToolStripButton4.Enabled = True
            CONTACTOSBindingNavigatorSaveItem.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' In Pick mode a row is accepted only if it passes the same required-field checks as the save,
    ''' including the "Portugal" default. The non-Pick branch enters edit exactly as the content
    ''' double-click does.
    ''' </summary>
    Private Sub CONTACTOSDataGridView_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles CONTACTOSDataGridView.CellDoubleClick
        If Abertura = "Pick" Then

            If CodigoTextBox.Text.Trim.Length = 0 Then
                BrirobexComponents.MessageBox.Show("O Código é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            If NomeTextBox.Text.Trim.Length = 0 Then
                BrirobexComponents.MessageBox.Show("O Nome é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            If MoradaTextBox.Text.Trim.Length = 0 Then
                BrirobexComponents.MessageBox.Show("A Morada é obrigatória!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            If Cod_PostalTextBox.Text.Trim.Length = 0 Then
                BrirobexComponents.MessageBox.Show("O Código Postal é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            If CidadeTextBox.Text.Trim.Length = 0 Then
                BrirobexComponents.MessageBox.Show("A Cidade é obrigatória!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            If PaisTextBox.Text.Trim.Length = 0 Then
                PaisTextBox.Text = "Portugal"
            End If

            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            Panel1.Visible = False
            NewContact = False
            ToolStripButton1.Enabled = False
            ToolStripButton3.Enabled = False
            ToolStripButton2.Enabled = False
            ToolStripButton4.Enabled = True
            CONTACTOSBindingNavigatorSaveItem.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' These two menu items work as a pair of radio options that decide whether the search box
    ''' matches on code or on name.
    ''' </summary>
    Private Sub CódigoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CódigoToolStripMenuItem.Click
        CódigoToolStripMenuItem.Checked = True
        NomeToolStripMenuItem.Checked = False
    End Sub

    Private Sub NomeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NomeToolStripMenuItem.Click
        CódigoToolStripMenuItem.Checked = False
        NomeToolStripMenuItem.Checked = True
    End Sub

    ''' <summary>
    ''' The adapter is refilled on every keystroke. Empty text reloads the unfiltered scope; any
    ''' other text is wrapped in % wildcards for a partial match, so "ab" becomes "%ab%". In the
    ''' scoped variants the client or supplier id is passed before the pattern.
    ''' </summary>
    Private Sub ToolStripTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripTextBox1.TextChanged
        If CódigoToolStripMenuItem.Checked Then
            Select Case CodInicial
                Case Is = "Todos"
                    'TODOS OS contactos
                    If ToolStripTextBox1.Text.Length = 0 Then
                        Me.CONTACTOSTableAdapter.Fill(Me.BrirobexDataset.CONTACTOS)
                    Else
                        Me.CONTACTOSTableAdapter.FillByCodigo(Me.BrirobexDataset.CONTACTOS, "%" & ToolStripTextBox1.Text & "%")
                    End If
                Case Else
                    If CodInicial.Substring(0, 1) = "C" Then
                        If ToolStripTextBox1.Text.Length = 0 Then
                            Me.CONTACTOSTableAdapter.FillByCodCli(Me.BrirobexDataset.CONTACTOS, CodInicial.Substring(1, CodInicial.Length - 1))
                        Else
                            Me.CONTACTOSTableAdapter.FillByCodCliCodContacto(Me.BrirobexDataset.CONTACTOS, CodInicial.Substring(1, CodInicial.Length - 1), "%" & ToolStripTextBox1.Text & "%")
                        End If
                    Else
                        If ToolStripTextBox1.Text.Length = 0 Then
                            Me.CONTACTOSTableAdapter.FillByCodFor(Me.BrirobexDataset.CONTACTOS, CodInicial.Substring(1, CodInicial.Length - 1))
                        Else
                            Me.CONTACTOSTableAdapter.FillByCodForCodContacto(Me.BrirobexDataset.CONTACTOS, CodInicial.Substring(1, CodInicial.Length - 1), "%" & ToolStripTextBox1.Text & "%")
                        End If
                    End If
            End Select
        Else
            Select Case CodInicial
                Case Is = "Todos"
                    'TODOS OS CONTACTOS
                    If ToolStripTextBox1.Text.Length = 0 Then
                        Me.CONTACTOSTableAdapter.Fill(Me.BrirobexDataset.CONTACTOS)
                    Else
                        Me.CONTACTOSTableAdapter.FillByNome(Me.BrirobexDataset.CONTACTOS, "%" & ToolStripTextBox1.Text & "%")
                    End If
                Case Else
                    If CodInicial.Substring(0, 1) = "C" Then
                        If ToolStripTextBox1.Text.Length = 0 Then
                            Me.CONTACTOSTableAdapter.FillByCodCli(Me.BrirobexDataset.CONTACTOS, CodInicial.Substring(1, CodInicial.Length - 1))
                        Else
                            Me.CONTACTOSTableAdapter.FillByNomeCodCli(Me.BrirobexDataset.CONTACTOS, CodInicial.Substring(1, CodInicial.Length - 1), "%" & ToolStripTextBox1.Text & "%")
                        End If
                    Else
                        If ToolStripTextBox1.Text.Length = 0 Then
                            Me.CONTACTOSTableAdapter.FillByCodFor(Me.BrirobexDataset.CONTACTOS, CodInicial.Substring(1, CodInicial.Length - 1))
                        Else
                            Me.CONTACTOSTableAdapter.FillByNomeCodFor(Me.BrirobexDataset.CONTACTOS, CodInicial.Substring(1, CodInicial.Length - 1), "%" & ToolStripTextBox1.Text & "%")
                        End If
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Acts only when the grid has rows and the user confirms. It deletes the current row by its
    ''' Id_Auto directly in the database, not through the dataset, and then refreshes so the grid
    ''' drops the row.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        If CONTACTOSDataGridView.RowCount > 0 Then
            If BrirobexComponents.MessageBox.Show("Deseja apagar o contacto seleccionado?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Apaga_Contacto(Id_AutoTextBox.Text)
                ToolStripButton3.PerformClick()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs a parameterized DELETE on ID_AUTO. Errors are shown in a message box rather than
    ''' raised. The function returns 0 whether or not a row was deleted, so callers cannot tell
    ''' success from failure.
    ''' </summary>
    Function Apaga_Contacto(ByVal CodContacto As String)

        Dim cmd As SqlCommand
        Dim cnn As SqlConnection = Nothing
        Dim Lida As String = String.Empty
        Dim strConnString As String = My.Settings.BrirobexConnectionString

        Try
            cnn = New SqlConnection(strConnString)

            cmd = New SqlCommand
            With cmd
                .CommandType = CommandType.Text
                .CommandText = "DELETE FROM CONTACTOS WHERE ID_AUTO = @IdAuto"
                .Parameters.AddWithValue("@IdAuto", CodContacto)
                .Connection = cnn
                cnn.Open()
                Lida = .ExecuteNonQuery
            End With

        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao apagar contacto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            cnn.Close()
        End Try

        Return 0
    End Function
End Class
