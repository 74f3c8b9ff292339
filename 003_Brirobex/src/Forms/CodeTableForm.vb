Imports System.Data.SqlClient

''' <summary>
''' Shared editor of the program's small code tables (countries, currencies, VAT rates, vehicles,
''' warehouses...): one grid over one table, saved row by row with parameterised INSERT, UPDATE and
''' DELETE statements keyed by the table's primary key. In pick mode the grid is read-only and the
''' chosen row closes the form with OK, so the caller reads the grid's current row.
''' </summary>
Public Class CodeTableForm
    Inherits DevComponents.DotNetBar.Office2007Form

    Protected WithEvents Grid As New DataGridView With {.Dock = DockStyle.Fill, .Name = "Grid",
        .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
    Private ReadOnly Barra As New ToolStrip With {.Dock = DockStyle.Top}
    Private WithEvents BtnGravar As New ToolStripButton("Gravar")
    Private WithEvents BtnActualizar As New ToolStripButton("Actualizar")
    Private WithEvents BtnEscolher As New ToolStripButton("Escolher")
    Private WithEvents BtnFechar As New ToolStripButton("Fechar")

    Private ReadOnly _tabela As String
    Private ReadOnly _chave As String
    Private ReadOnly _chaveAuto As Boolean
    Private ReadOnly _colunas As String
    Private ReadOnly _escolher As Boolean
    Private _filtroColuna As String
    Private _filtroValor As Object
    Private _dados As DataTable
    Private ReadOnly _mono As Boolean = Type.GetType("Mono.Runtime") IsNot Nothing

    ''' <param name="titulo">Window title.</param>
    ''' <param name="tabela">Table name.</param>
    ''' <param name="chave">Primary key column.</param>
    ''' <param name="chaveAuto">True when the database assigns the key (IDENTITY), so it is read-only and left out of INSERT.</param>
    ''' <param name="colunas">Columns shown and saved, as written in the SELECT ("*" for all).</param>
    ''' <param name="escolher">Pick mode: read-only, the chosen row closes the form with OK.</param>
    Public Sub New(ByVal titulo As String, ByVal tabela As String, ByVal chave As String, ByVal chaveAuto As Boolean,
                   Optional ByVal colunas As String = "*", Optional ByVal escolher As Boolean = False)
        _tabela = tabela
        _chave = chave
        _chaveAuto = chaveAuto
        _colunas = colunas
        _escolher = escolher

        Text = titulo
        Size = New Size(800, 500)
        StartPosition = FormStartPosition.CenterScreen
        Barra.Items.AddRange(New ToolStripItem() {BtnGravar, BtnActualizar, BtnEscolher, BtnFechar})
        BtnGravar.Visible = Not escolher
        BtnEscolher.Visible = escolher
        Grid.ReadOnly = escolher
        Grid.AllowUserToAddRows = Not escolher
        Grid.AllowUserToDeleteRows = Not escolher
        Controls.Add(Grid)
        Controls.Add(Barra)
    End Sub

    ''' <summary>
    ''' Limits the rows to those whose column equals the value; new rows get that value.
    ''' </summary>
    Protected Sub Filtrar(ByVal coluna As String, ByVal valor As Object)
        _filtroColuna = coluna
        _filtroValor = valor
    End Sub

    ''' <summary>
    ''' Rows can be changed but not added or removed.
    ''' </summary>
    Protected Sub SoAlterar()
        Grid.AllowUserToAddRows = False
        Grid.AllowUserToDeleteRows = False
    End Sub

    Protected Sub Carregar()
        Dim sql As String = "SELECT " & _colunas & " FROM [" & _tabela & "]"
        Using cn As New SqlConnection(My.Settings.BrirobexConnectionString)
            Dim da As New SqlDataAdapter(sql, cn)
            If _filtroColuna IsNot Nothing Then
                da.SelectCommand.CommandText &= " WHERE [" & _filtroColuna & "] = @Filtro"
                da.SelectCommand.Parameters.AddWithValue("@Filtro", _filtroValor)
            End If
            da.SelectCommand.CommandText &= " ORDER BY [" & _chave & "]"
            _dados = New DataTable(_tabela)
            da.Fill(_dados)
        End Using
        If _filtroColuna IsNot Nothing AndAlso _dados.Columns.Contains(_filtroColuna) Then _dados.Columns(_filtroColuna).DefaultValue = _filtroValor
        Grid.DataSource = _dados
        ' Mono's DataGridView adds rows to the table as its new-row line is entered and loses count of
        ' them (typed rows lost, blank ones stored, rows shown one short): under Mono the table ends in
        ' an empty row in place of that line, and Gravar leaves rows nobody typed in out.
        If _mono AndAlso Grid.AllowUserToAddRows Then
            _dados.DefaultView.AllowNew = False
            _dados.Rows.Add()
            AddHandler _dados.ColumnChanged, Sub(sender, e) If e.Row Is _dados.Rows(_dados.Rows.Count - 1) Then _dados.Rows.Add()
        End If
        If _chaveAuto AndAlso Grid.Columns.Contains(_chave) Then Grid.Columns(_chave).ReadOnly = True
    End Sub

    ''' <summary>
    ''' Writes the added, changed and removed rows, all or none; the key of a changed or removed
    ''' row is its value as loaded.
    ''' </summary>
    Protected Function Gravar() As Boolean
        Grid.EndEdit()
        If _dados Is Nothing Then Return True
        BindingContext(_dados).EndCurrentEdit()
        Dim alteracoes As DataTable = _dados.GetChanges()
        If alteracoes Is Nothing Then Return True
        Try
            Using cn As New SqlConnection(My.Settings.BrirobexConnectionString)
                cn.Open()
                Dim transaccao As SqlTransaction = cn.BeginTransaction()
                For Each linha As DataRow In alteracoes.Rows
                    Using cmd As New SqlCommand(String.Empty, cn, transaccao)
                        If linha.RowState = DataRowState.Deleted Then
                            cmd.CommandText = "DELETE FROM [" & _tabela & "] WHERE [" & _chave & "] = @Chave"
                            cmd.Parameters.AddWithValue("@Chave", linha(_chave, DataRowVersion.Original))
                        Else
                            If _mono AndAlso linha.RowState = DataRowState.Added AndAlso alteracoes.Columns.Cast(Of DataColumn)().All(Function(c) linha(c).Equals(c.DefaultValue)) Then Continue For
                            Dim nomes As New List(Of String)
                            For Each coluna As DataColumn In alteracoes.Columns
                                If _chaveAuto AndAlso coluna.ColumnName = _chave Then Continue For
                                If linha.RowState = DataRowState.Added AndAlso IsDBNull(linha(coluna)) Then Continue For
                                Dim nome As String = "@p" & cmd.Parameters.Count
                                cmd.Parameters.AddWithValue(nome, linha(coluna))
                                nomes.Add("[" & coluna.ColumnName & "]")
                            Next
                            If nomes.Count = 0 Then Continue For
                            If linha.RowState = DataRowState.Added Then
                                cmd.CommandText = "INSERT INTO [" & _tabela & "] (" & String.Join(", ", nomes) & ") VALUES (" &
                                                  String.Join(", ", nomes.Select(Function(n, i) "@p" & i)) & ")"
                            Else
                                cmd.CommandText = "UPDATE [" & _tabela & "] SET " & String.Join(", ", nomes.Select(Function(n, i) n & " = @p" & i)) &
                                                  " WHERE [" & _chave & "] = @Chave"
                                cmd.Parameters.AddWithValue("@Chave", linha(_chave, DataRowVersion.Original))
                            End If
                        End If
                        cmd.ExecuteNonQuery()
                    End Using
                Next
                transaccao.Commit()
            End Using
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao gravar dados!" & vbCrLf & ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End Try
        Carregar()
        Return True
    End Function

    Private Sub CodeTableForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            Carregar()
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao carregar dados!" & vbCrLf & ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub BtnGravar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnGravar.Click
        If Gravar() Then BrirobexComponents.MessageBox.Show("Dados gravados com sucesso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub BtnActualizar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnActualizar.Click
        Carregar()
    End Sub

    Private Sub BtnEscolher_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnEscolher.Click
        If Grid.CurrentRow Is Nothing Then Exit Sub
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub Grid_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles Grid.EditingControlShowing
        If Not _mono Then Exit Sub
        RemoveHandler e.Control.KeyDown, AddressOf Celula_KeyDown
        AddHandler e.Control.KeyDown, AddressOf Celula_KeyDown
    End Sub

    ''' <summary>
    ''' Under Mono, Enter and Tab typed into a cell stay in it (the row takes nothing): here they end
    ''' the edit and go on as .NET's grid does, Enter to the line below, Tab to the next cell.
    ''' </summary>
    Private Sub Celula_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode <> Keys.Enter AndAlso e.KeyCode <> Keys.Tab Then Exit Sub
        e.Handled = True
        Grid.EndEdit()
        Dim celula As DataGridViewCell = Grid.CurrentCell
        If e.KeyCode = Keys.Tab AndAlso celula.ColumnIndex < Grid.ColumnCount - 1 Then
            Grid.CurrentCell = Grid(celula.ColumnIndex + 1, celula.RowIndex)
        ElseIf celula.RowIndex < Grid.RowCount - 1 Then
            Grid.CurrentCell = Grid(If(e.KeyCode = Keys.Tab, 0, celula.ColumnIndex), celula.RowIndex + 1)
        End If
    End Sub

    Private Sub Grid_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles Grid.CellDoubleClick
        If _escolher AndAlso e.RowIndex >= 0 Then BtnEscolher.PerformClick()
    End Sub

    Private Sub BtnFechar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnFechar.Click
        Close()
    End Sub

End Class
