' Lets the user pick a vehicle plate from a grid. On load it sets a localized title, reads every
' plate and description from VIATURAS ordered by description, and binds them to DataGridView2. A
' double-click on any data row closes the form with DialogResult OK and leaves that row as the
' grid's current row.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.ComponentModel

Public Class PickMatricula

    Private Sub DataGridView2_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellContentDoubleClick
        ' Header cells report RowIndex -1, so double-clicking a header closes nothing; the dialog
        ' ends with OK only when a real row is current.
        If e.RowIndex < 0 OrElse DataGridView2.CurrentRow Is Nothing Then Exit Sub
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Does the same as the content handler, so a double-click anywhere in the cell picks the row,
    ''' not only a double-click on its text.
    ''' </summary>
    Private Sub DataGridView2_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellDoubleClick
        If e.RowIndex < 0 OrElse DataGridView2.CurrentRow Is Nothing Then Exit Sub
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub PickMatricula_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Any idioma value other than the five listed keeps the caption set in the designer.
        Select Case My.Settings.idioma
            Case "it-IT"
                Me.Text = "Scegliere la targa"
                Exit Select
            Case "fr-FR"
                Me.Text = "Choisissez la plaque d'immatriculation"
                Exit Select
            Case "en-EN"
                Me.Text = "Choose the license plate"
                Exit Select
            Case "pt-PT"
                Me.Text = "Escolher a matricula"
                Exit Select
            Case "es-ES"
                Me.Text = "Elija el número de placa"
                Exit Select
        End Select


        ' Errors are reported to the user, and the dialog then closes with DialogResult Cancel.
        Try
            Dim conexao As String
            conexao = My.Settings.BrirobexConnectionString
            Dim cnUsers As SqlConnection = New SqlConnection(conexao)

            Dim daUsers As SqlDataAdapter = New SqlDataAdapter("SELECT Matricula, Descricao FROM VIATURAS ORDER BY DESCRICAO", cnUsers)

            Dim dsUsers As DataSet = New DataSet
            daUsers.Fill(dsUsers, "VIATURAS")

            DataGridView2.DataSource = dsUsers.Tables("VIATURAS")
            ' Column indexes follow the SELECT order: 0 is Matricula and 1 is Descricao.
            DataGridView2.Columns(0).Width = 100
            DataGridView2.Columns(0).HeaderText = "Matricula"
            DataGridView2.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DataGridView2.Columns(1).HeaderText = "Descrição"
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.DialogResult = DialogResult.Cancel
        End Try
    End Sub
End Class
