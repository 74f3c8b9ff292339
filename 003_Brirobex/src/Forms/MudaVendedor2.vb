Imports System.Data.SqlClient

''' <summary>
''' Changes the salesperson of a document: the document's Vendedor holds the salesperson's
''' CodContabilistico, the box shows the names (as Documentos' VendedorComboBox does).
''' </summary>
Public Class MudaVendedor2
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Document code the UPDATE targets; it matches every DOCUMENTO_CB row with this Codigo.
    ''' </summary>
    Private ReadOnly _codigo As String
    ''' <summary>
    ''' Text looked up among the displayed names when the list loads.
    ''' </summary>
    Private ReadOnly _vendedor As String
    Public ReadOnly VendedorComboBox As New ComboBox With {.Location = New Point(8, 8), .Width = 300, .DropDownStyle = ComboBoxStyle.DropDownList}
    Private WithEvents BtnOK As New Button With {.Text = "OK", .Location = New Point(152, 40)}
    Private WithEvents BtnCancelar As New Button With {.Text = "Cancelar", .Location = New Point(233, 40), .DialogResult = DialogResult.Cancel}

    Public Sub New(ByVal codigo As String, ByVal vendedor As String)
        _codigo = codigo
        _vendedor = vendedor
        Text = "Alterar Vendedor - " & codigo
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(318, 72)
        Controls.AddRange(New Control() {VendedorComboBox, BtnOK, BtnCancelar})
        AcceptButton = BtnOK
        CancelButton = BtnCancelar
    End Sub

    Private Sub MudaVendedor2_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            Dim vendedores As New DataTable
            Using cn As New SqlConnection(My.Settings.BrirobexConnectionString)
                ' Only employees with Vendedor = 1; DISTINCT drops repeated code and name pairs,
                ' and the list is sorted by name.
                Dim da As New SqlDataAdapter("SELECT DISTINCT CodContabilistico, Nome FROM FUNCIONARIOS WHERE Vendedor = 1 ORDER BY Nome", cn)
                da.Fill(vendedores)
            End Using
            ' Each item shows Nome and carries CodContabilistico as its value, and that value is
            ' what the UPDATE stores.
            VendedorComboBox.DataSource = vendedores
            VendedorComboBox.DisplayMember = "Nome"
            VendedorComboBox.ValueMember = "CodContabilistico"
            ' FindStringExact compares with the displayed names and gives -1 when none matches
            ' exactly, which leaves nothing selected; OK then does nothing until a name is chosen.
            VendedorComboBox.SelectedIndex = VendedorComboBox.FindStringExact(_vendedor)
        Catch ex As Exception
            ' After a load error the form stays open; with no item selected, OK does nothing.
            BrirobexComponents.MessageBox.Show("Erro ao carregar Vendedores!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOK.Click
        If VendedorComboBox.SelectedIndex < 0 Then Exit Sub
        Try
            Using cn As New SqlConnection(My.Settings.BrirobexConnectionString)
                Dim cmd As New SqlCommand("UPDATE DOCUMENTO_CB SET Vendedor = @Vendedor WHERE Codigo = @Codigo", cn)
                ' A SelectedValue of Nothing becomes DBNull, so the parameter still gets a value.
                cmd.Parameters.AddWithValue("@Vendedor", If(VendedorComboBox.SelectedValue, DBNull.Value))
                cmd.Parameters.AddWithValue("@Codigo", _codigo)
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            ' After a failed update the form stays open with no result set, so the user can retry
            ' or cancel.
            BrirobexComponents.MessageBox.Show("Erro ao alterar vendedor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
        BrirobexComponents.MessageBox.Show("Vendedor alterado com sucesso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' OK is returned only after the row was written, so the caller can tell a change from a
        ' cancel.
        DialogResult = DialogResult.OK
        Close()
    End Sub

End Class
