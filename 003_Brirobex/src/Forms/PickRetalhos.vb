''' <summary>
''' Chooses, for a document line, a sheet or offcut of the same glass in stock (PRODUTOS rows with
''' the glass code and their own size, as batches find them) big enough for the piece with its
''' waste: ProdutoUsadosList then holds the chosen product with the line's quantity, ProdutoRetalhosList
''' the new offcuts (none are made here), and the labels and imgFile name the piece used.
''' </summary>
Public Class PickRetalhos
    Inherits GridDialog

    Public ReadOnly lblUsados As New Label
    Public ReadOnly lblCodUsados As New Label
    Public ReadOnly lblOrigRetalhos As New Label
    Public imgFile As String = String.Empty
    Public ProdutoUsadosList As New Dictionary(Of Model.ProdutosTable, Integer)
    Public ProdutoRetalhosList As New Dictionary(Of Model.ProdutosTable, Integer)
    Private ReadOnly _quantidade As Integer

    Public Sub New(ByVal largura As Double, ByVal altura As Double, ByVal quantidade As Integer, ByVal codVidro As Object)
        MyBase.New("Escolher Retalho",
                   "SELECT Cod_Auto, Codigo, Descricao, Med_X, Med_Y, Existen_Dispon, Armazem, Cavalete FROM PRODUTOS " &
                   "WHERE Codigo = @p0 AND ISNULL(Existen_Dispon, 0) >= @p1 AND ((Med_X >= @p2 AND Med_Y >= @p3) OR (Med_X >= @p3 AND Med_Y >= @p2)) " &
                   "ORDER BY Med_X * Med_Y", True, Convert.ToString(codVidro), quantidade, largura, altura)
        _quantidade = quantidade
    End Sub

    Private Sub PickRetalhos_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If DialogResult <> DialogResult.OK OrElse DataGridView1.CurrentRow Is Nothing Then Exit Sub
        Dim linha As DataGridViewRow = DataGridView1.CurrentRow
        Dim contexto As New Model.ModelContext(My.Settings.BrirobexConnectionString)
        Dim produto As New Model.ProdutosTable(contexto, linha.Cells("Cod_Auto").Value, Nothing)
        If Not contexto.Open() OrElse Not produto.Refresh() Then
            BrirobexComponents.MessageBox.Show("Erro ao ler artigo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            DialogResult = DialogResult.Cancel
            Exit Sub
        End If
        ProdutoUsadosList.Add(produto, _quantidade)
        lblUsados.Text = Convert.ToString(linha.Cells("Med_X").Value) & " x " & Convert.ToString(linha.Cells("Med_Y").Value)
        lblCodUsados.Text = Convert.ToString(linha.Cells("Cod_Auto").Value)
        lblOrigRetalhos.Text = Convert.ToString(linha.Cells("Armazem").Value) & " " & Convert.ToString(linha.Cells("Cavalete").Value)
        imgFile = Convert.ToString(linha.Cells("Codigo").Value) & "_" & lblUsados.Text.Replace(" ", "")
    End Sub

End Class
