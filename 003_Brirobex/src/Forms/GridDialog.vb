Imports System.Data.SqlClient

''' <summary>
''' Shared read-only list dialog: DataGridView1 filled by one parameterised SELECT; with choose
''' set, OK (or a double click) closes it with OK and the caller reads DataGridView1's current row.
''' </summary>
Public Class GridDialog
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Public so the caller can read CurrentRow after a DialogResult of OK; full-row selection
    ''' makes that the row the user highlighted.
    ''' </summary>
    Public WithEvents DataGridView1 As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
        .AllowUserToDeleteRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
    ''' <summary>
    ''' Right-to-left flow puts the first button added at the right edge, so Cancelar or Fechar sits
    ''' to the right of OK.
    ''' </summary>
    Private ReadOnly PainelBotoes As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34, .FlowDirection = FlowDirection.RightToLeft}
    Private WithEvents BtnOK As New Button With {.Text = "OK"}
    Private WithEvents BtnCancelar As New Button With {.Text = "Fechar", .DialogResult = DialogResult.Cancel}
    Private ReadOnly _sql As String
    Private ReadOnly _parametros As Object()
    Private ReadOnly _escolher As Boolean

    ''' <param name="parametros">Values of @p0, @p1... in the SQL.</param>
    Public Sub New(ByVal titulo As String, ByVal sql As String, ByVal escolher As Boolean, ByVal ParamArray parametros As Object())
        _sql = sql
        ' Bound by position: element i becomes @p i, so the SQL must name them @p0, @p1 and so on
        ' in the same order; with no arguments the array is empty and no parameter is added.
        _parametros = parametros
        _escolher = escolher
        Text = titulo
        StartPosition = FormStartPosition.CenterParent
        Size = New Size(640, 400)
        PainelBotoes.Controls.Add(BtnCancelar)
        ' Without choose the only button is Fechar, and OK is never placed on the form.
        If escolher Then
            BtnCancelar.Text = "Cancelar"
            PainelBotoes.Controls.Add(BtnOK)
        End If
        Controls.Add(DataGridView1)
        Controls.Add(PainelBotoes)
        CancelButton = BtnCancelar
    End Sub

    Private Sub GridDialog_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            Dim dados As New DataTable
            Using cn As New SqlConnection(My.Settings.BrirobexConnectionString)
                Dim da As New SqlDataAdapter(_sql, cn)
                For i As Integer = 0 To _parametros.Length - 1
                    da.SelectCommand.Parameters.AddWithValue("@p" & i, _parametros(i))
                Next
                da.Fill(dados)
            End Using
            DataGridView1.DataSource = dados
        Catch ex As Exception
            ' Fill opens and closes the connection itself; on any error this message is shown and
            ' the grid keeps no rows.
            BrirobexComponents.MessageBox.Show("Erro ao obter dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOK.Click
        ' With no current row, as with an empty result, the dialog stays open instead of returning
        ' OK with nothing to read.
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' RowIndex -1 is the header row, so header double clicks are ignored; the choose check
        ' keeps a plain list from closing through an OK button it never shows.
        If _escolher AndAlso e.RowIndex >= 0 Then BtnOK.PerformClick()
    End Sub

End Class
