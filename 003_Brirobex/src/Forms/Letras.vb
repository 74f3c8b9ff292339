Imports System.Data.SqlClient

''' <summary>
''' Bills of exchange of customers (LETRAS_CB). Opened with "Create" to record them, or with "Pick"
''' and the payment's document code, customer name and value to choose one of that customer's
''' bills: the caller then reads LETRAS_CBDataGridView's current row (cell 1 Codigo, cell 3
''' DataVencimento) and BancoComboBox.
''' </summary>
Public Class Letras
    Inherits CodeTableForm

    Public ReadOnly BancoComboBox As New ComboBox With {.Dock = DockStyle.Bottom, .DropDownStyle = ComboBoxStyle.DropDownList}

    Public Sub New(ByVal modo As String, ByVal codigo As String, ByVal entidade As String, ByVal valor As String)
        Me.New("Letras de Clientes", "LETRAS_CB", "Cliente", modo, entidade)
    End Sub

    Protected Sub New(ByVal titulo As String, ByVal tabela As String, ByVal colunaEntidade As String, ByVal modo As String, ByVal entidade As String)
        MyBase.New(titulo, tabela, "ID", True, "*", modo = "Pick")
        If Not String.IsNullOrEmpty(entidade) Then Filtrar(colunaEntidade, entidade)
        Controls.Add(BancoComboBox)
        AddHandler Grid.SelectionChanged, AddressOf Grid_SelectionChanged
    End Sub

    Public ReadOnly Property LETRAS_CBDataGridView As DataGridView
        Get
            Return Grid
        End Get
    End Property

    Private Sub Letras_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            Using cn As New SqlConnection(My.Settings.BrirobexConnectionString)
                Dim bancos As New DataTable
                Dim da As New SqlDataAdapter("SELECT Nome FROM BANCOS ORDER BY Nome", cn)
                da.Fill(bancos)
                For Each linha As DataRow In bancos.Rows
                    BancoComboBox.Items.Add(linha("Nome").ToString)
                Next
            End Using
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao carregar bancos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' The bank box shows the bank of the chosen bill.
    ''' </summary>
    Private Sub Grid_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
        If Grid.CurrentRow Is Nothing OrElse Not Grid.Columns.Contains("Banco") Then Exit Sub
        Dim banco As String = Convert.ToString(Grid.CurrentRow.Cells("Banco").Value)
        If Not BancoComboBox.Items.Contains(banco) AndAlso banco <> "" Then BancoComboBox.Items.Add(banco)
        BancoComboBox.SelectedItem = If(banco = "", Nothing, banco)
    End Sub

End Class
