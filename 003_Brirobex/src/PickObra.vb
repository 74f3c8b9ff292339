' Lets the user pick an open construction job (an OBRAS row with Fechada = 0), listed newest first
' by CODIGO_AUTO. Load sets a localized title and fills OBRASDataGridView. After that, every
' change to the search box queries the database again and filters by code, manager or title,
' depending on which of three mutually exclusive menu items is checked. A double-click on a data
' row closes the form with DialogResult OK and leaves that row current in the grid.
Imports System
Imports System.Data
Imports System.Data.SqlClient

Public Class PickObra

    Private Sub PickObra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ToolStripTextBoxes.Widen(Me)

        ' If the box already held text, Clear raises TextChanged, and the empty-text branch of
        ' that handler reloads the full list. Focus lets the user start typing a filter at once.
        ToolStripTextBox3.Clear()
        ToolStripTextBox3.Focus()

        ' Any idioma value other than the five listed keeps the designer's caption.
        Select Case My.Settings.idioma
            Case "it-IT"
                Me.Text = "Scegli la costruzione"
                Exit Select
            Case "fr-FR"
                Me.Text = "Choisissez la construction"
                Exit Select
            Case "en-EN"
                Me.Text = "Choose the construction"
                Exit Select
            Case "pt-PT"
                Me.Text = "Escolher a obra"
                Exit Select
            Case "es-ES"
                Me.Text = "Elija la obra"
                Exit Select
        End Select


        ' Any failure while loading, such as an unreachable server, is reported to the user and
        ' leaves the grid empty.
        Try
            Dim conexao As String
            conexao = My.Settings.BrirobexConnectionString
            Dim cnUsers As SqlConnection = New SqlConnection(conexao)

            ' The column setup below depends on the SELECT order: Columns(0) is CodManual and
            ' Columns(1) is Titulo. Only open jobs are listed, with the highest CODIGO_AUTO first.
            Dim daUsers As SqlDataAdapter = New SqlDataAdapter("SELECT CodManual, Titulo FROM OBRAS WHERE (Fechada = 0) ORDER BY CODIGO_AUTO DESC", cnUsers)

            Dim dsUsers As DataSet = New DataSet
            ' Fill opens and closes the connection itself, so no explicit Open is needed.
            daUsers.Fill(dsUsers, "OBRAS")

            OBRASDataGridView.DataSource = dsUsers.Tables("OBRAS")
            OBRASDataGridView.Columns(0).Width = 80
            OBRASDataGridView.Columns(0).HeaderText = "Código"
            OBRASDataGridView.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            OBRASDataGridView.Columns(1).HeaderText = "Titulo"
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' CheckOnClick has already toggled the clicked item; these handlers check it again and uncheck
    ''' the other two, so exactly one search mode is checked.
    ''' </summary>
    Private Sub TituloToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TituloToolStripMenuItem.Click
        TituloToolStripMenuItem.Checked = True
        ResponsávelToolStripMenuItem.Checked = False
        CódigoToolStripMenuItem2.Checked = False
    End Sub

    Private Sub ResponsávelToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ResponsávelToolStripMenuItem.Click
        ResponsávelToolStripMenuItem.Checked = True
        CódigoToolStripMenuItem2.Checked = False
        TituloToolStripMenuItem.Checked = False
    End Sub

    Private Sub CódigoToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles CódigoToolStripMenuItem2.Click
        CódigoToolStripMenuItem2.Checked = True
        TituloToolStripMenuItem.Checked = False
        ResponsávelToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Runs on every keystroke, so each character typed costs one database round trip. Each branch
    ''' builds its own connection, adapter and DataSet, then rebinds the grid and replaces the
    ''' previous DataSource.
    ''' </summary>
    Private Sub ToolStripTextBox3_TextChanged(sender As Object, e As EventArgs) Handles ToolStripTextBox3.TextChanged
        ' PESQUISAR

        If ToolStripTextBox3.Text = "" Then
            Dim conexao As String
            conexao = My.Settings.BrirobexConnectionString
            Dim cnUsers As SqlConnection = New SqlConnection(conexao)

            Dim daUsers As SqlDataAdapter = New SqlDataAdapter("SELECT CodManual, Titulo FROM OBRAS WHERE (Fechada = 0) ORDER BY CODIGO_AUTO DESC", cnUsers)

            Dim dsUsers As DataSet = New DataSet
            daUsers.Fill(dsUsers, "OBRAS")

            OBRASDataGridView.DataSource = dsUsers.Tables("OBRAS")
            OBRASDataGridView.Columns(0).Width = 80
            OBRASDataGridView.Columns(0).HeaderText = "Código"
            OBRASDataGridView.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            OBRASDataGridView.Columns(1).HeaderText = "Titulo"
        Else
            ' Only the first checked mode applies.
            If CódigoToolStripMenuItem2.Checked = True Then
                Dim conexao As String
                conexao = My.Settings.BrirobexConnectionString
                Dim cnUsers As SqlConnection = New SqlConnection(conexao)

                Dim daUsers As SqlDataAdapter = New SqlDataAdapter("SELECT CodManual, Titulo FROM OBRAS WHERE codmanual like @pesquisa and (Fechada = 0) ORDER BY CODIGO_AUTO DESC", cnUsers)
                ' The typed text goes in as a parameter, not into the SQL itself. Wrapping it in %
                ' gives a substring match: typing "12" becomes "%12%" and matches a code such as
                ' "A-123". A % or _ that the user types still acts as a LIKE wildcard.
                daUsers.SelectCommand.Parameters.AddWithValue("@pesquisa", "%" & ToolStripTextBox3.Text & "%")

                Dim dsUsers As DataSet = New DataSet
                daUsers.Fill(dsUsers, "OBRAS")

                OBRASDataGridView.DataSource = dsUsers.Tables("OBRAS")
                OBRASDataGridView.Columns(0).Width = 80
                OBRASDataGridView.Columns(0).HeaderText = "Código"
                OBRASDataGridView.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                OBRASDataGridView.Columns(1).HeaderText = "Titulo"
            ElseIf ResponsávelToolStripMenuItem.Checked = True Then
                Dim conexao As String
                conexao = My.Settings.BrirobexConnectionString
                Dim cnUsers As SqlConnection = New SqlConnection(conexao)

                ' Same pattern against the Responsavel column, which is filtered on but not shown
                ' in the grid.
                Dim daUsers As SqlDataAdapter = New SqlDataAdapter("SELECT CodManual, Titulo FROM OBRAS WHERE Responsavel like @pesquisa and (Fechada = 0) ORDER BY CODIGO_AUTO DESC", cnUsers)
                daUsers.SelectCommand.Parameters.AddWithValue("@pesquisa", "%" & ToolStripTextBox3.Text & "%")

                Dim dsUsers As DataSet = New DataSet
                daUsers.Fill(dsUsers, "OBRAS")

                OBRASDataGridView.DataSource = dsUsers.Tables("OBRAS")
                OBRASDataGridView.Columns(0).Width = 80
                OBRASDataGridView.Columns(0).HeaderText = "Código"
                OBRASDataGridView.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                OBRASDataGridView.Columns(1).HeaderText = "Titulo"
            ElseIf TituloToolStripMenuItem.Checked = True Then
                Dim conexao As String
                conexao = My.Settings.BrirobexConnectionString
                Dim cnUsers As SqlConnection = New SqlConnection(conexao)

                Dim daUsers As SqlDataAdapter = New SqlDataAdapter("SELECT CodManual, Titulo FROM OBRAS WHERE titulo like @pesquisa and (Fechada = 0) ORDER BY CODIGO_AUTO DESC", cnUsers)
                daUsers.SelectCommand.Parameters.AddWithValue("@pesquisa", "%" & ToolStripTextBox3.Text & "%")

                Dim dsUsers As DataSet = New DataSet
                daUsers.Fill(dsUsers, "OBRAS")

                OBRASDataGridView.DataSource = dsUsers.Tables("OBRAS")
                OBRASDataGridView.Columns(0).Width = 80
                OBRASDataGridView.Columns(0).HeaderText = "Código"
                OBRASDataGridView.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                OBRASDataGridView.Columns(1).HeaderText = "Titulo"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles both the content and the cell double-click events. Any cell of a row ends the
    ''' dialog with OK; header cells do not.
    ''' </summary>
    Private Sub OBRASDataGridView_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles OBRASDataGridView.CellContentDoubleClick, OBRASDataGridView.CellDoubleClick
        ' A RowIndex of 0 or more means the click landed on a data row. Checking CurrentRow as
        ' well keeps OK from being returned when no row is current.
        If e.RowIndex < 0 OrElse OBRASDataGridView.CurrentRow Is Nothing Then Exit Sub
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
End Class
